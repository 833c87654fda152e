''' <summary>
''' Ini files, the settings the program starts with, the user's rights, conversions of values to
''' text, and the program's text files.
''' Ini and text files are Shift-JIS, as Windows writes them; Schedule.txt is UTF-8, which is what
''' Schedule.Find reads it with.
''' </summary>
Partial Module Module1

#Region "Paths and ini files"
    ''' <summary>The program's folder and its ini, with a trailing "\"; set by LoginForm.</summary>
    Public IKDrv As String = ""
    Public iniFile As String = ""
    ''' <summary>SeitoDrv &amp; "kanri.ini", set by ikMAIN_Load.</summary>
    Public KanriInifile As String = ""

    Private ReadOnly SJIS As System.Text.Encoding = System.Text.Encoding.GetEncoding(932)

    ''' <summary>
    ''' The value of key in [section] of a Windows-style ini file (names compared without case);
    ''' def, a string or a number, when the file, section or key is missing.
    ''' </summary>
    Public Function IniFileRead(ByVal section As String, ByVal key As String, ByVal def As Object, ByVal file As String) As String
        Dim lines As List(Of String) = IniLines(file)
        Dim i As Integer = IniFind(lines, section, key)
        If i >= 0 Then Return lines(i).Substring(lines(i).IndexOf("=") + 1).Trim
        If def Is Nothing Then Return ""
        Return CStr(def)
    End Function

    ''' <summary>
    ''' Sets key in [section], adding the section or the key where missing. A value of Nothing
    ''' removes the key, as WritePrivateProfileString does.
    ''' </summary>
    Public Sub IniFileWrite(ByVal section As String, ByVal key As String, ByVal value As Object, ByVal file As String)
        Dim lines As List(Of String) = IniLines(file)
        Dim i As Integer = IniFind(lines, section, key)
        If value Is Nothing Then
            If i >= 0 Then lines.RemoveAt(i)
        ElseIf i >= 0 Then
            lines(i) = key & "=" & CStr(value)
        Else
            i = IniFind(lines, section, Nothing)
            If i < 0 Then
                lines.Add("[" & section & "]")
                i = lines.Count - 1
            End If
            ' After the section's last entry, before any blank lines that end it.
            Dim j As Integer = i + 1
            Do While j < lines.Count AndAlso Not lines(j).Trim.StartsWith("[")
                j += 1
            Loop
            Do While j > i + 1 AndAlso lines(j - 1).Trim = ""
                j -= 1
            Loop
            lines.Insert(j, key & "=" & CStr(value))
        End If
        System.IO.File.WriteAllText(file, String.Join(vbCrLf, lines) & vbCrLf, SJIS)
    End Sub

    Private Function IniLines(ByVal file As String) As List(Of String)
        If Not System.IO.File.Exists(file) Then Return New List(Of String)
        Return New List(Of String)(System.IO.File.ReadAllLines(file, SJIS))
    End Function

    ''' <summary>Index of key's line in [section], or of the section's header when key is Nothing; -1 if none.</summary>
    Private Function IniFind(ByVal lines As List(Of String), ByVal section As String, ByVal key As String) As Integer
        Dim inSection As Boolean = False
        Dim t As String
        For i As Integer = 0 To lines.Count - 1
            t = lines(i).Trim
            If t.StartsWith("[") Then
                inSection = String.Compare(t.Substring(1).TrimEnd("]"c).Trim, section, True) = 0
                If inSection And key Is Nothing Then Return i
            ElseIf inSection And key IsNot Nothing And t.IndexOf("=") > 0 Then
                If String.Compare(t.Substring(0, t.IndexOf("=")).Trim, key, True) = 0 Then Return i
            End If
        Next
        Return -1
    End Function
#End Region

#Region "Settings (iniFile, shown and saved by Dialog and ikMAIN)"
    Public GakkiType As Integer                     ' 0 三学期制, 1 二学期制
    Public GakkiStr(3), GakuStr(3), Classname(12) As String
    Public MeiboType, HrIndex As Integer            ' 生徒名簿 0 男女別 1 混合; 役員任期 0 通年 1 前期・後期 2 学期
    Public sexStr As String = "", markPos As String = "0"
    Public RankMax, RankOut, Rank100, RankType As Integer
    Public ABtype As Integer                        ' 欠時オーバーの基準 0..4 = 1/3..1/7, 5 = abPer %
    Public abPer As Double
    ''' <summary>1-10: HoomRoom's columns 出停忌引 … 授業日数 (5-8 named in Dialog); ABck(3-8) "1" shows them, ABck(0) lates per absence.</summary>
    Public ABstr(10), ABck(10) As String
    ''' <summary>Check-box options of Dialog's 成績伝票 / 成績一覧表 / 通知票 tabs, "0" or "1"; (10) 欠時 per term "0" or cumulative "1".</summary>
    Public iniData(50) As String
    Public CodeMax(2) As Integer                    ' 0 役員, 1 部活動, 2 中学校
    Public OrgTrsH(20) As Integer                   ' 換算.Dat: rank → 5段階
    Public weeks(3, 3) As Integer                   ' 週数.Dat: (grade, term), term 0 = total
    Public photoDrv As String = "", UnvDrv As String = ""
    Public SchoolName, SchoolAdd, SchoolYuubin, SchoolTell, SchoolSet, SchoolKatei, SchoolGakka, SchoolMaster As String
    Public eSchoolName, eSchoolAdd, eSchoolSet, eSchoolKatei, eSchoolGakka, eSchoolMaster As String
    ''' <summary>Address prefix: SchoolVelroren from the ini, replaced by the management folder's kanri.ini.</summary>
    Public SchoolKobe As String = ""
    Public SchoolVelroren As String = "", ChugakuVelroren As String = "", ChugakuKobe As String = ""
    Public startKaisei As Integer                   ' 現1年生の回生
    Public TestC As Integer = 1                     ' the test last worked on
    Public KohyoPrtSize As Integer                  ' 個票 paper 0 B5, 1 A4, 2 A5
    Public Rcolor, Gcolor, Bcolor As Integer
    Public SelectColor As Color = Color.FromArgb(189, 255, 255)
    Public SubMaster As String = ""
    Public TuuchiOver As String = "", TuuchiMemo As String = "", TuuchiTitle As String = ""
    Public tuBiko(2) As String
    Public TuuchiSize, tuuchiFont As Integer
    Public IkStop As Boolean
    Public Hflag As Integer                         ' Hyouka: 1 通知票 (class only), 0 評価・欠時処理

    ''' <summary>
    ''' Reads the settings from iniFile, under the keys Dialog.writeini and ikMAIN write, with the
    ''' defaults of a new installation. Needs IKDrv and iniFile.
    ''' </summary>
    Public Sub IniLoad()
        Dim i As Integer
        Dim wide() As String = {"０", "１", "２", "３"}
        Dim defHead() As String = {"", "出停忌引", "欠席日数", "遅　　刻", "早　　退", "ＬＨＲ", "学校行事", "特別活動", "特２", "備考", "授業日数"}
        Dim abKey() As String = {"", "", "", "遅刻", "早退", "ＬＨＲ", "学校行事", "特別活動", "特別活動2"}
        Dim dataKey() As String = {"成績一覧表", "教科主任欄", "成績伝票", "遅刻欄", "成績伝票", "備考欄", "成績伝票", "５段階",
            "評定", "認定記述", "評定", "３年認定１", "成績一覧表", "遅刻欄", "成績一覧表", "副校長", "成績一覧表", "皆勤",
            "成績一覧表", "不認定", "成績一覧表", "欠時色", "成績一覧表", "下線", "成績一覧表", "特活欠時", "成績一覧表", "累計特記事項",
            "通知表", "学年末評定", "通知表", "特別活動欄", "通知表", "部活動", "通知表", "学級役員", "通知表", "総合学習",
            "通知表", "保護者印", "通知表", "科目欠時0の印", "通知表", "評定なし科目の欠時印刷", "通知表", "学年末",
            "通知表", "遅刻欄", "通知表", "担任所見", "通知表", "担任所見下罫線"}
        Dim dataNo() As Integer = {0, 1, 2, 3, 4, 5, 11, 12, 13, 14, 15, 16, 17, 18, 20, 21, 22, 23, 24, 25, 26, 27, 29, 30, 31, 32}

        SchoolName = IniFileRead("norrerex", "学校名", "", iniFile)
        SchoolAdd = IniFileRead("norrerex", "所在地", "", iniFile)
        SchoolYuubin = IniFileRead("norrerex", "〒", "", iniFile)
        SchoolTell = IniFileRead("norrerex", "電話番号", "", iniFile)
        SchoolSet = IniFileRead("norrerex", "設置", "", iniFile)
        SchoolKatei = IniFileRead("norrerex", "課程", "", iniFile)
        SchoolGakka = IniFileRead("norrerex", "学科", "", iniFile)
        SchoolMaster = IniFileRead("norrerex", "学校長", "", iniFile)
        eSchoolSet = IniFileRead("norrerex", "e設置", "", iniFile)
        eSchoolName = IniFileRead("norrerex", "e学校名", "", iniFile)
        eSchoolAdd = IniFileRead("norrerex", "e所在地", "", iniFile)
        eSchoolMaster = IniFileRead("norrerex", "e学校長", "", iniFile)
        eSchoolKatei = IniFileRead("norrerex", "e課程", "", iniFile)
        eSchoolGakka = IniFileRead("norrerex", "e学科", "", iniFile)

        photoDrv = IniFileRead("norrerex", "Drive3", "", iniFile)
        UnvDrv = IniFileRead("norrerex", "UnvDrv", "", iniFile)
        GakkiType = ikInt(IniFileRead("norrerex", "学期制", 0, iniFile))
        MeiboType = ikInt(IniFileRead("norrerex", "生徒名簿", 0, iniFile))
        sexStr = IniFileRead("norrerex", "男子生徒", "", iniFile)
        markPos = IniFileRead("norrerex", "マーク位置", "0", iniFile)
        For i = 1 To 3
            GakkiStr(i) = IniFileRead("norrerex", "学期" & wide(i), wide(i) & "学期", iniFile)
            GakuStr(i) = IniFileRead("norrerex", "学年" & wide(i), "第" & wide(i) & "学年", iniFile)
        Next
        For i = 1 To 12
            Classname(i) = IniFileRead("クラス名", CStr(i), CStr(i), iniFile)
        Next
        ' Ten ranks by default, as the 換算 table ikMAIN builds without 換算.Dat.
        RankMax = ikInt(IniFileRead("norrerex", "評定タイプ", 10, iniFile))
        RankOut = ikInt(IniFileRead("norrerex", "不認定評定", 2, iniFile))
        Rank100 = ikInt(IniFileRead("norrerex", "評定表記", 0, iniFile))
        ABtype = ikInt(IniFileRead("norrerex", "欠時処理", 1, iniFile))
        abPer = ikDbl(IniFileRead("norrerex", "欠時処理％", 30, iniFile))
        SchoolVelroren = IniFileRead("norrerex", "生徒住所", "", iniFile)
        SchoolKobe = SchoolVelroren
        ChugakuVelroren = IniFileRead("norrerex", "中学既定", "", iniFile)
        ChugakuKobe = ChugakuVelroren
        startKaisei = ikInt(IniFileRead("norrerex", "1年回生", 0, iniFile))
        IkStop = IniFileRead("norrerex", "IkStop", "", iniFile) = "1"

        HrIndex = ikInt(IniFileRead("特別活動", "役員任期", 0, iniFile))
        For i = 1 To 10
            ABstr(i) = defHead(i)
            If i >= 5 And i <= 8 Then ABstr(i) = IniFileRead("特別活動", abKey(i), defHead(i), iniFile)
            If i >= 3 And i <= 8 Then ABck(i) = IniFileRead("特別活動", abKey(i) & "印刷", If(i = 8, "0", "1"), iniFile)
        Next
        ABck(0) = CStr(ikInt(IniFileRead("特別活動", "遅刻", "0", iniFile)))

        For i = 0 To 50
            iniData(i) = "0"
        Next
        For i = 0 To UBound(dataNo)
            iniData(dataNo(i)) = IniFileRead(dataKey(2 * i), dataKey(2 * i + 1), "0", iniFile)
        Next
        ' Dialog puts this entry into a list index.
        iniData(10) = If(IniFileRead("成績一覧表", "欠時表示", "0", iniFile) = "1", "1", "0")
        SubMaster = IniFileRead("成績一覧表", "副校長名称", "副校長", iniFile)

        TuuchiOver = IniFileRead("通知表", "欠時説明文", "", iniFile)
        TuuchiMemo = IniFileRead("通知表", "備考欄説明文", "", iniFile)
        tuBiko(1) = IniFileRead("通知表", "２学期備考", "", iniFile)
        tuBiko(2) = IniFileRead("通知表", "３学期備考", "", iniFile)
        TuuchiTitle = IniFileRead("通知表", "タイトル", "通知票", iniFile)
        TuuchiSize = ikInt(IniFileRead("通知表", "用紙", 1, iniFile))
        tuuchiFont = ikInt(IniFileRead("通知表", "フォント", 12, iniFile))
        KohyoPrtSize = ikInt(IniFileRead("成績個票", "用紙", 1, iniFile))

        CodeMax(0) = ikInt(IniFileRead("コード表", "役員", 100, iniFile))
        CodeMax(1) = ikInt(IniFileRead("コード表", "部活", 100, iniFile))
        CodeMax(2) = ikInt(IniFileRead("コード表", "中学", 100, iniFile))

        Rcolor = ikInt(IniFileRead("色", "R", 189, iniFile))
        Gcolor = ikInt(IniFileRead("色", "G", 255, iniFile))
        Bcolor = ikInt(IniFileRead("色", "B", 255, iniFile))
        SelectColor = Color.FromArgb(Rcolor, Gcolor, Bcolor)

        TestC = ikInt(IniFileRead("成績処理", "考査", 1, iniFile))
    End Sub
