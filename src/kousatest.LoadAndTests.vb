' This partial form sets up a score-analysis screen, lays out grids for one test, saves test
' metadata and drives printing. Loading restores settings from the INI file and opens
' random-access channel 2, which stays open until the form closes. It then enables the class
' checkboxes and selects the current test in kousaList, after which kListDisp can rebuild every
' grid from the subjects of test TestC. LoadOK is cleared while controls are being filled and set
' again afterwards, so handlers that test it skip those changes. The print button prepares titles,
' paper and a student list per tab, shows PrtOption, then prints only when prtOK is set.
Partial Public Class kousatest
    Inherits System.Windows.Forms.Form

#Region " フォームのクローズ "
    ''' <summary>
    ''' Releases what the form holds on close: channel 2 opened at load, the ComboBox8 choice that
    ''' load reads back, and the test names, dates and comments written by TestSave.
    ''' </summary>
    Private Sub kousa_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        FileClose(2)
        ' The index is stored as text and read back at load through ikInt with a default of "0",
        ' so a missing key selects the first entry.
        IniFileWrite("成績処理", "偏差値", CStr(ComboBox8.SelectedIndex), sIniFile)
        TestSave()
        ClSeito.Close()
        photo.Close()
        SelectSeito.Close()
        Me.Dispose()

    End Sub
#End Region

#Region " フォームのロード "
    Private Sub kousa_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim aKc, ix As Integer
        ' LoadOK stays False while controls are filled so that handlers testing it, such as
        ' Grid0_CellValueChanged, do nothing during setup.
        LoadOK = False
        zx = ikInt(IniFileRead("成績処理", "偏差値", "0", sIniFile))
        ComboBox8.SelectedIndex = zx
        ClassBoxSet(ComboBox6, 1, ClassMax)
        ClassBoxSet(ComboBox7, 1, ClassMax)
        ToolBarPrint.Image = ikMAIN.ImageList1.Images(0)
        ToolBarCopy.Image = ikMAIN.ImageList1.Images(2)
        ToolBarBunpu.Image = ikMAIN.ImageList1.Images(4)
        ToolBarJun.Image = ikMAIN.ImageList1.Images(9)
        ToolBarReplace.Image = ikMAIN.ImageList1.Images(13)
        ToolBarPrint.Image = ikMAIN.ImageList1.Images(0)
        ' A fixed class limits the student number range to that class, e.g. FixClass 3 gives minNo
        ' 301 and maxNo 399.
        If FixClass > 0 Then
            minNo = FixClass * 100 + 1
            maxNo = FixClass * 100 + 99
        End If
        ComboBox3.SelectedIndex = 0
        ComboBox2.Items.Clear()
        For ix = 1 To 10
            ComboBox2.Items.Add(ix & "人")
        Next
        ComboBox2.SelectedIndex = 0
        ComboBox5.Items.Clear()
        For ix = 1 To 10
            ComboBox5.Items.Add(ix & "人")
        Next
        ' ComboBox5 holds 1人 to 10人, so index ClassMax - 1 selects the entry equal to ClassMax;
        ' this needs ClassMax between 1 and 10.
        ComboBox5.SelectedIndex = ClassMax - 1
        ComboBox4.SelectedIndex = 0
        FileClose(2)
        ' Channel 2 is closed first so reopening it cannot fail if it is still open, and it stays
        ' open until FormClosed closes it.
        FileOpen(2, SeitoDrv & "ﾁﾖｳｻｼﾖ", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(ChousaData))

        ClassSetings(GroupBox2, 10, 0, ClassMax)
        For ix = 0 To ClassMax Step 1
            ' Handlers are attached for indices 0 to ClassMax, including checkbox 0, while later
            ' loops only enable or clear 1 to ClassMax.
            AddHandler DispCL(ix).CheckedChanged, AddressOf DispCL_CheckedChanged
        Next

        TestDispTool(kousaList)

        ' An out-of-range test number falls back to test 1; 14 to 19 are mapped to list positions below.
        If TestC < 1 Then TestC = 1
        ' And binds tighter than Or, so this reads (TestC > count And TestC < 14) Or TestC > 19;
        ' with 10 tests listed, TestC 12 becomes 1 but TestC 15 is kept for the mapping below.
        If TestC > kousaList.Items.Count And TestC < 14 Or TestC > 19 Then TestC = 1
        ' cck receives a copy of each student's CK flag, from student 1 up to MaxNinzu.
        For aKc = 1 To MaxNinzu
            cck(aKc) = CK(aKc)
        Next

        For ix = 1 To ClassMax
            DispCL(ix).Checked = False
            DispCL(ix).Enabled = (CLck(ix) > 0)
        Next
        BanTxt.Text = minNo Mod 100
        Label10.Text = Flag & "人"
        ' Test 19 selects the last list entry; 14 to 18 have 8 subtracted, so 15 becomes TestC 7
        ' and index 6. TestC itself is rewritten, so later code sees the smaller number.
        Select Case TestC
            Case 19
                kousaList.SelectedIndex = kousaList.Items.Count - 1
            Case 14 To 18
                TestC = TestC - 8
                kousaList.SelectedIndex = TestC - 1
            Case 1 To 13
                kousaList.SelectedIndex = TestC - 1
        End Select
        CmbFind.SelectedIndex = 0
        ' LoadOK is cleared again while the class combos are positioned, e.g. minNo 305 gives
        ' index 2, the third class.
        LoadOK = False
        ComboBox6.SelectedIndex = (minNo \ 100) - 1
        ComboBox6.Enabled = (FixClass = 0)
        ComboBox7.SelectedIndex = (minNo \ 100) - 1
        ComboBox7.Enabled = (FixClass = 0)
        LoadOK = True
        BanTxt2.Text = minNo Mod 100
        Jtxt1.Text = 1
        Jtxt2.Text = Flag
        CmbGR.SelectedIndex = 2

        ' With a fixed class only its checkbox stays enabled and only its CLck flag is 1, so
        ' SelectClass is forced to it before it is checked below.
        If FixClass > 0 Then
            For ix = 0 To ClassMax
                DispCL(ix).Enabled = (ix = FixClass)
                CLck(ix) = 0
            Next
            CLck(FixClass) = 1
            SelectClass = FixClass
        End If
        DispCL(SelectClass).Checked = True
        ToolBarReplace.Visible = (FixClass = 0)
        ComboBox9.SelectedIndex = KohyoPrtSize
        SplashScreen1.Close()
    End Sub
