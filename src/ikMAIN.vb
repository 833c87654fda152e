' Serves as the main launcher window for the program's tools, and keeps a per-day schedule note
' beside a calendar. On Load it reads the school settings into Grid1, builds the LL array of
' LinkLabels and places them in group boxes, then calls DataSet to open the management and grade
' "Seting" files and choose which tab pages appear. A label click resets shared print and absence
' globals, checks KanriOK or GakuOK, points DataDrv and SeisekiDrv at the right folder and opens
' the tool that the label's Tag selects. The note text lives in ht, keyed by a yyyyMMdd date:
' PicupFromTable loads it, and SaveSC writes it back when it changed, before each date change,
' activation and close. Timer1 polls the IkStop key in iniFile and shows logoff to users other
' than StopUser.
Imports System.IO


Public Class ikMAIN
    ''' <summary>
    ''' Is False only while Timer1_Tick has the logoff dialog open, so that the tick's stop test
    ''' cannot fire a second time in that span.
    ''' </summary>
    Dim TimerIsOn As Boolean = True
    ''' <summary>
    ''' Result of KanriOpen(SeitoDrv) in DataSet. LL_LinkClicked requires it for the management-file
    ''' tools and for TrsChk.
    ''' </summary>
    Dim KanriOK As Boolean ' 管理ＯＫ
    ''' <summary>
    ''' Set by GakunenOpen in DataSet. It is cleared again when the management folder the grade file
    ''' names cannot be opened, or when the two files' kaisei values differ.
    ''' </summary>
    Dim GakuOK As Boolean  ' 学年ＯＫ
    ''' <summary>
    ''' Filled by GakunenOpen from the grade file's KanriFolder field. DataSet opens it with
    ''' KanriOpen and, on success, adopts it as SeitoDrv.
    ''' </summary>
    Dim SeitoDrv2 As String ' 設定ファイルの管理ファイル (旧管理)
    ''' <summary>
    ''' Upper bound 75 gives 76 labels, indexes 0 to 75. Each label's Tag equals its index, and
    ''' LL_LinkClicked dispatches on that value. Only the indexes given Text in Load are placed into
    ''' a container.
    ''' </summary>
    Dim LL(75) As LinkLabel
    ''' <summary>
    ''' Index of the label last hovered or clicked. LL_MouseLeave restores that label rather than
    ''' the sender.
    ''' </summary>
    Dim ExeIndex As Integer
    ''' <summary>
    ''' Gakunen as DataSet settled it. ikMAIN_Activated copies it back, so a year that a tool
    ''' changed does not stay in effect once this window regains focus.
    ''' </summary>
    Dim GakuOrg As Integer = 0
    ''' <summary>
    ''' yyyyMMdd key into ht. Label1_TextChanged sets it from Label1, which only carries the date
    ''' and is hidden.
    ''' </summary>
    Dim SelectedDate As String
    ''' <summary>
    ''' Snapshot of TextBox1 taken right after loading. SaveSC writes only when the box differs from
    ''' it.
    ''' </summary>
    Dim scOrg As String = ""

    ''' <summary>
    ''' Shows the note for SelectedDate with its tab separators turned into line breaks. A date with
    ''' no entry in ht leaves the box empty, so scOrg becomes "" and an untouched empty box is not
    ''' saved.
    ''' </summary>
    Private Sub PicupFromTable()
        TextBox1.Clear()

        If ht.ContainsKey(SelectedDate) Then
            TextBox1.Text = ht(SelectedDate).Replace(vbTab, vbCrLf)
        End If
        scOrg = TextBox1.Text
    End Sub

    ''' <summary>
    ''' Skips all file work when the text is unchanged. Otherwise it rereads scFile before
    ''' SaveSchedule gets the text and date. scOrg is not updated here; callers that follow with
    ''' PicupFromTable refresh it.
    ''' </summary>
    Private Sub SaveSC()
        If TextBox1.Text <> scOrg Then
            ReadFromCSV(scFile)
            SaveSchedule(TextBox1.Text, SelectedDate)
        End If
    End Sub


    ''' <summary>
    ''' Writes the 14 school fields to section "norrerex". There are no English keys for 〒 or phone.
    ''' </summary>
    Public Sub writeini()
        ' Button2_Click_1 calls this after copying the Grid1 cells into these globals, so the
        ' values written are the ones just edited.
        IniFileWrite("norrerex", "学校名", SchoolName, iniFile)
        IniFileWrite("norrerex", "所在地", SchoolAdd, iniFile)
        IniFileWrite("norrerex", "〒", SchoolYuubin, iniFile)
        IniFileWrite("norrerex", "電話番号", SchoolTell, iniFile)
        IniFileWrite("norrerex", "設置", SchoolSet, iniFile)
        IniFileWrite("norrerex", "課程", SchoolKatei, iniFile)
        IniFileWrite("norrerex", "学科", SchoolGakka, iniFile)
        IniFileWrite("norrerex", "学校長", SchoolMaster, iniFile)
        IniFileWrite("norrerex", "e設置", eSchoolSet, iniFile)
        IniFileWrite("norrerex", "e学校名", eSchoolName, iniFile)
        IniFileWrite("norrerex", "e所在地", eSchoolAdd, iniFile)
        IniFileWrite("norrerex", "e学校長", eSchoolMaster, iniFile)
        IniFileWrite("norrerex", "e課程", eSchoolKatei, iniFile)
        IniFileWrite("norrerex", "e学科", eSchoolGakka, iniFile)
    End Sub

    ''' <summary>
    ''' The Tag holds the label's index, which is kept for the leave handler.
    ''' </summary>
    Private Sub LL_MouseHover(ByVal sender As Object, ByVal e As EventArgs)
        Dim myLinkLabel As New LinkLabel

        myLinkLabel = sender
        ' Tag holds the Integer set in ikMAIN_Load, so it is a direct index into LL.
        ExeIndex = myLinkLabel.Tag
        LL(ExeIndex).BackColor = Color.Yellow
        ' A new Font is built from the current one with Italic applied. LL_MouseLeave rebuilds it
        ' as Regular.
        LL(ExeIndex).Font = New Font(LL(ExeIndex).Font, FontStyle.Italic)
    End Sub

    ''' <summary>
    ''' Restores the label last hovered or clicked, found through ExeIndex.
    ''' </summary>
    Private Sub LL_MouseLeave(ByVal sender As Object, ByVal e As EventArgs)
        ' A transparent background lets the parent group box show through again after the yellow
        ' hover colour.
        LL(ExeIndex).BackColor = Color.Transparent
        LL(ExeIndex).Font = New Font(LL(ExeIndex).Font, FontStyle.Regular)
    End Sub

    ''' <summary>
    ''' Every click resets the print and absence settings below, so each tool starts from these
    ''' values whatever the previous tool changed. The clicked label's Tag picks the tool.
    ''' </summary>
    Private Sub LL_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        ' Read through late binding on sender. The Tag value picks the branch of the Select Case
        ' below.
        ExeIndex = sender.Tag
        TitleFontSize = 12
        NewSize = 10
        PrtFont = New System.Drawing.Font("ＭＳ 明朝", 10, FontStyle.Regular)
        TitleFont = New System.Drawing.Font("ＭＳ Ｐゴシック", 12, FontStyle.Regular)

        ' Both keys fall back to defaults when missing: "1" for the absence mode and 30 for the
        ' percentage, which is converted by ikDbl.
        ABtype = IniFileRead("norrerex", "欠時処理", "1", iniFile) ' True:欠時重視 False:評定重視
        abPer = ikDbl(IniFileRead("norrerex", "欠時処理％", "30", iniFile))
        Leftmerge = 80 ' 印刷時のマージン
        UpMerge = 60
        RightMerge = 80
        BtmMerge = 60
        RedtoItakic = False ' 印刷で赤色をイタリックにするか？
        SelectOnly = False
        prtPage = False ' 印刷でページ番号をつけないか ? （追加印刷のみ）
        prtDate = True ' 左上に日付を印刷するか？
        ' Reset on every click, so a modeless tool that set it, such as sCard under case 37, keeps
        ' it only until the next label is clicked.
        FixClassOnly = False
        Select Case ExeIndex
            ' Both external programs are looked for in IKDrv. ikMAIN_Load enables these two labels
            ' only when the executable exists there.
            Case 71
                Process.Start(IKDrv & "ky_system.exe")
            Case 72
                Process.Start(IKDrv & "doso.exe")
            Case 73

            ' The two paths are saved and restored around the modal makeFile dialog, so folder
            ' changes made inside it do not carry over. Flag passes 1 or 2 to tell the dialog
            ' which label was clicked.
            Case 1, 2
                Dim t1 = SeitoDrv
                Dim t2 = SeisekiDrv
                Flag = ExeIndex
                makeFile.ShowDialog()
                SeitoDrv = t1
                SeisekiDrv = t2
            Case 3
                Code.Opacity = 100
                Code.ShowDialog()
            Case 4
                ekamoku.ShowDialog()
            Case 5
                Password.Opacity = 100
                Password.ShowDialog()
            Case 8
                If KanriOK And GakuOK Then
                    TrsChk.ShowDialog()
                End If
            Case 61
                UnvMake.ShowDialog()
            Case 62
                SenmonMake.ShowDialog()
            Case 64
                SinroWrite()
            Case 65
                KekkaTxt()
            Case 55
                meibo.Show()
                ' The combo index is set after Show, on the instance just shown: 2 for label 55
                ' and 0 for label 56.
                meibo.ComboBox1.SelectedIndex = 2
            Case 56
                meibo.Show()
                meibo.ComboBox1.SelectedIndex = 0
            Case 57
                Hoken.Show()
            Case 58
                enquete.Show()
            ' The management group works on SeitoDrv. CkFileOpen reports through Flag, and Flag 0
            ' shows a warning, but the chosen tool still opens after SetReadOnly.
            Case 11 To 15, 30 To 33, 38 To 41, 45 To 48, 51, 52, 63, 66 To 69
                If KanriOK Then
                    DataDrv = SeitoDrv
                    CkFileOpen(SeitoDrv & "在籍.chk")
                    If Flag = 0 Then
                        MessageBox.Show("在籍.chkが存在しないか、不正です。" & vbCrLf &
                                        "在籍.chkを作成して下さい", "管理ファイル")
                    End If
                    SetReadOnly()
                    Select Case ExeIndex
                        Case 11
                            master.ShowDialog()
                            ' exeCk runs after the modal master dialog closes, so that the labels
                            ' and groups enabled by maxNo > 0 match the data just entered.
                            exeCk()
                        Case 12
                            Card.Show()
                            Card.Opacity = 100
                        Case 13
                            ' FCK is replaced with a fresh 501-byte array (indexes 0 to 500)
                            ' before seitoList opens, here and in cases 18 and 31.
                            FCK = New Byte(500) {}
                            seitoList.ShowDialog()
                        Case 14
                            SeitoPrint.Show()
                        Case 15
                            zaseki.Show()
                        Case 30
                            master.Show()
                        Case 31
                            FCK = New Byte(500) {}
                            seitoList.ShowDialog()
                        Case 32
                            zaseki.Show()
                        Case 33
                            SeitoPrint.Show()
                        Case 34, 35, 36, 37

                        Case 38, 46
                            frmsogo.Show()
                        Case 39
                            Card.Show()
                            Card.TabControl1.SelectedIndex = 4
                            Card.Opacity = 100
                        Case 40
                            ' Cases 40 and 41 limit the tool to the fixed class. The flag stays
                            ' set until the next click resets it.
                            FixClassOnly = True
                            Chousasho.Show()
                            Chousasho.TabControl1.SelectedIndex = 0
                        Case 41
                            FixClassOnly = True
                            ExDisp.Show()
                        Case 42, 43, 44, 49, 50

                        Case 45
                            curriculum.Show()
                        Case 47
                            tenkibo.Show()
                        Case 48
                            youroku.Show()
                        Case 51
                            shoumei.Show()
                        Case 52
                            GradPaper.ShowDialog()
                        Case 63
                            moshiTrs.ShowDialog()
                        Case 64
                        Case 65
                        Case 68
                            UnvMissdata.Show()
                        Case 67
                            SinroData.Show()
                        Case 66
                            UnvList.Show()
                        Case 69
                            Center.Show()
                    End Select
                End If
            ' The grade group needs GakuOK and works on SeisekiDrv. It exits early if the data is
            ' not set up or its enrolment check file is bad.
            Case 6, 7, 17 To 28, 34 To 37, 42 To 44
                If GakuOK Then
                    Select Case ExeIndex
                        ' Cases 34 to 37 use the grade folder itself. The others use the subject
                        ' subfolder unless KyoukaStr is "全教科". For example, GakuDrv "X\" and
                        ' KyoukaStr "K" give "X\K", which becomes "X\K\" on the check below.
                        Case 34 To 37
                            SeisekiDrv = GakuDrv
                        Case Else
                            Select Case KyoukaStr
                                Case "全教科"
                                    SeisekiDrv = GakuDrv
                                Case Else
                                    SeisekiDrv = GakuDrv & KyoukaStr
                            End Select
                    End Select

                    ' The file-name joins that follow depend on a trailing backslash.
                    If Strings.Right(SeisekiDrv, 1) <> "\" Then
                        SeisekiDrv = SeisekiDrv & "\"
                    End If

                    DataDrv = SeisekiDrv
                    SeisekiOpen()
                    ' SeisekiCK is read right after SeisekiOpen. A False value stops before
                    ' KamokuDataOpen and TestOpen touch the folder.
                    If SeisekiCK = False Then
                        MessageBox.Show("学年/教科ファイルが初期化されていません。" & vbCrLf &
                                        "初期化をして下さい", "学教/科年ファイル")
                        Exit Sub
                    End If
                    KamokuDataOpen()
                    TestOpen()

                    ' This second check targets the enrolment file in the grade or subject folder.
                    ' When Flag is 0 it opens seitoList so the file can be made, and then returns
                    ' without running the tool.
                    CkFileOpen(SeisekiDrv & "在籍.chk")
                    If Flag = 0 Then
                        MessageBox.Show("在籍.chkが存在しないか、不正です。" & vbCrLf &
                                        "在籍.chkを作成して下さい", "学教/科年ファイル")
                        seitoList.ShowDialog()
                        Exit Sub
                    End If
                    Select Case ExeIndex
                        Case 6
                            TrsGtoK.ShowDialog()
                        Case 7
                            TrsHyoutei.ShowDialog()
                        Case 17
                            Kcode.Show()
                        Case 18
                            FCK = New Byte(500) {}
                            seitoList.ShowDialog()
                        Case 19
                            zaseki.Show()
                        Case 20
                            TrsGtoG.ShowDialog()
                        Case 21
                            ' TestC is kept between runs and written to iniFile on close. Values 1
                            ' to 18 index the regular tests filled by TestOpen, and 19 is the
                            ' Tname entry set as the quiz slot, which case 22 selects.
                            If TestC >= 19 Then TestC = 1
                            kousatest.ShowDialog()
                        Case 22
                            TestC = 19
                            kousatest.ShowDialog()
                        Case 23
                            marktest.Show()
                        Case 24
                            sCard.Show()
                        Case 25
                            corr.Show()
                        Case 26
                            kyoukaTest.ShowDialog()
                        Case 27
                            ' The month is read from dt through jpculture. April to October give
                            ' Flag 0 and November to December give 1. January to March give 2 -
                            ' GakkiType, which is 2 when GakkiType is 0 and 1 when it is 1.
                            Dim mm = Val(dt.ToString("MM", jpculture))
                            Select Case mm
                                Case 4, 5, 6, 7, 8, 9, 10
                                    Flag = 0
                                Case 11, 12
                                    Flag = 1
                                Case 1, 2, 3
                                    Flag = 2 - GakkiType
                            End Select
                            Khyoutei.ShowDialog()
                        Case 28
                            kHyoutei2.ShowDialog()
                        Case 34
                            HoomRoom.ShowDialog()
                        Case 35
                            ' Hflag is 1 for this entry and 0 for case 44, with both opening
                            ' Hyouka.
                            Hflag = 1
                            FixClassOnly = True
                            Hyouka.ShowDialog()
                            ' The flag is cleared right after the modal dialog returns, unlike the
                            ' modeless tools, which keep it until the next click.
                            FixClassOnly = False
                        Case 37
                            If FixClass > 0 Then
                                ' Restricts the card to the fixed class's numbers: FixClass 3
                                ' gives minNo 301 and maxNo 399.
                                minNo = FixClass * 100 + 1
                                maxNo = FixClass * 100 + 99
                                FixClassOnly = True
                            End If
                            sCard.Show()
                        Case 36
                            FixClassOnly = True
                            kousatest.ShowDialog()
                            FixClassOnly = False
                        Case 42
                            TrsGtoG.ShowDialog()
                        Case 43
                            kousatest.ShowDialog()
                        Case 44
                            Hflag = 0
                            Hyouka.ShowDialog()
                    End Select
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Runs each time the window regains focus. It restores Gakunen, saves the day's edits and
    ''' reloads TextBox1 and scOrg for the selected day from ht.
    ''' </summary>
    Private Sub ikMAIN_Activated(ByVal sender As System.Object, _
                ByVal e As System.EventArgs) Handles MyBase.Activated
        Gakunen = GakuOrg
        ' The save must come before the reload: PicupFromTable overwrites TextBox1 and scOrg, so
        ' reloading first would drop unsaved edits.
        SaveSC()
        PicupFromTable()
    End Sub

    Private Sub ikMAIN_FormClosed(ByVal sender As Object,
             ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Keeps the selected test number in iniFile for the next run. The schedule note is then
        ' saved before the form is disposed and the application exits.
        IniFileWrite("成績処理", "考査", TestC, iniFile)

        SaveSC()
        MyBase.Dispose()
        Application.Exit()
    End Sub

    Private Sub ikMAIN_FormClosing(ByVal sender As Object,
          ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Writes a comma-joined log entry: the user name, the logout marker and the current time.
        My.Application.Log.WriteEntry(LoginUser & ",ログアウト," & Now)
    End Sub

    Private Sub ikMAIN_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Nengou As String
        Dim Nen As Integer
        Dim LLX, LLY, i As Integer
        Dim myException As Exception


        ' DoEvents lets the splash paint before the slow file work that follows.
        SplashScreen1.Show()
        SplashScreen1.ProgressBar1.Visible = False
        SplashScreen1.Label1.Text = "NorreRexを起動しています...."
        Application.DoEvents()


        ' SeitoDrv must already end with a separator, because kanri.ini is joined on directly.
        ' SchoolKobe is passed as its own default, so it keeps its current value when the key is
        ' missing.
        KanriInifile = SeitoDrv & "kanri.ini"

        SchoolKobe = IniFileRead("管理ファイル", "住所規定値", SchoolKobe, KanriInifile)

        scFile = IKDrv & "Schedule.txt"

        ' OpenOrCreate creates an empty schedule file if none exists, so that ReadFromCSV has a
        ' file to read. Any exception is caught and ignored.
        Try
            ' ファイルを開く
            Dim fs As New System.IO.FileStream(
                scFile, System.IO.FileMode.OpenOrCreate)
            ' ファイルを閉じる
            fs.Close()
        Catch myException
        End Try


        ' Setting Label1 fires Label1_TextChanged, which sets SelectedDate to today. ht is only
        ' filled by ReadFromCSV below, which is why PicupFromTable runs again after it.
        Label1.Text = Today.ToString("yyyyMMdd")
        Label2.Text = NengouTrs(Today, 1)
        Label1.Visible = False

        ReadFromCSV(scFile)
        PicupFromTable()

        ' Users without IkAccess can view the note but not edit it, and the group box is locked
        ' for them.
        TextBox1.Enabled = IkAccess
        GroupBox2.Enabled = IkAccess

        ' DataSet settles GakuOK, KanriOK, the folders and the tab pages. exeCk and the label
        ' click handler read these later.
        DataSet()


        LLX = 16  '１列目位置
        LLY = 25  '１行目位置
        ' コントロール配列LabelAの生成
        For i = 0 To 75
            LL(i) = New LinkLabel
            LL(i).AutoSize = True
            LL(i).Tag = i
            LL(i).Font = New System.Drawing.Font( _
                "ＭＳ Ｐゴシック", 10, FontStyle.Regular)

            Dim EventHandlerObj As EventHandler
            EventHandlerObj = New EventHandler(AddressOf LL_MouseHover)
            AddHandler LL(i).MouseHover, EventHandlerObj
            EventHandlerObj = New EventHandler(AddressOf LL_MouseLeave)
            AddHandler LL(i).MouseLeave, EventHandlerObj
            ' Connected through AddressOf alone, because the LinkClicked event uses its own
            ' handler delegate type rather than EventHandler.
            AddHandler LL(i).LinkClicked, AddressOf LL_LinkClicked


        Next

        LL(1).Text = "データファイル新規作成"
        LL(2).Text = "データファイル修正"
        LL(3).Text = "コード表"
        LL(4).Text = "科目名の英語表記"
        LL(5).Text = "パスワード"
        ToolTip1.SetToolTip(LL(1), "管理ファイル・学年ファイルの新規作成を行います")
        ToolTip1.SetToolTip(LL(2), "管理ファイル・学年ファイルの修正を行います")
        ToolTip1.SetToolTip(LL(3), "学級役員・部活動・中学・総合・教科名・選択科目群などコード表の作成")
        ToolTip1.SetToolTip(LL(4), "教科や科目名の英語表記を作成します")
        ToolTip1.SetToolTip(LL(5), "パスワードの作成")

        ' Labels in each group are stacked by index. With 27-pixel spacing, LL(3) sits at y = 25 +
        ' 2 * 27 = 79.
        For i = 1 To 5
            LL(i).Location = New System.Drawing.Point(LLX, LLY + (i - 1) * 27)
            GroupBox1.Controls.Add(LL(i))
        Next
        ' The password tool is shown only when PassOK is set.
        LL(5).Visible = PassOK

        LL(6).Text = "学年 ⇒ 管理"
        LL(7).Text = "５段階評定および単位数"
        LL(8).Text = "処理チェッカーファイル"
        ToolTip1.SetToolTip(LL(6), "学年ファイルから管理ファイルへデータの転送を行います")
        ToolTip1.SetToolTip(LL(7), "５段階評定および単位数を学年ファイルから管理ファイルへ転送します")
        ToolTip1.SetToolTip(LL(8), "処理チェッカーファイルを転送します")

        For i = 1 To 3
            LL(i + 5).Location = New System.Drawing.Point(LLX, LLY + (i - 1) * 27)
            GroupBox2.Controls.Add(LL(i + 5))
        Next

        LL(11).Text = "クラス別作成"
        LL(12).Text = "生徒個人カード"
        LL(13).Text = "生徒一覧・検索・担任"
        LL(14).Text = "項目別印刷"
        LL(15).Text = "座席表"
        ToolTip1.SetToolTip(LL(11), "生徒マスターをクラス別に作成します")
        ToolTip1.SetToolTip(LL(12), "生徒マスターを個人別に作成します")
        ToolTip1.SetToolTip(LL(13), "生徒一覧・写真・クラス名列・学級役員一覧表を作成や生徒検索。また担任名を登録します")
        ToolTip1.SetToolTip(LL(14), "生徒マスターの項目を選択して印刷します")
        ToolTip1.SetToolTip(LL(15), "座席表の作成・印刷をします")

        For i = 1 To 5
            LL(i + 10).Location = New System.Drawing.Point(LLX, LLY + (i - 1) * 30)
            GroupBox11.Controls.Add(LL(i + 10))
        Next

        LL(17).Text = "科目の作成"
        LL(18).Text = "処理ﾁｪｯｶｰ作成・生徒一覧"
        LL(19).Text = "座席表"
        LL(20).Text = "教科ファイル転送"

        ToolTip1.SetToolTip(LL(17), "成績処理に使用する科目の登録をします")
        ToolTip1.SetToolTip(LL(18), "処理チェッカーを登録し、選択者の名簿や、生徒への連絡票を作成します")
        ToolTip1.SetToolTip(LL(19), "授業等における座席表を作成します")
        ToolTip1.SetToolTip(LL(20), "教科ファイルの科目データの転送をします")

        For i = 1 To 4
            LL(i + 16).Location = New System.Drawing.Point(LLX, LLY + (i - 1) * 35)
            GroupBox21.Controls.Add(LL(i + 16))
        Next

        LL(21).Text = "考査別処理"
        LL(22).Text = "小テスト処理"
        LL(23).Text = "マークテスト処理"
        LL(24).Text = "成績カード"
        LL(25).Text = "相関表"
        ToolTip1.SetToolTip(LL(21), "定期考査・課題考査・実力考査などの処理をします")
        ToolTip1.SetToolTip(LL(22), "小テストや課題点などの処理をします")
        ToolTip1.SetToolTip(LL(23), "マークカードによるテストの処理をします")
        ToolTip1.SetToolTip(LL(24), "考査や評定をまとめて成績個人票を作成します")
        ToolTip1.SetToolTip(LL(25), "相関表を作成します")

        For i = 1 To 5
            LL(i + 20).Location = New System.Drawing.Point(LLX, LLY + (i - 1) * 30)
            GroupBox22.Controls.Add(LL(i + 20))
        Next

        LL(26).Text = RankMax & "段階評価の作成"
        LL(27).Text = "評価・欠時入力"
        LL(28).Text = "資料作成"
        ToolTip1.SetToolTip(LL(26), RankMax & "段階評価の作成をし、教科会議などの資料を作成します")
        ToolTip1.SetToolTip(LL(27), "科目別に評価・欠時などの入力・訂正を行います")
        ToolTip1.SetToolTip(LL(28), "評価・欠時に関して、検索・教科会資料作成・成績伝票などを作成します")

        For i = 1 To 3
            LL(i + 25).Location = New System.Drawing.Point(LLX, LLY + (i - 1) * 35)
            GroupBox23.Controls.Add(LL(i + 25))
        Next

        LL(30).Text = "生徒マスター作成"
        LL(31).Text = "生徒一覧・クラス名列"
        LL(32).Text = "座席表"
        LL(33).Text = "住所録等の作成"
        LL(34).Text = "出席統計入力"
        LL(35).Text = "通知票・成績欠時一覧表"
        LL(36).Text = "考査別成績一覧表"
        LL(37).Text = "成績推移カード"
        LL(38).Text = "総合的な学習の時間の評価"
        LL(39).Text = "調査書作成"
        LL(40).Text = "調査書・各種証明書の印刷"
        LL(41).Text = "受験校の登録"

        ToolTip1.SetToolTip(LL(30), "生徒マスターを作成します。")
        ToolTip1.SetToolTip(LL(31), "学年の生徒一覧、クラス別名列や写真、通知書などの印刷をします")
        ToolTip1.SetToolTip(LL(32), "座席表を作成します")
        ToolTip1.SetToolTip(LL(33), "住所録等、生徒マスターの項目を指定してクラス別に印刷します。")
        ToolTip1.SetToolTip(LL(34), "クラスの出席統計(欠席・遅刻等)を入力します")
        ToolTip1.SetToolTip(LL(35), "通知票および成績一覧表を印刷します")
        ToolTip1.SetToolTip(LL(36), "各考査のクラス別成績一覧表")
        ToolTip1.SetToolTip(LL(37), "考査や評定をまとめて成績表を印刷します")
        ToolTip1.SetToolTip(LL(38), "総合的な学習の時間の評価を作成します")
        ToolTip1.SetToolTip(LL(39), "生徒カード形式で調査書の作成をします")
        ToolTip1.SetToolTip(LL(40), "調査書・推薦調査票・成績証明書・単位取得証明書を印刷します")
        ToolTip1.SetToolTip(LL(41), "大学・短大および専門学校の受験校を登録します")

        ' Starting at 0 puts LL(30) at the first row, y = 25, with 35-pixel spacing.
        For i = 0 To 3
            LL(i + 30).Location = New System.Drawing.Point(LLX, LLY + (i) * 35)
            GroupBox31.Controls.Add(LL(i + 30))
        Next

        ' Labels 34 to 38 start at 30-pixel spacing. exeCk moves them to 35-pixel spacing for
        ' users with IkAccess.
        For i = 1 To 5
            LL(i + 33).Location = New System.Drawing.Point(LLX, LLY + (i - 1) * 30)
            GroupBox32.Controls.Add(LL(i + 33))
        Next

        For i = 1 To 3
            LL(i + 38).Location = New System.Drawing.Point(LLX, LLY + (i - 1) * 35)
            GroupBox33.Controls.Add(LL(i + 38))
        Next

        LL(42).Text = "成績の連結"
        LL(43).Text = "考査の成績処理"
        LL(44).Text = "評価・欠時処理"
        ToolTip1.SetToolTip(LL(42), "教科ファイルのデータを学年ファイル(マスター)に転送します")
        ToolTip1.SetToolTip(LL(43), "各考査の成績処理および成績個人表を印刷します")
        ToolTip1.SetToolTip(LL(44), "成績会議資料・成績一覧・通知票等、学期末における評定・欠時処理を行います")

        For i = 1 To 3
            LL(i + 41).Location = New System.Drawing.Point(LLX, LLY + (i - 1) * 35)
            GroupBox41.Controls.Add(LL(i + 41))
        Next

        LL(45).Text = "選択科目・クラス分け"
        LL(46).Text = "総合的な学習の時間の評価作成"
        LL(47).Text = "指導要録への転記簿"
        LL(48).Text = "指導要録の印刷"
        ToolTip1.SetToolTip(LL(45), "選択科目の処理、および新学年のクラス分けをします")
        ToolTip1.SetToolTip(LL(46), "総合的な学習の時間の評価をクラス別に作成します")
        ToolTip1.SetToolTip(LL(47), "指導要録の転記簿(評定・単位数、修得単位数の計、出欠)を作成します")
        ToolTip1.SetToolTip(LL(48), "指導要録を印刷します")


        For i = 1 To 4
            LL(i + 44).Location = New System.Drawing.Point(LLX, LLY + (i - 1) * 35)
            GroupBox42.Controls.Add(LL(i + 44))
        Next

        LL(51).Text = "各種証明書(英文対応)"
        LL(52).Text = "卒業生台帳"
        ToolTip1.SetToolTip(LL(51), "在学・卒業見込み・卒業証明書を印刷します。英文にも対応しています")
        ToolTip1.SetToolTip(LL(52), "卒業生台帳の作成をします")

        For i = 1 To 2
            ' These two sit directly on TabPage2, shifted 60 pixels right of the other columns.
            LL(i + 50).Location = New System.Drawing.Point(LLX + 60, LLY + (i - 1) * 35)
            TabPage2.Controls.Add(LL(i + 50))
        Next

        LL(55).Text = "名簿・集計表"
        LL(56).Text = "生徒一覧・集計・名簿"
        LL(57).Text = "保健処理"
        LL(58).Text = "アンケート処理"
        ToolTip1.SetToolTip(LL(55), "部活動・中学校・学級役員の名簿作成および集計表")
        ToolTip1.SetToolTip(LL(56), "学年全体の生徒一覧を表示します")
        ToolTip1.SetToolTip(LL(57), "保健データ(身体計測など)の処理を行います")
        ToolTip1.SetToolTip(LL(58), "アンケート処理を行います")

        For i = 1 To 4
            LL(i + 54).Location = New System.Drawing.Point(LLX, LLY + (i - 1) * 35)
            GroupBox7.Controls.Add(LL(i + 54))
        Next

        LL(71).Text = "時間割・考査監督"
        LL(72).Text = "同窓生処理"
        ToolTip1.SetToolTip(LL(71), "時間割・考査監督に関する処理")
        ToolTip1.SetToolTip(LL(72), "卒業生の調査書作成などを行います")

        For i = 1 To 2
            LL(i + 70).Location = New System.Drawing.Point(LLX, LLY + (i - 1) * 35)
            GroupBox4.Controls.Add(LL(i + 70))
        Next
        ' The external tools can be clicked only when their executables exist in IKDrv.
        LL(71).Enabled = System.IO.File.Exists(IKDrv & "ky_system.exe")
        LL(72).Enabled = System.IO.File.Exists(IKDrv & "doso.exe")

        LL(61).Text = "大学マスター作成"
        LL(62).Text = "専門学校マスター作成"
        LL(63).Text = "進研模試偏差値の取り込み"
        LL(64).Text = "進路先名の書き込み"
        LL(65).Text = "受験結果ファイル作成"
        ToolTip1.SetToolTip(LL(61), "大学マスターを作成します")
        ToolTip1.SetToolTip(LL(62), "専門学校マスターを作成します")
        ToolTip1.SetToolTip(LL(63), "3年進研模試全国偏差値を取り込みます")
        ToolTip1.SetToolTip(LL(64), "進路先名を管理ファイルに書き込みます")
        ToolTip1.SetToolTip(LL(65), "受験結果テキストファイル「受験結果.TXT」を管理ファイルに作成します")

        For i = 1 To 5
            LL(i + 60).Location = New System.Drawing.Point(LLX, LLY + (i - 1) * 30)
            GroupBox6.Controls.Add(LL(i + 60))
        Next

        LL(66).Text = "出願台帳の作成"
        LL(67).Text = "受験結果のまとめ"
        LL(68).Text = "入力データチェック"
        LL(69).Text = "センター試験処理"
        ToolTip1.SetToolTip(LL(66), "出願台帳を作成します")
        ToolTip1.SetToolTip(LL(67), "受験結果のまとめなど進路資料を作成します")
        ToolTip1.SetToolTip(LL(68), "受験校データの入力チェックを行います")
        ToolTip1.SetToolTip(LL(69), "センター試験の処理をします")

        For i = 1 To 4
            LL(i + 65).Location = New System.Drawing.Point(LLX, LLY + (i - 1) * 35)
            GroupBox5.Controls.Add(LL(i + 65))
        Next


        'システム暦の設定
        jpculture.DateTimeFormat.Calendar = New System.Globalization.JapaneseCalendar
        Dim MMstr As String = dt.ToString("MM", jpculture)
        Nengou = dt.ToString("gg", jpculture)
        ' The school year starts in April. For January to March the era year is reduced by one, so
        ' the year number in Nendo matches the April that began it. Str adds a leading space,
        ' which Trim removes.
        Select Case Val(MMstr)
            Case 4, 5, 6, 7, 8, 9, 10, 11, 12
                Nen = ikInt(dt.ToString("yy", jpculture))
            Case 1, 2, 3
                Nen = ikInt(dt.ToString("yy", jpculture)) - 1
        End Select
        Nendo = Nengou & Trim(Str(Nen)) & "年度"

        '以下が設定項目です
        Grid1.Rows.Add(New Object() {"公立/私立"})
        Grid1.Rows.Add(New Object() {"学校名"})
        Grid1.Rows.Add(New Object() {"〒"})
        Grid1.Rows.Add(New Object() {"所在地"})
        Grid1.Rows.Add(New Object() {"電話番号"})
        Grid1.Rows.Add(New Object() {"学校長"})
        Grid1.Rows.Add(New Object() {"課程"})
        Grid1.Rows.Add(New Object() {"学科"})

        Grid1.AllowUserToAddRows = False
        Grid1.Columns(0).ReadOnly = True

        Grid1.Item(1, 0).Value = SchoolSet
        Grid1.Item(1, 1).Value = SchoolName
        Grid1.Item(1, 2).Value = SchoolYuubin
        Grid1.Item(1, 3).Value = SchoolAdd
        Grid1.Item(1, 4).Value = SchoolTell
        Grid1.Item(1, 5).Value = SchoolMaster
        Grid1.Item(1, 6).Value = SchoolKatei
        Grid1.Item(1, 7).Value = SchoolGakka

        Grid1.Item(2, 0).Value = eSchoolSet
        Grid1.Item(2, 1).Value = eSchoolName
        Grid1.Item(2, 3).Value = eSchoolAdd
        Grid1.Item(2, 5).Value = eSchoolMaster
        Grid1.Item(2, 6).Value = eSchoolKatei
        Grid1.Item(2, 7).Value = eSchoolGakka

        GetdefaultTrs()
        GetdefaultWeeks()

        ' Only StopUser sees the stop checkbox. Its state mirrors IkStop as loaded.
        CheckBox1.Checked = IkStop
        CheckBox1.Visible = StopUser

        ' A stopped program lets only StopUser in. Everyone else gets a message, file numbers 1 to
        ' 21 are closed, and End terminates the process at once.
        If IkStop And StopUser = False Then
            MessageBox.Show("NorreRexは、現在使用できません", "NorreRex2010",
                                    MessageBoxButtons.OK, MessageBoxIcon.Stop)
            FileClose(1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21) ' 全てのファイルを閉じる
            Me.Close()
            End ' このコードによりアプリケーションを終了します。
        End If

        ' The first poll runs after one second. Timer1_Tick lengthens the interval to a minute
        ' after showing logoff.
        Timer1.Interval = 1000 ' タイマー間隔を設定します(ミリ秒)
        Timer1.Enabled = True  ' タイマーを開始する

        '学校名等の「---」の処理
        For i = 0 To 7
            ' Rows 2 and 4 have no English value, so their English cells are locked and show
            ' "---". Button2_Click_1 does not read those two cells.
            If i = 2 Or i = 4 Then
                Grid1.Item(2, i).ReadOnly = True
                Grid1.Item(2, i).Value = "---"

            Else
                Grid1.Item(2, i).ReadOnly = False
            End If
        Next
        Button2.Visible = IkAccess
        Grid1.ReadOnly = Not IkAccess

        ' GetGakuDrv sets Flag to 1 when at least one cohort name file was loaded. exeCk on the
        ' next line reassigns GroupBox7.Enabled from maxNo, so that value is what remains after
        ' Load.
        GetGakuDrv(startKaisei)
        GroupBox7.Enabled = Flag > 0

        exeCk()
        SplashScreen1.Close()

        ' A fixed class outside 0 to ClassMax is treated as no fixed class.
        If (FixClass < 0) Or (FixClass > ClassMax) Then
            FixClass = 0
        End If
        CodeFileOpen()
    End Sub

    ''' <summary>
    ''' Finds the folders for cohort st and the two before it, beside SeitoDrv, and fills pName,
    ''' pRec, pSex and pID from each one's NAME file. Flag ends at 1 if any file was read and stays
    ''' 0 if none was, or if st is 0 or less.
    ''' </summary>
    Private Sub GetGakuDrv(st As Integer)
        Dim temp As String
        Dim temp1, kumi, Num As Integer
        Dim tempDir As String
        Flag = 0
        If (st) <= 0 Then Exit Sub

        ' Indexes run to 1099 per cohort in the second dimension, 0 to 2, which is why GakuNo
        ' values above 1099 are dropped below.
        ReDim pRec(1099, 2), pName(1099, 2), pSex(1099, 2)
        ReDim pDrive(3), pMaxClass(3), pMaxninzu(3)

        ' Takes the parent of the folder named with "回生". For example, "D:\d\12回生\" becomes
        ' "D:\d\12", then "D:\d\" after the last separator. Either lookup failing leaves Flag at
        ' 0.
        temp1 = SeitoDrv.LastIndexOf("回生")
        If temp1 < 0 Then Exit Sub
        temp = Strings.Left(SeitoDrv, temp1)
        temp1 = temp.LastIndexOfAny({"\"c, "/"c})
        If temp1 < 0 Then Exit Sub
        temp = Strings.Left(temp, temp1 + 1)

        For kumi = 1 To 3
            ' kumi 1 to 3 give cohorts st, st - 1 and st - 2. With st 12 these are 12, 11 and 10,
            ' each followed by "回生" and a backslash.
            tempDir = temp & Trim(Str(st - kumi + 1)) & "回生" & "\"
            If Directory.Exists(tempDir) Then
                pDrive(kumi) = tempDir
            Else
                ' When the half-width folder is absent, the full-width digit form of the same
                ' number is tried. If neither exists, that pDrive slot stays empty.
                Dim temp2 As String = temp & Trim(StrConv(Str(st - kumi + 1), VbStrConv.Wide)) & "回生" & "\"
                If Directory.Exists(temp2) Then
                    pDrive(kumi) = temp2
                End If
            End If
        Next

        For kumi = 1 To 3
            Dim TmpStr As String = pDrive(kumi) & "NAME"
            If System.IO.File.Exists(TmpStr) And pDrive(kumi) <> "" Then
                Dim FCK = FreeFile()
                FileOpen(FCK, TmpStr, OpenMode.Random, OpenAccess.Read, OpenShare.Shared, Len(SeitoData))
                ' The record count is the file length divided by the record size. Each record is
                ' filed under its GakuNo for this cohort, and numbers outside 1 to 1099 are
                ' skipped.
                For Num = 1 To LOF(FCK) / Len(SeitoData)
                    'ガード
                    On Error Resume Next
                    FileGet(FCK, f1, Num)
                    SeitoData = f1
                    temp1 = SeitoData.GakuNo(kumi - 1)
                    If temp1 > 0 And temp1 <= 1099 Then
                        pName(temp1, kumi - 1) = TextUp(SeitoData.Seito)
                        pRec(temp1, kumi - 1) = Num
                        pSex(temp1, kumi - 1) = SeitoData.sex
                        pID(temp1, kumi - 1) = SeitoData.ID
                    End If

                Next

                temp1 = LOF(FCK) / Len(SeitoData)
                ' Rounds the record count down to a multiple of 50 and counts classes as 50
                ' records each. For example, 437 records give 400 and 8.
                pMaxninzu(kumi) = Int(temp1 / 50) * 50
                pMaxClass(kumi) = pMaxninzu(kumi) / 50
                Flag = 1
                FileClose(FCK)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Opens the grade file first, because it may name the management folder to use. It then opens
    ''' the management file and checks that the two agree, settles Gakunen and the folders, chooses
    ''' the tab pages and loads the management data.
    ''' </summary>
    Private Sub DataSet()
        Dim i, Ftr As Integer
        Dim VisCtr As Boolean = True
        Dim kamoku, EndStr As String

        ToolStripStatusLabel2.Text = "" : ToolStripStatusLabel4.Text = ""
        ' Zeroed first, so a grade file that is absent or fails to open leaves gaku2 and kai2 at
        ' 0. The checks below depend on that.
        kai2 = 0 : gaku2 = 0 : Gakunen = 0

        If SeisekiDrv <> "" Then
            GakuOK = GakunenOpen(SeisekiDrv)
            If GakuOK = True Then
                Kaisei = kai2
                Gakunen = gaku2
                ' The grade file's own management folder replaces SeitoDrv only when its Seting
                ' file opens. Otherwise the grade side is disabled.
                If KanriOpen(SeitoDrv2) Then
                    SeitoDrv = SeitoDrv2
                    GakuDrv = SeisekiDrv
                Else
                    GakuOK = False
                    MessageBox.Show("学年ファイル ( " & DataFolder(SeisekiDrv) & " ) に関連付けられた" & vbCrLf &
                                    "管理ファイル (" & DataFolder(SeitoDrv) &
                                   " ) の指定が不正です", "学年ファイル")

                End If
            End If
        End If

        ' Runs against SeitoDrv as possibly replaced above. Its kaisei and year override the grade
        ' file's values, and a kaisei that differs from a nonzero kai2 drops the grade side.
        KanriOK = KanriOpen(SeitoDrv)
        If KanriOK = True Then
            Kaisei = kai1
            Gakunen = gaku1
            If (kai2 > 0) And (kai1 <> kai2) Then
                MessageBox.Show("管理ファイルと学年ファイルの整合性が不正です", "ファイル点検")
                SeisekiDrv = ""
                GakuOK = False
                gaku2 = 0
            End If
        Else
            If GakuOK = True Then
                MessageBox.Show("学年ファイルに関連付けられた管理ファイルの指定が不正です", "管理ファイル")
            End If

        End If


        ' A grade year that is set and differs from the management year wins. GakuOrg records the
        ' result for ikMAIN_Activated.
        If (gaku2 > 0) And (gaku1 <> gaku2) Then
            Gakunen = gaku2
        End If
        GakuOrg = Gakunen

        ' This clears the code GakunenOpen read. KyokaCodeGet below sets kyc again from KyoukaStr.
        kyc = 0

        If GakuOK Then
            kamoku = ""
            DataDrv = SeisekiDrv
            KamokuDataOpen()
            KyokaCodeGet(KyoukaStr)
            ' Takes the last folder name of GakuDrv. If it is a known subject name, GakuDrv is cut
            ' back to the grade folder: "X\G\K\" gives "K" and then "X\G\".
            Tempstr = Strings.Left(GakuDrv, Len(GakuDrv) - 1)
            Ftr = Tempstr.LastIndexOf("\")
            Tempstr = Strings.Right(Tempstr, Len(Tempstr) - Ftr - 1)
            ' The subject list ends at the first empty name, with at most 20 entries.
            For i = 1 To 20
                kamoku = KyoukaName(i)
                If kamoku = "" Then Exit For
                If kamoku = Tempstr Then '学年フォルダと現在の教科名が一致する場合（生徒検索で学教/科年フォルダに来る場合などを想定）

                    Ftr = GakuDrv.IndexOf(kamoku)
                    GakuDrv = Strings.Left(GakuDrv, Ftr)
                    Exit For
                End If
            Next

            EndStr = KyoukaStr
            If (EndStr = "") Or (EndStr = "全教科") Then
                DataDrv = GakuDrv
            Else
                ' The subject folder is appended only when its name appears nowhere in SeisekiDrv.
                ' A subject that is not in the list shows as "***".
                If InStr(SeisekiDrv, KyoukaStr) <= 0 Then
                    SeisekiDrv = SeisekiDrv & KyoukaStr & "\"
                End If
                DataDrv = SeisekiDrv
                If kyc = 0 Then KyoukaStr = "***"
            End If

            ToolStripStatusLabel4.Text = KyoukaStr
            ToolStripStatusLabel2.Text = DataFolder(GakuDrv)
            ' A missing or empty working folder is created and filled from the grade folder by
            ' DataInit.
            If System.IO.Directory.Exists(DataDrv) Then
                If System.IO.Directory.GetFiles(DataDrv).Length = 0 Then

                    DataInit("フォルダ【" & DataDrv & "】に必要なファイルをコピーします")

                End If
            Else

                DataInit("フォルダ「" & DataDrv & "」を作成します")

            End If
        End If


        ToolStripStatusLabel1.Text = DataFolder(SeitoDrv)

        If Gakunen > 0 Then
            ToolStripStatusLabel3.Text = Gakunen & "年"
        Else
            ToolStripStatusLabel3.Text = ""
        End If

        ' The New instance is discarded at once. TabControl2 then refers to TabControl1 itself, so
        ' every page change below acts on the visible control.
        Dim TabControl2 = New TabControl
        TabControl2 = TabControl1
        Select Case IkAccess
            Case True
                ' With IkAccess but no grade file, the grade pages are removed. Without a
                ' management file too, only three pages remain, and the management page's groups
                ' are disabled.
                If GakuOK = False Then
                    GroupBox2.Enabled = False
                    TabControl2.TabPages.Clear()
                    If KanriOK = False Then
                        TabControl2.TabPages.Add(TabPage1)
                        TabControl2.TabPages.Add(TabPage4)
                        TabControl2.TabPages.Add(TabPage9)
                        GroupBox11.Enabled = False
                    Else
                        TabControl2.TabPages.Add(TabPage1)
                        TabControl2.TabPages.Add(TabPage5)
                        TabControl2.TabPages.Add(TabPage6)
                        TabControl2.TabPages.Add(TabPage7)
                        TabControl2.TabPages.Add(TabPage8)
                        TabControl2.TabPages.Add(TabPage2)
                        TabControl2.TabPages.Add(TabPage4)
                        TabControl2.TabPages.Add(TabPage9)
                        GroupBox41.Enabled = False
                        GroupBox31.Enabled = False
                        GroupBox32.Enabled = False
                    End If
                End If
                TabControl1 = TabControl2
                TabControl1.SelectedIndex = 0
            Case Else
                ' Users without IkAccess get the subject page only when a subject code was found,
                ' and the class page only with a fixed class. Pages 8, 4 and 9 follow in every
                ' case.
                TabControl2.TabPages.Clear()
                Select Case GakuOK
                    Case True
                        If kyc > 0 Then
                            TabControl2.TabPages.Add(TabPage3)
                        End If
                        If FixClass > 0 Then
                            TabControl2.TabPages.Add(TabPage5)
                        End If
                End Select
                TabControl2.TabPages.Add(TabPage8)
                TabControl2.TabPages.Add(TabPage4)
                TabControl2.TabPages.Add(TabPage9)
                TabControl1 = TabControl2
                TabControl1.SelectedIndex = 0
        End Select

        ' SinroUser overrides both branches above: IkAccess is turned off and only four pages are
        ' left.
        If SinroUser Then
            IkAccess = False
            TabControl2.TabPages.Clear()
            TabControl2.TabPages.Add(TabPage7)
            TabControl2.TabPages.Add(TabPage8)
            TabControl2.TabPages.Add(TabPage4)
            TabControl2.TabPages.Add(TabPage9)
        End If
        ' A nonempty note for the day selects the last tab.
        If TextBox1.Text <> "" Then
            TabControl1.SelectedIndex = TabControl1.TabCount - 1

        End If

        ' The management data loads are done only when the Seting file opened.
        If KanriOK Then
            KanriTrs()
            ChousaTrs()

            GetRecord()
        End If


    End Sub

    ''' <summary>
    ''' Shows the reason, creates DataDrv and copies every top-level file of GakuDrv into it,
    ''' overwriting files with the same name. Both paths must end with a separator, because names
    ''' are joined on directly.
    ''' </summary>
    Private Sub DataInit(temp As String)
        MessageBox.Show(temp, "教科フォルダの作成", MessageBoxButtons.OK, MessageBoxIcon.Information)
        System.IO.Directory.CreateDirectory(DataDrv)
        '現在のフォルダ内のファイルを列挙する
        Dim sourceFiles As String() = _
                Directory.GetFiles(GakuDrv)
        Dim sourceFileName As String

        For Each r As String In sourceFiles
            'コピーするファイル名を取得する
            sourceFileName = System.IO.Path.GetFileName(r)
            'コピー先ファイルを指定し、同じファイル名の
            'ファイルが存在するときは上書きする
            File.Copy(GakuDrv & sourceFileName, DataDrv & sourceFileName, True)
        Next
    End Sub


    ''' <summary>
    ''' Copies the grid back into the globals using the row indexes laid out in Load. It skips the
    ''' English cells of rows 2 and 4, which hold "---", and then writes everything with writeini.
    ''' </summary>
    Private Sub Button2_Click_1(sender As Object, e As EventArgs) Handles Button2.Click
        SchoolSet = Grid1.Item(1, 0).Value
        SchoolName = Grid1.Item(1, 1).Value
        SchoolYuubin = Grid1.Item(1, 2).Value
        SchoolAdd = Grid1.Item(1, 3).Value
        SchoolTell = Grid1.Item(1, 4).Value
        SchoolMaster = Grid1.Item(1, 5).Value
        SchoolKatei = Grid1.Item(1, 6).Value
        SchoolGakka = Grid1.Item(1, 7).Value
        eSchoolSet = Grid1.Item(2, 0).Value
        eSchoolName = Grid1.Item(2, 1).Value
        eSchoolAdd = Grid1.Item(2, 3).Value
        eSchoolMaster = Grid1.Item(2, 5).Value
        eSchoolKatei = Grid1.Item(2, 6).Value
        eSchoolGakka = Grid1.Item(2, 7).Value
        writeini()
    End Sub

    Private Sub NorreRexのホームページへToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NorreRexのホームページへToolStripMenuItem.Click
        Process.Start("http://www.school-records.example")
    End Sub


    Private Sub パスワードの変更ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles パスワードの変更ToolStripMenuItem.Click
        ' Logs the logout and shows LoginForm before disposing this form, so the application keeps
        ' running on the login form.
        My.Application.Log.WriteEntry(LoginUser & ",ログアウト," & Now)
        LoginForm.Show()
        MyBase.Dispose()
    End Sub

    ''' <summary>
    ''' Reads record 1 of the Seting file in folder temp, which must end with a separator, into
    ''' kai1, ClassMax and gaku1. A file that is missing or zero bytes long returns False and leaves
    ''' them unchanged.
    ''' </summary>
    Private Function KanriOpen(temp As String) As Boolean
        Dim XFlag As Boolean = False
        Dim tempPath As String = temp & "Seting"
        Dim FCK As Integer = FreeFile()
        Dim KanriData As New KanriFile
        ' FileGet fills a ValueType variable, so the structure is boxed here and copied back after
        ' the read.
        Dim f1 As ValueType = KanriData

        If System.IO.File.Exists(tempPath) Then
            If FileLen(tempPath) > 0 Then
                FileOpen(FCK, tempPath, OpenMode.Random, _
                    OpenAccess.Default, OpenShare.Default, Len(KanriData))
                FileGet(FCK, f1, 1)

                KanriData = f1
                kai1 = KanriData.kaisei
                ClassMax = KanriData.ClnSu
                gaku1 = KanriData.gaku

                FileClose(FCK)
                XFlag = True
            End If
        End If

        Return (XFlag)
    End Function

    ''' <summary>
    ''' Reads record 1 of the grade folder's Seting file into kai2, ClassMax, gaku2, kyc and
    ''' SeitoDrv2. Unlike KanriOpen, it does not check for a zero length. In DataSet, KanriOpen runs
    ''' afterwards, so its class count replaces this one when it succeeds.
    ''' </summary>
    Private Function GakunenOpen(temp As String) As Boolean
        Dim XFlag As Boolean = False
        Dim tempPath As String = temp & "Seting"
        Dim FCK As Integer = FreeFile()
        Dim KanriData As New GakuFile
        Dim f1 As ValueType = KanriData

        If System.IO.File.Exists(tempPath) Then

            FileOpen(FCK, tempPath, OpenMode.Random, _
                OpenAccess.Default, OpenShare.Default, Len(KanriData))
            FileGet(FCK, f1, 1)

            KanriData = f1
            kai2 = KanriData.kaisei
            ClassMax = KanriData.clnsu
            gaku2 = KanriData.gaku
            kyc = KanriData.KyoukaCode
            FileClose(FCK)
            SeitoDrv2 = TextUp(KanriData.KanriFolder)
            XFlag = True
        End If
        Return (XFlag)
    End Function

    Private Sub プロパティToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles プロパティToolStripMenuItem.Click
        Dialog.ShowDialog()
        ' The property dialog may change startKaisei, so the cohort lists and GroupBox7 are
        ' rebuilt afterwards.
        GetGakuDrv(startKaisei)
        GroupBox7.Enabled = Flag > 0

    End Sub

    ''' <summary>
    ''' Runs when the Help menu is clicked, so the property item's enabled state follows IkAccess as
    ''' it is at that moment.
    ''' </summary>
    Private Sub ヘルプToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ヘルプToolStripMenuItem.Click
        プロパティToolStripMenuItem.Enabled = IkAccess
    End Sub

    ''' <summary>
    ''' Stores the stop state as "1" or "0" in iniFile, where Timer1_Tick reads it back.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        IkStop = CheckBox1.Checked
        If IkStop Then
            IniFileWrite("norrerex", "IkStop", "1", iniFile)
        Else
            IniFileWrite("norrerex", "IkStop", "0", iniFile)
        End If
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Only a stored "1" counts as stopped. A missing key gives "" and therefore False.
        IkStop = IniFileRead("norrerex", "IkStop", "", iniFile) = "1"
        ' The timer is halted while the modal logoff dialog is open. It restarts at a one-minute
        ' interval when the dialog returns.
        If (TimerIsOn And IkStop) And StopUser = False Then
            Timer1.Enabled = False
            TimerIsOn = False
            logoff.ShowDialog()
            Timer1.Interval = 60 * 1000

            Timer1.Enabled = True
            TimerIsOn = True
        End If
    End Sub

    ''' <summary>
    ''' Needs the university data open with at least one entry, and the user's Yes (No is the
    ''' default). For each occupied slot up to ClassMax * 50, it writes the first code ending in "3"
    ''' into the record's destination fields. A slot without such a code has those fields cleared.
    ''' </summary>
    Private Sub SinroWrite()
        Dim Uflag As String = ""
        UnvOpen()
        If UnvOpenFlag = False Then Exit Sub
        UindexGet()
        If UdataCount = 0 Then Exit Sub
        Dim msg = MessageBox.Show("進路先名を管理ファイルに書き込みます", "進路処理", MessageBoxButtons.YesNo, MessageBoxIcon.Information,
                                  MessageBoxDefaultButton.Button2)
        If msg = vbNo Then Exit Sub
        MasterOpen()

        Bar1.Visible = True

        Dim rec As Integer
        Dim maxrec = ClassMax * 50
        For i As Integer = 1 To maxrec
            Application.DoEvents()
            Cursor = Cursors.WaitCursor
            ' Progress as a percentage of the slots: with ClassMax 8 there are 400 slots, and slot
            ' 100 shows 25.
            Bar1.Value = i / (ClassMax * 50) * 100
            rec = Bangou(i)
            If rec <= 0 Then Continue For
            FileGet(24, f24, i)
            PerSonEx = f24
            Dim found As Boolean = False
            For j As Integer = 0 To 29
                Dim chkCode = PerSonEx.ExCode(j)
                ' The 11th character of the code picks the flag below. Values outside 0 to 6 match
                ' no case, so Uflag keeps its previous value.
                Dim chkInfo = Mid(chkCode, 11, 1)
                Dim chkKiko = Strings.Right(chkCode, 1)
                If chkCode <> "" AndAlso chkKiko = "3" Then
                    UgkCode = chkCode
                    UcodeToUname(UgkCode)

                    Select Case Val(chkInfo)
                        Case 0
                            Uflag = " "
                        Case 1
                            Uflag = "1"
                        Case 2
                            Uflag = "ｽ"
                        Case 3
                            Uflag = "ﾄ"
                        Case 4
                            Uflag = "ｼ"
                        Case 5
                            Uflag = "A"
                        Case 6
                            Uflag = "3"
                    End Select
                    FileGet(2, f2, i)
                    ChousaData = f2
                    ChousaData.sinrosaki0 = Uflag
                    ' Uname is split into its first 7 characters, 4 characters from position 8,
                    ' and its last 6 characters.
                    ChousaData.sinrosaki1 = Strings.Left(Uname, 7)
                    ChousaData.sinrosaki2 = Mid(Uname, 8, 4)
                    ChousaData.sinrosaki3 = Strings.Right(Uname, 6)
                    ChousaData.sinroBunrui = Mid(UgkCode, 1, 1)
                    FilePut(2, ChousaData, i)
                    found = True
                    Exit For
                End If
            Next
            If found Then Continue For

            FileGet(2, f2, i)
            ChousaData = f2
            ChousaData.sinrosaki0 = ""
            ChousaData.sinrosaki1 = ""
            ChousaData.sinrosaki2 = ""
            ChousaData.sinrosaki3 = ""
            ChousaData.sinroBunrui = ""
            FilePut(2, ChousaData, i)
        Next
        Bar1.Visible = False
        Cursor = Cursors.Default
    End Sub


    ''' <summary>
    ''' Rewrites the results text file in SeitoDrv (Output mode replaces an existing file). There is
    ''' one header line, then one comma-separated line per nonempty code of each student found
    ''' through RecConv, in class and number order.
    ''' </summary>
    Private Sub KekkaTxt()
        UnvOpen()
        If UnvOpenFlag = False Then Exit Sub
        UindexGet()
        If UdataCount = 0 Then Exit Sub
        Dim msg = MessageBox.Show("受験結果テキストファイル「受験結果.TXT」を管理ファイルに作成します", "進路処理",
                                  MessageBoxButtons.YesNo, MessageBoxIcon.Information,
                                  MessageBoxDefaultButton.Button2)
        If msg = vbNo Then Exit Sub
        MasterOpen()

        Bar1.Visible = True

        Dim kumi, rec, cou As Integer
        Dim i As Integer
        Dim Ftr2 As Integer = 0

        Dim Title() As String = New String() {"", "大学", "学部", "学科", "日程", "方式", "形態", "合否",
                                              "名称", "日程", "方式", "形態", "合否"}
        Dim filePath As String = SeitoDrv & "受験結果.txt"
        Dim Ftr = FreeFile()
        FileOpen(Ftr, filePath, OpenMode.Output)
        WriteLine(Ftr, "生徒番号", "氏名", Title(1), Title(2), Title(3), Title(4), Title(5), Title(6), Title(7), Title(8), Title(9), Title(10), Title(11), Title(12))
        For kumi = 1 To ClassMax
            For i = 1 To 100
                Application.DoEvents()
                Cursor = Cursors.WaitCursor
                ' The student number is class * 100 + seat, so class 3 seat 7 gives 307. Gakunen -
                ' 1 selects the year column for RecConv.
                cou = kumi * 100 + i
                rec = RecConv(cou, Gakunen - 1)
                Ftr2 += 1
                Bar1.Value = Ftr2 / (ClassMax * 100) * 100
                Bar1.PerformStep()

                If rec <= 0 Then Continue For
                FileGet(24, f24, rec)
                PerSonEx = f24
                For k As Integer = 1 To 30
                    UgkCode = TextUp(PerSonEx.ExCode(k - 1))
                    If UgkCode <> "" Then
                        Unittei = ""
                        UHousiki = ""
                        ' The columns are cleared for each code, so names from the previous code
                        ' cannot carry over when this code's first character is not in the list
                        ' below.
                        Title = Enumerable.Repeat("", 13).ToArray()
                        ' Columns 1 to 7 are fixed slices of the code, of 4, 2, 2, 1, 1, 1 and 1
                        ' characters, starting at positions 1, 5, 7, 9, 10, 11 and 12.
                        Title(1) = Mid(UgkCode, 1, 4)
                        Title(2) = Mid(UgkCode, 5, 2)
                        Title(3) = Mid(UgkCode, 7, 2)
                        Title(4) = Mid(UgkCode, 9, 1)
                        Title(5) = Mid(UgkCode, 10, 1)
                        Title(6) = Mid(UgkCode, 11, 1)
                        Title(7) = Mid(UgkCode, 12, 1)
                        Select Case Strings.Left(UgkCode, 1)
                            Case "A", "B", "C", "D", "1", "2", "3", "4", "5", "6"
                                UcodeToUname(UgkCode)
                                Title(8) = Uname
                                Title(9) = Unittei
                                Title(10) = UHousiki
                                Title(11) = keitaiStr(UgkCode)
                                Title(12) = kekkaStr(UgkCode)
                        End Select
                        WriteLine(Ftr, CStr(cou), Namae(rec), Title(1), Title(2), Title(3), Title(4), Title(5), Title(6), Title(7), Title(8), Title(9), Title(10), Title(11), Title(12))

                    End If
                Next

            Next
        Next
        FileClose(Ftr)

        Bar1.Visible = False
        Cursor = Cursors.Default

    End Sub


    ''' <summary>
    ''' Returns the first index from 1 to 20 whose subject name equals temp, and stores it in kyc.
    ''' An empty temp never matches, because empty names are excluded, so it gives 0 like a missing
    ''' name.
    ''' </summary>
    Private Function KyokaCodeGet(temp As String) As Integer
        Dim i As Integer
        For i = 1 To 20
            If temp = KyoukaName(i) And KyoukaName(i) <> "" Then
                kyc = i
                KyokaCodeGet = kyc
                Exit Function
            End If

        Next i
        kyc = 0
        KyokaCodeGet = kyc
    End Function


    ''' <summary>
    ''' Loads the 18 test names, dates and comments from the test file in DataDrv. When the file is
    ''' empty or absent, the default names are written into it. Then slot 19 and the term slots
    ''' after it are set, and these are not stored in the file.
    ''' </summary>
    Private Sub TestOpen()
        Dim FCK As Integer
        Dim i As Integer
        Dim testPath = DataDrv & "ﾃｽﾄﾒｲ"
        Dim TestData As New TestName
        Dim f1 As ValueType = TestData

        FCK = FreeFile()

        FileOpen(FCK, testPath, OpenMode.Random, _
            OpenAccess.ReadWrite, OpenShare.Shared, Len(TestData))
        If (System.IO.File.Exists(testPath)) And FileLen(testPath) > 0 Then
            For i = 1 To 18
                FileGet(FCK, f1, i)
                TestData = f1


                Tname(i) = TextUp(TestData.name)
                Tdate(i) = TextUp(TestData.yymmdd)
                Tcom(i) = TextUp(TestData.comment)
            Next

        Else  '新規作成の時

            Tname(1) = "１学期中間考査"
            Tname(2) = "１学期期末考査"
            Tname(3) = "２学期中間考査"
            Tname(4) = "２学期期末考査"
            Tname(5) = "３学期期末考査"
            Tname(6) = "第１回実力考査"
            Tname(7) = "第２回実力考査"
            Tname(8) = "第３回実力考査"
            Tname(9) = "第４回実力考査"
            Tname(10) = "第５回実力考査"
            Tname(11) = "第１回課題考査"
            Tname(12) = "第２回課題考査"
            Tname(13) = "第３回課題考査"
            Tname(14) = "第１回校内実力"
            Tname(15) = "第２回校内実力"
            Tname(16) = "第３回校内実力"
            Tname(17) = "第４回校内実力"
            Tname(18) = "第５回校内実力"


            For i = 1 To 18
                TestData.name = Tname(i)
                FilePut(FCK, TestData, i)
            Next
        End If
        Tname(19) = "小テスト"
        ' The term entries fill slots 20 onward: three when GakkiType is 0, giving slots 20 to 22,
        ' and two when it is 1.
        For i = 1 To 3 - GakkiType
            Tname(19 + i) = GakkiStr(i) + "評定･欠時"
        Next
        FileClose(FCK)
    End Sub

    ''' <summary>
    ''' Fills OrgTrsH, index 0 to 20, with a number from 0 to 5 for each rank. It reads from the
    ''' conversion file in IKDrv when that file exists, and otherwise builds a default table.
    ''' </summary>
    Private Sub GetdefaultTrs()
        Dim temp As String
        Dim x As Integer
        Dim ftr As Integer

        temp = IKDrv & "換算.Dat"
        ReDim OrgTrsH(20)

        If File.Exists(temp) Then
            ftr = FreeFile()
            FileOpen(ftr, temp, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)

            x = 0
            While Not EOF(ftr)
                Input(ftr, Tempstr)
                x = x + 1
                Dim y As Integer = ikInt(Tempstr)
                ' A value outside 0 to 5 becomes 0. An entry containing "ERR" leaves its slot at
                ' the 0 from ReDim. Reading stops once more than RankMax entries have been read.
                If (y < 0) Or (y > 5) Then y = 0
                If x > RankMax Then Exit While

                If InStr(Tempstr, "ERR") <= 0 Then
                    OrgTrsH(x) = y
                End If
            End While
            FileClose(ftr)
        Else
            For i As Integer = 1 To 20
                ' Int floors (i + 1) / 2, so ranks 1 to 10 map to 1, 1, 2, 2, 3, 3, 4, 4, 5 and 5.
                ' Ranks 11 to 20 give 6 or more and stay 0.
                Dim tmp = (i + 1) / 2
                Dim x1 = Int(tmp)
                If x1 <= 5 Then OrgTrsH(i) = x1
            Next

        End If

    End Sub

    Private Sub GetdefaultWeeks()
        Dim temp As String
        Dim x, y As Integer
        Dim ftr As Integer

        temp = IKDrv & "週数.Dat"
        ' Rows 1 to 3 hold the weeks per term, and column 0 holds their sum. Without the file, the
        ' whole table stays 0.
        ReDim weeks(3, 3)

        If File.Exists(temp) Then
            ftr = FreeFile()
            FileOpen(ftr, temp, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)

            For x = 1 To 3
                ' Reads 3 - GakkiType terms per row. An "ERR" entry ends only the current row, and
                ' the unread terms stay 0, so they add nothing to the sum.
                For y = 1 To 3 - GakkiType
                    Input(ftr, Tempstr)
                    If InStr(Tempstr, "ERR") > 0 Then Exit For
                    weeks(x, y) = ikInt(Tempstr)
                Next
            Next
            FileClose(ftr)
            For x = 1 To 3
                weeks(x, 0) = weeks(x, 1) + weeks(x, 2) + weeks(x, 3)
            Next

        End If

    End Sub

    ''' <summary>
    ''' Enables labels and groups when maxNo &gt; 0, and the grade-side groups only with GakuOK as
    ''' well. ikMAIN_Load calls it, and so does LL_LinkClicked after the master dialog closes.
    ''' </summary>
    Private Sub exeCk()
        Dim VisCtr As Boolean = True
        LL(12).Enabled = (maxNo > 0)
        LL(13).Enabled = (maxNo > 0)
        LL(14).Enabled = (maxNo > 0)
        LL(15).Enabled = (maxNo > 0)
        LL(51).Enabled = maxNo > 0
        LL(52).Enabled = maxNo > 0
        LL(63).Enabled = maxNo > 0
        LL(64).Enabled = maxNo > 0
        LL(65).Enabled = maxNo > 0
        GroupBox2.Enabled = (maxNo > 0) And GakuOK
        GroupBox21.Enabled = (maxNo > 0) And GakuOK
        GroupBox22.Enabled = (maxNo > 0) And GakuOK
        GroupBox23.Enabled = (maxNo > 0) And GakuOK

        GroupBox31.Enabled = (maxNo > 0)
        GroupBox32.Enabled = (maxNo > 0) And GakuOK
        GroupBox33.Enabled = (maxNo > 0)
        GroupBox41.Enabled = (maxNo > 0) And GakuOK
        GroupBox42.Enabled = (maxNo > 0)
        GroupBox5.Enabled = (maxNo > 0)
        GroupBox7.Enabled = (maxNo > 0)
        LL(47).Enabled = ((maxNo > 0) And GakuOK)

        Select Case IkAccess
            Case True
                Dim XX = 16  '１列目位置
                Dim YY = 25  '１行目位置
                For i = 1 To 5
                    LL(i + 33).Location = New System.Drawing.Point(XX, YY + (i - 1) * 35)
                Next
        End Select
        ' Labels 38 and 46 both open frmsogo. Users with IkAccess use label 46, and label 38 is
        ' hidden for them.
        LL(38).Visible = Not IkAccess
    End Sub

    Private Sub MonthCalendar1_DateChanged(sender As Object, e As DateRangeEventArgs) Handles MonthCalendar1.DateChanged
        ' The note for the old date is saved before Label1 changes, because that change loads the
        ' new date's note into TextBox1.
        SaveSC()
        Label1.Text = e.Start.Date.ToString("yyyyMMdd")
        Label2.Text = e.Start.Date.ToString("yyyy/MM/dd")
        Label2.Text = NengouTrs(Label2.Text, 1)
    End Sub

    Private Sub Label1_TextChanged(sender As Object, e As EventArgs) Handles Label1.TextChanged
        ' Every assignment to Label1's text, from Load or from the calendar, reloads the note this
        ' way.
        SelectedDate = Label1.Text
        PicupFromTable()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The note is saved first, so that Schedule starts from the stored text. When this window
        ' regains focus, ikMAIN_Activated reloads it.
        SaveSC()
        Schedule.Show()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim dx = MonthCalendar1.SelectionRange.Start
        ' Moves the selection one day forward through the OLE date value. Setting the selection
        ' raises DateChanged, which saves and reloads.
        Dim dx2 = Date.FromOADate(dx.ToOADate + 1)
        MonthCalendar1.SelectionStart = dx2
        MonthCalendar1.SelectionEnd = dx2
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim dx = MonthCalendar1.SelectionRange.Start
        ' Moves one day back in the same way as Button4_Click.
        Dim dx2 = Date.FromOADate(dx.ToOADate - 1)
        MonthCalendar1.SelectionStart = dx2
        MonthCalendar1.SelectionEnd = dx2
    End Sub

    Private Sub コントロールパネルToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles コントロールパネルToolStripMenuItem.Click
        ' Opens the Devices and Printers panel by its canonical name through control.exe.
        Process.Start("control.exe", "/name Microsoft.DevicesAndPrinters")
    End Sub

    Private Sub バージョン情報ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles バージョン情報ToolStripMenuItem1.Click
        AboutBox.Show()
    End Sub
End Class
