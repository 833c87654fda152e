Imports System.Security.AccessControl


Public Class Password
    ''' <summary>
    ''' Fixed-length record for the passkyouka file, holding only a subject name. Record i of this
    ''' file pairs with record i of the password file, so both files must always be read and written
    ''' with the same record number.
    ''' </summary>
    Structure passky
        <VBFixedString(20)> Dim kyouka As String '教科名
    End Structure
    ''' <summary>
    ''' Fixed-length record for the password file. The VBFixedString sizes keep Len(pass) constant,
    ''' which the Random-mode FileGet/FilePut calls rely on to locate a record by number. The pass,
    ''' namae, Folder1 and Folder2 fields are stored encoded by PassMake, keyed on the record
    ''' number.
    ''' </summary>
    Structure password '2
        Dim CL As Short ' クラス・・4
        <VBFixedString(18)> Dim pass As String 'パスワード ・・20
        <VBFixedString(50)> Dim Folder1 As String '学年ファイル
        <VBFixedString(50)> Dim Folder2 As String '管理ファイル
        <VBFixedString(20)> Dim namae As String '(氏名)接頭語+名前+姓で使用 ・・20
        <VBFixedString(10)> Dim kyouka As String '教科 
        Dim admin As Short '(権限)0一般 1管理者 2パスワード設計者  ・・2

    End Structure

    '＜呼び出し元＞
    Private SaveCol As Integer, zx As Integer
    ''' <summary>
    ''' SaveCol and SaveRow identify the grid cell that PwSave, FolderSet and the combo handler
    ''' write back. SaveRow is zero-based, while the record number is SaveRow + 1.
    ''' </summary>
    Private SaveRow As Integer, zy As Integer

    ''' <summary>
    ''' Both file numbers stay open from Password_Load until FormClosed, so every later read and
    ''' write reuses these handles.
    ''' </summary>
    Private FileID As Integer '読み込みファイル
    Private FileID2 As Integer '読み込みファイル

    ''' <summary>
    ''' Single working buffers shared by Load and PwSave. Each use first refills them from the file,
    ''' so no value survives between records.
    ''' </summary>
    Dim psky As New passky '2
    Dim pass As New password '

    ''' <summary>
    ''' LoadOK gates Grid1_CellValueChanged, so cell values written by code while it is False do not
    ''' trigger a save. SaveOK gates PwSave itself.
    ''' </summary>
    Private LoadOK As Boolean '
    Private SaveOK As Boolean
    ''' <summary>
    ''' Rows 1 to 200 are filled by PassData and indexed by record number. PassData must run before
    ''' any PassMake or PassOrg call, or Mid on an empty row yields zero shifts.
    ''' </summary>
    Shared PassTrs2(200) As String
    Private filename As String = IKDrv & "password"
    ''' <summary>
    ''' FileGet needs a ValueType variable to receive a structure, so records are read into these
    ''' boxed copies and then assigned back to pass or psky.
    ''' </summary>
    Private p As ValueType = pass
    Private filename2 As String = IKDrv & "passkyouka"
    Private p2 As ValueType = psky

    ''' <summary>
    ''' Closes both open files before disposing the form, releasing the handles opened in Load.
    ''' </summary>
    Private Sub Password_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        'ファイルクローズ 
        FileClose(FileID)
        FileClose(FileID2)
        Dispose()
    End Sub

    ''' <summary>
    ''' Fills the subject combo, creates and seeds the two data files if they are empty, then shows
    ''' all 200 records in the grid, decoding each one with its own record number.
    ''' </summary>
    Private Sub Password_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim i As Integer, j As Integer, ERRsw As Boolean = False

        ' Both flags stay False while rows are added, so populating the grid cannot write back to
        ' the files.
        LoadOK = False
        SaveOK = False

        ' PassData fills the table that PassOrg needs in the load loop below.
        Call PassData()
        ComboBox1.Items.Clear()
        ' The blank first entry makes combo index 0 mean no subject, so index ii lines up with
        ' KyoukaName(ii) as Grid1_CurrentCellChanged expects.
        ComboBox1.Items.Add("")
        Call ChoKamokuOpen() '教科マスター取得
        For i = 1 To Ky_SU : ComboBox1.Items.Add(KyoukaName(i)) : Next '教科名登録
        'パスワードファイル
        FileID = FreeFile() : FileOpen(FileID, filename, OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(pass))
        ' A new, empty password file is padded with 200 blank records, so every record number the
        ' grid can reach exists. Record 1 then receives encoded default credentials and admin
        ' level 2.
        If LOF(FileID) = 0 Then
            For i = 1 To 200 : pass = Nothing : FilePut(FileID, pass, i) : Next
            FileGet(FileID, p, 1) : pass = p
            pass.pass = PassMake("7931616", 1)
            pass.namae = PassMake("ik_admin", 1)
            pass.admin = 2
            FilePut(FileID, pass, 1)

        End If
        'ユーザー教科ファイル
        FileID2 = FreeFile() : FileOpen(FileID2, filename2, OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(psky))
        ' A new subject file is seeded from the kyouka field of each password record, which keeps
        ' the two files aligned record by record from the start.
        If LOF(FileID2) = 0 Then
            For i = 1 To 200
                FileGet(FileID, p, i) : pass = p : Tempstr = pass.kyouka : psky.kyouka = Tempstr
                FilePut(FileID2, psky, i)
            Next
        End If
        '表の初期化
        Grid1.Rows.Clear()

        'ロード
        For i = 1 To 200
            ' Collects this row's error messages, which are shown in column 8.
            Dim Teststr As String = ""
            FileGet(FileID, p, i) : pass = p    'データ読み込み
            FileGet(FileID2, p2, i) : psky = p2    'データ読み込み
            Dim row As New DataGridViewRow  '行の作成 
            row.CreateCells(Grid1)          '行にセルを作成 
            With row

                ' An admin value outside -1 to 6 is shown as 0. The stored record itself is not
                ' changed here.
                Select Case pass.admin
                    Case -1 To 6
                        .Cells(0).Value = pass.admin
                    Case Else
                        .Cells(0).Value = 0

                End Select
                ' Only the text before the first space is shown. For example, a decoded "ab cd"
                ' displays "ab". Because PassOrg lowercases its result, names always appear in
                ' lowercase.
                Tempstr = PassOrg(TextUp(pass.namae), i) '名前の表示、スペースあればそこまでを姓
                j = InStr(Tempstr, " ")
                If j > 0 Then
                    .Cells(1).Value = Strings.Left(Tempstr, j - 1)
                Else
                    .Cells(1).Value = Tempstr
                End If
                ' The password is decoded in plain form into column 2, which is also the column
                ' PwSave checks for duplicates. Column 6 always shows a fixed mask.
                .Cells(2).Value = PassOrg(TextUp(pass.pass), i)
                .Cells(3).Value = PassOrg(TextUp(pass.Folder1), i)
                .Cells(4).Value = PassOrg(TextUp(pass.Folder2), i)
                j = 0
                ' The subject name is kept unencoded. A non-empty name that matches no entry in
                ' the subject master is flagged, but it is still shown.
                Tempstr = TextUp(psky.kyouka) '教科名
                If Tempstr <> "" Then
                    For ii = 1 To Ky_SU
                        If Tempstr = KyoukaName(ii) Then j = 1
                    Next
                    If j = 0 Then ERRsw = True : Teststr += "教科名が不正です" '存在する教科名でない時エラーメッセージ表示
                End If
                .Cells(5).Value = Tempstr
                .Cells(6).Value = "****"
                .Cells(7).Value = pass.CL
                ' A negative class number is flagged as an error, and class 0 is shown as an empty
                ' cell.
                Select Case pass.CL
                    Case Is < 0 : ERRsw = True : Teststr += "クラス番号が不正です"
                    Case 0 : .Cells(7).Value = ""
                End Select
                .Cells(8).Value = Teststr
            End With
            Grid1.Rows.Add(row) '行を追加
        Next
        ' The error column is visible only if at least one row produced a message.
        Grid1.Columns(8).Visible = ERRsw
        Grid1.AllowUserToAddRows = False
        ' Saving is enabled only after every row has been added.
        LoadOK = True : SaveOK = True
    End Sub

    ''' <summary>
    ''' Writes the single edited cell back to file. It re-reads both records for row SaveRow + 1,
    ''' changes the field for SaveCol, and writes the whole record back.
    ''' </summary>
    Private Sub PwSave()
        If SaveOK = False Then Exit Sub

        Dim st1 As String = Grid1(SaveCol, SaveRow).Value, i As Integer, j As Short

        i = SaveRow + 1
        FileGet(FileID, p, i) : pass = p
        FileGet(FileID2, p2, i) : psky = p2
        'データ書き込み
        Select Case SaveCol
            Case 0
                ' Non-numeric text stores admin level 0.
                If Short.TryParse(st1, j) Then Else j = 0
                pass.admin = j
            Case 1 : pass.namae = PassMake(st1, i)
            ' The new password is compared case-insensitively against column 2 of every other row.
            ' Here ii is one-based, as i is, so the row's own value is skipped. An empty password
            ' is never treated as a duplicate.
            Case 2 : For ii = 1 To Grid1.Rows.Count
                    If LCase(st1) = LCase(CStr(Grid1(2, ii - 1).Value)) And ii <> i And st1 <> "" Then
                        MessageBox.Show("このパスワードは、既に登録済みです。", "パスワード登録", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        ' LoadOK is cleared while the cell is emptied so the change does not
                        ' re-enter PwSave. An empty password is then stored.
                        LoadOK = False : st1 = "" : Grid1(2, SaveRow).Value = ""

                        Exit For
                    End If
                Next
                pass.pass = PassMake(st1, i)
                LoadOK = True
            Case 3 : pass.Folder1 = PassMake(st1, i)

            Case 4 : pass.Folder2 = PassMake(st1, i)

            ' An empty value or a single full-width space is accepted without lookup. Any other
            ' name must exactly match a master subject name, or it is replaced by empty after a
            ' message.
            Case 5
                st1 = TextUp(st1)
                Select Case st1
                    Case "", "　" 'スペースの消去
                        Exit Select
                    Case Else
                        For ii = 1 To Ky_SU
                            If KyoukaName(ii) = st1 Then GoTo Oki
                        Next
                        st1 = "" : MessageBox.Show("不適切な教科名です", "教科登録")
Oki:
                End Select
                'ユーザー教科の保存
                psky.kyouka = st1
                ' The subject file is written at once. The password record is still rewritten,
                ' unchanged, after the Select.
                FilePut(FileID2, psky, i)

                ' Rewriting the cell and clearing its error text happens with LoadOK False, so
                ' neither write triggers another save.
                LoadOK = False
                Grid1(SaveCol, SaveRow).Value = st1
                Grid1(8, SaveRow).Value = ""
                LoadOK = True
            ' Non-numeric text gives class 0. For a negative number, clearing the cell while
            ' LoadOK is True re-enters PwSave through CellValueChanged, which also stores 0, so
            ' both writes agree.
            Case 7

                If Short.TryParse(st1, j) Then Else j = 0
                If j < 0 Then MessageBox.Show("不適切なクラス番号です", "クラス登録") : j = 0 : Grid1(SaveCol, SaveRow).Value = ""
                pass.CL = j
        End Select
        ' Runs for every column, including those with no Case above, which simply rewrite the
        ' record unchanged.
        FilePut(FileID, pass, i)


    End Sub
    ''' <summary>
    ''' Saves each cell edit immediately once loading has finished.
    ''' </summary>
    Private Sub Grid1_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles Grid1.CellValueChanged

        If LoadOK = False Then Exit Sub
        SaveCol = e.ColumnIndex : SaveRow = e.RowIndex : PwSave()
    End Sub

    Private Sub コピーToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles コピーToolStripMenuItem.Click
        Call CopyGrid(Grid1) 'グリットのキー入力
    End Sub

    Private Sub 切り取りToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 切り取りToolStripMenuItem.Click
        Call Cut2(Grid1)
    End Sub

    Private Sub 貼り付けToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 貼り付けToolStripMenuItem.Click
        Call Paste2(Grid1)
    End Sub

    ''' <summary>
    ''' Enter is given no action here. Delete passes the grid to Cut.
    ''' </summary>
    Private Sub Grid1_KeyDown(sender As Object, e As KeyEventArgs) Handles Grid1.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
            Case Keys.Delete : Call Cut(Grid1)
        End Select
        Exit Sub
    End Sub
    ''' <summary>
    ''' Encodes a field for record r. The text is uppercased and padded, and each of its first 20
    ''' characters with Asc from 1 to 199 is shifted up by digit i of PassTrs2(r). For example, if
    ''' that digit is 3, "A" (65) becomes "D" (68). Characters past position 20 are appended
    ''' unchanged, and the result is trimmed.
    ''' </summary>
    Friend Shared Function PassMake(temp As String, ByVal r As Integer) As String
        'パス名チャンスコード
        Dim temp2 As String = ""
        If temp = "" Then Return temp2 '全てスペースなら、スペースのままにする。

        temp = StrConv(temp & Space(50), VbStrConv.Uppercase)
        ' Everything after position 20 is kept unencoded, so only a long value's first 20
        ' characters are shifted.
        Dim FileName As String = Mid(temp, 21, Len(temp) - 20)
        Dim x As String, asc1 As String = ""
        For i = 1 To 20
            x = Mid(temp, i, 1)
            ' Positions 19 and 20 fall beyond the 18-digit rows, where Val("") is 0, so those
            ' characters pass through unshifted.
            If x = "" Then x = " "
            Select Case Asc(x)
                ' Padding spaces (32) are shifted too, so they only become trimmable where the
                ' digit is 0 or past position 18.
                Case 1 To 199 : asc1 += Chr(Asc(x) + Val(Mid(PassTrs2(r), i, 1)))
                Case Else : asc1 += x
            End Select
        Next
        temp2 = Trim(asc1 + FileName)
        Return temp2
    End Function
    Friend Shared Function PassOrg(temp As String, ByVal r As Integer) As String
        Dim temp2 As String = ""
        If temp = "" Then Return temp2 '全てスペースなら、スペースのままにする。

        Dim asc1 As String = ""
        temp += Space(50)
        Dim FileName As String = Mid(temp, 21, Len(temp) - 20)
        ' The tail after position 20 has already been copied, so only the encoded head is shifted
        ' back.
        temp = Strings.Left(temp, 20)
        For i = 1 To 20
            Dim x As String = Mid(temp, i, 1) '１文字づつ操作してゆく
            Select Case Asc(x)
                ' The upper bound of 209 is wider than the 199 used when encoding, because an
                ' encoded character can be up to 199 + 9 = 208.
                Case 1 To 209 : asc1 += Chr(Asc(x) - Val(Mid(PassTrs2(r), i, 1)))
                Case Else : asc1 += x
            End Select
        Next
        temp2 = StrConv(TextUp(Trim(asc1 + FileName)), VbStrConv.Lowercase)
        Return temp2
    End Function
    ''' <summary>
    ''' Fills PassTrs2 rows 1 to 200, one per record number. Any change to a row alters how that
    ''' record's existing stored fields decode.
    ''' </summary>
    Friend Shared Sub PassData()

        PassTrs2(1) = "391591128625144417"
        PassTrs2(2) = "918927394735166166"
        PassTrs2(3) = "947797456282471778"
        PassTrs2(4) = "183216752628218182"
        PassTrs2(5) = "395751856558528298"
        PassTrs2(6) = "441588224173525934"
        PassTrs2(7) = "666826832292573915"
        PassTrs2(8) = "483885548297449826"
        PassTrs2(9) = "497461356733619276"
        PassTrs2(10) = "248627985742956489"
        PassTrs2(11) = "731645167363931882"
        PassTrs2(12) = "539215788945914151"
        PassTrs2(13) = "582934674629441546"
        PassTrs2(14) = "189126135856742652"
        PassTrs2(15) = "281145264619678593"
        PassTrs2(16) = "181442139286553818"
        PassTrs2(17) = "457871591438665276"
        PassTrs2(18) = "128439959757958648"
        PassTrs2(19) = "317235869594573882"
        PassTrs2(20) = "819252866714159872"
        PassTrs2(21) = "464171378563987323"
        PassTrs2(22) = "761958582977741751"
        PassTrs2(23) = "878818842739173229"
        PassTrs2(24) = "566741498554774673"
        PassTrs2(25) = "635421679299199476"
        PassTrs2(26) = "511838269112169941"
        PassTrs2(27) = "137145286198351846"
        PassTrs2(28) = "216152961343176596"
        PassTrs2(29) = "658177747275467715"
        PassTrs2(30) = "498278432282372955"
        PassTrs2(31) = "433642291293189561"
        PassTrs2(32) = "483645641146824889"
        PassTrs2(33) = "751425339729382762"
        PassTrs2(34) = "487542724367622918"
        PassTrs2(35) = "686319417532768138"
        PassTrs2(36) = "345596236512825527"
        PassTrs2(37) = "945285671843271534"
        PassTrs2(38) = "247837891657138792"
        PassTrs2(39) = "416785662379367545"
        PassTrs2(40) = "528231696437615548"
        PassTrs2(41) = "743928629912965566"
        PassTrs2(42) = "358387739899959594"
        PassTrs2(43) = "287882133643496292"
        PassTrs2(44) = "964177796494491443"
        PassTrs2(45) = "314846597199871689"
        PassTrs2(46) = "657549282688636359"
        PassTrs2(47) = "298197186344473571"
        PassTrs2(48) = "671895245338365862"
        PassTrs2(49) = "565982145135793399"
        PassTrs2(50) = "562447642936978693"
        PassTrs2(51) = "772257367361293972"
        PassTrs2(52) = "422818461335192113"
        PassTrs2(53) = "961855774816696237"
        PassTrs2(54) = "457115295885622523"
        PassTrs2(55) = "978672568923418732"
        PassTrs2(56) = "181981852452381414"
        PassTrs2(57) = "783836318437944731"
        PassTrs2(58) = "979185431777668615"
        PassTrs2(59) = "811117255898322737"
        PassTrs2(60) = "813829796733465676"
        PassTrs2(61) = "582119175151563664"
        PassTrs2(62) = "342424769117445394"
        PassTrs2(63) = "488725496136771283"
        PassTrs2(64) = "594451542151364955"
        PassTrs2(65) = "835364969813717174"
        PassTrs2(66) = "657148997794169252"
        PassTrs2(67) = "386384186892149561"
        PassTrs2(68) = "152597158589155638"
        PassTrs2(69) = "716849591221153668"
        PassTrs2(70) = "676787849531221853"
        PassTrs2(71) = "274885129845643652"
        PassTrs2(72) = "485361554623326474"
        PassTrs2(73) = "921922477275615425"
        PassTrs2(74) = "831236636683817994"
        PassTrs2(75) = "795139659948363294"
        PassTrs2(76) = "796726658567355587"
        PassTrs2(77) = "646528281667841963"
        PassTrs2(78) = "629672118348642436"
        PassTrs2(79) = "511822418543267467"
        PassTrs2(80) = "964938351757396124"
        PassTrs2(81) = "913289835782623422"
        PassTrs2(82) = "231619714359797219"
        PassTrs2(83) = "716713978229633475"
        PassTrs2(84) = "185329128291373289"
        PassTrs2(85) = "416931782314151921"
        PassTrs2(86) = "272865987364667938"
        PassTrs2(87) = "611738431836243873"
        PassTrs2(88) = "253987513366969539"
        PassTrs2(89) = "488158857813888734"
        PassTrs2(90) = "518683389227638917"
        PassTrs2(91) = "569143291776392462"
        PassTrs2(92) = "534425183911748779"
        PassTrs2(93) = "652963878366714812"
        PassTrs2(94) = "276437484143357284"
        PassTrs2(95) = "275722591665986874"
        PassTrs2(96) = "814187168523738471"
        PassTrs2(97) = "855341563229431446"
        PassTrs2(98) = "759953356546822127"
        PassTrs2(99) = "861951594335736476"
        PassTrs2(100) = "545513859775232758"
        PassTrs2(101) = "133966569824489533"
        PassTrs2(102) = "759412673945994519"
        PassTrs2(103) = "178539258191944377"
        PassTrs2(104) = "515417436786616865"
        PassTrs2(105) = "342893751857963974"
        PassTrs2(106) = "289458836221843283"
        PassTrs2(107) = "714582967473653112"
        PassTrs2(108) = "168365697478819625"
        PassTrs2(109) = "742384977516772716"
        PassTrs2(110) = "388653938261213295"
        PassTrs2(111) = "379731346416284583"
        PassTrs2(112) = "255255686774948918"
        PassTrs2(113) = "823686994843549665"
        PassTrs2(114) = "528251667151456411"
        PassTrs2(115) = "349223236212894324"
        PassTrs2(116) = "252815151436198337"
        PassTrs2(117) = "922629655297676697"
        PassTrs2(118) = "576629161334932133"
        PassTrs2(119) = "287491779521418795"
        PassTrs2(120) = "184261713418923363"
        PassTrs2(121) = "844129728766957471"
        PassTrs2(122) = "439634339565473179"
        PassTrs2(123) = "137564445953591183"
        PassTrs2(124) = "311182173286347927"
        PassTrs2(125) = "281171399844433782"
        PassTrs2(126) = "444432897382339927"
        PassTrs2(127) = "324964934951132966"
        PassTrs2(128) = "747978522744432699"
        PassTrs2(129) = "953796151191677292"
        PassTrs2(130) = "916416813836232739"
        PassTrs2(131) = "762635264142961898"
        PassTrs2(132) = "948665542589478999"
        PassTrs2(133) = "227768999964512659"
        PassTrs2(134) = "928393414213692125"
        PassTrs2(135) = "545859461278581915"
        PassTrs2(136) = "912784363358186926"
        PassTrs2(137) = "159675962968352457"
        PassTrs2(138) = "545314733828268214"
        PassTrs2(139) = "348582192477989266"
        PassTrs2(140) = "283235946559496979"
        PassTrs2(141) = "933375877988587244"
        PassTrs2(142) = "897777254477551987"
        PassTrs2(143) = "827847931388655172"
        PassTrs2(144) = "684796575741455646"
        PassTrs2(145) = "418623854519524463"
        PassTrs2(146) = "587592346551269619"
        PassTrs2(147) = "816691162849319951"
        PassTrs2(148) = "834619891362528867"
        PassTrs2(149) = "913265596771584697"
        PassTrs2(150) = "563533767429835226"
        PassTrs2(151) = "741121618288536799"
        PassTrs2(152) = "918635774822684936"
        PassTrs2(153) = "393242233212664211"
        PassTrs2(154) = "884461491153134244"
        PassTrs2(155) = "937673322751163212"
        PassTrs2(156) = "546243978684465653"
        PassTrs2(157) = "422556642396753417"
        PassTrs2(158) = "147661253186795745"
        PassTrs2(159) = "658685722515338672"
        PassTrs2(160) = "626246155967494833"
        PassTrs2(161) = "343945946738778673"
        PassTrs2(162) = "639521191976392519"
        PassTrs2(163) = "283557328576965351"
        PassTrs2(164) = "753386547277916813"
        PassTrs2(165) = "322678215974533163"
        PassTrs2(166) = "686493474556545882"
        PassTrs2(167) = "594289899512598717"
        PassTrs2(168) = "126523757444891277"
        PassTrs2(169) = "557679343934683976"
        PassTrs2(170) = "142997578927117488"
        PassTrs2(171) = "711351573965394781"
        PassTrs2(172) = "392651817814938953"
        PassTrs2(173) = "513784425326618687"
        PassTrs2(174) = "568286837291897826"
        PassTrs2(175) = "446694884592995436"
        PassTrs2(176) = "575775152851847362"
        PassTrs2(177) = "991514537115959957"
        PassTrs2(178) = "639665351873358956"
        PassTrs2(179) = "519488198246192678"
        PassTrs2(180) = "444143471221937921"
        PassTrs2(181) = "519879747184127244"
        PassTrs2(182) = "565896319552582542"
        PassTrs2(183) = "614791581263641919"
        PassTrs2(184) = "256724821229284752"
        PassTrs2(185) = "967748334762948258"
        PassTrs2(186) = "376196228284133514"
        PassTrs2(187) = "379632142313528862"
        PassTrs2(188) = "483819123645463979"
        PassTrs2(189) = "668741148575985219"
        PassTrs2(190) = "529445652568777861"
        PassTrs2(191) = "791997495353828224"
        PassTrs2(192) = "483122972515259215"
        PassTrs2(193) = "355198462386957892"
        PassTrs2(194) = "964828152121463699"
        PassTrs2(195) = "575731989832853774"
        PassTrs2(196) = "922518199848168493"
        PassTrs2(197) = "648628336877875274"
        PassTrs2(198) = "786126817298867842"
        PassTrs2(199) = "669841957223197977"
        PassTrs2(200) = "252956753484959643"


    End Sub

    ''' <summary>
    ''' Opens a folder picker only for the folder columns 3 and 4. Writing the chosen path into the
    ''' cell triggers CellValueChanged, which saves it encoded through PwSave.
    ''' </summary>
    Private Sub FolderSet()
        Dim fbd As New FolderBrowserDialog, dirText As String
        Select Case SaveCol
            Case 3
                dirText = "学年ファイルの場所"
            Case 4
                dirText = "管理ファイルの場所"
            Case Else
                Exit Sub
        End Select
        fbd.Description = dirText '説明
        fbd.ShowNewFolderButton = False  'フォルダを新規作成しないようにする
        If fbd.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' A trailing backslash is appended if missing. For example, "D:\work" becomes
            ' "D:\work\".
            If Strings.Right(fbd.SelectedPath, 1) <> "\" Then fbd.SelectedPath = fbd.SelectedPath & "\"
            dirText = fbd.SelectedPath
            Grid1(SaveCol, SaveRow).Value = dirText
        End If
        fbd.Dispose() '開放
    End Sub


    Private Sub Grid1_DoubleClick(sender As Object, e As EventArgs) Handles Grid1.DoubleClick
        Call FolderSet()
    End Sub

    ''' <summary>
    ''' Mirrors the current cell into Label1 and TextBox1, and switches to ComboBox1 for the subject
    ''' column. SaveOK is False while the combo index is synced, so the resulting cell write does
    ''' not save.
    ''' </summary>
    Private Sub Grid1_CurrentCellChanged(sender As Object, e As EventArgs) Handles Grid1.CurrentCellChanged
        If Grid1.CurrentCell Is Nothing Then Exit Sub '行の削除中は現在のセルがない
        SaveCol = Grid1.CurrentCell.ColumnIndex : SaveRow = Grid1.CurrentCell.RowIndex
        Label1.Text = Grid1.Columns(SaveCol).HeaderText : TextBox1.Text = Grid1(SaveCol, SaveRow).Value
        ComboBox1.Visible = SaveCol = 5
        TextBox1.Visible = SaveCol <> 5
        If SaveCol = 5 Then
            SaveOK = False
            Select Case TextBox1.Text
                Case ""
                    ComboBox1.SelectedIndex = 0 : SaveOK = True
                Case Else
                    For ii = 1 To Ky_SU
                        If TextBox1.Text = KyoukaName(ii) Then ComboBox1.SelectedIndex = ii : SaveOK = True : Exit Sub
                    Next
                    ' For a name not in the master, SaveOK is restored before index 0 is set. If
                    ' that changes the selection, the cell is overwritten with an empty name and
                    ' saved.
                    SaveOK = True
                    ComboBox1.SelectedIndex = 0
            End Select
        End If
    End Sub

    Private Sub TextBox1_GotFocus(sender As Object, e As EventArgs) Handles TextBox1.GotFocus
        ' The yellow background marks the editor while it has focus, and LostFocus resets it to
        ' white.
        TextBox1.BackColor = System.Drawing.Color.Yellow

    End Sub

    Private Sub TextBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox1.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                ' Setting the cell already saves through CellValueChanged when LoadOK is True, so
                ' the explicit PwSave call writes the same cell a second time.
                Grid1(SaveCol, SaveRow).Value = TextBox1.Text : Call PwSave() : Grid1.Focus()

        End Select
    End Sub

    Private Sub TextBox1_LostFocus(sender As Object, e As EventArgs) Handles TextBox1.LostFocus
        TextBox1.BackColor = System.Drawing.Color.White
    End Sub

    Private Sub フォルダを参照ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles フォルダを参照ToolStripMenuItem.Click
        Call FolderSet()
    End Sub
    ''' <summary>
    ''' The folder menu item is enabled only on the two folder columns that FolderSet handles.
    ''' </summary>
    Private Sub ContextMenuStrip1_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening
        フォルダを参照ToolStripMenuItem.Enabled = SaveCol = 3 Or SaveCol = 4
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Copies the chosen subject into the current cell, which reaches PwSave through
        ' CellValueChanged.
        Grid1(SaveCol, SaveRow).Value = ComboBox1.Text
    End Sub


    Private Sub 印刷ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 印刷ToolStripMenuItem.Click
        ' Prints only if the PrtOption dialog sets prtOK to True.
        TitleStr = "パスワード一覧" : CL(0) = 0
        My.Forms.PrtOption.PrintDocument1 = PrintDocument1
        My.Forms.PrtOption.ShowDialog()
        If prtOK = True Then
            PrintDocument1.Print() '印刷
        End If
    End Sub

    Private Sub PrintDocument1_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Sets the bold columns before each page, then delegates the drawing of Grid1 to SheetPrt.
        ColBold(1) = 1 : ColBold(3) = 1
        Call RowBoldSet(0) : SheetPrt(Grid1, sender, e)
    End Sub


    Private Sub FlowLayoutPanel1_Paint(sender As Object, e As PaintEventArgs) Handles FlowLayoutPanel1.Paint

    End Sub
End Class
