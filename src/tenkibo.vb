''' <summary>
''' Shows, for one class and school year, a grid with one row per subject and one column per
''' student, and a second tab of per-student attendance figures. The class radio buttons, the year
''' box and the mode box set SelectClass and tGaku and then call DataDisp. DataDisp reads each
''' student's records and fills Grid1, prGrid and DataGridView1, then calls GetPagesu to size the
''' printout. Grid1 is the on-screen copy and prGrid is the print copy, with matching rows and
''' columns. Printing copies one page's worth of student columns from Grid1 into prGrid, calls
''' Print, and the PrintPage handler passes the grid to SheetPrt.
''' </summary>
Public Class tenkibo
    ''' <summary>
    ''' Zero means no class is chosen yet, and DataDisp and printing return at once while it stays
    ''' zero.
    ''' </summary>
    Dim SelectClass As Integer = 0
    ''' <summary>
    ''' The school year is 1-based and is used as tGaku - 1 to index per-year arrays.
    ''' </summary>
    Dim tGaku As Integer = Gakunen
    ''' <summary>
    ''' PageNinzu is the number of students per printed page, cNinzu is the number of students
    ''' shown, and PageSu is the number of pages needed.
    ''' </summary>
    Dim PageNinzu As Integer
    Dim cNinzu As Integer
    Dim PageSu As Integer
    Private Sub tenkibo_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        prtPage = False
        Dispose()
    End Sub
    Private Sub tenkibo_Load(sender As Object, e As EventArgs) Handles Me.Load
        ToolStripDropDownButton1.Enabled = Not SeisekiDrv = ""
        ToolBarPrint.Image = ikMAIN.ImageList1.Images(0)
        ToolStripDropDownButton1.Image = ikMAIN.ImageList1.Images(10)
        ' This fires ComboBox1's handler, but SelectClass is still 0, so DataDisp returns without
        ' loading anything.
        ComboBox1.SelectedIndex = 0
        MasterOpen()
        ChoKamokuOpen()
        ClassSetings(GroupBox1, 10, 1, ClassMax)
        ToolBarGaku.Items.Clear()
        For i = 1 To 3
            ToolBarGaku.Items.Add(GakuStr(i))
        Next
        ComboBox2.Items.Clear()
        For i = 5 To 20
            ComboBox2.Items.Add(i)
        Next
        ' Both grids get the same layout: two label columns followed by 50 student columns.
        ' Because of this, column pLine + 1 in DataDisp refers to the same student in both grids.
        Grid1.Columns.Clear()
        prGrid.Columns.Clear()
        Grid1.Columns.Add("0", "教科")
        prGrid.Columns.Add("0", "教科")
        Grid1.Columns.Add("1", "科目名")
        prGrid.Columns.Add("1", "科目名")
        For i = 1 To 50
            Grid1.Columns.Add(Str(i + 1), "")
            prGrid.Columns.Add(Str(i + 1), "")
        Next
        For i = 1 To Grid1.Columns.Count
            Grid1.Columns(i - 1).SortMode = DataGridViewColumnSortMode.NotSortable
            prGrid.Columns(i - 1).SortMode = Grid1.Columns(i - 1).SortMode
            ' Only the student columns are centred, and prGrid copies each column's alignment from
            ' Grid1.
            If i > 2 Then Grid1.Columns(i - 1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            prGrid.Columns(i - 1).DefaultCellStyle.Alignment = Grid1.Columns(i - 1).DefaultCellStyle.Alignment
        Next
        Grid1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        Grid1.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        prGrid.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        prGrid.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        Dim keycount As Integer = 0
        Grid1.Rows.Clear()
        prGrid.Rows.Clear()
        ' The subject-area name appears only on the first row of each group. keycount runs across
        ' all groups, so it indexes ChousaKamoku as one list.
        For h1 = 1 To Ky_SU
            For h2 = 1 To KamokuCount(h1)
                keycount += 1
                If h2 = 1 Then
                    Grid1.Rows.Add(KyoukaName(h1), ChousaKamoku(keycount))
                    prGrid.Rows.Add(KyoukaName(h1), ChousaKamoku(keycount))
                Else
                    Grid1.Rows.Add("", ChousaKamoku(keycount))
                    prGrid.Rows.Add("", ChousaKamoku(keycount))
                End If
            Next
        Next

        ' The four summary rows must end up at indices KM_SU to KM_SU + 3, which DataDisp writes.
        ' The full-width space keeps column 0 non-empty, so PrintPage marks these rows bold.
        Grid1.Rows.Add("　", "総合的な学習")
        prGrid.Rows.Add("　", "総合的な学習")
        Grid1.Rows.Add("　", "小計")
        prGrid.Rows.Add("　", "小計")
        Grid1.Rows.Add("　", "留学の単位数")
        prGrid.Rows.Add("　", "留学の単位数")
        Grid1.Rows.Add("　", "修得単位数合計")
        prGrid.Rows.Add("　", "修得単位数合計")
        Grid1.Columns(1).Frozen = True
        ' The handlers are attached only after the grids exist, so checking DispCL(1) below
        ' performs the first real load.
        For i = 1 To ClassMax
            AddHandler DispCL(i).CheckedChanged, AddressOf DispCL_CheckedChanged
        Next
        ToolBarGaku.SelectedIndex = Gakunen - 1
        ' Index 10 selects 15 students per page, since the list runs 5 to 20. GetPagesu runs here
        ' while cNinzu is still 0.
        ComboBox2.SelectedIndex = 10
        DispCL(1).Checked = True
    End Sub
    Private Sub DispCL_CheckedChanged(sender As Object, e As EventArgs)
        Dim sen As New RadioButton
        sen = sender
        ' The sender's Tag is read as the class number, and the class is reloaded only when that
        ' number differs from the current one.
        Dim num As Integer = sen.Tag
        If num = SelectClass Then Exit Sub
        SelectClass = num
        DataDisp()
    End Sub
    Private Sub DataDisp()
        If SelectClass = 0 Then
            Exit Sub
        End If
        Dim pLine As Integer = 0
        Dim keycount As Integer
        Dim rec As Integer
        Dim Choka As Integer
        Dim Htani As Integer
        Dim scode As Integer
        Dim etani As Integer
        Dim Value As String
        Dim KarayTotal As Integer
        Dim tanini(8) As Integer
        DataGridView1.Rows.Clear()
        ' Each seat key is the class number times 100 plus the seat number, so class 3 seat 7 is
        ' 307. Seats where RecConv gives no record are skipped, so the student columns stay packed
        ' with no gaps.
        For i = 1 To 99
            rec = RecConv(SelectClass * 100 + i, tGaku - 1)
            If rec > 0 Then
                KarayTotal = 0
                FileGet(1, f1, rec)
                FileGet(2, f2, rec)
                FileGet(14, f14, rec)
                SeitoData = f1
                ChousaData = f2
                dd4 = f14
                ' Index 5 is index 2 minus indices 3 and 4, and index 7 is index 5 minus index 6.
                ' For example, 200, 0, 5 and 3 give 195 and 192. The absent array holds three
                ' entries per year, so year 2 reads indices 3, 5 and 4.
                tanini(2) = ikInt(SeitoData.abDay(tGaku - 1))
                tanini(3) = SeitoData.absent(3 * (tGaku - 1) + 0)
                tanini(4) = SeitoData.absent(3 * (tGaku - 1) + 2)
                tanini(6) = SeitoData.absent(3 * (tGaku - 1) + 1)
                tanini(5) = tanini(2) - tanini(3) - tanini(4)
                tanini(7) = tanini(5) - tanini(6)
                DataGridView1.Rows.Add(i, Namae(rec))
                For j = 2 To 7
                    DataGridView1.Item(j, pLine).Value = tanini(j)
                Next
                DataGridView1.Item(8, pLine).Value = TextUp(dd4.Bikou_AB(tGaku - 1)) & "　"
                ' pLine is incremented before it is used, so the first student lands in column 2,
                ' just after the two label columns. The header shows the seat number, a line break
                ' and the first three characters of the name.
                pLine = pLine + 1
                Grid1.Columns(pLine + 1).HeaderText = Str(i) & vbCrLf & Strings.Left(Namae(rec), 3)
                prGrid.Columns(pLine + 1).HeaderText = Str(i) & vbCrLf & Strings.Left(Namae(rec), 3)
                For j = 1 To KM_SU
                    Choka = ChousaData.Hdat(j - 1)
                    Htani = ChousaData.Htani(j - 1)
                    Select Case ComboBox1.SelectedIndex
                        Case 0
                            ' In mode 0 only the chosen year counts, and a code of 1 zeroes the
                            ' credits. For example, code 4 with 2 credits shows "４ (2)" and adds 2
                            ' to KarayTotal. Code 0 with 3 credits shows only "(3)".
                            scode = GetChoData(Choka, tGaku)
                            etani = GetChoData(Htani, tGaku)
                            If scode = 1 Then etani = 0
                            Value = ""
                            If scode > 0 Then
                                Value = StrConv(Trim(Str(scode)), vbWide, 0) & " (" & etani & ")"
                                KarayTotal += etani
                            ElseIf etani > 0 Then
                                Value = "　 (" & etani & ")"
                                KarayTotal += etani
                            End If
                            Grid1.Item(pLine + 1, j - 1).Value = Value
                            prGrid.Item(pLine + 1, j - 1).Value = Value
                        Case 1
                            Dim Ksum As Integer = 0
                            Value = ""
                            ' Mode 1 sums all three years but counts only credit values from 1 to
                            ' 10, so 2, 2 and 0 give 4. A sum of 0 leaves the cell blank.
                            For gaku = 1 To 3
                                scode = GetChoData(Choka, gaku)
                                etani = GetChoData(Htani, gaku)
                                If scode = 1 Then etani = 0
                                If etani > 0 And etani <= 10 Then
                                    Ksum += etani
                                    KarayTotal += etani
                                End If
                            Next
                            If Ksum > 0 Then Value = Ksum
                            Grid1.Item(pLine + 1, j - 1).Value = Value
                            prGrid.Item(pLine + 1, j - 1).Value = Value
                    End Select
                Next
                ' Only Grid1 is cleared here, because the loop below copies all four summary cells
                ' into prGrid.
                For n = 0 To 3
                    Grid1.Item(pLine + 1, KM_SU + n).Value = ""
                Next
                Select Case ComboBox1.SelectedIndex
                    Case 0
                        Dim TotalCount As Short = SeitoData.total(tGaku - 1)
                        Dim RyuuCount As Short = SeitoData.ryuu(tGaku - 1)
                        ' Out-of-range counts are treated as 0. In this mode a value of 50 is
                        ' accepted, whereas mode 1 accepts only 1 to 49.
                        If TotalCount < 0 Or TotalCount > 50 Then
                            TotalCount = 0
                        End If
                        If RyuuCount < 0 Or RyuuCount > 50 Then
                            RyuuCount = 0
                        End If
                        ' Zero results leave the cell blank. For example, KarayTotal 30,
                        ' TotalCount 2 and RyuuCount 0 give 2, 32, blank and 32.
                        If TotalCount > 0 Then Grid1.Item(pLine + 1, KM_SU).Value = TotalCount
                        If TotalCount + KarayTotal > 0 Then Grid1.Item(pLine + 1, KM_SU + 1).Value = TotalCount + KarayTotal
                        If RyuuCount > 0 Then Grid1.Item(pLine + 1, KM_SU + 2).Value = RyuuCount
                        If KarayTotal + TotalCount + RyuuCount > 0 Then Grid1.Item(pLine + 1, KM_SU + 3).Value = KarayTotal + TotalCount + RyuuCount

                    Case 1
                        Dim total As Integer = 0
                        For j = 0 To 2
                            If SeitoData.total(j) > 0 And SeitoData.total(j) < 50 Then total += SeitoData.total(j)
                        Next
                        Dim ryuu As Integer = 0
                        For j = 0 To 2
                            If SeitoData.ryuu(j) > 0 And SeitoData.ryuu(j) < 50 Then ryuu += SeitoData.ryuu(j)
                        Next
                        ' In mode 1, zeros are written as numbers, and the subtotal row is left
                        ' alone because it is hidden in this mode.
                        Grid1.Item(pLine + 1, KM_SU).Value = total
                        Grid1.Item(pLine + 1, KM_SU + 2).Value = ryuu
                        Grid1.Item(pLine + 1, KM_SU + 3).Value = KarayTotal + total + ryuu
                End Select
                For j = 0 To 3
                    prGrid.Item(pLine + 1, KM_SU + j).Value = Grid1.Item(pLine + 1, KM_SU + j).Value
                Next
                Grid1.Rows(KM_SU + 1).Visible = ComboBox1.SelectedIndex = 0
                prGrid.Rows(KM_SU + 1).Visible = ComboBox1.SelectedIndex = 0
                ' Each shown student column is made visible again, so reloading a smaller class
                ' leaves only the trailing columns hidden.
                Grid1.Columns(pLine + 1).Visible = True
                prGrid.Columns(pLine + 1).Visible = True
                Grid1.Columns(pLine + 1).Width = 60
                prGrid.Columns(pLine + 1).Width = 60
            End If
            ' This runs after every seat, so it finishes equal to the number of students shown.
            cNinzu = pLine
        Next
        prGrid.ColumnHeadersHeight = Grid1.ColumnHeadersHeight
        ' With 30 students, columns 2 to 31 are used and columns 32 to 51 are hidden. prGrid's
        ' visibility is set in GetPagesu instead.
        For i = pLine + 3 To 52
            Grid1.Columns(i - 1).Visible = False
        Next
        GetPagesu()
    End Sub

    Private Sub ToolBarPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolBarPrint.Click
        If SelectClass = 0 Then Exit Sub
        PageCount = 0
        ' After the dialog, the loop below prints each class whose CL entry is 1. The current
        ' class is marked by default.
        ReDim CL(15)
        CL(0) = 1
        CL(SelectClass) = 1
        prtPage = False
        Select Case TabControl1.SelectedIndex
            Case 0
                TitleStr = Me.Text & "(" & ComboBox1.Text & ") " & tGaku & "年" & Classname(SelectClass) & "組"
                ' The margins depend on which tab is being printed.
                Leftmerge = 20
                UpMerge = 20
            Case 1
                TitleStr = Me.Text & "(" & TabControl1.SelectedTab.Text & ") " & tGaku & "年" & Classname(SelectClass) & "組"
                Leftmerge = 60
                UpMerge = 60
        End Select
        PrtOption.PrintDocument1 = PrintDocument1
        PrtOption.ShowDialog()
        If prtOK = False Then Exit Sub
        For ClassNo = 1 To ClassMax
            If CL(ClassNo) = 1 Then
                ' Checking the button reloads that class through DispCL_CheckedChanged, which
                ' refreshes the grids and PageSu before its pages are printed.
                DispCL(ClassNo).Checked = True
                Select Case TabControl1.SelectedIndex
                    Case 0
                        For pagescount = 1 To PageSu
                            TitleStr = Me.Text & "(" & ComboBox1.Text & ") " & tGaku & "年" & Classname(ClassNo) & "組" & " page =" & pagescount & "/" & PageSu
                            For count = 1 To PageNinzu
                                ' Page p, slot c maps to Grid1 column (p-1)*PageNinzu+c+1; at 15
                                ' per page, page 2 slot 1 is column 17, the 16th student. Hidden
                                ' columns past the last student, and slots past the grid's last
                                ' column, print as blank slots.
                                If (pagescount - 1) * PageNinzu + count + 1 < Grid1.ColumnCount AndAlso Grid1.Columns((pagescount - 1) * PageNinzu + count + 1).Visible Then
                                    prGrid.Columns(count + 1).HeaderText = Grid1.Columns((pagescount - 1) * PageNinzu + count + 1).HeaderText
                                Else
                                    prGrid.Columns(count + 1).HeaderText = ""
                                End If
                                For i1 = 1 To Grid1.Rows.Count
                                    If (pagescount - 1) * PageNinzu + count + 1 < Grid1.ColumnCount AndAlso Grid1.Columns((pagescount - 1) * PageNinzu + count + 1).Visible Then
                                        prGrid.Item(count + 1, i1 - 1).Value = Grid1.Item((pagescount - 1) * PageNinzu + count + 1, i1 - 1).Value
                                    Else
                                        prGrid.Item(count + 1, i1 - 1).Value = ""
                                    End If
                                Next
                            Next
                            ' Print is called once per page, after prGrid holds that page's
                            ' student columns.
                            PrintDocument1.Print()
                        Next
                    Case 1
                        TitleStr = Me.Text & "(" & TabControl1.SelectedTab.Text & ") " & tGaku & "年" & Classname(ClassNo) & "組"
                        ' The attendance tab is printed once per selected class, with no paging.
                        PrintDocument1.Print()
                End Select
            End If
        Next
    End Sub
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Select Case TabControl1.SelectedIndex
            Case 0
                ' Rows with an empty area cell get StLine, and all other rows (the first subject
                ' of each area and the summary rows) are bolded. Grid1's rows are used for this
                ' because prGrid has the same rows.
                ColBold(2) = 1
                For i = 1 To Grid1.Rows.Count
                    If CStr(Grid1.Item(0, i - 1).Value) = "" Then StLine(i - 1) = 1
                    If CStr(Grid1.Item(0, i - 1).Value) <> "" Then RowBold(i - 1) = 1
                Next
                SheetPrt(prGrid, sender, e)
            Case 1
                ColBold(2) = 1
                ColBold(8) = 1
                RowBoldSet(0)
                SheetPrt(DataGridView1, sender, e)
        End Select
    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs)
        TrsGtoK.ShowDialog()
    End Sub

    Private Sub ToolBarGaku_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ToolBarGaku.SelectedIndexChanged
        ' The year is taken from the list position, so index 0 is year 1, and changing it reloads
        ' the grid.
        tGaku = ToolBarGaku.SelectedIndex + 1
        DataDisp()
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Changing the mode also reloads the grid, which switches between the single-year and
        ' three-year figures.
        tGaku = ToolBarGaku.SelectedIndex + 1
        DataDisp()
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox2.SelectedIndexChanged
        Call GetPagesu()
    End Sub
    Private Sub GetPagesu()
        PageNinzu = ikInt(ComboBox2.Text)
        ' This is a ceiling division. For example, 32 students at 15 per page gives 2 pages with a
        ' remainder of 2, so 3 pages.
        PageSu = cNinzu \ PageNinzu
        If cNinzu Mod PageNinzu > 0 Then
            PageSu += 1
        End If
        ' prGrid keeps only its two label columns plus one slot per student on a page, so each
        ' printout has a fixed width.
        For myCount = 1 To prGrid.Columns.Count
            prGrid.Columns(myCount - 1).Visible = myCount <= PageNinzu + 2
        Next
    End Sub

    Private Sub 学年ファイルから転送ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 学年ファイルから転送ToolStripMenuItem.Click
        TrsGtoK.ShowDialog()
        ' The grid is reloaded after the transfer dialog closes, so any transferred data appears.
        DataDisp()
    End Sub

    Private Sub 評定単位数の転送ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 評定単位数の転送ToolStripMenuItem.Click
        ' DataDrv is pointed at SeisekiDrv before the subject and grade files are opened for the
        ' transfer dialog.
        DataDrv = SeisekiDrv
        Call KamokuDataOpen()
        Call SeisekiOpen()
        CkFileOpen(SeitoDrv & "在籍.chk")
        TrsHyoutei.ShowDialog()
        DataDisp()
    End Sub
End Class
