' Fills the grade table display from the Card form by copying qualifying rows of
' Card.DataGridView1 into Grid1. The first row of each subject order then gets a subject name if
' its name cell is blank. Remarks, officer, overall-evaluation, rank, remark text and average
' values are then read from Card's other grids into shared arrays.
Partial Public Class Chousasho
    Inherits System.Windows.Forms.Form


#Region "--- 評定欄 ---"
    ' 評定欄
    Private Sub HyouteiDisp()
        Dim eHyouka As Boolean = True

        '' ｸﾘｱ

        Grid1.Rows.Clear()
        Call GetHrNinki()

        Dim dgvRow1 As DataGridViewRow
        Dim kyouka As Integer
        Dim dgvCell As String
        For gyo = 1 To Card.DataGridView1.Rows.Count
            ' A row is copied when it lies beyond the first KM_SU rows or its column 9 is not
            ' empty.
            If (gyo > KM_SU) Or (CStr(Card.DataGridView1(9, gyo - 1).Value) <> Nothing) Then

                dgvRow1 = New DataGridViewRow
                dgvRow1.CreateCells(Grid1)
                With dgvRow1
                    For retsu = 0 To Card.DataGridView1.Columns.Count - 1
                        .Cells(retsu).Value = Card.DataGridView1(retsu, gyo - 1).Value
                    Next
                End With
                Grid1.Rows.Add(dgvRow1)

            End If
        Next

        ''  教科順
        For jyun = 1 To Ky_SU
            ' Only the first row whose column 0 equals the order is handled, so a subject spanning
            ' rows (3,""),(3,"") gets its name on the top row only.
            For ii = 0 To Grid1.Rows.Count - 1
                kyouka = ikInt(Grid1(0, ii).Value)
                dgvCell = Grid1(1, ii).Value

                If (kyouka = jyun) And (dgvCell <> "") Then
                    Exit For
                End If

                If (dgvCell = "") And (kyouka = jyun) Then
                    ' eHyouka is always True here, so eDisp False selects KyoukaName and True
                    ' selects eKyoukaName.
                    Select Case eDisp
                        Case False
                            Grid1(1, ii).Value = KyoukaName(jyun)
                        Case eHyouka
                            Grid1(1, ii).Value = eKyoukaName(jyun)
                    End Select
                    Exit For
                End If

            Next
        Next


        ''  所見欄

        For an = 0 To 3
            For sz = 0 To 5
                AB(an, sz) = Trim(Card.Grid3(an, sz).Value)
            Next
        Next

        ''  役員欄

        For YNjyun = 1 To 3
            For retsu = 1 To 3
                Yakuin(YNjyun, retsu) = "" ' クリア

                ' Maps the 3×3 index to a Grid4 row, e.g. YNjyun 2, retsu 3 gives row 5.
                Dim ii As Integer = (YNjyun - 1) * 3 + retsu - 1
                dgvCell = Card.Grid4(2, ii).Value
                Select Case dgvCell

                    ' An empty cell leaves the entry cleared; otherwise the column's Hrninki text
                    ' prefixes it.
                    Case Nothing
                    Case Else
                        Yakuin(YNjyun, retsu) = Hrninki(retsu) & dgvCell

                End Select
            Next
        Next

        ''  総合評価
        For jn = 1 To 3
            SogoTitle(jn) = Card.Grid5(1, jn - 1).Value
            SogoHyouka(jn) = Card.Grid5(3, jn - 1).Value

        Next

        BikouBun = Card.TextDisp(10).Text
        For rank1 = 1 To Card.Grid1.Rows.Count
            RANK(rank1) = Card.Grid1(1, rank1 - 1).Value
        Next

        For jjyun = 1 To Card.Grid2.Rows.Count
            dgvCell = Card.Grid2(1, jjyun - 1).Value
            ' Blank averages become 0 rather than being passed to CSng.
            If (dgvCell = "") Then
                KyoukaAve(jjyun) = 0
            Else
                KyoukaAve(jjyun) = CSng(dgvCell)
            End If
        Next
        ' Index 0 comes from Label3, while indexes from 1 follow Grid2's rows.
        KyoukaAve(0) = CSng(Card.Label3.Text)

    End Sub
#End Region


End Class
