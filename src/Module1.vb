''' <summary>
''' Record structures of the random files, the record variables and their ValueType boxes, file
''' opening, grade-file access and the student index.
''' Fixed strings are written in the culture's ANSI code page (Shift-JIS under ja-JP), so a
''' VBFixedString length counts bytes: a full-width character takes two.
''' </summary>
Partial Public Module Module1

#Region "Record structures"
    ''' <summary>管理ファイル "Seting", record 1.</summary>
    Public Structure KanriFile
        Dim kaisei As Short
        Dim ClnSu As Short
        Dim crecsu As Short
        Dim gaku As Short
        Dim Into As Date
        Dim Grad As Date
    End Structure

    ''' <summary>学年ファイル "Seting", record 1.</summary>
    Public Structure GakuFile
        Dim kaisei As Short
        Dim clnsu As Short
        Dim crec As Short
        Dim gaku As Short
        Dim KyoukaCode As Short
        <VBFixedString(200)> Dim KanriFolder As String
    End Structure

    ''' <summary>科目名: record (教科 - 1) * 20 + row.</summary>
    Public Structure KamokuData
        <VBFixedString(24)> Dim name As String
        <VBFixedString(24)> Dim PrtName As String
        Dim tani As Short
        <VBFixedString(40)> Dim ckf As String
        Dim ck As Short
        <VBFixedString(1)> Dim h As String
    End Structure

    ''' <summary>ﾃｽﾄﾒｲ: record = test 1 to 18.</summary>
    Public Structure TestName
        <VBFixedString(30)> Dim name As String
        <VBFixedString(20)> Dim yymmdd As String
        <VBFixedString(100)> Dim comment As String
        Dim ck As Short
    End Structure

    ''' <summary>#1 NAME. GakuNo(year - 1) = class * 100 + seat; absent holds three per year.</summary>
    Public Structure seito
        <VBFixedString(20)> Dim Seito As String
        <VBFixedString(40)> Dim kana As String
        Dim sex As Short
        <VBFixedString(8)> Dim birthDay As String
        <VBFixedString(10)> Dim Into As String
        <VBFixedString(24)> Dim IntoDate As String
        <VBFixedString(10)> Dim GradType As String
        <VBFixedString(24)> Dim GradDate As String
        <VBFixedString(10)> Dim Tban As String
        <VBFixedString(80)> Dim Address As String
        <VBFixedString(80)> Dim Address2 As String
        <VBFixedString(20)> Dim Tell As String
        <VBFixedArray(2)> Dim GakuNo() As Short
        Dim ID As Integer
        Dim Bangou As Short
        Dim ChugakuCode As Short
        Dim kitei As Short
        <VBFixedArray(2)> Dim sogo() As Short
        <VBFixedString(4), VBFixedArray(2)> Dim abDay() As String
        <VBFixedArray(8)> Dim absent() As Short
        <VBFixedArray(2)> Dim total() As Short
        <VBFixedArray(2)> Dim ryuu() As Short
    End Structure

    ''' <summary>#2 ﾁﾖｳｻｼﾖ. Hdat/Htani pack three years as 100*y1 + 10*y2 + y3 per 調査書科目.</summary>
    Public Structure chousa
        <VBFixedString(20)> Dim parentmei As String
        <VBFixedString(40)> Dim parentkana As String
        <VBFixedString(2)> Dim sinrosaki0 As String
        <VBFixedString(14)> Dim sinrosaki1 As String
        <VBFixedString(8)> Dim sinrosaki2 As String
        <VBFixedString(12)> Dim sinrosaki3 As String
        <VBFixedString(1)> Dim sinroBunrui As String
        <VBFixedString(10)> Dim GradNo As String
        <VBFixedString(40)> Dim dumy As String
        <VBFixedString(26)> Dim TokkiData As String
        <VBFixedString(1), VBFixedArray(2)> Dim kaikin() As String
        <VBFixedArray(2)> Dim Bukatudou() As Short
        <VBFixedArray(2)> Dim Bukatudou2() As Short
        <VBFixedArray(2)> Dim Bukatudou3() As Short
        <VBFixedArray(8)> Dim HomeRoom() As Short
        <VBFixedArray(2)> Dim HR() As Short
        Dim ABCD_nin As Short
        <VBFixedArray(20)> Dim kav() As Short
        <VBFixedArray(99)> Dim Hdat() As Short
        <VBFixedArray(99)> Dim Htani() As Short
    End Structure

    ''' <summary>#3 FILE: ranks and averages carried from the grade files.</summary>
    Public Structure Seiseki
        <VBFixedArray(7)> Dim OneTeiki() As Short
        <VBFixedArray(10)> Dim TwoTeiki() As Short
        <VBFixedArray(2)> Dim ThreeHyoutei() As Short
        <VBFixedArray(19)> Dim SinkenMoshi() As Short
        <VBFixedArray(6)> Dim Center() As Single
        <VBFixedArray(2)> Dim Chikoku() As Short
    End Structure

    ''' <summary>#4 sogo.DAT (record length 1024).</summary>
    Public Structure SogoData
        <VBFixedString(512)> Dim contents As String
        <VBFixedString(512)> Dim hyouka As String
    End Structure

    ''' <summary>#11-13 所見1-3.DAT, one file per year. Toku and toku2 hold 100 characters each.</summary>
    Public Structure Shoken
        <VBFixedString(200)> Dim Toku As String
        <VBFixedString(200)> Dim toku2 As String
        <VBFixedString(400)> Dim study As String
        <VBFixedString(400)> Dim bukatus As String
        <VBFixedString(400)> Dim extra As String
    End Structure

    ''' <summary>#14 ｺﾒﾝﾄ4.DAT.</summary>
    Public Structure ComDat4
        Dim Birth As Date
        <VBFixedString(60)> Dim chugakumei As String
        <VBFixedString(40)> Dim roma As String
        <VBFixedString(20)> Dim katei As String
        <VBFixedString(30)> Dim gakka As String
        <VBFixedString(40)> Dim kana As String
        <VBFixedString(20)> Dim namae As String
        <VBFixedString(300), VBFixedArray(2)> Dim Bikou_AB() As String
    End Structure

    ''' <summary>#5 所見5.DAT in the grade folder: 通知表の担任所見 per term.</summary>
    Public Structure HRShoken
        <VBFixedString(400), VBFixedArray(2)> Dim HR() As String
    End Structure

    ''' <summary>#24 ExData.DAT: 30 受験校 codes of 12 characters.</summary>
    Public Structure ExData
        <VBFixedString(12), VBFixedArray(29)> Dim ExCode() As String
    End Structure

    ''' <summary>#44 ﾎｹﾝ.DAT.</summary>
    Public Structure HelthData
        <VBFixedString(20)> Dim kensa As String
        <VBFixedString(6)> Dim pHeight As String
        <VBFixedString(6)> Dim pWeight As String
        <VBFixedString(6)> Dim EyeRight As String
        <VBFixedString(6)> Dim EyeLeft As String
        <VBFixedString(6)> Dim HearingRight As String
        <VBFixedString(6)> Dim HearingLeft As String
        Dim HearingRight0 As Short
        Dim HearingLeft0 As Short
        <VBFixedString(200)> Dim toku As String
        <VBFixedString(200)> Dim Bikou As String
    End Structure

    ''' <summary>#6 ﾃｲｷ: tests 1-5, 66 slots each (62-66 ranks).</summary>
    Public Structure TeikiData
        <VBFixedArray(329)> Dim TestDat() As Short
    End Structure

    ''' <summary>#7 ｼﾞﾂﾘｮｸ (years 1, 2): tests 6-13, 25 slots each (21-25 ranks).</summary>
    Public Structure JitsuData
        <VBFixedArray(199)> Dim jituDat() As Short
    End Structure

    ''' <summary>#8 ｼﾞﾂﾘｮｸ3 (year 3): tests 14-18, 25 slots each.</summary>
    Public Structure MoshiData
        <VBFixedString(10)> Dim dumy As String
        <VBFixedArray(124)> Dim MoshiDat() As Short
    End Structure

    ''' <summary>#9 小ﾃｽﾄ: test 19, 20 slots.</summary>
    Public Structure SmallData
        <VBFixedArray(19)> Dim ten() As Short
        <VBFixedString(30), VBFixedArray(19)> Dim s() As String
    End Structure

    ''' <summary>#10 SDATA2 (record length 670): terms 20-22, 111 slots each.</summary>
    Public Structure HyouteiData
        Dim course As Short
        Dim Dumy As Short
        <VBFixedArray(332)> Dim H() As Short
    End Structure

    ''' <summary>#15 備考: 授業日数 and 出欠の備考 per term.</summary>
    Public Structure BikouData
        <VBFixedArray(2)> Dim abday() As Short
        <VBFixedString(100), VBFixedArray(2)> Dim com() As String
    End Structure

    ''' <summary>#18 Chikoku: lates per term and slot, laid out as SDATA2.</summary>
    Public Structure ChikokuData
        <VBFixedArray(332)> Dim Dat() As Short
    End Structure

    ''' <summary>One school of 専門.DAT.</summary>
    Public Structure SenmonItem
        <VBFixedString(4)> Dim code As String
        <VBFixedString(40)> Dim Namae As String
        <VBFixedString(2)> Dim KenCode As String
        <VBFixedString(18)> Dim Bikou As String
    End Structure

    ''' <summary>#23 専門.DAT (record length 256): four 大分類 per record.</summary>
    Public Structure SenmonGakko
        <VBFixedArray(3)> Dim Bunrui() As SenmonItem
    End Structure

    ''' <summary>#21 大学の学科 (UnvDrv): one record per 学部・学科・日程・方式.</summary>
    Public Structure UnvRecord
        Dim Ucode As Short
        <VBFixedString(14)> Dim Uname As String
        <VBFixedString(2)> Dim KenCode As String
        <VBFixedString(2)> Dim Gcode As String
        <VBFixedString(8)> Dim Gname As String
        <VBFixedString(2)> Dim Kcode As String
        <VBFixedString(12)> Dim Kname As String
        <VBFixedString(1)> Dim Daycode As String
        <VBFixedString(8)> Dim ExName As String
        <VBFixedString(1)> Dim ExtypeCode As String
        <VBFixedString(8)> Dim Housiki As String
        <VBFixedString(1)> Dim Ktypecode As String
        <VBFixedString(10)> Dim KeitouName As String
        Dim Teiin As Short
        <VBFixedString(12)> Dim Hantei As String
        <VBFixedString(10), VBFixedArray(2)> Dim exdate() As String
        <VBFixedString(1)> Dim BunRi As String
    End Structure

    ''' <summary>#22 入試科目: record by record beside #21.</summary>
    Public Structure NyRecord
        <VBFixedString(5)> Dim ky2Flag As String
    End Structure

    ''' <summary>#25 center.DAT.</summary>
    Public Structure CenterRecord
        <VBFixedArray(41)> Dim Ten() As Short
    End Structure

    ''' <summary>curriculum #16: a student's 類型 and the choice in groups A-I.</summary>
    Public Structure sentakukamoku
        Dim Ruikei As Short
        <VBFixedArray(8)> Dim Gun() As Short
    End Structure

    ''' <summary>curriculum #17: a student's new class and number, Fix = 1 when fixed beforehand (オプション), and memo.</summary>
    Public Structure ClassData
        Dim NewClass As Short
        Dim NewBan As Short
        Dim Fix As Short
        <VBFixedString(40)> Dim Memo As String
    End Structure
#End Region

#Region "Record variables and their boxes"
    Public SeitoData As seito
    Public ChousaData As chousa
    Public SeisekiData As Seiseki
    Public Sogo As SogoData
    Public dd1, dd2, dd3 As Shoken
    Public dd4 As ComDat4
    Public dd5 As HRShoken
    Public PerSonEx As ExData
    Public Helth As HelthData
    Public Teiki As TeikiData
    Public Jitsu As JitsuData
    Public Moshi As MoshiData
    Public small As SmallData
    Public Hyoutei As HyouteiData
    Public Bikou As BikouData
    Public Chikoku As ChikokuData
    Public Senmon As SenmonGakko
    Public UnvData As UnvRecord
    Public NyData As NyRecord
    Public CenterData As CenterRecord
    ' Boxes for the ValueType overload of FileGet; copy the box back into the record after a read.
    Public f1 As ValueType = SeitoData
    Public f2 As ValueType = ChousaData
    Public f3 As ValueType = SeisekiData
    Public f4 As ValueType = Sogo
    Public f5 As ValueType = dd5
    Public f6 As ValueType = Teiki
    Public f7 As ValueType = Jitsu
    Public f8 As ValueType = Moshi
    Public f9 As ValueType = small
    Public f10 As ValueType = Hyoutei
    Public f11 As ValueType = dd1
    Public f12 As ValueType = dd2
    Public f13 As ValueType = dd3
    Public f14 As ValueType = dd4
    Public f15 As ValueType = Bikou
    Public f18 As ValueType = Chikoku
    Public f21 As ValueType = UnvData
    Public f22 As ValueType = NyData
    Public f23 As ValueType = Senmon
    Public f24 As ValueType = PerSonEx
    Public f25 As ValueType = CenterData
    Public HD As ValueType = Helth
#End Region

#Region "Globals"
    Public Gakunen, MaxNinzu, ClassMax, maxNo, minNo As Integer
    Public DataDrv As String = "", SeitoDrv As String = "", SeisekiDrv As String = "", GakuDrv As String = ""
    Public kai1, kai2, gaku1, gaku2, kyc As Integer
    Public SeisekiCK As Boolean
    ''' <summary>Common result of the dialogs and CkFileOpen (count of ticked students).</summary>
    Public Flag As Integer
    ''' <summary>The file chooser's result: a name without extension, "" on cancel.</summary>
    Public IkFilename As String = ""
    Public Haiten, KamokuC, DataType, xData As Integer
    Public Tokuten(1000) As Integer
    Public Tensuu(,) As Single
    Public Dumy(100) As String
    Public TRstani(100) As Integer
    Public CardFileName As String = ""
    Public CardSt, CardType As Integer
    Public eDisp As Boolean
    ' Check file (.chk): CK by record, CLck count by class, FCK marks by record.
    Public CK(0) As Integer
    Public CLck(0) As Integer
    Public FCK(500) As Byte
    Public CkFileName As String = ""
    ' Tests 1-18 from ﾃｽﾄﾒｲ, 19 小テスト, 20-22 the terms.
    Public Tname(22), Tdate(22), Tcom(22) As String
    ' 科目名 by subject code 1..400.
    Public Kname(400), KprtName(400), CKF(400), HdispOK(400) As String
    Public Tani(400), kDispOK(400) As Integer
    ' 教科・調査書科目 (ChoKamokuOpen).
    Public Ky_SU, KM_SU As Integer
    Public KyoukaName(20), eKyoukaName(20) As String
    Public KamokuCount(20), SenmonKyouka(20) As Integer
    Public ChousaKamoku(100), eChousaKamoku(100) As String
    ' Code tables (CodeFileOpen), indexed by code.
    Public HrName(0), BukatsuName(0), ChugakuName(0) As String
    Public SogoText(3, 100) As String
    Public Tannin(2, 0) As String
    ' Student index: record -> number/name; chikoku of one subject by record.
    Public Bangou(0) As Integer
    Public Namae(0) As String
    Public chikokuSU(1000) As Integer
    ' Cohort tables by student number (1..1099) and cohort column 0..2 (GetGakuDrv in ikMAIN).
    Public pRec(1099, 2), pSex(1099, 2), pID(1099, 2) As Integer
    Public pName(1099, 2) As String
    Public pDrive(3) As String
    Public pMaxClass(3), pMaxninzu(3) As Integer
    ' University master (#21/#22) and 受験校 codes.
    Public UnvOpenFlag As Boolean
    Public Ucode, Urec, UdataCount As Integer
    Public UgkCode As String = ""
    Public Uname As String = "", Unittei As String = "", UHousiki As String = ""
    Public TsData(10, 10) As Single
    ' Number -> record for each year (0..2), built by GetRecord.
    Private RecIndex(2, 0) As Integer
    ' University code -> first record of file 21, built by UindexGet.
    Private Uindex(9999) As Integer
    ' 役員 term labels (GetHrNinki).
    Public Hrninki(3) As String
#End Region

#Region "Opening the files"
    ''' <summary>Opens the management files under SeitoDrv as makeFile.MasterOpen2 does.</summary>
    Public Sub MasterOpen()
        FileClose(1, 2, 3, 4, 11, 12, 13, 14, 24, 44)
        FileOpen(1, SeitoDrv & "NAME", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(SeitoData))
        FileOpen(2, SeitoDrv & "ﾁﾖｳｻｼﾖ", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(ChousaData))
        FileOpen(3, SeitoDrv & "FILE", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(SeisekiData))
        FileOpen(4, SeitoDrv & "sogo.DAT", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 1024)
        FileOpen(11, SeitoDrv & "所見1.DAT", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(dd1))
        FileOpen(12, SeitoDrv & "所見2.DAT", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(dd2))
        FileOpen(13, SeitoDrv & "所見3.DAT", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(dd3))
        FileOpen(14, SeitoDrv & "ｺﾒﾝﾄ4.DAT", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(dd4))
        FileOpen(24, SeitoDrv & "ExData.DAT", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(PerSonEx))
        FileOpen(44, SeitoDrv & "ﾎｹﾝ.DAT", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(Helth))
    End Sub

    ''' <summary>The management tools work on the open management files.</summary>
    Public Sub SetReadOnly()
        MasterOpen()
    End Sub

    ''' <summary>
    ''' Opens the grade files under DataDrv (as makeFile.SeisekiOpen2) when they were made;
    ''' SeisekiCK tells. The grade tools read the students' management records too, so those
    ''' are (re)opened as well.
    ''' </summary>
    Public Sub SeisekiOpen()
        If System.IO.File.Exists(SeitoDrv & "NAME") Then MasterOpen()
        FileClose(5, 6, 7, 8, 9, 10, 15, 18)
        SeisekiCK = System.IO.File.Exists(DataDrv & "ﾃｲｷ") AndAlso FileLen(DataDrv & "ﾃｲｷ") > 0
        If Not SeisekiCK Then Exit Sub
        FileOpen(6, DataDrv & "ﾃｲｷ", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(Teiki))
        Select Case Gakunen
            Case 1, 2
                FileOpen(7, DataDrv & "ｼﾞﾂﾘｮｸ", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(Jitsu))
            Case 3
                FileOpen(8, DataDrv & "ｼﾞﾂﾘｮｸ3", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(Moshi))
        End Select
        FileOpen(9, DataDrv & "小ﾃｽﾄ", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(small))
        FileOpen(10, DataDrv & "SDATA2", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 670)
        FileOpen(15, DataDrv & "備考", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(Bikou))
        FileOpen(18, DataDrv & "Chikoku", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(Chikoku))
        FileOpen(5, DataDrv & "担任所見.DAT", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(dd5))
    End Sub

    ''' <summary>科目名 (400 records) into Kname, KprtName, Tani, CKF, kDispOK, HdispOK.</summary>
    Public Sub KamokuDataOpen()
        Dim k As New KamokuData
        Dim kb As ValueType = k
        Dim fn As Integer, i As Integer
        ' The records are laid out by 教科: (教科 - 1) * 20 + row.
        ChoKamokuOpen()
        ReDim Kname(400), KprtName(400), CKF(400), HdispOK(400), Tani(400), kDispOK(400)
        ' code 0 is an empty slot (評価・欠時入力 lists one that 科目削除 emptied): no name, not Nothing
        Kname(0) = "" : KprtName(0) = ""
        If Not System.IO.File.Exists(DataDrv & "科目名") Then Exit Sub
        fn = FreeFile()
        FileOpen(fn, DataDrv & "科目名", OpenMode.Random, OpenAccess.Read, OpenShare.Shared, Len(k))
        For i = 1 To CInt(Math.Min(400, LOF(fn) \ Len(k)))
            FileGet(fn, kb, i)
            k = kb
            Kname(i) = TextUp(k.name)
            KprtName(i) = TextUp(k.PrtName)
            Tani(i) = k.tani
            CKF(i) = TextUp(k.ckf)
            ' A subject without its own checker uses the enrolment list.
            If CKF(i) = "" Then CKF(i) = "在籍.chk"
            kDispOK(i) = k.ck
            HdispOK(i) = TextUp(k.h)
        Next
        FileClose(fn)
    End Sub

    ''' <summary>Lines of a text file of the program folder; none when it is missing.</summary>
    Private Function TextLines(ByVal fname As String) As String()
        If Not System.IO.File.Exists(IKDrv & fname) Then Return New String() {}
        Return Split(Strings.Replace(txtFileOpen(IKDrv & fname), vbCr, ""), vbLf)
    End Function

    ''' <summary>
    ''' 教科・調査書科目 from IKDrv "教科科目.txt": a line "教科,English,専門(0/1)" starts a 教科,
    ''' lines ",科目,English" are its 科目 in order. A missing file is made from the default list.
    ''' </summary>
    Public Sub ChoKamokuOpen()
        Dim a() As String
        If Not System.IO.File.Exists(IKDrv & "教科科目.txt") Then
            txtFileSave(IKDrv & "教科科目.txt", Join(DefaultKamoku, vbCrLf))
        End If
        Ky_SU = 0 : KM_SU = 0
        ReDim KyoukaName(20), eKyoukaName(20), KamokuCount(20), SenmonKyouka(20)
        ReDim ChousaKamoku(100), eChousaKamoku(100)
        For Each s As String In TextLines("教科科目.txt")
            a = Split(s & ",,", ",")
            If a(0) <> "" And Ky_SU < 20 Then
                Ky_SU += 1
                KyoukaName(Ky_SU) = a(0)
                eKyoukaName(Ky_SU) = a(1)
                SenmonKyouka(Ky_SU) = ikInt(a(2))
            ElseIf a(0) = "" And a(1) <> "" And Ky_SU > 0 And KM_SU < 100 Then
                KM_SU += 1
                KamokuCount(Ky_SU) += 1
                ChousaKamoku(KM_SU) = a(1)
                eChousaKamoku(KM_SU) = a(2)
            End If
        Next
    End Sub

    Private ReadOnly DefaultKamoku() As String = {
        "国語,,0", ",現代の国語", ",言語文化", ",論理国語", ",文学国語", ",国語表現", ",古典探究",
        "地理歴史,,0", ",地理総合", ",地理探究", ",歴史総合", ",日本史探究", ",世界史探究",
        "公民,,0", ",公共", ",倫理", ",政治・経済",
        "数学,,0", ",数学Ⅰ", ",数学Ⅱ", ",数学Ⅲ", ",数学Ａ", ",数学Ｂ", ",数学Ｃ",
        "理科,,0", ",科学と人間生活", ",物理基礎", ",物理", ",化学基礎", ",化学", ",生物基礎", ",生物", ",地学基礎", ",地学",
        "保健体育,,0", ",体育", ",保健",
        "芸術,,0", ",音楽Ⅰ", ",美術Ⅰ", ",工芸Ⅰ", ",書道Ⅰ",
        "外国語,,0", ",英語コミュニケーションⅠ", ",英語コミュニケーションⅡ", ",英語コミュニケーションⅢ", ",論理・表現Ⅰ", ",論理・表現Ⅱ", ",論理・表現Ⅲ",
        "家庭,,0", ",家庭基礎", ",家庭総合",
        "情報,,0", ",情報Ⅰ", ",情報Ⅱ"}

    ''' <summary>Writes 教科科目.txt back with the English names of eKyoukaName/eChousaKamoku.</summary>
    Public Sub eChoKamokuSave()
        Dim sb As New System.Text.StringBuilder
        Dim i, j, k As Integer
        For i = 1 To Ky_SU
            sb.Append(KyoukaName(i) & "," & eKyoukaName(i) & "," & SenmonKyouka(i) & vbCrLf)
            For j = 1 To KamokuCount(i)
                k += 1
                sb.Append("," & ChousaKamoku(k) & "," & eChousaKamoku(k) & vbCrLf)
            Next
        Next
        txtFileSave(IKDrv & "教科科目.txt", sb.ToString)
    End Sub

    ''' <summary>The 調査書 tables the student tools share.</summary>
    Public Sub ChousaTrs()
        ChoKamokuOpen()
    End Sub

    ''' <summary>
    ''' Code tables from IKDrv: "役員.txt", "部活動.txt", "中学校.txt", line n = code n; sized by
    ''' CodeMax(0..2). Also the 総合 sentences, the 役員 term labels and the 担任 names.
    ''' </summary>
    Public Sub CodeFileOpen()
        HrName = CodeTable("役員.txt", CodeMax(0))
        BukatsuName = CodeTable("部活動.txt", CodeMax(1))
        ChugakuName = CodeTable("中学校.txt", CodeMax(2))
        SogoOpen()
        GetHrNinki()
        TanninOpen(SeitoDrv, ClassMax)
    End Sub

    Private Function CodeTable(ByVal fname As String, ByVal n As Integer) As String()
        Dim t(n) As String
        Dim a() As String = TextLines(fname)
        Dim i As Integer
        For i = 0 To n
            t(i) = If(i >= 1 And i <= a.Length, a(i - 1), "")
        Next
        Return t
    End Function

    ''' <summary>Name of code c in table 0 役員, 1 部活動, 2 中学校; "" outside the table.</summary>
    Public Function GetCodeStr(ByVal c As Integer, ByVal table As Integer) As String
        Dim t() As String = {HrName, BukatsuName, ChugakuName}(table)
        If c < 0 Or c > UBound(t) Then Return ""
        Return t(c)
    End Function

    ''' <summary>SogoText(year, 0) = theme, (year, 1..100) = sentences: IKDrv "総合1.txt"…"総合3.txt".</summary>
    Public Sub SogoOpen()
        Dim g, i As Integer
        Dim a() As String
        ReDim SogoText(3, 100)
        For g = 1 To 3
            a = TextLines("総合" & g & ".txt")
            For i = 0 To Math.Min(100, a.Length - 1)
                SogoText(g, i) = a(i)
            Next
        Next
    End Sub

    ''' <summary>Labels put before a 学級役員 name by term, after the 役員任期 setting HrIndex.</summary>
    Public Sub GetHrNinki()
        Dim i As Integer
        For i = 1 To 3
            Select Case HrIndex
                Case 1 : Hrninki(i) = Choose(i, "前期", "後期", "")
                Case 2 : Hrninki(i) = GakkiStr(i)
                Case Else : Hrninki(i) = ""
            End Select
        Next
    End Sub

    ''' <summary>Tannin(year - 1, class) from [担任] "year-class" of folder's kanri.ini.</summary>
    Public Sub TanninOpen(ByVal folder As String, ByVal classes As Integer)
        Dim g, c As Integer
        ReDim Tannin(2, classes)
        For g = 0 To 2
            For c = 1 To classes
                Tannin(g, c) = IniFileRead("担任", (g + 1) & "-" & c, "", folder & "kanri.ini")
            Next
        Next
    End Sub
