' Shows test results on the kousatest form in three ways: a grade or class list, one student's
' per-subject breakdown, and filtered search results. ClassDisp turns student numbers into records
' through RecConv and takes those marked in cck. For each one, pData computes the scores into Dat
' and adds to the class totals in cData, and pDisp turns Dat into a grid row. cDataDisp then turns
' cData into averages. KojinDisp and FindIT reuse the same pData/pDisp pair, so Dat holds only the
' student computed last. Choosing a test in kousaList resets SelectClass and marks the rank
' distribution Jbunpu for rebuilding.
Imports System.IO
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class kousatest
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Maps a test code to a fixed number: 66 for codes 1 to 5, 25 for 6 to 18, and 0 for any other
    ''' code. kousaList shows ToolBarJun only when the result is above 0.
    ''' </summary>
    Private Function TJuniCode(ByVal T As Integer) As Integer
        TJuniCode = 0
        Select Case T
            Case 1, 2, 3, 4, 5
                TJuniCode = 66
            Case 6, 7, 8, 9, 10, 11, 12, 13
                TJuniCode = 25
            Case 14, 15, 16, 17, 18
                TJuniCode = 25
        End Select
    End Function

    ''' <summary>
    ''' Ignores the event while the grid has no current cell, for example during Rows.Clear.
    ''' </summary>
    Private Sub DataGridView1_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.CurrentCellChanged
        If DataGridView1.CurrentCell Is Nothing Then Exit Sub
        ' BackPaint gets the previous cell's coordinates before xMove and yMove are moved on to
        ' the new cell.
        BackPaint(DataGridView1, xMove, yMove)
        xMove = DataGridView1.CurrentCell.ColumnIndex
        yMove = DataGridView1.CurrentCell.RowIndex
    End Sub

    Private Sub DataGridView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.DoubleClick
        Dim sk As String
        ' Column 0 holds the number within the class when one class is shown, and the class string
        ' from trsStrClass in the all-classes view. The right two characters become the number in
        ' BanTxt in both cases.
        sk = DataGridView1.Item(0, DataGridView1.CurrentCell.RowIndex).Value
        TabControl1.SelectedIndex = 2
        Select Case SelectClass
            ' In the all-classes view the class comes from trsClassOrg. For example, 305 \ 100 - 1
            ' = 2 selects class 3, and KojinDisp later rebuilds 3 * 100 + 5 = 305 from the combo
            ' box and BanTxt.
            Case 0 : ComboBox6.SelectedIndex = (trsClassOrg(sk) \ 100 - 1)
            Case Is > 0 : ComboBox6.SelectedIndex = SelectClass - 1
        End Select
        BanTxt.Text = Microsoft.VisualBasic.Right(sk, 2)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        FileExt = "chk"
        fileIO.TextBox1.Text = ""
        fileIO.TextBox1.ReadOnly = True
        fileIO.Button1.Text = "開く"
        fileIO.Text = "処理チェッカーファイルを開く"
        fileIO.ShowDialog()
        ' IkFilename stays empty when the dialog is cancelled, and in that case nothing is
        ' reloaded.
        If IkFilename = "" Then Exit Sub

        CkFileOpen(SeisekiDrv & IkFilename & "." & FileExt)
        ' cckOpen must run after CkFileOpen, because it copies CK into cck and reads CLck, which
        ' that call fills.
        cckOpen()
        ClassDisp(SelectClass)

        TabControl1.SelectedIndex = 0
        fGrid.Rows.Clear()
        ' Replaces the plain name that cckOpen wrote to Button3 with the name plus its extension.
        Button3.Text = IkFilename & ".chk"
    End Sub
    Private Sub cckOpen()
        Dim i As Integer
        Button3.Text = IkFilename
        Label10.Text = Flag & "人"
        For i = 1 To MaxNinzu
            cck(i) = CK(i)
        Next i
        ' Every class button is unchecked first and enabled only when CLck reports students in
        ' that class. The following loop then checks the first enabled class, which fires
        ' DispCL_CheckedChanged.
        For i = 1 To ClassMax
            DispCL(i).Checked = False
            DispCL(i).Enabled = (CLck(i) > 0)
        Next i

        For i = 1 To ClassMax
            If CLck(i) > 0 Then
                DispCL(i).Checked = True
                Exit For
            End If
        Next

    End Sub

    ''' <summary>
    ''' Not bound with Handles, so it only runs if it is attached to the DispCL buttons elsewhere.
    ''' Each button's Tag holds its class number.
    ''' </summary>
    Private Sub DispCL_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If LoadOK = False Then Exit Sub
        Dim r As New RadioButton
        Dim s As Integer
        s = CType(sender, RadioButton).Tag
        ' Redraws only when the tag differs from the class already shown. After kousaList sets
        ' SelectClass to -1, any tag differs.
        If s <> SelectClass Then
            SelectClass = s
            ClassDisp(SelectClass)
        End If
    End Sub
    Private Sub ClassDisp(ByVal c As Integer)
        Dim i, sk, en, k As Integer
        If LoadOK = False Then Exit Sub
        If c < 0 Then Exit Sub
        ' BackClear gets the old column index before the rows are cleared.
        BackClear(DataGridView1, xMove)
        ' Makes a fresh, zeroed accumulator for this listing. Column 1 is a count, column 2 a sum,
        ' and column 3 a weighted deviation sum for each subject k and each summary slot K_SU+n.
        ' Indexes up to K_SU+6 are written, so K_SU must stay at 61 or below.
        ReDim cData(67, 3)
        DataGridView1.Rows.Clear()
        ' A negative c returns earlier. c = 0 scans every number from 101 to 1199. For c = 3 the
        ' scan runs from 301 to 399.
        Select Case c
            Case 0
                sk = 101
                en = 1199
            Case Is > 0
                sk = c * 100 + 1
                en = (c + 1) * 100 - 1
        End Select
        For i = sk To en
            k = RecConv(i, Gakunen - 1)
            ' RecConv returns 0 or less when a number has no record. Records whose cck entry is 0
            ' are excluded from the list and from the averages.
            If k > 0 And cck(k) > 0 Then
                pData(k)
                pDisp(k, DataGridView1)
            End If
        Next i
        cDataDisp()

        ' Selects the name cell of the first row and stores its coordinates, so the next
        ' CurrentCellChanged repaints the right cell.
        If DataGridView1.Rows.Count > 0 Then
            DataGridView1.CurrentCell = DataGridView1(1, 0)
            yMove = 0
            xMove = 1
            BackPaint(DataGridView1, xMove, yMove)
            DataGridView1.Focus()
        End If
        AveGrid.Columns(0).Width = DataGridView1.Columns(0).Width

    End Sub
    Private Sub pData(ByVal r As Integer)
        Dim k As Integer
        Dim kk As Short, sdev As Single = 0, c As Integer = 0
        ' Dat is re-created on every call, so its sums start at zero. Slots K_SU+2, +3, +4 and +10
        ' start at -1, which means "not computed" or "no bad score".
        ReDim Dat(K_SU + 10)
        Dat(K_SU + 2) = -1
        Dat(K_SU + 3) = -1
        Dat(K_SU + 4) = -1
        Dat(K_SU + 10) = -1
        For k = 1 To K_SU
            kk = seisekiGet(TestC, KC(k), r)
            Dat(k) = kk
            ' K_SU+10 becomes 1 when any subject is -2 or less, or above its maximum Hai. FindIT
            ' mode 1 uses this flag to select students.
            If kk <= -2 Or kk > Hai(k) Then Dat(K_SU + 10) = 1

            If kk >= 0 And kk <= Hai(k) Then
                cData(k, 1) = cData(k, 1) + 1
                cData(k, 2) = cData(k, 2) + kk

                ' Dat(0) adds up the weights of the scored subjects as fractions, so WK 100 adds
                ' 1.0.
                Dat(0) = Dat(0) + WK(k) / 100

                ' Adds each score as a percentage of its maximum, times the weight. With maximums
                ' 100 and 50, weights 100 and 50 and scores 80 and 40, this gives 80 * 1 + 80 *
                ' 0.5 = 120, and Dat(0) = 1.5.
                Dat(K_SU + 1) = Dat(K_SU + 1) + (100 * kk / Hai(k)) * (WK(k) / 100)
                c = 1
                ' The subject deviation value is 50 + 10 * (score - mean) / SD. When SD is 0, a
                ' flat 50 is used so there is no division by zero.
                If SD(k) > 0 Then
                    sdev = (sdev + (50 + 10 * (kk - Ave(k)) / SD(k)) * (WK(k) / 100))
                    cData(k, 3) = cData(k, 3) + (50 + 10 * (kk - Ave(k)) / SD(k)) * (WK(k) / 100)
                Else
                    sdev = (sdev + 50 * (WK(k) / 100))
                    cData(k, 3) = cData(k, 3) + 50 * (WK(k) / 100)
                End If
            End If
        Next k

        ' If no subject had a valid score, the weighted total is marked -1.
        If c = 0 Then Dat(K_SU + 1) = -1
        If Dat(0) > 0 Then              '得点
            ' Dividing by the total weight gives the weighted average percentage. In the example
            ' above, 120 / 1.5 = 80.
            Dat(K_SU + 2) = (Dat(K_SU + 1) / Dat(0)) '得点率
            Dat(K_SU + 4) = (sdev / Dat(0)) '偏差値平均
            ' Takes the deviation of the average percentage, using the mean and SD stored in slot
            ' K_SU+2.
            Dat(K_SU + 3) = 50 + 10 * (Dat(K_SU + 2) - Ave(K_SU + 2)) / SD(K_SU + 2) '偏差値
            cData(K_SU + 2, 1) = cData(K_SU + 2, 1) + 1
            cData(K_SU + 2, 2) = cData(K_SU + 2, 2) + Dat(K_SU + 2)
            cData(K_SU + 3, 1) = cData(K_SU + 3, 1) + 1
            cData(K_SU + 3, 2) = cData(K_SU + 3, 2) + Dat(K_SU + 3)
        End If

        ' Stores the rank for this test. pDisp and FindIT treat a value of 0 or less as no rank.
        Dat(K_SU + 5) = JuniGet(TestC, r, 0)

        If Dat(K_SU + 5) > 0 Then
            cData(K_SU + 5, 1) = cData(K_SU + 5, 1) + 1
            cData(K_SU + 5, 2) = cData(K_SU + 5, 2) + Dat(K_SU + 5)
        End If

        Select Case TestC
            ' For these test codes no earlier test is compared, so the previous rank is -1.
            Case 1, 6, 14, 19
                Dat(K_SU + 6) = -1
            Case Else
                Dat(K_SU + 6) = JuniGet(TestC - 1, r, 0)
                If Dat(K_SU + 6) > 0 And Dat(K_SU + 5) > 0 Then
                    cData(K_SU + 6, 1) = cData(K_SU + 6, 1) + 1
                    ' Adds the previous rank minus the current rank, so a rise from 12 to 8 adds
                    ' 4.
                    cData(K_SU + 6, 2) = cData(K_SU + 6, 2) + Dat(K_SU + 6) - Dat(K_SU + 5)
                End If
        End Select
    End Sub
    Private Sub pDisp(ByVal r As Integer, ByVal G As DataGridView)
        Dim k As Integer
        Dim kk As Short, ok As Boolean = True
        Dim KettenFlag As Integer = 0
        Dim rb As DataGridViewRow
        rb = New DataGridViewRow()
        rb.CreateCells(G)
        With rb
            ' Only tab 0 showing a single class uses the short number, Bangou mod 100. Every other
            ' view shows the class string.
            Select Case TabControl1.SelectedIndex
                Case 0
                    If SelectClass > 0 Then
                        .Cells(0).Value = Bangou(r) Mod 100
                    Else
                        .Cells(0).Value = trsStrClass(Bangou(r))
                    End If
                Case Else
                    .Cells(0).Value = trsStrClass(Bangou(r))
            End Select

            .Cells(1).Value = Namae(r)
            For k = 1 To K_SU
                kk = CShort(Dat(k))
                Select Case kk
                    Case -2
                        .Cells(k + 1).Value = "欠"
                        KettenFlag = 1
                    ' Values below -2 are shown as Abs(value) - 9000 in parentheses. For example,
                    ' -9035 is shown as "(35)". Like -2, this also marks the row for the "欠" rank
                    ' text.
                    Case Is < -2
                        kk = Math.Abs(kk) - 9000
                        .Cells(k + 1).Value = "(" & kk & ")"
                        KettenFlag = 1
                    Case Is >= 0
                        Select Case ComboBox3.SelectedIndex
                            ' Mode 0 shows the raw score right-aligned in three characters. Mode 1
                            ' shows a deviation in which the weight scales only the 10 * z part.
                            Case 0 : .Cells(k + 1).Value = Microsoft.VisualBasic.Right("   " & Str(kk), 3)
                            Case 1
                                If SD(k) > 0 Then
                                    .Cells(k + 1).Value = Str(Format(50 + 10 * (kk - Ave(k)) / SD(k) * (WK(k) / 100), "00"))
                                Else
                                    .Cells(k + 1).Value = Str(50)
                                End If

                        End Select
                    ' Catches -1, the value for a subject with no entry, and shows it as an empty
                    ' cell.
                    Case Else : .Cells(k + 1).Value = ""
                End Select

            Next k
            ' Summary cells sit one column to the right of their Dat slot: K_SU+1 goes to cell
            ' K_SU+2, and so on. They stay empty when no weighted subject was scored.
            If Dat(0) > 0 Then
                Select Case CheckBox11.Checked
                    ' ok is always True, so this branch runs when CheckBox11 is checked and the
                    ' total is rounded to a whole number. Otherwise it keeps one decimal place.
                    Case ok : .Cells(K_SU + 2).Value = Microsoft.VisualBasic.Right("     " & Format(Dat(K_SU + 1), "0"), 6) 'A
                    Case Else : .Cells(K_SU + 2).Value = Microsoft.VisualBasic.Right("     " & Format(Dat(K_SU + 1), "0.0"), 6) 'A
                End Select
                .Cells(K_SU + 3).Value = Microsoft.VisualBasic.Right("     " & Format(Dat(K_SU + 2), "0.0"), 6) 'B
                .Cells(K_SU + 4).Value = Microsoft.VisualBasic.Right("     " & Format(Dat(K_SU + 3), "0.0"), 6) 'A
                .Cells(K_SU + 5).Value = Microsoft.VisualBasic.Right("     " & Format(Dat(K_SU + 4), "0.0"), 6) 'A
            Else
                .Cells(K_SU + 2).Value = ""
                .Cells(K_SU + 3).Value = ""
                .Cells(K_SU + 4).Value = ""
                .Cells(K_SU + 5).Value = ""
            End If

            If Dat(K_SU + 5) > 0 Then
                .Cells(K_SU + 6).Value = Microsoft.VisualBasic.Right("   " & Str(Dat(K_SU + 5)), 3)
            Else
                ' With no rank, "欠" marks a student who has an absence or a bracketed score, and
                ' "※" marks any other unranked student.
                If KettenFlag = 1 Then
                    .Cells(K_SU + 6).Value = "欠"
                Else
                    .Cells(K_SU + 6).Value = "※"
                End If
            End If

            If Dat(K_SU + 5) > 0 And Dat(K_SU + 6) > 0 Then
                ' The difference is the previous rank minus the current rank. Moving from 12 to 8
                ' shows "+4↑", from 8 to 12 shows "-4↓", and an equal rank shows "→".
                Select Case Dat(K_SU + 6) - Dat(K_SU + 5)
                    Case Is > 0 : .Cells(K_SU + 7).Value = "+" & Dat(K_SU + 6) - Dat(K_SU + 5) & "↑"
                    Case Is < 0 : .Cells(K_SU + 7).Value = Dat(K_SU + 6) - Dat(K_SU + 5) & "↓"
                    Case 0 : .Cells(K_SU + 7).Value = "→"
                End Select
            End If
        End With
        G.Rows.Add(rb)

    End Sub
    Private Sub cDataDisp()
        If LoadOK = False Then Exit Sub
        Dim k As Integer
        For k = 1 To K_SU
            ' Subjects with no counted student show an empty cell instead of dividing by zero. The
            ' average cell uses the same column as the list, k + 1.
            If CShort(cData(k, 1)) > 0 Then
                Select Case ComboBox3.SelectedIndex
                    Case 0
                        AveGrid(k + 1, 0).Value = CStr(Format(cData(k, 2) / cData(k, 1), "0.0"))
                    Case 1
                        ' Mode 1 averages the weighted deviations collected in cData column 3,
                        ' matching the per-student deviation mode in pDisp.
                        AveGrid(k + 1, 0).Value = CStr(Format(cData(k, 3) / cData(k, 1), "0.0"))
                End Select
            Else
                AveGrid(k + 1, 0).Value = ""
            End If
        Next k
        ' Only slots with counts from pData get a value; the rest stay blank.
        For k = K_SU + 1 To K_SU + 5
            If CShort(cData(k, 1)) > 0 Then
                AveGrid(k + 1, 0).Value = Format(cData(k, 2) / cData(k, 1), "0.0")
            Else
                AveGrid(k + 1, 0).Value = ""
            End If
        Next
        ' The first average row is shown only when a single class is listed.
        AveGrid.Rows(0).Visible = (SelectClass > 0)
        KdispOK()
    End Sub
    Private Sub KdispOK()
        Dim k As Integer
        Dim c As Short        'c=0なら表示、さもなくば該当生徒がいる教科のみ
        For k = 1 To K_SU
            c = cData(k, 1)
            DataGridView1.Columns(k + 1).Visible = True
            AveGrid.Columns(k + 1).Visible = True
            ' When CheckBox12 is checked, subjects that no listed student sat are hidden in both
            ' grids, so the columns stay aligned.
            If CheckBox12.Checked Then
                DataGridView1.Columns(k + 1).Visible = (c > 0)

                AveGrid.Columns(k + 1).Visible = (c > 0)

            End If

        Next k
    End Sub

    Private Sub kousaList_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles kousaList.SelectedIndexChanged
        ' Setting -1 makes ClassDisp ignore calls until a class button is chosen. It also makes
        ' any button's Tag differ from SelectClass.
        SelectClass = -1
        TestC = TcodeGet(kousaList.SelectedIndex + 1)
        ' The rank toolbar appears only for test codes 1 to 18, for which TJuniCode is above 0,
        ' and only when FixClass is 0.
        ToolBarJun.Visible = (FixClass = 0 And TJuniCode(TestC) > 0)
        kListDisp()
        ReadData()


        ' Marks the score distribution as stale, so JbunpuGet rebuilds it for the new test before
        ' getJun counts from it.
        JbunpLoad = False
        Dim i As Integer
        For i = 1 To ClassMax
            If CLck(i) > 0 Then
                DispCL(i).Checked = True
                Exit For
            End If
        Next
        TabControl1.SelectedIndex = 0
    End Sub

    Private Sub KojinDisp()
        If LoadOK = False Then Exit Sub
        ' The student key is the class times 100 plus the number, for example class 2 number 7
        ' gives 207. RecConv turns this key into a record index.
        Dim c As Integer = (ComboBox6.SelectedIndex + 1) * 100 + ikInt(Me.BanTxt.Text)
        Dim j As Integer = RecConv(c, Gakunen - 1)
        Dim x As Integer

        sGrid.Columns(2).Visible = CheckBox1.Checked
        sGrid.Columns(3).Visible = CheckBox2.Checked
        sGrid.Columns(4).Visible = CheckBox3.Checked
        sGrid.Columns(5).Visible = CheckBox4.Checked
        sGrid.Columns(6).Visible = CheckBox5.Checked
        sGrid.Columns(7).Visible = CheckBox6.Checked
        sGrid.Columns(8).Visible = CheckBox7.Checked
        sGrid.Columns(10).Visible = CheckBox14.Checked

        LinkLabel1.Text = ""
        sGrid.Rows.Clear()
        If j > 0 And cck(j) > 0 Then
            LinkLabel1.Text = Namae(j)
            pData(j)
            ' Hai(0) is reused as a running total of the maximums of the subjects shown, and it
            ' fills the last cell of the summary row.
            Hai(0) = 0
            Dim i As Integer
            Dim kn As String
            Dim rs As DataGridViewRow
            For i = 1 To K_SU
                rs = New DataGridViewRow()
                rs.CreateCells(sGrid)
                With rs
                    If CheckBox8.Checked = True Then
                        Tempstr = KprtName(KKC(i))
                    Else
                        Tempstr = KamokuName(i)
                    End If
                    ' An absent subject still shows the grade statistics but no score figures. A
                    ' subject scored -1 or above its maximum gets no row at all.
                    If Dat(i) <= -2 Then
                        .Cells(0).Value = Tempstr
                        .Cells(1).Value = "欠席"
                        .Cells(2).Value = "*"
                        .Cells(3).Value = "*"
                        .Cells(4).Value = "*"
                        .Cells(5).Value = nin(i)
                        .Cells(6).Value = Format(Ave(i), "0.0")
                        .Cells(7).Value = max(i)
                        .Cells(8).Value = min(i)
                        .Cells(9).Value = SD(i)
                        .Cells(10).Value = Hai(i)
                        sGrid.Rows.Add(rs)
                    End If
                    If Dat(i) >= 0 And Dat(i) <= Hai(i) Then
                        .Cells(0).Value = Tempstr
                        .Cells(1).Value = Dat(i)
                        .Cells(2).Value = Format(Dat(i) / Hai(i) * 100, "0.0")
                        .Cells(3).Value = Format(50 + 10 * (Dat(i) - Ave(i)) / SD(i), "0.0")
                        ' getJun ranks the score within the whole grade from Jbunpu, so the
                        ' distribution must be built for the current test.
                        .Cells(4).Value = getJun(i, Dat(i))
                        .Cells(5).Value = nin(i)
                        .Cells(6).Value = Format(Ave(i), "0.0")
                        .Cells(7).Value = max(i)
                        .Cells(8).Value = min(i)
                        .Cells(9).Value = SD(i)
                        .Cells(10).Value = Hai(i)
                        Hai(0) += Hai(i)
                        sGrid.Rows.Add(rs)
                    End If
                End With
            Next i
            kn = ""
            ' The rank change suffix is added only when both ranks exist and CheckBox9 is checked.
            ' It uses the same previous-minus-current sign rule as pDisp.
            If Dat(K_SU + 5) > 0 And Dat(K_SU + 6) > 0 And CheckBox9.Checked Then
                Select Case Dat(K_SU + 6) - Dat(K_SU + 5)
                    Case Is > 0 : kn = "(" & Dat(K_SU + 6) - Dat(K_SU + 5) & "↑)"
                    Case Is < 0 : kn = "(" & Dat(K_SU + 6) - Dat(K_SU + 5) & "↓)"
                    Case 0 : kn = "(→)"
                End Select
            End If
            rs = New DataGridViewRow()
            rs.CreateCells(sGrid)
            With rs
                .Cells(0).Value = "総合成績"
                .Cells(1).Value = Format(Dat(K_SU + 1), "0")
                .Cells(2).Value = Format(Dat(K_SU + 2), "0.0")
                ' Index 0 shows the mean of the subject deviations. Index 1 shows the deviation of
                ' the weighted percentage.
                Select Case ComboBox8.SelectedIndex
                    Case 0
                        .Cells(3).Value = Format(Dat(K_SU + 4), "0.0")
                    Case 1
                        .Cells(3).Value = Format(Dat(K_SU + 3), "0.0")
                End Select
                x = JuniGet(TestC, j, 0)
                If x > 0 Then
                    .Cells(4).Value = CStr(x) & kn
                Else
                    .Cells(4).Value = "***"
                End If

                x = JuniGet(TestC, j, 1)
                If x > 0 Then
                    .Cells(5).Value = JuniGet(TestC, j, 1)
                Else
                    .Cells(5).Value = "***"
                End If

                ' JuniGet slots 2 to 4 are divided by 10 for display, so 523 is shown as 52.3.
                ' Slots that return 0 or less show "***".
                For i = 2 To 4
                    If JuniGet(TestC, j, i) > 0 Then
                        .Cells(4 + i).Value = JuniGet(TestC, j, i) / 10
                    Else
                        .Cells(4 + i).Value = "***"

                    End If
                Next
                .Cells(10).Value = Hai(0)
            End With
            sGrid.Rows.Add(rs)
            If CkPhoto.Checked Then
                PhotoDisp(j)
            Else
                photo.Close()

            End If
        End If
    End Sub
    Private Sub KojinDisp2()
        If LoadOK = False Then Exit Sub
        ' Builds the key the same way as KojinDisp, but from the second class combo and number
        ' box.
        Dim c As Integer = (ComboBox7.SelectedIndex + 1) * 100 + ikInt(Me.BanTxt2.Text)
        Dim j As Integer = RecConv(c, Gakunen - 1)
        Dim i As Integer
        Dim k As Short

        If j > 0 And cck(j) > 0 Then
            LinkLabel2.Text = Namae(j)
            For i = 1 To K_SU

                k = seisekiGet(TestC, KC(i), j)
                ' Each subject column is shown only when the student has a score between 0 and its
                ' maximum, and only then is the score written.
                ListGrid.Columns(i - 1).Visible = (k >= 0) And (k <= Hai(i))
                If k >= 0 And k <= Hai(i) Then ListGrid(i - 1, 0).Value = k
            Next
        Else
            LinkLabel2.Text = ""
            For i = 1 To K_SU
                ListGrid(i - 1, 0).Value = ""
            Next i
        End If

    End Sub
    Private Sub JbunpuGet()
        ' JbunpLoad caches the distribution until kousaList clears it when the test changes.
        If JbunpLoad Then Exit Sub
        ' Row i counts how many students in the grade got each score in subject i. Scores up to
        ' 301 fit, and getJun reads index Hai + 1, so each maximum must be at most 300.
        ReDim Jbunpu(K_SU, 301)
        Dim i, s As Integer
        Dim k As Short
        For s = 1 To MaxNinzu
            If Bangou(s) > 0 Then
                For i = 1 To K_SU
                    k = Tensuu(i, s)
                    If k >= 0 And k <= Hai(i) Then Jbunpu(i, k) += 1
                Next i
            End If
        Next s
        JbunpLoad = True
        ProgressBar1.Visible = False

    End Sub

    ''' <summary>
    ''' The rank is 1 plus the number of students who scored above x, so tied scores share a rank.
    ''' For example, with a maximum of 100 and three students scoring between 91 and 100, a score of
    ''' 90 ranks 4.
    ''' </summary>
    Private Function getJun(ByVal K As Integer, ByVal x As Integer) As Integer
        getJun = 1
        For i As Integer = Hai(K) + 1 To x + 1 Step -1
            getJun += Jbunpu(K, i)
        Next
    End Function

    Private Sub CkPhoto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CkPhoto.CheckedChanged
        KojinDisp()
    End Sub

    Private Sub DOWN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DOWN.Click
        BackSeito(BanTxt, ComboBox6.SelectedIndex + 1)
    End Sub

    Private Sub UP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UP.Click
        NextSeito(BanTxt, ComboBox6.SelectedIndex + 1)
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        KojinDisp()

    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        KojinDisp()

    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        KojinDisp()

    End Sub

    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        KojinDisp()

    End Sub

    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        KojinDisp()

    End Sub

    Private Sub CheckBox6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
        KojinDisp()

    End Sub

    Private Sub CheckBox7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox7.CheckedChanged
        KojinDisp()
    End Sub

    Private Sub CheckBox8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox8.CheckedChanged
        KojinDisp()
    End Sub

    Private Sub CmbFind_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbFind.SelectedIndexChanged
        Dim i As Integer
        ' Index 0 is the rank range search, which runs from JPanel. Index 1 runs at once. Indexes
        ' 2 to 4 fill ComboBox1 and wait for a choice there.
        If CmbFind.SelectedIndex < 0 Then
            fGrid.Rows.Clear()
            Exit Sub
        End If
        ComboBox1.Visible = (CmbFind.SelectedIndex > 1)
        JPanel.Visible = (CmbFind.SelectedIndex = 0)
        ComboBox1.Items.Clear()
        fGrid.Rows.Clear()

        Select Case CmbFind.SelectedIndex
            Case 0
            Case 1
                FindIT()
            Case 2
                For i = 1 To CodeMax(2)
                    Me.ComboBox1.Items.Add(ChugakuName(i))
                Next
            Case 3
                For i = 1 To CodeMax(1)
                    Me.ComboBox1.Items.Add(BukatsuName(i))
                Next
            Case 4
                ' Drops the last character of SeisekiDrv, the trailing separator, before listing
                ' its .chk files by file name only.
                Dim fn As String = Microsoft.VisualBasic.Left(SeisekiDrv, Len(SeisekiDrv) - 1)
                If fn.Length > 1 Then
                    Dim f As String
                    ' Only the file names are listed here. Picking one in ComboBox1 does not start
                    ' a search, because that handler reacts only to modes 2 and 3.
                    For Each f In IO.Directory.GetFiles(fn, "*.chk")
                        Dim pos As Integer = f.LastIndexOf("\")
                        f = Microsoft.VisualBasic.Right(f, f.Length - pos - 1)
                        Me.ComboBox1.Items.Add(f)
                    Next
                End If
        End Select

    End Sub

    Private Sub FindIT()
        fGrid.Rows.Clear()
        ProgressBar1.Visible = True
        Dim i As Integer
        Dim j As Integer
        For r As Integer = 1 To MaxNinzu
            ProgressBar1.Value = CInt((r / MaxNinzu) * 100)
            ProgressBar1.PerformStep()
            If Bangou(r) > 0 And cck(r) > 0 Then
                Select Case Me.CmbFind.SelectedIndex
                    Case 0
                        i = JuniGet(TestC, r, 0)
                        ' Both range boxes must hold whole numbers, since CInt raises an error on
                        ' other text.
                        If i >= CInt(Jtxt1.Text) And i <= CInt(Jtxt2.Text) Then
                            pData(r)
                            pDisp(r, fGrid)
                        End If

                    Case 1
                        pData(r)
                        If Dat(K_SU + 10) > 0 Then pDisp(r, fGrid)
                    Case 2
                        ' FileGet reads record r of file 1 into f1. Its ChugakuCode is compared
                        ' with the 1-based position chosen in ComboBox1.
                        FileGet(1, f1, r)
                        SeitoData = f1

                        i = SeitoData.ChugakuCode
                        If i = ComboBox1.SelectedIndex + 1 Then
                            pData(r)
                            pDisp(r, fGrid)
                        End If

                    Case 3
                        FileGet(2, f2, r)
                        ChousaData = f2
                        ' The three club fields for the current grade are checked separately, so a
                        ' student who matches more than one field is added once for each match.
                        i = ChousaData.Bukatudou(Gakunen - 1)
                        If i = ComboBox1.SelectedIndex + 1 Then
                            pData(r)
                            pDisp(r, fGrid)
                        End If
                        i = ChousaData.Bukatudou2(Gakunen - 1)
                        If i = ComboBox1.SelectedIndex + 1 Then
                            pData(r)
                            pDisp(r, fGrid)
                        End If
                        i = ChousaData.Bukatudou3(Gakunen - 1)
                        If i = ComboBox1.SelectedIndex + 1 Then
                            pData(r)
                            pDisp(r, fGrid)
                        End If
                End Select
            End If
        Next r
        ' Sorts on column 0, which holds the class string or the number, depending on the active
        ' tab in pDisp.
        fGrid.Sort(fGrid.Columns(0), System.ComponentModel.ListSortDirection.Ascending)

        Dim c As Integer = fGrid.Columns.Count
        ' Hides every column from index 2 onward whose cells are all empty. After an early exit, i
        ' is at most the row count. If no cell has text, i ends at the row count + 1, so an empty
        ' grid hides all of these columns.
        For j = 3 To c
            fGrid.Columns(j - 1).Visible = True
            For i = 1 To fGrid.Rows.Count
                If CStr(fGrid.Item(j - 1, i - 1).Value) <> "" Then Exit For
            Next i
            If i > fGrid.Rows.Count Then
                fGrid.Columns(j - 1).Visible = False
            End If
        Next
        ProgressBar1.Visible = False

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        If CmbFind.SelectedIndex < 0 OrElse ComboBox1.SelectedIndex < 0 Then Exit Sub
        Select Case Me.CmbFind.SelectedIndex
            ' Only the school and club modes search on this selection. The other modes start their
            ' search elsewhere or not at all.
            Case 2, 3
                FindIT()
        End Select
    End Sub
End Class