#End Region

#Region "The user (set by LoginForm)"
    Public LoginUser As String = ""
    Public KyoukaStr As String = ""                 ' the user's subject, "" or 全教科 for all
    Public FixClass As Integer                      ' the user's class, 0 for none
    Public IkAccess, PassOK, StopUser, SinroUser As Boolean
    Public FixClassOnly, SelectOnly As Boolean
#End Region

#Region "Conversions and text"
    Public Tempstr As String = ""
    Public Nendo As String = ""                     ' e.g. 令和6年度, set by ikMAIN_Load
    Public Kaisei As Integer
    ''' <summary>Writable, so that ikMAIN can give it the Japanese calendar.</summary>
    Public jpculture As New System.Globalization.CultureInfo("ja-JP")

    Public ReadOnly Property dt As Date
        Get
            Return Today
        End Get
    End Property

    ''' <summary>A number from text or a cell value; 0 for "", Nothing or text that is not a number.</summary>
    Public Function ikDbl(ByVal v As Object) As Double
        If v Is Nothing OrElse IsDBNull(v) Then Return 0
        If Not IsNumeric(v) Then Return 0
        Return CDbl(v)
    End Function

    Public Function ikInt(ByVal v As Object) As Integer
        Dim d As Double = ikDbl(v)
        If d > Integer.MaxValue Or d < Integer.MinValue Then Return 0
        Return CInt(d)
    End Function

    Public Function ikShort(ByVal v As Object) As Short
        Dim d As Double = ikDbl(v)
        If d > Short.MaxValue Or d < Short.MinValue Then Return 0
        Return CShort(d)
    End Function

    ''' <summary>A fixed-length string without its padding: spaces, full-width spaces and Chr(0).</summary>
    Public Function TextUp(ByVal s As String) As String
        If s Is Nothing Then Return ""
        Return s.Trim(" "c, "　"c, Chr(0))
    End Function

    ''' <summary>Length in Shift-JIS bytes: a full-width character counts 2.</summary>
    Public Function LenB(ByVal s As String) As Integer
        If s Is Nothing Then Return 0
        Return SJIS.GetByteCount(s)
    End Function

    ''' <summary>
    ''' A date (or date text) as text. Mode 0 "2024/04/08", 1 "令和6年4月8日" (元年 for year 1),
    ''' 2 "2024年4月8日", 3 "April 8, 2024". An empty date (0 in a record) gives "".
    ''' </summary>
    Public Function NengouTrs(ByVal d As Object, ByVal mode As Integer) As String
        If Not IsDate(d) Then Return ""
        Dim x As Date = CDate(d)
        If x.ToOADate() = 0 Then Return ""
        Dim g() As String = {"令和", "平成", "昭和"}
        Dim s() As Date = {#5/1/2019#, #1/8/1989#, #12/25/1926#}
        Select Case mode
            Case 0
                Return x.ToString("yyyy/MM/dd")
            Case 3
                Return x.ToString("MMMM d, yyyy", System.Globalization.CultureInfo.InvariantCulture)
            Case 1
                For i As Integer = 0 To 2
                    If x >= s(i) Then
                        Dim y As Integer = x.Year - s(i).Year + 1
                        Return g(i) & If(y = 1, "元", CStr(y)) & "年" & x.Month & "月" & x.Day & "日"
                    End If
                Next
        End Select
        Return x.Year & "年" & x.Month & "月" & x.Day & "日"
    End Function

    ''' <summary>SeitoData.sex as 男 (1) or 女 (2); the mode the callers pass is 1.</summary>
    Public Function GetSex(ByVal sex As Integer, ByVal mode As Integer) As String
        Select Case sex
            Case 1 : Return "男"
            Case 2 : Return "女"
        End Select
        Return ""
    End Function

    ''' <summary>One character per line, for headings written downwards.</summary>
    Public Function TateGaki(ByVal s As String) As String
        Dim r As String = ""
        For Each c As Char In s & ""
            r &= If(r = "", "", vbCrLf) & c
        Next
        Return r
    End Function

    ''' <summary>maru(n - 1) is n in a circle: maru(0) = ①; "" outside ①-⑳.</summary>
    Public Function maru(ByVal i As Integer) As String
        If i < 0 Or i > 19 Then Return ""
        Return ChrW(&H2460 + i)
    End Function

    ''' <summary>Prefecture of code 1-47; "" for others.</summary>
    Public Function kenname(ByVal code As Integer) As String
        Dim k() As String = {"", "北海道", "青森県", "岩手県", "宮城県", "秋田県", "山形県", "福島県", "茨城県", "栃木県", "群馬県",
            "埼玉県", "千葉県", "東京都", "神奈川県", "新潟県", "富山県", "石川県", "福井県", "山梨県", "長野県", "岐阜県",
            "静岡県", "愛知県", "三重県", "滋賀県", "京都府", "大阪府", "兵庫県", "奈良県", "和歌山県", "鳥取県", "島根県",
            "岡山県", "広島県", "山口県", "徳島県", "香川県", "愛媛県", "高知県", "福岡県", "佐賀県", "長崎県", "熊本県",
            "大分県", "宮崎県", "鹿児島県", "沖縄県"}
        If code < 1 Or code > 47 Then Return ""
        Return k(code)
    End Function

    ''' <summary>評定平均 kept in tenths (ChousaData.kav) as "4.2"; "" when not positive.</summary>
    Public Function HyouteiStr(ByVal kav As Integer) As String
        If kav <= 0 Then Return ""
        Return Format(kav / 10, "0.0")
    End Function

    ''' <summary>形態, character 11 of a 受験校 code: 1 一般 … 6 ３月.</summary>
    Public Function keitaiStr(ByVal code As String) As String
        Dim i As Integer = ikInt(Mid(code & "", 11, 1))
        If i < 1 Or i > 6 Then Return ""
        Return Choose(i, "一般", "公募", "特別", "指定", "AO", "３月")
    End Function

    ''' <summary>合否, character 12 of a 受験校 code: 1 ○合格, 2 ×不合格, 3 ◎進学先, 4 ※未受験.</summary>
    Public Function kekkaStr(ByVal code As String) As String
        Dim i As Integer = ikInt(Mid(code & "", 12, 1))
        If i < 1 Or i > 4 Then Return ""
        Return Choose(i, "○", "×", "◎", "※")
    End Function

    ''' <summary>
    ''' 判定 A-D (else E) of student rec for the department of code: the 進研模試 average of the
    ''' department's three subjects against UnvData.Hantei's four 3-character minimums. Callers
    ''' run UcodeToUname(code) first, which leaves the department in UnvData. "" without data.
    ''' </summary>
    Public Function HanteiStr(ByVal code As String, ByVal rec As Integer) As String
        If UnvData.Ucode <> ikInt(Strings.Left(code, 4)) Or UnvData.Gcode <> Mid(code, 5, 2) Or UnvData.Kcode <> Mid(code, 7, 2) Then Return ""
        Dim v As Double = ikDbl(moshi3AVE(UnvData.BunRi, rec))
        Dim t As Double, r As String = ""
        If v <= 0 Then Return ""
        For i As Integer = 0 To 3
            t = ikDbl(Mid(UnvData.Hantei, i * 3 + 1, 3))
            If t > 0 And v >= t Then Return "ABCD".Substring(i, 1)
            If t > 0 Then r = "E"
        Next
        Return r
    End Function

    ''' <summary>The last two folders of a path, for the status bar: "D:\data\45回生\" gives "data\45回生".</summary>
    Public Function DataFolder(ByVal path As String) As String
        Dim a() As String = (path & "").TrimEnd("\"c, "/"c).Split("\"c, "/"c)
        If a.Length < 2 Then Return a(0)
        Return a(a.Length - 2) & "\" & a(a.Length - 1)
    End Function
#End Region

#Region "Text files"
    ''' <summary>The extension (without ".") fileIO lists.</summary>
    Public FileExt As String = ""
    ''' <summary>IKDrv &amp; "Schedule.txt": lines "yyyymmdd,text" (a month note "yyyymm**"), line breaks as TAB.</summary>
    Public scFile As String = ""
    ''' <summary>Schedule.txt by key; must exist before ikMAIN is created.</summary>
    Public ht As New Hashtable

    ''' <summary>The whole text of a Shift-JIS file; "" when it is missing.</summary>
    Public Function txtFileOpen(ByVal file As String) As String
        If Not System.IO.File.Exists(file) Then Return ""
        Return System.IO.File.ReadAllText(file, SJIS)
    End Function

    Public Sub txtFileSave(ByVal file As String, ByVal text As String)
        System.IO.File.WriteAllText(file, text & "", SJIS)
    End Sub

    ''' <summary>Loads the schedule file into ht: the first 8 characters are the key, the text follows the separator.</summary>
    Public Sub ReadFromCSV(ByVal file As String)
        ht.Clear()
        If Not System.IO.File.Exists(file) Then Exit Sub
        For Each s As String In System.IO.File.ReadAllLines(file, System.Text.Encoding.UTF8)
            If Len(s) > 9 Then ht(Strings.Left(s, 8)) = Mid(s, 10)
        Next
    End Sub

    ''' <summary>Stores text (line breaks as TAB) under key, "" removing it, and rewrites scFile in key order.</summary>
    Public Sub SaveSchedule(ByVal text As String, ByVal key As String)
        text = (text & "").Replace(vbCrLf, vbTab).Replace(vbLf, vbTab)
        If text = "" Then ht.Remove(key) Else ht(key) = text
        Dim keys As New List(Of String)
        For Each k As String In ht.Keys
            keys.Add(k)
        Next
        keys.Sort(StringComparer.Ordinal)
        Dim sb As New System.Text.StringBuilder
        For Each k As String In keys
            sb.Append(k & "," & ht(k) & vbCrLf)
        Next
        System.IO.File.WriteAllText(scFile, sb.ToString, System.Text.Encoding.UTF8)
    End Sub

    ''' <summary>Puts the names of folder's files that match pattern (e.g. "*.chk") into a list, in name order.</summary>
    Public Sub FileList(ByVal Box As ListBox, ByVal folder As String, ByVal pattern As String)
        FileNames(Box.Items, folder, pattern)
    End Sub

    Public Sub FileListCombo(ByVal Box As ComboBox, ByVal folder As String, ByVal pattern As String)
        FileNames(Box.Items, folder, pattern)
    End Sub

    Public Sub FileListToolCombo(ByVal Box As ToolStripComboBox, ByVal folder As String, ByVal pattern As String)
        FileNames(Box.Items, folder, pattern)
    End Sub

    Private Sub FileNames(ByVal items As IList, ByVal folder As String, ByVal pattern As String)
        items.Clear()
        If folder = "" OrElse Not Directory.Exists(folder) Then Exit Sub
        Dim a() As String = Directory.GetFiles(folder, pattern)
        Array.Sort(a, StringComparer.Ordinal)
        For Each s As String In a
            items.Add(s.Substring(s.LastIndexOfAny({"\"c, "/"c}) + 1))
        Next
    End Sub
    ''' <summary>Fills a grade list with the grade names GakuStr(1..3).</summary>
    Public Sub GakuBox(ByVal Box As ComboBox)
        Box.Items.Clear()
        For i = 1 To 3
            Box.Items.Add(GakuStr(i))
        Next
    End Sub

    Public Sub ToolGakuSet(ByVal Box As ToolStripComboBox)
        GakuBox(Box.ComboBox)
    End Sub
#End Region

End Module