#End Region

#Region "Grade files"
    ''' <summary>Subject slots of a test (1-19) or term (20-22).</summary>
    Public Function supK(ByVal t As Integer) As Integer
        Select Case t
            Case 1 To 5 : Return 61
            Case 6 To 19 : Return 20
            Case 20 To 22 : Return 81
        End Select
        Return 0
    End Function

    ''' <summary>
    ''' Value of slot col of test/term t in record rec (students 1..MaxNinzu, 661-670 per-slot
    ''' figures). Tests 1-5 are #6, 6-13 #7, 14-18 #8, 19 #9, terms 20-22 #10.
    ''' </summary>
    Public Function seisekiGet(ByVal t As Integer, ByVal col As Integer, ByVal rec As Integer) As Short
        Select Case t
            Case 1 To 5
                FileGet(6, f6, rec) : Teiki = f6
                Return Teiki.TestDat((t - 1) * 66 + col - 1)
            Case 6 To 13
                FileGet(7, f7, rec) : Jitsu = f7
                Return Jitsu.jituDat((t - 6) * 25 + col - 1)
            Case 14 To 18
                FileGet(8, f8, rec) : Moshi = f8
                Return Moshi.MoshiDat((t - 14) * 25 + col - 1)
            Case 19
                FileGet(9, f9, rec) : small = f9
                Return small.ten(col - 1)
            Case 20 To 22
                FileGet(10, f10, rec) : Hyoutei = f10
                Return Hyoutei.H((t - 20) * 111 + col - 1)
        End Select
        Return 0
    End Function

    Public Sub SeisekiWrite(ByVal t As Integer, ByVal col As Integer, ByVal rec As Integer, ByVal v As Integer)
        Select Case t
            Case 1 To 5
                FileGet(6, f6, rec) : Teiki = f6
                Teiki.TestDat((t - 1) * 66 + col - 1) = v
                FilePut(6, Teiki, rec)
            Case 6 To 13
                FileGet(7, f7, rec) : Jitsu = f7
                Jitsu.jituDat((t - 6) * 25 + col - 1) = v
                FilePut(7, Jitsu, rec)
            Case 14 To 18
                FileGet(8, f8, rec) : Moshi = f8
                Moshi.MoshiDat((t - 14) * 25 + col - 1) = v
                FilePut(8, Moshi, rec)
            Case 19
                FileGet(9, f9, rec) : small = f9
                small.ten(col - 1) = v
                FilePut(9, small, rec)
            Case 20 To 22
                FileGet(10, f10, rec) : Hyoutei = f10
                Hyoutei.H((t - 20) * 111 + col - 1) = v
                FilePut(10, Hyoutei, rec)
        End Select
    End Sub

    ''' <summary>Lates of term t (20-22), slot col, record rec.</summary>
    Public Function chikokuGet(ByVal t As Integer, ByVal col As Integer, ByVal rec As Integer) As Short
        FileGet(18, f18, rec) : Chikoku = f18
        Return Chikoku.Dat((t - 20) * 111 + col - 1)
    End Function

    Public Sub chikokuSave(ByVal t As Integer, ByVal col As Integer, ByVal rec As Integer, ByVal n As Integer)
        FileGet(18, f18, rec) : Chikoku = f18
        Chikoku.Dat((t - 20) * 111 + col - 1) = n
        FilePut(18, Chikoku, rec)
    End Sub

    ''' <summary>授業日数 of term t (20-22) for record rec; n is not used.</summary>
    Public Function jyugyou(ByVal t As Integer, ByVal rec As Integer, ByVal n As Integer) As Short
        FileGet(15, f15, rec) : Bikou = f15
        Return Bikou.abday(t - 20)
    End Function

    Public Sub jyugyouSave(ByVal t As Integer, ByVal rec As Integer, ByVal d As Integer)
        FileGet(15, f15, rec) : Bikou = f15
        Bikou.abday(t - 20) = d
        FilePut(15, Bikou, rec)
    End Sub

    ''' <summary>出欠の備考 of term t (20-22) for record rec.</summary>
    Public Function BikouGet(ByVal t As Integer, ByVal rec As Integer) As String
        FileGet(15, f15, rec) : Bikou = f15
        Return Bikou.com(t - 20)
    End Function

    Public Sub BikouSave(ByVal t As Integer, ByVal rec As Integer, ByVal s As String)
        FileGet(15, f15, rec) : Bikou = f15
        Bikou.com(t - 20) = s
        FilePut(15, Bikou, rec)
    End Sub

    ''' <summary>
    ''' Rank block of test t: k = 0 rank, 1 count, 2 average*10, 3 max*10, 4 min*10, in slots
    ''' 66-62 (tests 1-5) or 25-21 (tests 6-18). Test 19 has none.
    ''' </summary>
    Public Function JuniGet(ByVal t As Integer, ByVal rec As Integer, ByVal k As Integer) As Short
        Select Case t
            Case 1 To 5 : Return seisekiGet(t, 66 - k, rec)
            Case 6 To 18 : Return seisekiGet(t, 25 - k, rec)
        End Select
        Return 0
    End Function

    ''' <summary>Tests of the grade in list order: 1-5, 6-13 (years 1, 2) or 14-18 (year 3), 19.</summary>
    Private Function TestList() As Integer()
        Dim l As New List(Of Integer)({1, 2, 3, 4, 5})
        If Gakunen = 3 Then
            l.AddRange({14, 15, 16, 17, 18})
        Else
            l.AddRange({6, 7, 8, 9, 10, 11, 12, 13})
        End If
        l.Add(19)
        Return l.ToArray
    End Function

    ''' <summary>Test number at list position pos (1-based) of TestDispTool/TestDispCombo.</summary>
    Public Function TcodeGet(ByVal pos As Integer) As Integer
        Dim l() As Integer = TestList()
        If pos < 1 Or pos > l.Length Then Return 0
        Return l(pos - 1)
    End Function

    Public Sub TestDispTool(ByVal box As ToolStripComboBox)
        box.Items.Clear()
        For Each t As Integer In TestList()
            box.Items.Add(Tname(t))
        Next
    End Sub

    Public Sub TestDispCombo(ByVal box As ComboBox)
        box.Items.Clear()
        For Each t As Integer In TestList()
            box.Items.Add(Tname(t))
        Next
    End Sub

    ''' <summary>Clears subject codes (record 665) of term t that are outside 0..400.</summary>
    Public Sub DataCheck(ByVal t As Integer)
        Dim j, c As Integer
        For j = 1 To supK(t)
            c = seisekiGet(t, j, 665)
            If c < 0 Or c > 400 Then SeisekiWrite(t, j, 665, 0)
        Next
    End Sub
#End Region

#Region "Student index"
    ''' <summary>Students' record count: the records of the management file NAME.</summary>
    Public Sub KanriTrs()
        MaxNinzu = 0
        If Not System.IO.File.Exists(SeitoDrv & "NAME") Then Exit Sub
        MaxNinzu = CInt(FileLen(SeitoDrv & "NAME") \ Len(SeitoData))
    End Sub

    ''' <summary>
    ''' Reads NAME: Bangou(rec)/Namae(rec) for the year Gakunen, the number-to-record index of
    ''' every year, minNo and maxNo.
    ''' </summary>
    Public Sub GetRecord()
        Dim fn, rec, y, no As Integer
        Dim n As Integer = Math.Max(MaxNinzu, ClassMax * 50)
        ReDim Bangou(n), Namae(n), RecIndex(2, ClassMax * 100 + 99)
        minNo = 0 : maxNo = 0
        If Not System.IO.File.Exists(SeitoDrv & "NAME") Then Exit Sub
        fn = FreeFile()
        FileOpen(fn, SeitoDrv & "NAME", OpenMode.Random, OpenAccess.Read, OpenShare.Shared, Len(SeitoData))
        For rec = 1 To Math.Min(n, CInt(LOF(fn) \ Len(SeitoData)))
            FileGet(fn, f1, rec)
            SeitoData = f1
            For y = 0 To 2
                no = SeitoData.GakuNo(y)
                If no > 0 And no <= UBound(RecIndex, 2) Then RecIndex(y, no) = rec
            Next
            If Gakunen >= 1 And Gakunen <= 3 Then
                no = SeitoData.GakuNo(Gakunen - 1)
                If no > 0 Then
                    Bangou(rec) = no
                    Namae(rec) = TextUp(SeitoData.Seito)
                    If minNo = 0 Or no < minNo Then minNo = no
                    If no > maxNo Then maxNo = no
                End If
            End If
        Next
        FileClose(fn)
    End Sub

    ''' <summary>Record of student number no (class * 100 + seat) in year y (0..2); 0 when none.</summary>
    Public Function RecConv(ByVal no As Integer, ByVal y As Integer) As Integer
        If y < 0 Or y > 2 Or no < 1 Or no > UBound(RecIndex, 2) Then Return 0
        Return RecIndex(y, no)
    End Function

    ''' <summary>Student number as class name and two-digit seat, e.g. 307 gives Classname(3) & "07".</summary>
    Public Function trsStrClass(ByVal no As Integer) As String
        Dim c As Integer = no \ 100
        Dim cn As String = CStr(c)
        If c >= 1 And c <= UBound(Classname) AndAlso Trim(Classname(c)) <> "" Then cn = Trim(Classname(c))
        Return cn & Strings.Right("0" & CStr(no Mod 100), 2)
    End Function

    ''' <summary>The reverse of trsStrClass: "307" or Classname(3) & "07" give 307.</summary>
    Public Function trsClassOrg(ByVal s As String) As Integer
        Dim c As Integer
        s = Trim(s & "")
        If Len(s) < 3 Then Return ikInt(s)
        Dim cn As String = Strings.Left(s, Len(s) - 2)
        Dim n As Integer = ikInt(Strings.Right(s, 2))
        For c = 1 To UBound(Classname)
            If Trim(Classname(c)) = cn Then Return c * 100 + n
        Next
        Return ikInt(cn) * 100 + n
    End Function

    ''' <summary>
    ''' Reads a check file (one value per record, as Master writes 在籍.chk) into CK(rec); CLck(class)
    ''' counts its ticked students, Flag the total (0 when missing or empty), CkFileName its path.
    ''' </summary>
    Public Sub CkFileOpen(ByVal path As String)
        Dim fn, rec, c As Integer
        ReDim CK(UBound(Bangou)), CLck(ClassMax)
        Flag = 0
        CkFileName = path
        If Not System.IO.File.Exists(path) Then Exit Sub
        fn = FreeFile()
        FileOpen(fn, path, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
        Do Until EOF(fn) Or rec >= UBound(CK)
            rec += 1
            Input(fn, CK(rec))
            If CK(rec) > 0 Then
                Flag += 1
                c = Bangou(rec) \ 100
                If c <= ClassMax Then CLck(c) += 1
            End If
        Loop
        FileClose(fn)
    End Sub

    ''' <summary>Digit of year n (1..3) of a value packed as 100*y1 + 10*y2 + y3.</summary>
    Public Function GetChoData(ByVal v As Integer, ByVal n As Integer) As Integer
        Return (v \ CInt(10 ^ (3 - n))) Mod 10
    End Function
