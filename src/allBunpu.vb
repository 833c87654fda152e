''' <summary>
''' Builds a frequency table of scores for every subject and shows it in Grid1, either with subjects
''' as columns or, transposed, with subjects as rows, chosen from ToolComboBox1. On load the full
''' score Haiten fixes the bins: one-point bins when Haiten is 20 or less, otherwise 21 bins of five
''' percent each. Each change of the combo index first rebuilds the grid layout in ListDisp, then
''' DataDisp tallies Tensuu into BB through B_sub and writes the results into those cells. BB is the
''' shared state: for each subject column, rows 1 to bpy hold bin counts, followed by count, sum,
''' mean, standard deviation, highest and lowest. The print and copy buttons pass the finished grid
''' to shared helpers.
''' </summary>
Public Class allBunpu

    ''' <summary>
    ''' The starting size is only a placeholder, because DataDisp re-dimensions BB on every refresh.
    ''' </summary>
    Dim BB(27, 81) As Single
    Dim SelectTest As Integer = TestC
    Dim kizami As Integer

    Dim bpy As Integer
    ''' <summary>
    ''' Flag is read once, when the form is constructed, so later changes to Flag do not affect an
    ''' open form.
    ''' </summary>
    Dim KamokuSu As Integer = Flag
    Dim DispType As Integer = 0

    Private Sub allbunpu_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        SelectSeito.Close()
        Me.Dispose()

    End Sub

    Private Sub allbunpu_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ToolBarPrint.Image = ikMAIN.ImageList1.Images(0)
        ToolBarCopy.Image = ikMAIN.ImageList1.Images(2)

        ' Example: with Haiten 10 there are 11 bins (10 down to 0); with Haiten 50 there are 21
        ' bins (100% down to 0% in steps of 5).
        If Haiten <= 20 Then
            kizami = 1
            bpy = Haiten + 1
        Else
            kizami = 5
            bpy = 21
        End If

        ' Setting the index raises SelectedIndexChanged, which builds the first table, so kizami
        ' and bpy must be set before this line.
        ToolComboBox1.SelectedIndex = 0

        Me.Text = "分布表－" & TitleStr

    End Sub

    Private Sub DataDisp()

        ' ReDim without Preserve zeroes every cell, so counts and sums start fresh on each redraw.
        ReDim BB(bpy + 5 + 16, KamokuSu)

        ' The sentinels -1 and 999 let the display tell whether any maximum or minimum was
        ' actually recorded.
        For kamoku As Integer = 0 To KamokuSu
            BB(bpy + 5, kamoku) = -1
            BB(bpy + 6, kamoku) = 999

        Next


        Dim x As Integer
        Dim c As Integer
        Dim hh As Single

        For r As Integer = 1 To MaxNinzu
            c = 1
            Do Until c > KamokuSu
                x = Tensuu(c, r)
                ' Scores outside 0..Haiten, such as negatives, are left out of every statistic.
                If x >= 0 And x <= Haiten Then B_sub(x, c, r)
                c += 1
            Loop
        Next

        Dim teigen, num As Integer
        For j = 1 To KamokuSu

            num = BB(bpy + 1, j)
            If num > 0 Then

                BB(bpy + 3, j) = BB(bpy + 2, j) / num
                ' Population standard deviation, sqrt(mean of squares − mean²): scores 3 and 5
                ' give sqrt(17 − 16) = 1.0. The sum-of-squares row is overwritten with the result.
                BB(bpy + 4, j) = Math.Sqrt(BB(bpy + 4, j) / num - BB(bpy + 3, j) ^ 2)

            End If

        Next

        Select Case DispType

            ' Grid row i lines up with BB row i, because ListDisp puts the label row at index 0
            ' and the bins at rows 1 to bpy.
            Case 0
                For j As Integer = 1 To KamokuSu
                    For i As Integer = 0 To bpy + 6
                        hh = BB(i, j)

                        Grid1(j, i).Value = ""
                        Select Case i

                            Case 0
                                Grid1(j, i).Value = "( " & TRstani(j) & " )"

                            Case 1 To bpy + 2
                                ' Zero counts and a zero sum are left blank rather than shown as
                                ' 0.
                                If hh > 0 Then Grid1(j, i).Value = hh

                            Case bpy + 3, bpy + 4
                                ' A standard deviation of exactly 0 is also shown blank, because
                                ' the test is > 0.
                                If hh > 0 Then Grid1(j, i).Value = Format(hh, "0.0")

                            Case bpy + 5
                                If hh <> -1 Then Grid1(j, i).Value = hh

                            Case bpy + 6
                                If hh <> 999 Then Grid1(j, i).Value = hh

                        End Select
                    Next i
                Next j

                For j = 1 To KamokuSu
                    ' Subjects with no score in range are hidden.
                    Grid1.Columns(j).Visible = If(BB(bpy + 1, j) > 0, True, False)

                Next


            Case 1
                For k As Integer = 1 To KamokuSu

                    For g As Integer = 1 To bpy + 6
                        hh = BB(g, k)

                        Select Case g

                            Case 0

                            Case 1 To bpy
                                ' Bins are reversed into columns bpy+7−g: bin 1 (the top score)
                                ' goes to the last column and bin bpy goes to column 7, matching
                                ' the ascending headers in ListDisp.
                                If hh > 0 Then Grid1(bpy + 6 - g + 1, k - 1).Value = hh


                            Case bpy + 1
                                ' Unlike in layout 0, count and sum are written even when they are
                                ' zero.
                                Grid1(0 + 1, k - 1).Value = hh

                            Case bpy + 2
                                Grid1(1 + 1, k - 1).Value = hh

                            Case bpy + 3
                                If hh > 0 Then Grid1(2 + 1, k - 1).Value = Format(hh, "0.0")

                            Case bpy + 4
                                If hh > 0 Then Grid1(3 + 1, k - 1).Value = Format(hh, "0.0")

                            Case bpy + 5
                                If hh <> -1 Then Grid1(4 + 1, k - 1).Value = hh

                            Case bpy + 6
                                If hh <> 999 Then Grid1(5 + 1, k - 1).Value = hh

                        End Select
                    Next g
                Next

                For k As Integer = 1 To KamokuSu
                    teigen = BB(bpy + 1, k)
                    ' Rows for subjects with no score in range are hidden.
                    Grid1.Rows(k - 1).Visible = If(teigen > 0, True, False)

                Next

        End Select

    End Sub

    Private Sub B_sub(ByVal x As Single, ByVal c As Integer, ByVal r As Integer)
        Dim ip As Integer
        Dim cp As Integer

        ' Converts the score to a truncated percentage; for one-point bins this is replaced by the
        ' raw score.
        cp = Int(x / Haiten * 100)

        If kizami = 1 Then
            cp = x
        End If

        ' Example: Haiten 50, x 37 gives cp 74 and ip 21 − 14 = 7; a full score always lands in
        ' row 1 and a zero in row bpy.
        ip = bpy - Int(cp / kizami)

        BB(ip, c) = BB(ip, c) + 1 '度数
        BB(bpy + 1, c) = BB(bpy + 1, c) + 1 '人数

        BB(bpy + 2, c) = BB(bpy + 2, c) + x '合計

        ' This row holds the running sum of squares until DataDisp replaces it with the deviation.
        BB(bpy + 4, c) = BB(bpy + 4, c) + x * x   '標準偏差用合計
        If x > BB(bpy + 5, c) Then BB(bpy + 5, c) = x    '最高
        If x < BB(bpy + 6, c) Then BB(bpy + 6, c) = x    '最低
    End Sub

    Private Sub ListDisp()
        Grid1.Columns.Clear()
        Grid1.Rows.Clear()
        Grid1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells


        Dim dstr As String
        Select Case DispType

            Case 0
                Grid1.Columns.Add("0", "　科目名")
                For r As Integer = 1 To KamokuSu
                    dstr = Dumy(r)

                    Len(dstr)

                    Grid1.Columns.Add(Str(r), dstr)

                Next

                ' Loop index r maps to grid row r−1, so the bin labels fall on grid rows 1 to bpy,
                ' in step with BB.
                For r As Integer = 1 To bpy + 7

                    Select Case r

                        Case 1
                            Grid1.Rows.Add(New Object() {"階級＼単位数"})


                        Case 2 To bpy + 1
                            If Haiten > 20 Then
                                If r = 2 Then
                                    Grid1.Rows.Add(New Object() {"100"})

                                Else
                                    ' r = 3 gives 95 and r = 22 gives 0.
                                    Grid1.Rows.Add(New Object() {Trim(Str(100 - 5 * (r - 2)))})

                                End If
                            Else
                                ' r = 2 gives Haiten and r = bpy + 1 gives 0.
                                Grid1.Rows.Add(New Object() {Trim(Str(Haiten - r + 2))})
                            End If

                        Case bpy + 2
                            Grid1.Rows.Add(New Object() {"人数"})

                        Case bpy + 3
                            Grid1.Rows.Add(New Object() {"合計"})

                        Case bpy + 4
                            Grid1.Rows.Add(New Object() {"平均"})

                        Case bpy + 5
                            Grid1.Rows.Add(New Object() {"標準偏差"})

                        Case bpy + 6
                            Grid1.Rows.Add(New Object() {"最高"})

                        Case bpy + 7
                            Grid1.Rows.Add(New Object() {"最低"})

                    End Select
                Next

                Grid1.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            Case 1
                Dim dgr As New DataGridViewRow
                dgr.CreateCells(Grid1)

                Grid1.Columns.Add("0", "科目")
                Grid1.Columns.Add("1", "人数")
                Grid1.Columns.Add("2", "合計")
                Grid1.Columns.Add("3", "平均")
                Grid1.Columns.Add("4", "標準偏差")
                Grid1.Columns.Add("5", "最高")
                Grid1.Columns.Add("6", "最低")

                ' Bin columns start at index 7, after the subject column and the six statistics
                ' columns, and run in ascending order.
                For r As Integer = 1 To bpy

                    Select Case Haiten
                        Case Is > 20 '１点刻み以外

                            If r = bpy Then
                                Grid1.Columns.Add(Str(r + 6), "100")
                            Else
                                Grid1.Columns.Add(Str(r + 6), (((r - 1) * 5)))
                            End If

                        Case Is <= 20
                            ' Labels are right-justified in two characters so that one- and
                            ' two-digit scores line up.
                            Grid1.Columns.Add(Str(r + 6), Strings.Right("  " & Str(r - 1), 2))

                    End Select

                Next

                For k As Integer = 1 To KamokuSu
                    Grid1.Rows.Add(New Object() {Dumy(k) & "(" & TRstani(k) & ")"})
                Next

                Grid1.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

        End Select
        Grid1.Columns(0).Frozen = True

        ' Every column except the first is made unsortable and right-aligned.
        For x As Integer = 2 To Grid1.Columns.Count
            Grid1.Columns(x - 1).SortMode = DataGridViewColumnSortMode.NotSortable
            Grid1.Columns(x - 1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Next

    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        Select Case DispType
            Case 0
                ' The highlight flags are set in the shared arrays before SheetPrt draws the page,
                ' and they differ by layout.
                ColBold(1) = 1
                RowBold(1) = 1
                RowBold(bpy + 1) = 1

                StLine(0) = KamokuSu + 1

            Case 1
                ColBold(2) = 1
                ColBold(8) = 1

        End Select
        SheetPrt(Grid1, sender, e)

    End Sub

    Private Sub 印刷PToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolBarPrint.Click
        ' Resets the shared page counters so that each print job starts from the first page.
        PageCount = 0
        CL(0) = 0
        PrtOption.PrintDocument1 = PrintDocument1

        PrtOption.ShowDialog()

        ' prtOK is read after the modal dialog closes, and printing happens only when it is True.
        If prtOK = True Then PrintDocument1.Print()

    End Sub

    Private Sub コピーCToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolBarCopy.Click
        CopySheet(Grid1)

    End Sub

    Private Sub ToolComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolComboBox1.SelectedIndexChanged
        ' The layout has to be rebuilt before filling, because DataDisp writes into cells that
        ' only ListDisp creates.
        DispType = ToolComboBox1.SelectedIndex
        ListDisp()
        DataDisp()

    End Sub

    Private Sub ToolComboBox1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolComboBox1.Click

    End Sub
End Class
