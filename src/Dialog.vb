''' <summary>
''' Edits the program's settings. On load it fills the controls from shared variables through
''' iniset, the week grid and the code-count boxes. On OK it copies the controls back into those
''' variables, writes them to iniFile through IniFileWrite, and rewrites the conversion-table and
''' week-count data files. The order inside OK matters: writeTrsH reads RankMax and writeWeeks reads
''' GakkiType, and writeini sets both first. Cancel closes without writing anything, closing
''' disposes the form, and change handlers keep the grids, visibility and numeric ranges in step
''' while the user edits.
''' </summary>
Public Class Dialog

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        ' writeini must run first because it sets RankMax from ComboBox1 and GakkiType from the
        ' term radios, and writeTrsH and writeWeeks use those values to decide how many values to
        ' save.
        writeini()
        writeTrsH()
        writeWeeks()

        Close()
    End Sub
    ''' <summary>
    ''' Saves the conversion row of DataGridView1 to 換算.Dat under IKDrv, one value per evaluation
    ''' level, and refreshes OrgTrsH to match. The grid has exactly RankMax value columns because
    ''' ComboBox1_SelectedIndexChanged builds one column per level, and RankMax is that same
    ''' SelectedIndex.
    ''' </summary>
    Private Sub writeTrsH()
        Dim wFile As String
        Dim fn As Integer
        Dim I As Integer

        fn = FreeFile()
        wFile = IKDrv & "換算.Dat"
        ' ReDim without Preserve zeroes every entry, so levels above RankMax are cleared rather
        ' than keeping old values; 20 is the largest count ComboBox1 offers.
        ReDim OrgTrsH(20)
        ' OpenMode.Output replaces the file; with RankMax 0, or -1 when nothing is selected, the
        ' loop does not run and the file ends up empty.
        FileOpen(fn, wFile, OpenMode.Output)

        For I = 1 To RankMax
            OrgTrsH(I) = ikInt(DataGridView1(I, 0).Value)
            ' Write emits comma-delimited fields, so with RankMax 5 the file holds five numbers in
            ' level order 1 to 5.
            Write(fn, OrgTrsH(I))
        Next I
        FileClose(fn)
    End Sub

    ''' <summary>
    ''' Saves the week counts from wGrid to 週数.Dat and rebuilds the shared weeks array. In wGrid,
    ''' rows are grades 1 to 3 and columns 1 to 3 are terms; column 0 of weeks holds each grade's
    ''' yearly total.
    ''' </summary>
    Private Sub writeWeeks()

        Dim wFile As String
        Dim fn As Integer
        Dim value As Integer
        Dim g As Integer
        Dim gs As Integer
        fn = FreeFile()
        wFile = IKDrv & "週数.Dat"
        ' The reset clears every slot, so in two-term mode weeks(g, 3) stays 0 and does not
        ' inflate the total computed below.
        ReDim weeks(3, 3)
        FileOpen(fn, wFile, OpenMode.Output)
        For g = 1 To 3
            ' GakkiType 0 gives three terms and 1 gives two, so the file holds 9 or 6 values,
            ' written grade by grade.
            For gs = 1 To 3 - GakkiType
                ' Grid cell (column gs, row g - 1) maps to weeks(g, gs); ikInt turns the cell
                ' value into the number that is stored.
                value = ikInt(wGrid(gs, g - 1).Value)
                weeks(g, gs) = value
                Write(fn, value)
            Next gs
        Next g
        FileClose(fn)
        ' Totals are kept in memory only and are not written to the file; for example, 14, 13 and
        ' 10 weeks give weeks(g, 0) = 37.
        For g = 1 To 3
            weeks(g, 0) = weeks(g, 1) + weeks(g, 2) + weeks(g, 3)
        Next g
    End Sub
    ''' <summary>
    ''' Closes without calling writeini, so no edits reach the shared variables or the files.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Close()
    End Sub

    Private Sub Dialog_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Disposing on close releases the form whether OK or Cancel closed it.
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Fills every control from the shared settings. The wGrid columns must exist before iniset
    ''' runs, because iniset checks a term radio button whose handler shows or hides
    ''' wGrid.Columns(3). Setting ComboBox1 inside iniset also rebuilds DataGridView1 from OrgTrsH.
    ''' </summary>
    Private Sub Dialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim I As Integer
        Dim J As Integer

        ' Label21 previews the highlight colour; SelectColor itself is only rebuilt when writeini
        ' runs.
        Label21.BackColor = SelectColor

        DataGridView2.Rows.Clear()
        For I = 1 To 12
            ' Creates twelve class rows. Str adds a leading space to positive numbers, so column 0
            ' reads " 1" to " 12". Column 1 holds the names, filled by iniset and read back by
            ' writeini.
            DataGridView2.Rows.Add(Str(I))
        Next


        Dim kstr As String
        kstr = markPos

        ' markPos is expected to be "0" or "1"; any other value leaves CheckBox2 at its designer
        ' state.
        Select Case kstr
            Case "0"
                CheckBox2.Checked = False
            Case "1"
                CheckBox2.Checked = True
            Case Else
        End Select

        ComboBox1.Items.Clear()
        ComboBox2.Items.Clear()
        ComboBox6.Items.Clear()
        ' ComboBox1 and ComboBox2 list 0 to 20, so their SelectedIndex equals the chosen number.
        ' ComboBox6 lists 10 to 30, so a font size maps to index size - 10 (12 is index 2).
        For I = 0 To 20
            ComboBox1.Items.Add(I)
            ComboBox2.Items.Add(I)
            ComboBox6.Items.Add(I + 10)
        Next

        TextBox1.Text = photoDrv

        TextBox8.Text = UnvDrv

        wGrid.Columns.Clear()
        wGrid.Columns.Add("0", "学年")
        For I = 1 To 3
            wGrid.Columns.Add(Str(I), GakkiStr(I))
        Next I

        iniset()

        Dim value As Integer

        ' Rows are added after iniset, one per grade labelled from GakuStr, so they exist before
        ' the week counts are copied in.
        For I = 1 To 3
            wGrid.Rows.Add(GakuStr(I))
        Next I

        'Values變量提取顯示週數
        For I = 1 To 3
            ' Only the active terms are filled, matching the range writeWeeks reads back.
            For J = 1 To 3 - GakkiType
                value = weeks(I, J)
                wGrid(J, I - 1).Value = value
            Next J
        Next I
        wGrid.Columns(0).ReadOnly = True

        ComboBox5.Items.Clear()
        ' The blank item at index 0 makes index n correspond to "n回生". Only 1 to 100 are
        ' preselected; otherwise nothing is selected, and writeini then saves -1.
        ComboBox5.Items.Add("")
        For I = 1 To 100
            ComboBox5.Items.Add(I & "回生")
        Next I

        If startKaisei > 0 And startKaisei <= 100 Then ComboBox5.SelectedIndex = startKaisei

        ' Year selection is enabled only when SeitoDrv is set.
        ComboBox5.Enabled = SeitoDrv <> ""

        ' Setting these texts fires the TextChanged range checks, so a stored count outside the
        ' allowed range shows as 100.
        TxtChugaku.Text = CodeMax(2)
        TxtBukatsu.Text = CodeMax(1)
        TxtYakuinn.Text = CodeMax(0)

    End Sub

    ''' <summary>
    ''' Lets the user pick the photo folder, starting from the current path. A backslash is appended
    ''' when missing, so the stored value always ends in a separator, in the same way IKDrv is
    ''' joined directly with file names in this class.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim fsd As New System.Windows.Forms.FolderBrowserDialog

        fsd.Description = "写真フォルダ選択"
        fsd.SelectedPath = TextBox1.Text
        fsd.ShowNewFolderButton = False

        If fsd.ShowDialog() = _
        DialogResult.OK Then
            If Microsoft.VisualBasic.Right(fsd.SelectedPath, 1) <> "\" Then
                fsd.SelectedPath = fsd.SelectedPath + "\"
            End If

            TextBox1.Text = fsd.SelectedPath
        End If

        fsd.Dispose()
    End Sub

    ''' <summary>
    ''' Copies every control back into the shared settings and writes them to iniFile via
    ''' IniFileWrite, section by section. Flag arrays are reset to "0" before the checkboxes are
    ''' read, so an unticked box is saved as "0" instead of keeping an earlier "1". OK also relies
    ''' on this method to set RankMax and GakkiType before the data files are written.
    ''' </summary>
    Public Sub writeini()
        Dim I As Integer

        sexStr = sexTxt.Text

        markPos = "0"
        If CheckBox2.Checked Then markPos = "1"

        tuuchiFont = ikInt(ComboBox6.Text)

        RankOut = ComboBox2.SelectedIndex
        ' CInt(True) is -1 in Visual Basic, so Math.Abs maps checked to 1 and unchecked to 0.
        Rank100 = Math.Abs(CInt(CheckBox1.Checked))
        ' Because ComboBox1 lists 0 to 20, the index is the number of evaluation levels, or -1
        ' when nothing is selected.
        RankMax = ComboBox1.SelectedIndex

        photoDrv = TextBox1.Text
        UnvDrv = TextBox8.Text

        '特活's名称
        ABstr(5) = TxtAB1.Text
        ABstr(6) = TxtAB2.Text
        ABstr(7) = TxtAB3.Text
        ABstr(8) = TxtAB4.Text

        '学期
        GakkiStr(1) = txtGakki1.Text
        GakkiStr(2) = TxtGakki2.Text
        GakkiStr(3) = TxtGakki3.Text

        '生徒名簿
        If RadioButton1.Checked Then MeiboType = 0
        If RadioButton2.Checked Then MeiboType = 1

        '特活
        For I = 3 To 8
            ABck(I) = "0"
        Next I
        '遅刻行表
        If CK3.Checked Then ABck(3) = "1"

        '早退行表
        If CK4.Checked Then ABck(4) = "1"

        If ck5.Checked Then ABck(5) = "1"

        If ck6.Checked Then ABck(6) = "1"
        If ck7.Checked Then ABck(7) = "1"

        If ck8.Checked Then ABck(8) = "1"

        'クラス名称
        For I = 1 To 12
            ' Each class name is saved under its number 1 to 12, taken from DataGridView2 row I -
            ' 1.
            IniFileWrite("クラス名", CStr(I), DataGridView2(1, I - 1).Value, iniFile)
            Classname(I) = DataGridView2(1, I - 1).Value
        Next

        IniFileWrite("norrerex", "Drive3", photoDrv, iniFile)
        IniFileWrite("norrerex", "UnvDrv", UnvDrv, iniFile)

        '学期
        If RadioGakki1.Checked Then GakkiType = 0
        If Radiogakki2.Checked Then GakkiType = 1
        IniFileWrite("norrerex", "学期制", GakkiType, iniFile)
        IniFileWrite("norrerex", "生徒名簿", MeiboType, iniFile)
        IniFileWrite("norrerex", "男子生徒", sexStr, iniFile)
        IniFileWrite("norrerex", "マーク位置", markPos, iniFile)

        IniFileWrite("norrerex", "学期１", GakkiStr(1), iniFile)
        IniFileWrite("norrerex", "学期２", GakkiStr(2), iniFile)
        IniFileWrite("norrerex", "学期３", GakkiStr(3), iniFile)

        '特活
        If RadioHR1.Checked Then HrIndex = 0
        If RadioHR2.Checked Then HrIndex = 1
        If RadioHR3.Checked Then HrIndex = 2
        IniFileWrite("特別活動", "役員任期", HrIndex, iniFile)

        '学年'
        GakuStr(1) = txtGaku1.Text
        GakuStr(2) = txtGaku2.Text
        GakuStr(3) = txtGaku3.Text
        IniFileWrite("norrerex", "学年１", GakuStr(1), iniFile)
        IniFileWrite("norrerex", "学年２", GakuStr(2), iniFile)
        IniFileWrite("norrerex", "学年３", GakuStr(3), iniFile)

        '評定
        IniFileWrite("norrerex", "評定タイプ", RankMax, iniFile)
        IniFileWrite("norrerex", "不認定評定", RankOut, iniFile)
        IniFileWrite("norrerex", "評定表記", Rank100, iniFile)

        '欠時関連
        ABtype = ListBox1.SelectedIndex
        IniFileWrite("norrerex", "欠時処理", ABtype, iniFile)
        abPer = ikDbl(TextBox13.Text)
        IniFileWrite("norrerex", "欠時処理％", TextBox13.Text, iniFile)
        IniFileWrite("特別活動", "ＬＨＲ", ABstr(5), iniFile)
        IniFileWrite("特別活動", "学校行事", ABstr(6), iniFile)
        IniFileWrite("特別活動", "特別活動", ABstr(7), iniFile)
        IniFileWrite("特別活動", "特別活動2", ABstr(8), iniFile)
        IniFileWrite("特別活動", "遅刻印刷", ABck(3), iniFile)
        IniFileWrite("特別活動", "早退印刷", ABck(4), iniFile)
        IniFileWrite("特別活動", "ＬＨＲ印刷", ABck(5), iniFile)
        IniFileWrite("特別活動", "学校行事印刷", ABck(6), iniFile)
        IniFileWrite("特別活動", "特別活動印刷", ABck(7), iniFile)
        IniFileWrite("特別活動", "特別活動2印刷", ABck(8), iniFile)

        ' This is saved as the combo's text, but iniset restores it through ikInt as a
        ' SelectedIndex.
        ABck(0) = ComboBox3.Text
        IniFileWrite("特別活動", "遅刻", ABck(0), iniFile)

        '項目 0
        For I = 0 To 50
            iniData(I) = "0"
        Next

        '項目 1
        If Ck教科主任.Checked Then iniData(0) = "1"
        If Ck伝票遅刻.Checked Then iniData(1) = "1"
        If Ck伝票特記.Checked Then iniData(2) = "1"
        If Ck５段階.Checked Then iniData(3) = "1"
        If Ck認定記述.Checked Then iniData(4) = "1"
        If Ck評定１.Checked Then iniData(5) = "1"

        'ファイル出力 1
        IniFileWrite("成績一覧表", "教科主任欄", iniData(0), iniFile)
        IniFileWrite("成績伝票", "遅刻欄", iniData(1), iniFile)
        IniFileWrite("成績伝票", "備考欄", iniData(2), iniFile)
        IniFileWrite("成績伝票", "５段階", iniData(3), iniFile)
        IniFileWrite("評定", "認定記述", iniData(4), iniFile)
        IniFileWrite("評定", "３年認定１", iniData(5), iniFile)

        ' iniData(10) holds a combo index rather than a 0/1 flag, and iniset assigns it straight
        ' back to ComboBox7.SelectedIndex.
        iniData(10) = ComboBox7.SelectedIndex

        If Ck一覧遅刻欄.Checked Then iniData(11) = "1"
        If Ck副校長.Checked Then iniData(12) = "1"
        If Ck皆勤.Checked Then iniData(13) = "1"
        If Ck不認定.Checked Then iniData(14) = "1"
        If CkOver.Checked Then iniData(15) = "1"
        If CkUnder.Checked Then iniData(16) = "1"
        If CkZero.Checked Then iniData(17) = "1"
        If Ck特記事項.Checked Then iniData(18) = "1"

        If Ck特別記録.Checked Then iniData(21) = "1"
        If Ck部活.Checked Then iniData(22) = "1"
        If Ck役員.Checked Then iniData(23) = "1"
        If Ck総合評価.Checked Then iniData(24) = "1"
        If Ck保護者欄.Checked Then iniData(25) = "1"

        If Ck科目Zero.Checked Then iniData(26) = "1"
        If Ck科目欠時.Checked Then iniData(27) = "1"
        If Ck学年末.Checked Then iniData(29) = "1"

        If Ck評定.Checked Then iniData(20) = "1"

        If Ck遅刻.Checked Then iniData(30) = "1"
        If Ck担任所見.Checked Then iniData(31) = "1"

        If Ck下罫線.Checked Then iniData(32) = "1"

        SubMaster = TextBox2.Text

        'ファイル出力 2
        IniFileWrite("成績一覧表", "欠時表示", iniData(10), iniFile)
        IniFileWrite("成績一覧表", "遅刻欄", iniData(11), iniFile)
        IniFileWrite("成績一覧表", "副校長", iniData(12), iniFile)
        IniFileWrite("成績一覧表", "皆勤", iniData(13), iniFile)
        IniFileWrite("成績一覧表", "不認定", iniData(14), iniFile)
        IniFileWrite("成績一覧表", "欠時色", iniData(15), iniFile)
        IniFileWrite("成績一覧表", "下線", iniData(16), iniFile)
        IniFileWrite("成績一覧表", "特活欠時", iniData(17), iniFile)
        IniFileWrite("成績一覧表", "累計特記事項", iniData(18), iniFile)
        IniFileWrite("成績一覧表", "副校長名称", SubMaster, iniFile)

        IniFileWrite("通知表", "特別活動欄", iniData(21), iniFile)
        IniFileWrite("通知表", "部活動", iniData(22), iniFile)
        IniFileWrite("通知表", "学級役員", iniData(23), iniFile)
        IniFileWrite("通知表", "総合学習", iniData(24), iniFile)
        IniFileWrite("通知表", "保護者印", iniData(25), iniFile)

        IniFileWrite("通知表", "科目欠時0の印", iniData(26), iniFile)
        IniFileWrite("通知表", "評定なし科目の欠時印刷", iniData(27), iniFile)

        IniFileWrite("通知表", "学年末", iniData(29), iniFile)
        IniFileWrite("通知表", "遅刻欄", iniData(30), iniFile)
        IniFileWrite("通知表", "担任所見", iniData(31), iniFile)
        IniFileWrite("通知表", "担任所見下罫線", iniData(32), iniFile)


        IniFileWrite("通知表", "学年末評定", iniData(20), iniFile)

        TuuchiOver = TextBox3.Text
        TuuchiMemo = TextBox4.Text
        TuuchiTitle = TextBox5.Text
        tuBiko(1) = TextBox11.Text
        tuBiko(2) = TextBox12.Text



        IniFileWrite("通知表", "欠時説明文", TuuchiOver, iniFile)
        IniFileWrite("通知表", "備考欄説明文", TuuchiMemo, iniFile)
        IniFileWrite("通知表", "２学期備考", tuBiko(1), iniFile)
        IniFileWrite("通知表", "３学期備考", tuBiko(2), iniFile)
        IniFileWrite("通知表", "タイトル", TuuchiTitle, iniFile)

        ' The paper size is stored as the ComboBox4 index and restored the same way in iniset.
        TuuchiSize = ComboBox4.SelectedIndex

        IniFileWrite("通知表", "用紙", TuuchiSize, iniFile)

        IniFileWrite("通知表", "フォント", tuuchiFont, iniFile)
        SchoolVelroren = TextBox6.Text

        IniFileWrite("norrerex", "生徒住所", SchoolVelroren, iniFile)
        ChugakuVelroren = TextBox7.Text

        IniFileWrite("norrerex", "中学既定", ChugakuVelroren, iniFile)
        ' The index equals the year number because of the blank item at index 0; no selection
        ' saves -1.
        startKaisei = ComboBox5.SelectedIndex
        IniFileWrite("norrerex", "1年回生", startKaisei, iniFile)


        '人数
        CodeMax(0) = CInt(TxtYakuinn.Text)
        CodeMax(1) = CInt(TxtBukatsu.Text)
        CodeMax(2) = CInt(TxtChugaku.Text)

        IniFileWrite("コード表", "役員", TxtYakuinn.Text, iniFile)
        IniFileWrite("コード表", "部活", TxtBukatsu.Text, iniFile)
        IniFileWrite("コード表", "中学", TxtChugaku.Text, iniFile)

        ' The components come from Button5 or the Label21 colour picker; they are written first
        ' and then combined into SelectColor.
        IniFileWrite("色", "R", Rcolor, iniFile)
        IniFileWrite("色", "G", Gcolor, iniFile)
        IniFileWrite("色", "B", Bcolor, iniFile)

        SelectColor = Color.FromArgb(Rcolor, Gcolor, Bcolor)
    End Sub

    ''' <summary>
    ''' Pushes the shared settings into the controls, mirroring writeini and using the same
    ''' "1"-means-checked rule for flags. Assigning Checked and SelectedIndex here fires the form's
    ''' change handlers, so the grids and control visibility update as a side effect.
    ''' </summary>
    Public Sub iniset()
        Dim I As Integer

        ' Any positive Rank100 ticks the box, which matches the 1 that writeini stores.
        CheckBox1.Checked = Rank100 > 0

        If MeiboType = 0 Then
            RadioButton1.Checked = True
        Else
            RadioButton2.Checked = True
        End If
        sexTxt.Text = sexStr

        ' Any value other than 1 is treated as three terms.
        If GakkiType = 1 Then
            Radiogakki2.Checked = True
        Else
            RadioGakki1.Checked = True
        End If
        For I = 1 To 12
            DataGridView2(1, I - 1).Value = Classname(I)
        Next

        For I = 1 To 3
            Select Case I
                Case 1
                    txtGakki1.Text = GakkiStr(1)
                Case 2
                    TxtGakki2.Text = GakkiStr(2)
                Case 3
                    TxtGakki3.Text = GakkiStr(3)
            End Select
        Next I

        Select Case HrIndex
            Case 0
                RadioHR1.Checked = True
            Case 1
                RadioHR2.Checked = True
            Case 2
                RadioHR3.Checked = True
        End Select

        '学年'
        For I = 1 To 3
            Select Case I
                Case 1
                    txtGaku1.Text = GakuStr(1)
                Case 2
                    txtGaku2.Text = GakuStr(2)
                Case 3
                    txtGaku3.Text = GakuStr(3)
            End Select
        Next I

        '評定'
        ComboBox1.SelectedIndex = RankMax
        ComboBox2.SelectedIndex = RankOut

        ListBox1.SelectedIndex = ABtype
        TextBox13.Text = abPer.ToString

        ComboBox4.SelectedIndex = TuuchiSize


        TxtAB1.Text = ABstr(5)
        TxtAB2.Text = ABstr(6)
        TxtAB3.Text = ABstr(7)
        TxtAB4.Text = ABstr(8)

        CK3.Checked = ABck(3) = "1"
        CK4.Checked = ABck(4) = "1"
        ck5.Checked = ABck(5) = "1"
        ck6.Checked = ABck(6) = "1"
        ck7.Checked = ABck(7) = "1"
        ck8.Checked = ABck(8) = "1"

        ComboBox3.SelectedIndex = ikInt(ABck(0))

        '項目 0
        Ck教科主任.Checked = iniData(0) = "1"
        Ck伝票遅刻.Checked = iniData(1) = "1"
        Ck伝票特記.Checked = iniData(2) = "1"
        Ck５段階.Checked = iniData(3) = "1"
        Ck認定記述.Checked = iniData(4) = "1"
        Ck評定１.Checked = iniData(5) = "1"


        '項目 1
        Ck一覧遅刻欄.Checked = iniData(11) = "1"
        Ck副校長.Checked = iniData(12) = "1"
        TextBox2.Text = SubMaster
        Ck皆勤.Checked = iniData(13) = "1"
        Ck不認定.Checked = iniData(14) = "1"
        CkOver.Checked = iniData(15) = "1"
        CkUnder.Checked = iniData(16) = "1"
        CkZero.Checked = iniData(17) = "1"

        Ck特記事項.Checked = iniData(18) = "1"

        Ck特別記録.Checked = iniData(21) = "1"
        Ck部活.Checked = iniData(22) = "1"
        Ck役員.Checked = iniData(23) = "1"
        Ck総合評価.Checked = iniData(24) = "1"
        Ck保護者欄.Checked = iniData(25) = "1"
        Ck科目Zero.Checked = iniData(26) = "1"
        Ck科目欠時.Checked = iniData(27) = "1"
        Ck学年末.Checked = iniData(29) = "1"
        Ck評定.Checked = iniData(20) = "1"
        Ck遅刻.Checked = iniData(30) = "1"

        Ck担任所見.Checked = iniData(31) = "1"

        Ck下罫線.Checked = iniData(32) = "1"

        TextBox3.Text = TuuchiOver
        TextBox4.Text = TuuchiMemo
        TextBox5.Text = TuuchiTitle
        TextBox11.Text = tuBiko(1)
        TextBox12.Text = tuBiko(2)
        ' Font sizes outside 1 to 30 fall back to 12 before being turned into a ComboBox6 index
        ' (size - 10).
        If tuuchiFont <= 0 Or tuuchiFont > 30 Then tuuchiFont = 12
        ComboBox6.SelectedIndex = tuuchiFont - 10
        TextBox6.Text = SchoolVelroren
        TextBox7.Text = ChugakuVelroren
        ComboBox7.SelectedIndex = iniData(10)
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim fsd As New System.Windows.Forms.FolderBrowserDialog
        fsd.Description = "大学マスターフォルダ選択"
        fsd.SelectedPath = TextBox8.Text
        fsd.ShowNewFolderButton = False

        If fsd.ShowDialog() = _
        System.Windows.Forms.DialogResult.OK Then
            If Microsoft.VisualBasic.Right(fsd.SelectedPath, 1) <> "\" Then
                fsd.SelectedPath = fsd.SelectedPath + "\"
            End If

            TextBox8.Text = fsd.SelectedPath
        End If
        fsd.Dispose()
    End Sub

    ''' <summary>
    ''' Rebuilds the conversion grid whenever the level count changes. Column 0 is a read-only
    ''' caption, columns 1 to rankCount are the levels, and the single row shows each level's
    ''' five-grade value from OrgTrsH; for a count of 10 the grid has 11 columns. Values typed
    ''' before the change are lost, because the cells are refilled from OrgTrsH, which only
    ''' writeTrsH updates.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Dim rankCount As Integer
        Dim I As Integer
        rankCount = ComboBox1.SelectedIndex

        DataGridView1.Columns.Clear()

        Label15.Text = rankCount & "段階評価から５段階評定への基本となる換算表"

        DataGridView1.Columns.Add("0", "＼評価")
        For I = 1 To rankCount
            DataGridView1.Columns.Add(Str(I), Str(I))
            DataGridView1.Columns(I).SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        DataGridView1.Rows.Clear()
        DataGridView1.Rows.Add("５評定")
        For I = 1 To rankCount
            DataGridView1(I, 0).Value = OrgTrsH(I)
        Next I

        DataGridView1.Columns(0).ReadOnly = True
    End Sub

    ''' <summary>
    ''' Both roster radio handlers compute visibility from RadioButton2. Whichever button's event
    ''' fires, sexTxt and its labels appear only when RadioButton2 is checked.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged

        sexTxt.Visible = RadioButton2.Checked

        Label26.Visible = RadioButton2.Checked
        Label27.Visible = RadioButton2.Checked
    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        sexTxt.Visible = RadioButton2.Checked

        Label26.Visible = RadioButton2.Checked
        Label27.Visible = RadioButton2.Checked
    End Sub

    ''' <summary>
    ''' The third-term textbox and wGrid column 3 show only in three-term mode. Both term handlers
    ''' read RadioGakki1, so either event gives the same result.
    ''' </summary>
    Private Sub RadioGakki1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioGakki1.CheckedChanged
        TxtGakki3.Visible = RadioGakki1.Checked
        wGrid.Columns(3).Visible = RadioGakki1.Checked
    End Sub

    Private Sub Radiogakki2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Radiogakki2.CheckedChanged
        TxtGakki3.Visible = RadioGakki1.Checked
        wGrid.Columns(3).Visible = RadioGakki1.Checked
    End Sub

    Private Sub Ck評定１_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ck評定１.CheckedChanged

    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        ' GroupBox12 is usable only while the sixth entry (index 5) is selected.
        GroupBox12.Enabled = ListBox1.SelectedIndex = 5


    End Sub

    Private Sub ck1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ck5.CheckedChanged

    End Sub

    Private Sub CkZero_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CkZero.CheckedChanged

    End Sub

    ''' <summary>
    ''' Limits the value to 1 to 500: non-numeric text leaves value at 0, so the box is reset to
    ''' "100". Assigning Text re-fires this handler, which then accepts "100".
    ''' </summary>
    Private Sub TxtChugaku_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtChugaku.TextChanged
        Dim value As Integer
        If IsNumeric(TxtChugaku.Text) Then value = CInt(TxtChugaku.Text)
        If value <= 0 Or value > 500 Then TxtChugaku.Text = "100"
    End Sub

    ''' <summary>
    ''' Same check with an upper limit of 300.
    ''' </summary>
    Private Sub TxtYakuinn_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtYakuinn.TextChanged
        Dim value As Integer
        If IsNumeric(TxtYakuinn.Text) Then value = CInt(TxtYakuinn.Text)
        If value <= 0 Or value > 300 Then TxtYakuinn.Text = "100"
    End Sub

    Private Sub TxtBukatsu_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtBukatsu.TextChanged
        Dim value As Integer
        If IsNumeric(TxtBukatsu.Text) Then value = CInt(TxtBukatsu.Text)
        If value <= 0 Or value > 300 Then TxtBukatsu.Text = "100"
    End Sub

    ''' <summary>
    ''' Restores the colour 189, 255, 255 in the preview only; SelectColor changes when writeini
    ''' runs.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Rcolor = 189
        Gcolor = 255
        Bcolor = 255
        Label21.BackColor = Color.FromArgb(Rcolor, Gcolor, Bcolor)

    End Sub

    ''' <summary>
    ''' Double-clicking the preview opens ColorDialog1 and keeps only the R, G and B parts of the
    ''' chosen colour.
    ''' </summary>
    Private Sub Label21_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label21.DoubleClick
        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Rcolor = ColorDialog1.Color.R
            Gcolor = ColorDialog1.Color.G
            Bcolor = ColorDialog1.Color.B
            Label21.BackColor = Color.FromArgb(Rcolor, Gcolor, Bcolor)

        End If

    End Sub

    Private Sub Label21_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label21.Click

    End Sub

    Private Sub Ck科目欠時_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ck科目欠時.CheckedChanged

    End Sub
End Class