#End Region

#Region "University master and 模試"
    ''' <summary>Opens UnvDrv's 大学.DAT (#21), 入試科目.DAT (#22) and 専門.DAT (#23, 256).</summary>
    Public Sub UnvOpen()
        FileClose(21, 22, 23)
        UnvOpenFlag = UnvDrv <> "" AndAlso System.IO.File.Exists(UnvDrv & "大学.DAT")
        If Not UnvOpenFlag Then
            MessageBox.Show("大学マスター「" & UnvDrv & "大学.DAT」がありません", "大学マスター")
            Exit Sub
        End If
        FileOpen(21, UnvDrv & "大学.DAT", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(UnvData))
        FileOpen(22, UnvDrv & "入試科目.DAT", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(NyData))
        FileOpen(23, UnvDrv & "専門.DAT", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 256)
    End Sub

    ''' <summary>UdataCount = records of #21; the first record of each university code.</summary>
    Public Sub UindexGet()
        Dim r As Integer
        ReDim Uindex(9999)
        UdataCount = CInt(LOF(21) \ Len(UnvData))
        For r = UdataCount To 1 Step -1
            FileGet(21, f21, r)
            UnvData = f21
            If UnvData.Ucode > 0 Then Uindex(UnvData.Ucode) = r
        Next
    End Sub

    ''' <summary>Urec = first record of university Ucode; 0 when it is not in the master.</summary>
    Public Sub UdataSerch()
        Urec = 0
        If Ucode > 0 And Ucode <= 9999 Then Urec = Uindex(Ucode)
    End Sub

    ''' <summary>
    ''' Names of a 受験校 code. University (1-6…): Uname = 大学 7 + 学部 4 + 学科 6 characters,
    ''' Unittei = 日程, UHousiki = 方式. 専門学校 (A-D + number): Uname from 専門.DAT.
    ''' </summary>
    Public Sub UcodeToUname(ByVal code As String)
        Dim r, c As Integer
        Dim w As String = "　"
        Uname = "" : Unittei = "" : UHousiki = ""
        code = Trim(code & "")
        Select Case Strings.Left(code, 1)
            Case "A", "B", "C", "D"
                r = ikInt(Mid(code, 2, 3))
                If r < 1 Or r > LOF(23) \ 256 Then Exit Sub
                FileGet(23, f23, r)
                Senmon = f23
                Uname = TextUp(Senmon.Bunrui(Asc(code) - Asc("A")).Namae)
            Case "1" To "9"
                c = ikInt(Strings.Left(code, 4))
                If c < 1 Or c > 9999 Then Exit Sub
                For r = Uindex(c) To UdataCount
                    If r < 1 Then Exit For
                    FileGet(21, f21, r)
                    UnvData = f21
                    If UnvData.Ucode <> c Then Exit For
                    If Uname = "" Then Uname = TextUp(UnvData.Uname)
                    ' 推薦 codes leave 日程 and 方式 blank (ExDisp): they match any.
                    If UnvData.Gcode = Mid(code, 5, 2) And UnvData.Kcode = Mid(code, 7, 2) And
                       (Trim(Mid(code, 9, 1)) = "" Or UnvData.Daycode = Mid(code, 9, 1)) And
                       (Trim(Mid(code, 10, 1)) = "" Or UnvData.ExtypeCode = Mid(code, 10, 1)) Then
                        Uname = Strings.Left(TextUp(UnvData.Uname) & StrDup(7, w), 7) &
                                Strings.Left(TextUp(UnvData.Gname) & StrDup(4, w), 4) &
                                Strings.Left(TextUp(UnvData.Kname) & StrDup(6, w), 6)
                        Unittei = TextUp(UnvData.ExName)
                        UHousiki = TextUp(UnvData.Housiki)
                        Exit For
                    End If
                Next
        End Select
    End Sub

    ''' <summary>
    ''' TsData(column, row) of record rec for ExDisp's 模試 table. Columns 1-5 国 数 英 社 理, 6 平均,
    ''' 7 ３文 (国英社), 8 ３理 (数英理), 9 英国, 10 英数. Row 0 評定平均 ×10, rows 4-7 進研模試
    ''' rounds 1-4 (SinkenMoshi), 8 their average, 10 センター試験 %.
    ''' </summary>
    Public Sub TSdataGet(ByVal rec As Integer)
        Dim i, j, n As Integer
        Dim s As Single
        Dim ky() As String = {"国語", "数学", "外国語", "地理歴史", "理科"}
        ReDim TsData(10, 10)
        FileGet(2, f2, rec) : ChousaData = f2
        FileGet(3, f3, rec) : SeisekiData = f3
        For i = 1 To 5
            n = Array.IndexOf(KyoukaName, ky(i - 1))
            If n > 0 Then TsData(i, 0) = ChousaData.kav(n)
            For j = 4 To 7
                TsData(i, j) = SeisekiData.SinkenMoshi((j - 4) * 5 + i - 1)
            Next
            TsData(i, 10) = SeisekiData.Center(i + 1)
        Next
        TsData(6, 0) = ChousaData.kav(0)
        TsData(6, 10) = SeisekiData.Center(1)
        For j = 4 To 7
            TsData(6, j) = MeanOf(j, 1, 2, 3, 4, 5)
            TsData(7, j) = MeanOf(j, 1, 3, 4)
            TsData(8, j) = MeanOf(j, 2, 3, 5)
            TsData(9, j) = MeanOf(j, 3, 1)
            TsData(10, j) = MeanOf(j, 3, 2)
        Next
        For i = 1 To 10
            n = 0 : s = 0
            For j = 4 To 7
                If TsData(i, j) > 0 Then n += 1 : s += TsData(i, j)
            Next
            If n > 0 Then TsData(i, 8) = s / n
        Next
    End Sub

    ''' <summary>Mean of the positive TsData(c, row) over the columns c; 0 when none.</summary>
    Private Function MeanOf(ByVal row As Integer, ByVal ParamArray cols() As Integer) As Single
        Dim n As Integer, s As Single
        For Each c As Integer In cols
            If TsData(c, row) > 0 Then n += 1 : s += TsData(c, row)
        Next
        Return If(n > 0, s / n, 0)
    End Function

    ''' <summary>進研模試 average of the three subjects of BunRi ("2" 理系, else 文系) for record rec.</summary>
    Public Function moshi3AVE(ByVal BunRi As String, ByVal rec As Integer) As String
        TSdataGet(rec)
        Dim v As Single = TsData(If(Trim(BunRi) = "2", 8, 7), 8)
        Return If(v > 0, Format(v, "0.0"), "")
    End Function
#End Region

End Module