#End Region

    ''' <summary>
    ''' Rebuilds all grids for test TestC. Subject codes come from seisekiGet at position 670, and
    ''' only codes 1 to 399 are kept; K_SU counts them, KC maps each kept subject to its raw
    ''' position and KKC holds its code.
    ''' </summary>
    Private Sub kListDisp()
        Dim ix, aKc As Integer
        Dim SMK As Short
        LoadOK = False
        TextBox1.Text = Tdate(TestC)
        TextBox2.Text = Tcom(TestC)
        Grid0.Rows.Clear()
        aKc = 670 '科目名のあるファイル
        K_SU = 0
        For ix = 1 To supK(TestC) Step 1
            Tempstr = ""
            SMK = seisekiGet(TestC, ix, aKc)
            ' E.g. supK 5 with codes 12, 0, 45, 400, 7 keeps three subjects, giving K_SU 3 and KC
            ' 1, 3, 5.
            If SMK > 0 And SMK < 400 Then
                K_SU += 1
                Grid0.Rows.Add(Kname(SMK))
                KC(K_SU) = ix
                KKC(K_SU) = SMK
                KamokuName(K_SU) = Kname(SMK)
            End If
        Next
        sGrid.Rows.Clear()
        DataGridView1.Columns.Clear()

        DataGridView1.Columns.Add("0", "番号")
        DataGridView1.Columns.Add("1", "生徒氏名")
        DataGridView1.Columns(0).Width = 40
        DataGridView1.Columns(1).Width = 115
        DataGridView1.Columns(0).Frozen = True
        DataGridView1.Columns(1).Frozen = True
        DataGridView1.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells

        AveGrid.Columns.Clear()
        AveGrid.Columns.Add("0", "")
        AveGrid.Columns.Add("0", "")

        AveGrid.Columns(1).Width = 115
        AveGrid.Columns(0).Frozen = True
        AveGrid.Columns(1).Frozen = True

        ListGrid.Columns.Clear()

        fGrid.Columns.Clear()
        fGrid.Columns.Add("0", "番号")
        fGrid.Columns.Add("1", "生徒氏名")
        fGrid.Columns(0).Width = 40
        fGrid.Columns(1).Width = 115
        fGrid.Columns(0).Frozen = True
        fGrid.Columns(1).Frozen = True
        fGrid.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        fGrid.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells

        ' Each subject adds one column to every grid; in DataGridView1, fGrid and AveGrid it lands
        ' at index ix + 1 after the two frozen columns, while ListGrid has no leading columns, so
        ' its index is ix - 1.
        For ix = 1 To K_SU
            AveGrid.Columns.Add(Str(ix + 1), "")
            DataGridView1.Columns.Add(Str(ix + 1), KamokuName(ix))
            ListGrid.Columns.Add(Str(ix + 1), KamokuName(ix))
            ListGrid.Columns(ix - 1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            ListGrid.Columns(ix - 1).SortMode = DataGridViewColumnSortMode.NotSortable
            fGrid.Columns.Add(Str(ix + 1), KamokuName(ix))
            sGrid.Rows.Add(KamokuName(ix))
            ' Hai is the value at 668 divided by 10 and rounded by CInt, which rounds halves to
            ' even. WK takes the value at 669 when it lies in 1 to 1000 and falls back to Hai
            ' otherwise.
            Hai(ix) = CInt(seisekiGet(TestC, KC(ix), 668) / 10)
            WK(ix) = Hai(ix)
            SMK = seisekiGet(TestC, KC(ix), 669)
            If SMK <= 0 Or SMK > 1000 Then SMK = Hai(ix)
            WK(ix) = SMK
        Next
        ' Slot K_SU + 2 of Hai is fixed at 100, past the per-subject entries.
        Hai(K_SU + 2) = 100
        ' These six unnamed columns line up with the six summary columns added to DataGridView1
        ' and fGrid below, keeping all three grids at equal column counts.
        AveGrid.Columns.Add("", "")
        AveGrid.Columns.Add("", "")
        AveGrid.Columns.Add("", "")
        AveGrid.Columns.Add("", "")
        AveGrid.Columns.Add("", "")
        AveGrid.Columns.Add("", "")
        AveGrid.Rows.Add("", "クラス平均")
        AveGrid.Rows.Add("", "学年平均")

        ' ListGrid gets its single row only when at least one subject was kept.
        If K_SU > 0 Then ListGrid.Rows.Add("")

        ' The summary columns sit at K_SU + 2 to K_SU + 7: sum, average, deviation, deviation
        ' average, rank and trend, in that order.
        DataGridView1.Columns.Add("sum", "合計")
        DataGridView1.Columns.Add("ave", "平均")
        DataGridView1.Columns.Add("tsB", "偏差値")
        DataGridView1.Columns.Add("ts", "偏差値" + vbCrLf + "平均")
        DataGridView1.Columns.Add("rank", "順位")
        DataGridView1.Columns.Add("move", "推移")
        fGrid.Columns.Add("sum", "合計")
        fGrid.Columns.Add("ave", "平均")
        fGrid.Columns.Add("tsB", "偏差値")
        fGrid.Columns.Add("ts", "偏差値" + vbCrLf + "平均")
        fGrid.Columns.Add("rank", "順位")
        fGrid.Columns.Add("move", "推移")
        DataGridView1.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' Columns 2 to Count - 1 of all three grids get width 40; this relies on AveGrid and fGrid
        ' having the same column count as DataGridView1.
        For ix = 3 To DataGridView1.Columns.Count
            AveGrid.Columns(ix - 1).Width = 40
            AveGrid.Columns(ix - 1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DataGridView1.Columns(ix - 1).Width = 40
            DataGridView1.Columns(ix - 1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            fGrid.Columns(ix - 1).Width = 40
            fGrid.Columns(ix - 1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        Next

        ' The six summary columns are then widened to 60.
        For ix = 1 To 6
            DataGridView1.Columns(K_SU + 1 + ix).Width = 60
            AveGrid.Columns(K_SU + 1 + ix).Width = 60
            fGrid.Columns(K_SU + 1 + ix).Width = 60
        Next

        ' K_SU + 4 is the deviation column and K_SU + 5 the deviation average column; neither can
        ' be sorted by clicking.
        DataGridView1.Columns(K_SU + 4).SortMode = DataGridViewColumnSortMode.NotSortable
        DataGridView1.Columns(K_SU + 5).SortMode = DataGridViewColumnSortMode.NotSortable

        For ix = 1 To ClassMax
            DispCL(ix).Checked = False
            DispCL(ix).Enabled = (CLck(ix) > 0)
        Next
        DataGridView1.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
        DataGridView1.Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
        ' The deviation average column is shown in all three grids only when CheckBox13 is
        ' checked.
        DataGridView1.Columns(K_SU + 5).Visible = CheckBox13.Checked
        fGrid.Columns(K_SU + 5).Visible = CheckBox13.Checked
        AveGrid.Columns(K_SU + 5).Visible = CheckBox13.Checked
        AveGrid.CurrentCell = Nothing
        LoadOK = True
    End Sub

    ''' <summary>
    ''' Editing column 6 of Grid0 stores 100 times the value at position 669 for that subject and
    ''' updates WK. Grid0 rows follow the kept subject order, so row r maps to KC(r + 1); e.g.
    ''' entering 2.5 stores 250, which kListDisp later accepts because it lies in 1 to 1000.
    ''' </summary>
    Private Sub Grid0_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid0.CellValueChanged
        Dim icol, row As Integer
        Dim vg As Single
        ' Changes made while LoadOK is False, such as rows added by kListDisp, are ignored.
        If LoadOK = True Then
            icol = e.ColumnIndex
            If icol = 6 Then
                row = e.RowIndex
                vg = Grid0.Item(icol, row).Value
                SeisekiWrite(TestC, KC(row + 1), 669, 100 * vg)
                WK(row + 1) = 100 * vg
                ClassDisp(SelectClass)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Tab 0 checks the first class whose CLck flag is set, and tab 2 runs JbunpuGet before
    ''' KojinDisp.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        Dim ix As Integer
        TitleStr = Me.Text & "(" & TabControl1.SelectedTab.Text & ")"

        Select Case TabControl1.SelectedIndex
            Case 0
                For ix = 1 To ClassMax
                    If CLck(ix) > 0 Then
                        DispCL(ix).Checked = True
                        Exit For
                    End If
                Next
            Case 2
                JbunpuGet()
                KojinDisp()
        End Select
    End Sub

    ''' <summary>
    ''' Rewrites the test name file record by record: each of records 1 to 18 is read, its name,
    ''' date and comment are replaced from Tname, Tdate and Tcom, and it is written back, so other
    ''' fields in the record keep their stored values.
    ''' </summary>
    Private Sub TestSave()
        Dim TI As Integer
        Dim SeisekiDrvStr As String
        Dim tw As New TestName
        Dim TestFile As Integer
        SeisekiDrvStr = SeisekiDrv & "ﾃｽﾄﾒｲ"
        ' FileGet needs a ValueType reference for a structure, so the boxed copy Record is filled
        ' and cast back into tw on each pass.
        Dim Record As ValueType = tw
        TestFile = FreeFile()
        FileOpen(TestFile, SeisekiDrvStr, OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(tw))

        For TI = 1 To 18
            FileGet(TestFile, Record, TI)
            tw = CType(Record, TestName)
            tw.name = Tname(TI)
            tw.yymmdd = Tdate(TI)
            tw.comment = Tcom(TI)
            FilePut(TestFile, tw, TI)
        Next
        FileClose(TestFile)
    End Sub

    ''' <summary>
    ''' Each edit is written straight into Tdate for the current test, and TestSave saves it when
    ''' the form closes.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        Tdate(TestC) = TextBox1.Text
    End Sub

    Private Sub TextBox2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        Tcom(TestC) = TextBox2.Text
    End Sub

    ''' <summary>
    ''' After the Replace dialog closes, a Flag of 1 makes the grids rebuild for the current test.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolBarReplace.Click
        Replace.ShowDialog()

        If Flag = 1 Then
            kListDisp()
        End If
    End Sub

    ''' <summary>
    ''' CL flags are cleared by ReDim; CL(0) then holds the print mode: 1 prints each flagged class
    ''' on tab 0, and 2 is set on tabs 2 and 4.
    ''' </summary>
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolBarPrint.Click
        Dim cls, nin, cknin, CkR, CkM As Integer

        ReDim CL(ClassMax)
        PageCount = 0
        PaperSizeSet(PrintDocument1, Printing.PaperKind.A4)
        Select Case TabControl1.SelectedIndex
            Case 0  ''このクラスセット
                ' Without a selected class CL(0) stays 0, so tab 0 prints once as shown.
                If SelectClass > 0 Then
                    CL(SelectClass) = 1
                    CL(0) = 1
                End If
                TitleStr = kousaList.Text & "(" & TabControl1.SelectedTab.Text & ") " & Gakunen & "年" & DispCL(SelectClass).Text
                PrtOption.PrintDocument1 = PrintDocument1
            Case 1
                TitleStr = kousaList.Text & "(" & TabControl1.SelectedTab.Text & ")" & CmbFind.Text & "/" & ComboBox1.Text
                PrtOption.PrintDocument1 = PrintDocument1
            Case 2 ''個人票
                Select Case KohyoPrtSize
                    Case 0 : PaperSizeSet(PrintDocument1, Printing.PaperKind.B5)
                    Case 1 : PaperSizeSet(PrintDocument1, Printing.PaperKind.A4)
                    ' A5 also sets its own top and left margins.
                    Case 2 : PaperSizeSet(PrintDocument1, Printing.PaperKind.A5) : UpMerge = 0 : Leftmerge = 40
                End Select
                CL(0) = 2
                ReDim FCK(500)
                Select Case CmbGR.SelectedIndex
                    ' The list holds consecutive student numbers from the chosen class, e.g. class
                    ' index 1, BanTxt 5 and prCount 3 give 205, 206, 207.
                    Case 0 '全クラス
                        UpMerge = 40
                        BtmMerge = 20
                        TitleStr = "【" & kousaList.Text & "】成績個人票 "
                        prCount = ComboBox2.SelectedIndex + 1
                        PrtOption.PrintDocument1 = PrintDocument2
                        For cknin = 1 To prCount
                            prSeitoStr(cknin) = Trim((ComboBox6.SelectedIndex + 1) * 100 + (ikInt(BanTxt.Text) + cknin - 1))
                        Next
                    Case 1, 2, 3
                        TitleStr = "【" & kousaList.Text & "】成績個人票 " & ComboBox6.Text & BanTxt.Text & "番 " & LinkLabel1.Text
                        PrtOption.PrintDocument1 = PrintDocument1
                End Select
                ' Only the student currently shown is flagged in the freshly cleared FCK, indexed
                ' by RecConv of class times 100 plus number.
                FCK(RecConv((ComboBox6.SelectedIndex + 1) * 100 + ikInt(BanTxt.Text), Gakunen - 1)) = 1
            Case 3
                PrtOption.PrintDocument1 = PrintDocument1
                TitleStr = kousaList.Text & "(" & TabControl1.SelectedTab.Text & ")" & CmbFind.Text & "/" & ComboBox1.Text
            Case 4
                ' Tab 4 flags every student whose CK flag is set.
                Dim clmax(ClassMax) As Integer
                Dim tbStr(ClassMax, 50) As String
                PaperSizeSet(PrintDocument3, Printing.PaperKind.A4)
                CL(0) = 2
                For nin = 1 To MaxNinzu
                    FCK(nin) = CK(nin)
                Next
                prCount = 0
                Select Case ComboBox4.SelectedIndex
                    ' Order 0 interleaves classes: numbers are first gathered per class, up to 50
                    ' each, then taken rank by rank across classes, e.g. classes with 3 and 2
                    ' students give 101, 201, 102, 202, 103 and one unset entry, so prCount is
                    ' ClNinMax times ClassMax.
                    Case 0
                        For CkR = 1 To 99
                            For cls = 1 To ClassMax Step 1
                                CkM = cls * 100 + CkR
                                cknin = RecConv(CkM, Gakunen - 1)
                                If cknin > 0 And FCK(cknin) > 0 Then
                                    clmax(cls) += 1
                                    tbStr(cls, clmax(cls)) = CkM
                                End If
                            Next
                        Next

                        ClNinMax = 0
                        For cls = 1 To ClassMax
                            If clmax(cls) > ClNinMax Then ClNinMax = clmax(cls)
                        Next
                        For CkR = 1 To ClNinMax
                            For cls = 1 To ClassMax Step 1
                                prCount = prCount + 1
                                prSeitoStr(prCount) = tbStr(cls, CkR)
                            Next
                        Next
                    ' Order 1 lists students class by class in number order.
                    Case 1

                        For cls = 1 To ClassMax Step 1

                            For CkR = 1 To 99
                                CkM = cls * 100 + CkR
                                cknin = RecConv(CkM, Gakunen - 1)
                                If cknin > 0 And FCK(cknin) > 0 Then
                                    prCount = prCount + 1
                                    prSeitoStr(prCount) = CkM
                                End If
                            Next
                        Next
                End Select
                UpMerge = 40
                BtmMerge = 20
                TitleStr = kousaList.Text & "(" & TabControl1.SelectedTab.Text & ")"
                PrtOption.PrintDocument1 = PrintDocument3
        End Select
        PrtOption.ShowDialog()
        If prtOK Then
            Select Case TabControl1.SelectedIndex
                Case 1
                    PrintDocument1.Print()
                Case 0
                    Select Case CL(0)
                        Case 0
                            PrintDocument1.Print()
                        Case 1
                            ' Each flagged class is redisplayed with its own title before its page
                            ' is printed.
                            For cls = 1 To ClassMax
                                If CL(cls) = 1 Then
                                    SelectClass = cls
                                    TitleStr = kousaList.Text & "(" & TabControl1.SelectedTab.Text & ") " & Gakunen & "年" & DispCL(SelectClass).Text
                                    ClassDisp(SelectClass)
                                    PrintDocument1.Print()
                                End If
                            Next

                    End Select
                Case 2
                    Select Case CmbGR.SelectedIndex
                        ' Every flagged student is shown through ComboBox6 and BanTxt and printed
                        ' singly; on this path FCK was cleared and only the current student was
                        ' flagged.
                        Case 1, 2, 3
                            For cls = 1 To ClassMax
                                For CkR = 1 To 99
                                    CkM = cls * 100 + CkR
                                    cknin = RecConv(CkM, Gakunen - 1)
                                    If cknin > 0 And FCK(cknin) > 0 Then
                                        ComboBox6.SelectedIndex = cls - 1
                                        BanTxt.Text = CkR
                                        TitleStr = "【" & kousaList.Text & "】成績個人票 " & ComboBox6.Text & BanTxt.Text & "番 " & LinkLabel1.Text
                                        PrintDocument1.Print()
                                    End If
                                Next
                            Next
                        ' The list is rebuilt from the FCK flags in class and number order, and
                        ' Flag is reset to 0 before PrintDocument2 prints.
                        Case 0
                            prCount = 0
                            For cls = 1 To ClassMax
                                For CkR = 1 To 99
                                    CkM = cls * 100 + CkR
                                    cknin = RecConv(CkM, Gakunen - 1)
                                    If cknin > 0 And FCK(cknin) > 0 Then
                                        prCount = prCount + 1
                                        prSeitoStr(prCount) = CkM
                                    End If
                                Next
                            Next
                            Flag = 0
                            PrintDocument2.Print()

                    End Select
                Case 3
                    PrintDocument1.Print()
                ' Both list orders are recomputed from the current ComboBox4 choice, and Flag is
                ' reset to 0 before PrintDocument3 prints.
                Case 4
                    prCount = 0
                    Select Case ComboBox4.SelectedIndex
                        Case 0
                            Dim clmax(ClassMax) As Integer
                            Dim tbStr(ClassMax, 50) As String
                            For CkR = 1 To 99
                                For cls = 1 To ClassMax Step 1
                                    CkM = cls * 100 + CkR
                                    cknin = RecConv(CkM, Gakunen - 1)
                                    If cknin > 0 And FCK(cknin) > 0 Then
                                        clmax(cls) += 1
                                        tbStr(cls, clmax(cls)) = CkM
                                    End If
                                Next
                            Next

                            ClNinMax = 0
                            For cls = 1 To ClassMax
                                If clmax(cls) > ClNinMax Then ClNinMax = clmax(cls)
                            Next
                            For CkR = 1 To ClNinMax
                                For cls = 1 To ClassMax Step 1
                                    prCount = prCount + 1
                                    prSeitoStr(prCount) = tbStr(cls, CkR)
                                Next
                            Next
                        Case 1

                            For cls = 1 To ClassMax Step 1

                                For CkR = 1 To 99
                                    CkM = cls * 100 + CkR
                                    cknin = RecConv(CkM, Gakunen - 1)
                                    If cknin > 0 And FCK(cknin) > 0 Then
                                        prCount = prCount + 1
                                        prSeitoStr(prCount) = CkM
                                    End If
                                Next
                            Next
                    End Select
                    Flag = 0
                    PrintDocument3.Print()
            End Select
        End If
        ' An empty BanTxt2 gets the last two digits of minNo as text, e.g. 305 gives "05".
        If BanTxt2.Text = "" Then BanTxt2.Text = Microsoft.VisualBasic.Right(minNo, 2)
    End Sub

End Class
