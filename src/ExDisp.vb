''' <summary>
''' Shows and edits the exam-application entries of one student, picked by class (ComboBox1) and
''' number (BanTxt), and that student's score table and chart. DataDisp turns class×100+number into
''' a record through RecConv and reads records 1 and 24 with FileGet. It splits each of the 30
''' twelve-character codes into uGrid columns through UdataGet and fills mGrid from TSdataGet.
''' Editing columns 1–7 rebuilds the code from the widths in DataLen, writes it back with FilePut
''' and refreshes that row. LoadOK is the shared guard: it is False while the grids are filled by
''' code or a write is under way, so the handlers do not react to those changes.
''' </summary>
Public Class ExDisp
    Private Ban As Integer
    Private LoadOK As Boolean
    ''' <summary>
    ''' SaveRow and SaveCol hold the cell being saved; Rec is the current student's record, 0 or
    ''' less when the number has none.
    ''' </summary>
    Dim SaveCol, SaveRow, Rec As Integer
    ''' <summary>
    ''' Indices 1 to 13 match uGrid columns 1 to 13; index 0 is not used.
    ''' </summary>
    Dim Udata(15) As String
    ''' <summary>
    ''' Widths of the code parts for columns 1 to 7 (index 0 is never read). 4+2+2+1+1+1+1 = 12,
    ''' which matches the Mid positions in UdataGet.
    ''' </summary>
    Dim DataLen() As Integer = {2, 4, 2, 2, 1, 1, 1, 1}
    Dim msg(15) As String
    ''' <summary>
    ''' Last current cell (column, row), passed to BackPaint before it is updated.
    ''' </summary>
    Dim xMove, yMove As Integer
    ''' <summary>
    ''' Splits UgkCode by position (1–4, 5–6, 7–8, then single characters 9 to 12) into Udata(1..7).
    ''' Columns 8 to 13 are looked up from the code.
    ''' </summary>
    Private Sub UdataGet()
        ' ReDim drops the previous row's values, so a code that fails the first-character test
        ' shows blanks in columns 9 to 13.
        ReDim Udata(15)
        Unittei = ""
        UHousiki = ""
        Udata(1) = Mid(UgkCode, 1, 4)
        Udata(2) = Mid(UgkCode, 5, 2)
        Udata(3) = Mid(UgkCode, 7, 2)
        Udata(4) = Mid(UgkCode, 9, 1)
        Udata(5) = Mid(UgkCode, 10, 1)
        Udata(6) = Mid(UgkCode, 11, 1)
        Udata(7) = Mid(UgkCode, 12, 1)
        Udata(8) = ""
        ' Only codes starting with A–D or 1–6 are looked up; a blank or other code keeps just its
        ' split parts and an empty name.
        Select Case Strings.Left(UgkCode, 1)
            Case "A", "B", "C", "D", "1", "2", "3", "4", "5", "6"
                'UgkCode を大学名・学部名・学科名にする
                UcodeToUname(UgkCode)
                Udata(8) = Uname
                Udata(9) = Unittei
                Udata(10) = UHousiki
                Udata(11) = keitaiStr(UgkCode)
                Udata(12) = kekkaStr(UgkCode)
                Udata(13) = HanteiStr(UgkCode, Rec)
        End Select
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        NextSeito(BanTxt, ComboBox1.SelectedIndex + 1)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        BackSeito(BanTxt, ComboBox1.SelectedIndex + 1)
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ClassSeito(BanTxt.Text, 11, Location.X + Me.Width, Me.Top)
    End Sub

    ''' <summary>
    ''' For example, class index 2 and number 15 give 315. Values outside 101..ClassMax×100+99, such
    ''' as a half-typed number, are ignored without a message.
    ''' </summary>
    Private Sub BanTxt_TextChanged(sender As Object, e As EventArgs) Handles BanTxt.TextChanged
        Dim Seito As Integer = (ComboBox1.SelectedIndex + 1) * 100 + ikInt(BanTxt.Text)
        If Seito < 101 Or Seito > ClassMax * 100 + 99 Then Exit Sub
        If Seito >= minNo And Seito <= maxNo Then
            DataDisp()
        Else
            MessageBox.Show("この生徒を指定する権限がありません", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Resetting the number raises TextChanged again, so the first allowed student is
            ' shown.
            BanTxt.Text = minNo Mod 100
        End If
    End Sub

    ''' <summary>
    ''' Clearing LoadOK first blocks re-entry and keeps CellValueChanged from saving while the grid
    ''' is filled here.
    ''' </summary>
    Private Sub DataDisp()
        If LoadOK = False Then Exit Sub
        LoadOK = False

        Ban = (ComboBox1.SelectedIndex + 1) * 100 + ikInt(BanTxt.Text)
        ' The number Gakunen-1 is passed as RecConv's second argument; a result above 0 means a
        ' student exists, and only then is the name link shown.
        Rec = RecConv(Ban, Gakunen - 1)
        LinkLabel1.Visible = (Rec > 0)

        BackClear(uGrid, xMove)
        If Rec > 0 Then
            FileGet(1, f1, Rec)
            ' Both record 1 and record 24 are read at the same record number Rec.
            FileGet(24, f24, Rec)
            SeitoData = f1
            PerSonEx = f24

            LinkLabel1.Text = TextUp(SeitoData.Seito)
            If CheckBox1.Checked = True Then
                PhotoDisp(Rec)
            Else
                photo.Close()
            End If
            Dim i, j As Integer

            ' Grid rows 0..29 match ExCode(0..29) one to one.
            For i = 1 To 30
                UgkCode = PerSonEx.ExCode(i - 1)
                UdataGet()
                For j = 1 To 13
                    uGrid.Item(j, i - 1).Value = Udata(j)
                Next
            Next
            uGrid.Columns(13).Visible = CheckBox2.Checked

            TSdataGet(Rec)
            ' TsData column j goes to mGrid row k. j=0 goes to row 0, j=4..10 go to rows 1..7, and
            ' j=1..3 are skipped (k = -1). For example, j=6 lands in row 3. Values of 0 or less
            ' leave the cell blank.
            For j = 0 To 10
                Dim k As Integer
                If j = 0 Then
                    k = 0
                ElseIf j >= 4 And j <= 10 Then
                    k = j - 3
                Else
                    k = -1
                End If
                For i = 1 To 10
                    If k >= 0 Then
                        mGrid.Item(i, k).Value = ""
                        Select Case j
                            Case 0
                                ' Column 0 is stored in tenths: 43 shows as 4.3.
                                If TsData(i, j) > 0 Then mGrid.Item(i, k).Value = Format(TsData(i, j) / 10, "0.0")
                            Case Is > 0
                                ' Score columns 1–5 show as whole numbers and columns 6–10 with
                                ' one decimal.
                                Select Case i
                                    Case 1 To 5
                                        If TsData(i, j) > 0 Then mGrid.Item(i, k).Value = Format(TsData(i, j), "0")
                                    Case Is > 5
                                        If TsData(i, j) > 0 Then mGrid.Item(i, k).Value = Format(TsData(i, j), "0.0")
                                End Select
                        End Select
                    End If
                Next
            Next

        End If

        ' The chart is redrawn even when the number has no record.
        ChartDisp(CheckBox4.Checked, 1, True, CheckBox3.Checked, mGrid, Chart1, "模試成績", 1, 5, 1, mGrid.Rows.Count - 1)
        ' Moves the current cell to the top left and resets the remembered position, so BackPaint
        ' starts from the origin.
        uGrid.CurrentCell = uGrid.Item(0, 0)
        yMove = 0
        xMove = 0
        BackPaint(uGrid, xMove, yMove)
        uGrid.Focus()
        LoadOK = True
    End Sub

    ''' <summary>
    ''' Same encoding as the CellValueChanged handler but without upper-casing. Record 24 is read
    ''' again first, so its other fields are written back unchanged.
    ''' </summary>
    Private Sub DataSave()
        FileGet(24, f24, Rec)
        PerSonEx = f24
        Dim i As Integer
        UgkCode = ""
        For i = 1 To 7
            ' Each cell gets four spaces added and is then cut to its width. For example, "12" in
            ' column 1 becomes "12  ", and an empty cell becomes spaces. StrConv with vbNarrow
            ' makes the characters half-width.
            UgkCode = UgkCode & StrConv(Strings.Left(uGrid.Item(i, SaveRow).Value & "    ", DataLen(i)), vbNarrow)
        Next
        PerSonEx.ExCode(SaveRow) = UgkCode
        FilePut(24, PerSonEx, Rec)

        UdataGet()
        For i = 1 To 13
            uGrid.Item(i, SaveRow).Value = Udata(i)
        Next
    End Sub

    ''' <summary>
    ''' Closes the helper forms this form may have opened and clears FixClassOnly.
    ''' </summary>
    Private Sub ExDisp_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        photo.Close()
        ClSeito.Close()
        SelectSeito.Close()
        FixClassOnly = False
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' LoadOK starts False, so setting BanTxt and ComboBox1 below raises their handlers, but
    ''' DataDisp returns at once. It runs only once LoadOK is set just before the call at the end.
    ''' </summary>
    Private Sub ExDisp_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ClassBoxSet(ComboBox1, 1, ClassMax)
        印刷PToolStripButton.Image = ikMAIN.ImageList1.Images(0)
        ToolBarCopy.Image = ikMAIN.ImageList1.Images(2)
        ToolBarUnvInfo.Image = ikMAIN.ImageList1.Images(17)
        ToolBarUlist.Image = ikMAIN.ImageList1.Images(18)
        ToolBarCard.Image = ikMAIN.ImageList1.Images(19)
        ToolBarReplace.Image = ikMAIN.ImageList1.Images(13)
        MasterOpen()
        UnvOpen()
        ' Without the university file the form closes at once.
        If UnvOpenFlag = False Then Me.Close() : Exit Sub

        UindexGet()
        ChoKamokuOpen()
        '列にメッセージを入力
        msg(1) = "大学コード番号 ： 4桁の半角数字"
        msg(2) = "学部コード番号 ： 2桁の半角数字"
        msg(3) = "学科コード番号 ： 2桁の半角数字"
        msg(4) = "日程 ： 推薦入試の場合は不要"
        msg(5) = "方式 ： 推薦入試の場合は不要"
        msg(6) = "形態 ： 1=一般、2=公募推薦、3=特別推薦、4=指定校、5=AO、6=３月入試"
        msg(7) = "合否 ： 1=合格○、2=不合格×、3=進学先◎、4=未受験※"

        Dim i As Integer
        ' 30 rows, one per ExCode entry.
        For i = 1 To 30
            uGrid.Rows.Add(Str(i))
        Next
        CmbNin.SelectedIndex = 0

        ' Row order must match the k mapping in DataDisp: row 0 for TsData column 0, rows 1..7 for
        ' columns 4..10.
        mGrid.Rows.Clear()
        mGrid.Rows.Add("評定平均")
        mGrid.Rows.Add("進研模試６月")
        mGrid.Rows.Add("進研模試７月")
        mGrid.Rows.Add("進研模試９月")
        mGrid.Rows.Add("進研模試10月")
        mGrid.Rows.Add("進研模試平均")
        mGrid.Rows.Add("進研模試11月")
        mGrid.Rows.Add("センター試験％")
        mGrid.Rows(0).DefaultCellStyle.BackColor = Color.WhiteSmoke
        mGrid.Rows(5).DefaultCellStyle.BackColor = Color.SkyBlue
        mGrid.Rows(5).Height = mGrid.Rows(0).Height * 1.5
        mGrid.Rows(7).Height = mGrid.Rows(0).Height * 1.5

        'クラス固定
        If FixClass > 0 Then
            ' With FixClass = 3, the allowed range is 301..399.
            minNo = FixClass * 100 + 1
            maxNo = FixClass * 100 + 99
        End If

        BanTxt.Text = minNo Mod 100
        ChartBoxSet(ComboBox2)
        ComboBox2.SelectedIndex = 0
        ' minNo 301 gives index 2, that is, class 3.
        ComboBox1.SelectedIndex = minNo \ 100 - 1

        ComboBox1.Enabled = FixClass = 0

        LoadOK = True
        DataDisp()

        ' Closes the form when UdataCount is 0.
        If UdataCount = 0 Then Me.Close()
        ToolBarAllReplace.Visible = IkAccess

    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        DataDisp()
    End Sub

    Private Sub uGrid_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles uGrid.CellClick
        ' Clicking the NO column selects the row's seven input cells for copy or cut; its header
        ' selects nothing.
        If e.ColumnIndex = 0 And e.RowIndex >= 0 Then
            Dim i, j As Integer
            i = e.RowIndex
            For j = 1 To 7
                uGrid.Item(j, i).Selected = True
            Next
        End If
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        DataDisp()
    End Sub

    ''' <summary>
    ''' Only columns 1–7 are input. Writing the looked-up columns below raises this event again, and
    ''' LoadOK = False stops that from saving again. Record 24 is read again before writing so its
    ''' other fields are kept. The code is stored upper-cased.
    ''' </summary>
    Private Sub DataGridView1_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles uGrid.CellValueChanged
        If LoadOK = False Or Rec <= 0 Then Exit Sub
        SaveRow = e.RowIndex
        SaveCol = e.ColumnIndex

        If SaveCol = 0 Then Exit Sub
        If SaveCol > 7 Then Exit Sub
        LoadOK = False

        FileGet(24, f24, Rec)
        PerSonEx = f24

        Dim i As Integer
        UgkCode = ""
        For i = 1 To 7
            UgkCode = UgkCode & StrConv(Strings.Left(uGrid.Item(i, SaveRow).Value & "    ", DataLen(i)), vbNarrow)
        Next
        PerSonEx.ExCode(SaveRow) = UCase(UgkCode)
        FilePut(24, PerSonEx, Rec)

        ' A change in columns 1–6 alters the code, so the whole row is decoded again; column 7
        ' only affects the text in column 12.
        Select Case SaveCol
            Case 1 To 6
                UdataGet()
                For i = 1 To 13
                    uGrid.Item(i, SaveRow).Value = Udata(i)
                Next
            Case 7
                uGrid.Item(12, SaveRow).Value = kekkaStr(UgkCode)
        End Select
        LoadOK = True
    End Sub

    ''' <summary>
    ''' BackPaint gets the previous position before xMove and yMove take the new cell.
    ''' </summary>
    Private Sub DataGridView1_CurrentCellChanged(sender As Object, e As EventArgs) Handles uGrid.CurrentCellChanged
        If uGrid.CurrentCell IsNot Nothing Then
            Dim col As Integer = uGrid.CurrentCell.ColumnIndex
            Dim s As String
            s = msg(col)
            Label1.Text = s
            BackPaint(uGrid, xMove, yMove)
            xMove = uGrid.CurrentCell.ColumnIndex
            yMove = uGrid.CurrentCell.RowIndex
        End If
    End Sub

    Private Sub コピーToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles コピーToolStripMenuItem.Click
        CopyGrid(uGrid)
    End Sub

    Private Sub 切り取りToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 切り取りToolStripMenuItem.Click
        Cut(uGrid)
    End Sub

    Private Sub 貼り付けToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 貼り付けToolStripMenuItem.Click
        Paste(uGrid)
    End Sub

    Private Sub 印刷PToolStripButton_Click(sender As Object, e As EventArgs) Handles 印刷PToolStripButton.Click
        ' FCK is reset to 501 zero entries indexed by record number, and only the current student
        ' is marked. prSeitoStr is filled with the CmbNin count of consecutive numbers from the
        ' current one.
        ReDim CL(ClassMax)
        PageCount = 0
        UpMerge = 40 : BtmMerge = 40
        CL(0) = 2 : TitleStr = "【受験結果一覧】"
        '選択を初期化
        ReDim FCK(500)
        FCK(RecConv((ComboBox1.SelectedIndex + 1) * 100 + ikInt(BanTxt.Text), Gakunen - 1)) = 1

        prCount = CmbNin.SelectedIndex + 1
        PrtOption.PrintDocument1 = PrintDocument1
        Dim i As Integer
        For i = 1 To prCount
            prSeitoStr(i) = (ComboBox1.SelectedIndex + 1) * 100 + ikInt(BanTxt.Text) + i - 1
        Next
        PrtOption.ShowDialog()

        If prtOK = False Then Exit Sub

        ' After the dialog, the print list is rebuilt from whichever FCK entries are set. It scans
        ' classes 1..ClassMax and numbers 1..99 in order, so students print in class-and-number
        ' order.
        prCount = 0
        Dim r, t, pBan, pRec As Integer

        For t = 1 To ClassMax
            For r = 1 To 99
                pBan = t * 100 + r
                pRec = RecConv(pBan, Gakunen - 1)
                If pRec > 0 And FCK(pRec) > 0 Then
                    prCount = prCount + 1
                    prSeitoStr(prCount) = pBan
                End If
            Next
        Next
        ' Flag is the index of the last printed entry in prSeitoStr and must start at 0.
        Flag = 0
        PrintDocument1.Print()
    End Sub

    ''' <summary>
    ''' Prints c students per page. For each one it sets ComboBox1 and BanTxt, whose handlers run
    ''' DataDisp, so uGrid and LinkLabel1 hold that student before KojinSheet draws. For example,
    ''' "315" gives class 3 (index 2) and number "15".
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim c As Integer = CmbNin.SelectedIndex + 1
        ' Page count is prCount / c rounded up, at least 1. For example, 5 students at 2 per page
        ' gives 3 pages: two full pages, then the last page prints only while Flag <= prCount.
        Dim PCn As Integer = Fix((prCount - 1) / c) + 1
        Dim YP As Integer = UpMerge - tm
        Dim rBan As Integer
        Dim bStr As String
        PageCount += 1
        RowBoldSet(1)
        Select Case PageCount
            Case Is < PCn
                For r = 1 To c
                    Flag += 1
                    bStr = prSeitoStr(Flag)
                    rBan = ikInt(Strings.Left(bStr, Len(bStr) - 2))
                    ComboBox1.SelectedIndex = rBan - 1
                    BanTxt.Text = Strings.Right(bStr, 2)
                    KojinSheet(TitleStr & ComboBox1.Text & BanTxt.Text & "番 " & LinkLabel1.Text, uGrid, YP, e)
                    ' Each sheet moves down by MarginBounds.Bottom / c.
                    YP = YP + Int(e.MarginBounds.Bottom / c)
                Next
                e.HasMorePages = True
                Exit Sub
            Case PCn
                For r = 1 To c
                    Flag += 1
                    If Flag <= prCount Then
                        bStr = prSeitoStr(Flag)
                        rBan = ikInt(Strings.Left(bStr, Len(bStr) - 2))
                        ComboBox1.SelectedIndex = rBan - 1
                        BanTxt.Text = Strings.Right(bStr, 2)
                        KojinSheet(TitleStr & ComboBox1.Text & BanTxt.Text & "番 " & LinkLabel1.Text, uGrid, YP, e)
                        YP = YP + Int(e.MarginBounds.Bottom / c)
                    End If
                Next
                e.HasMorePages = False
                ' Counters are reset so the next print starts from the first page and entry.
                PageCount = 0 : Flag = 0
        End Select
    End Sub

    ''' <summary>
    ''' Rewrites the 30 codes of record r with every non-empty entry packed to the front and blank
    ''' slots after them. Each entry is given a one-character key from its 11th character. For
    ''' example, "2" gives key "3".
    ''' </summary>
    Private Sub Usort(ByVal r As Integer)

        FileGet(24, f24, r)
        PerSonEx = f24

        ListBox1.Items.Clear()

        Dim ss, ukeS As String
        For i = 0 To 29
            ss = TextUp(PerSonEx.ExCode(i))
            ukeS = "0" ' 初期化
            Select Case Mid(ss, 11, 1)
                Case "1"
                    ukeS = "4"
                Case "2"
                    ukeS = "3"
                Case "3"
                    ukeS = "2"
                Case "4"
                    ukeS = "1"
                Case "5"
                    ukeS = "1"
                Case "6"
                    ukeS = "6"
            End Select
            ' When ikInt of the first character is 0, the key becomes "9", overriding the one
            ' above.
            If ikInt(Strings.Left(ss, 1)) = 0 Then ukeS = "9"
            ' Empty codes are not added, so gaps between entries disappear.
            If ss <> "" Then
                ListBox1.Items.Add(ukeS & PerSonEx.ExCode(i))
            End If
        Next

        For i As Integer = 1 To ListBox1.Items.Count
            ' Entries are written back in ListBox1's item order; Mid(…, 2, 12) removes the key
            ' character.
            PerSonEx.ExCode(i - 1) = Mid(ListBox1.Items(i - 1).ToString, 2, 12)
        Next

        For i As Integer = ListBox1.Items.Count + 1 To 30
            ' Slots left over become 12 spaces, the blank code width.
            PerSonEx.ExCode(i - 1) = Space(12)
        Next

        FilePut(24, PerSonEx, r)

    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolBarReplace.Click
        ' Sorts the shown student's record, then reloads so the grid matches the file.
        Usort(Rec)
        DataDisp()
    End Sub

    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs) Handles ToolBarUnvInfo.Click
        ' Column 1 of the current row holds the four-digit university code that is passed on.
        Dim r As Integer = uGrid.CurrentCell.RowIndex
        UnvShow(uGrid.Item(1, r).Value)
    End Sub

    Private Sub UnvShow(ByVal code As String)                  '大学情報 (Univer) を開く
        Univer.Show()
        Univer.TextBox1.Text = Strings.Left(code, 4)
    End Sub

    ''' <summary>
    ''' Delete uses the same path as Cut to empty the selected cells.
    ''' </summary>
    Private Sub DataGridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles uGrid.KeyDown
        If e.KeyCode = Keys.Delete Then
            Cut(uGrid)
        End If
    End Sub

    Private Sub ToolStripButton3_Click(sender As Object, e As EventArgs) Handles ToolBarUlist.Click
        UnvList.Show()
    End Sub

    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.CheckedChanged
        uGrid.Columns(13).Visible = CheckBox2.Checked
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        ' Sorting is allowed only while the first tab, the entry grid, is shown.
        ToolBarReplace.Enabled = (TabControl1.SelectedIndex = 0)
    End Sub

    Private Sub ToolStripButton4_Click(sender As Object, e As EventArgs) Handles ToolBarCopy.Click
        Select Case TabControl1.SelectedIndex
            Case 0
                CopySheet(uGrid)
            Case 1
                CopySheet(mGrid)
        End Select
    End Sub

    Private Sub ToolStripButton5_Click(sender As Object, e As EventArgs) Handles ToolBarCard.Click
        Card.Show()
        ' Tabs are cleared and added again in a fixed order; then the current class and number are
        ' passed on.
        Card.TabControl1.TabPages.Clear() '一旦削除
        Card.TabControl1.TabPages.Add(Card.TabPage6)
        Card.TabControl1.TabPages.Add(Card.TabPage1)
        Card.TabControl1.TabPages.Add(Card.TabPage2)
        Card.TabControl1.TabPages.Add(Card.TabPage3)
        Card.TabControl1.TabPages.Add(Card.TabPage4)

        Card.ComboBox3.SelectedIndex = ComboBox1.SelectedIndex
        Card.BanTxt.Text = BanTxt.Text
    End Sub

    Private Sub ToolStripButton6_Click(sender As Object, e As EventArgs) Handles ToolBarAllReplace.Click
        Dim r As Windows.Forms.DialogResult = MessageBox.Show("全員の受験校のデータの整列をします", "進路システム", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
        If r = Windows.Forms.DialogResult.Yes Then
            ' Sorts record numbers 1..ClassMax×50 after confirmation; for example, 8 classes give
            ' 400 records. The display is reloaded whether or not the user agreed.
            For i = 1 To ClassMax * 50
                Usort(i)
            Next
        End If
        DataDisp()
    End Sub

    Private Sub CheckBox3_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox3.CheckedChanged
        ChartDisp(CheckBox4.Checked, 1, True, CheckBox3.Checked, mGrid, Chart1, "模試成績", 1, 5, 1, mGrid.Rows.Count - 1)
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox2.SelectedIndexChanged
        ' GT is always updated, but the chart is redrawn only after loading, since it reads mGrid.
        GT = GetGrType(ComboBox2.SelectedIndex)
        If LoadOK Then
            ChartDisp(CheckBox4.Checked, 1, True, CheckBox3.Checked, mGrid, Chart1, "模試成績", 1, 5, 1, mGrid.Rows.Count - 1)
        End If
    End Sub

    Private Sub CheckBox4_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox4.CheckedChanged
        ChartDisp(CheckBox4.Checked, 1, True, CheckBox3.Checked, mGrid, Chart1, "模試成績", 1, 5, 1, mGrid.Rows.Count - 1)
    End Sub
End Class
