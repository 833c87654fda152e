''' <summary>
''' Creates or edits two sets of random-access record files: a management set for one cohort and a
''' grade set for one school year. On load, the form fills its combo boxes and, when a management
''' folder is already known through shared variables, reads that folder's one-record "Seting" file
''' through KanriOpen to prefill fields. Button2 picks KanriMake or GakunenMake from the selected
''' tab's caption. Each one validates input, asks for confirmation, creates the folder if needed,
''' rewrites the Seting record when CheckBox1 is checked, and blanks and seeds every data file when
''' CheckBox2 is checked. The write loops use fixed file numbers, so MasterOpen2 or SeisekiOpen2
''' must open those channels before any writing starts.
''' </summary>
Public Class makeFile
    Dim DataDrive As String
    Dim KanriDrive As String
    ''' <summary>
    ''' Class count read from the management record by KanriOpen; Button4 shows it in Label6.
    ''' </summary>
    Dim clsu1 As Integer = 0
    ''' <summary>
    ''' Management record: KanriMake fills and writes it, and KanriOpen loads it back from disk.
    ''' </summary>
    Dim disk1 As New KanriFile
    ''' <summary>
    ''' Holds a boxed copy of disk1 because FileGet in KanriOpen needs a ValueType target; the value
    ''' read is copied back into disk1 afterwards.
    ''' </summary>
    Dim d1 As ValueType = disk1

    Private Sub makeFile_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub makeFile_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim i1 As Integer
        ' FileClose with no arguments closes every FileOpen channel, so no channel from earlier
        ' use is still open.
        FileClose()
        ComboBox1.Items.Clear()
        ComboBox3.Items.Clear()
        ' ComboBox1 offers 1 to 10 classes and ComboBox3 offers 30 to 49 students per class (i1 +
        ' 29). The defaults, index 10 and index 6, select 40 students and 7 classes.
        For i1 = 1 To 10
            ComboBox1.Items.Add(CStr(i1) & "クラス")
        Next
        For i1 = 1 To 20
            ComboBox3.Items.Add(i1 + 29)
        Next
        ComboBox3.SelectedIndex = 10
        ComboBox1.SelectedIndex = 6
        If SeitoDrv <> "" Then
            DataDrive = SeitoDrv
            TextBox2.Text = CStr(kai1)
            ' ClassMax is a count and the list starts at 1 class, so a count of 7 maps to index 6.
            ComboBox1.SelectedIndex = ClassMax - 1
            ComboBox4.SelectedIndex = gaku1
            TextBox1.Text = SeitoDrv
        End If
        If SeisekiDrv <> "" Then
            TextBox3.Text = SeitoDrv
            ComboBox2.SelectedIndex = gaku2
            Label5.Text = kai1 & "回生の学年ファイルを作成します"
            ' Str puts a leading space before a non-negative number, and Right keeps two
            ' characters, so 7 gives " 7". GakunenMake reads this back with Left(Label6.Text, 2).
            Label6.Text = Microsoft.VisualBasic.Right(Microsoft.VisualBasic.Str(ClassMax), 2) & "クラス"
            ' Pads to three characters, so kai1 = 5 shows as "  5回生". GakunenMake parses
            ' Left(Label3.Text, 3), so this width must stay at three.
            Label3.Text = Microsoft.VisualBasic.Right("   " & Microsoft.VisualBasic.Str(kai1), 3) & "回生"
        End If
        If SeitoDrv <> "" Then
            KanriDrive = SeitoDrv
            KanriOpen()
        End If
        ' The CheckBox2 change handler relabels Button2, so this line also sets its caption.
        CheckBox2.Checked = (Flag = 1)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim fbd As New FolderBrowserDialog
        ' The selected tab decides which shared folder variable the chosen path is stored in: 0
        ' means management and 1 means grade.
        Dim m As Integer = TabControl1.SelectedIndex
        Select Case m
            Case 0 : fbd.Description = "「管理ファイル」フォルダ選択"
            Case 1 : fbd.Description = "「学年ファイル」フォルダ選択"
        End Select
        Dim s As String = SeitoDrv
        fbd.SelectedPath = s
        '「フォルダを選択してください」というダイアログを表示する
        If fbd.ShowDialog() = DialogResult.OK Then
            '選択されたフォルダを表示する
            If Microsoft.VisualBasic.Right(fbd.SelectedPath, 1) <> "\" Then fbd.SelectedPath &= "\"
            ' A trailing backslash is guaranteed here so that file names can be appended directly
            ' to the path.
            DataDrive = fbd.SelectedPath
            TextBox1.Text = DataDrive
            ' TabControl1_SelectedIndexChanged reads this stored value back into TextBox1 when the
            ' user switches tabs.
            Select Case TabControl1.SelectedIndex
                Case 0 : SeitoDrv = DataDrive
                Case 1 : SeisekiDrv = DataDrive
            End Select
        End If
        'リソースを解放する
        fbd.Dispose()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ProgressBar1.Visible = True
        DataDrive = TextBox1.Text
        ' A blank TextBox1 becomes "\" here. Both make routines still reject the blank text box on
        ' their own.
        If Microsoft.VisualBasic.Right(DataDrive, 1) <> "\" Then DataDrive = DataDrive & "\"
        Dim s1 As String = Me.TabControl1.SelectedTab.Text
        ' The choice depends on the tab caption text, so renaming a tab means this Select gets no
        ' matching case.
        Select Case s1
            Case "管理ファイル" : Call KanriMake()
            Case "学年ファイル" : Call GakunenMake()
        End Select
        ProgressBar1.Visible = False
    End Sub

    Private Sub KanriMake()
        If TextBox1.Text = "" Then MessageBox.Show("作成場所が未指定です", "管理ファイル作成") : Exit Sub
        If TextBox2.Text = "" Then MessageBox.Show("回生が未指定です", "管理ファイル作成") : Exit Sub
        If ComboBox1.SelectedIndex < 0 Then MessageBox.Show("クラス数が未指定です", "管理ファイル作成") : Exit Sub
        ' Index 0 of ComboBox4 counts as no selection; the selected index itself is stored as the
        ' grade.
        If ComboBox4.SelectedIndex <= 0 Then MessageBox.Show("学年が未指定です", "管理ファイル作成") : Exit Sub
        If txtInto.Text = "" Then MessageBox.Show("入学年度が未入力です", "管理ファイル作成") : Exit Sub
        If txtGrad.Text = "" Then MessageBox.Show("卒業年度が未入力です", "管理ファイル作成") : Exit Sub
        If Not IsDate(txtInto.Text) Then MessageBox.Show("入学年度が日付ではありません", "管理ファイル作成") : Exit Sub
        If Not IsDate(txtGrad.Text) Then MessageBox.Show("卒業年度が日付ではありません", "管理ファイル作成") : Exit Sub

        Dim s2 As Integer = ikInt(TextBox2.Text)

        ' Button2.Text reads either "新規作成" or "修正", depending on CheckBox2, so the prompt names
        ' the action.
        If MessageBox.Show("第" & s2 & "回生の管理ファイルを" & Button2.Text & "します", "管理ファイル作成", MessageBoxButtons.YesNo) = DialogResult.No Then Exit Sub
        If Not System.IO.Directory.Exists(DataDrive) Then
            If MessageBox.Show("指定されたフォルダ「" & DataDrive & "」は存在しません。フォルダを作成しますか", "フォルダ作成", MessageBoxButtons.YesNo) <> DialogResult.Yes Then Exit Sub
            System.IO.Directory.CreateDirectory(DataDrive)
        End If
        If CheckBox1.Checked = True Then
            '管理ファイル書き込み
            Dim fn3 As Integer = FreeFile()
            ' The Seting file holds a single record, at position 1, sized to the management
            ' structure.
            FileOpen(fn3, DataDrive & "Seting", OpenMode.Random, OpenAccess.Default, OpenShare.Default, Len(disk1))
            disk1.kaisei = s2
            disk1.ClnSu = ComboBox1.SelectedIndex + 1
            ' Stores 50 records per class, the same fixed block size the initialization loop below
            ' uses.
            disk1.crecsu = 50
            disk1.gaku = ComboBox4.SelectedIndex
            disk1.Into = txtInto.Text
            disk1.Grad = txtGrad.Text
            FilePut(fn3, disk1, 1)
            FileClose(fn3)
        End If
        If CheckBox2.Checked = True Then
            '生徒データを初期化する
            MaxNinzu = 0
            Dim i, j, k As Integer
            ' SeitoDrv must be set before MasterOpen2, because MasterOpen2 builds every path from
            ' it.
            SeitoDrv = DataDrive
            MasterOpen2()
            ' CDate raises an exception for text that is not a date. Both texts are checked with
            ' IsDate above.
            Dim into2 As String = NengouTrs(CDate(txtInto.Text), 1)
            Dim grad2 As String = NengouTrs(CDate(txtGrad.Text), 1)
            k = 0
            ' k is the record number, (i - 1) * 50 + j, so class 2 seat 3 is record 53, no matter
            ' how many seats are actually used.
            For i = 1 To ComboBox1.SelectedIndex + 1
                For j = 1 To 50
                    k = k + 1
                    ' Gives the percentage done. With 7 classes there are 350 records, and k = 175
                    ' gives 50.
                    ProgressBar1.Value = k / (ComboBox1.SelectedIndex + 1) / 50 * 100
                    ProgressBar1.PerformStep()
                    ' Record k in every opened file is blanked first, so no data from an earlier
                    ' cohort is left behind.
                    SeitoData = Nothing
                    FilePut(1, SeitoData, k)
                    ChousaData = Nothing
                    FilePut(2, ChousaData, k)
                    SeisekiData = Nothing
                    FilePut(3, SeisekiData, k)
                    Sogo = Nothing
                    FilePut(4, Sogo, k)
                    dd1 = Nothing
                    FilePut(11, dd1, k)
                    dd2 = Nothing
                    FilePut(12, dd2, k)
                    dd3 = Nothing
                    FilePut(13, dd3, k)
                    dd4 = Nothing
                    FilePut(14, dd4, k)
                    PerSonEx = Nothing
                    FilePut(24, PerSonEx, k)
                    Helth = Nothing
                    FilePut(44, Helth, k)
                    ' The blank name record is read back into f1 so that SeitoData starts from
                    ' what is stored on disk before it is filled in.
                    FileGet(1, f1, k)
                    SeitoData = f1
                    ' Seats beyond the ComboBox3 student count get grade number 0. The others get
                    ' class*100 + seat (class 3 seat 12 gives 312), stored at slot grade - 1.
                    If j <= ikInt(ComboBox3.Text) Then
                        SeitoData.GakuNo(ComboBox4.SelectedIndex - 1) = i * 100 + j
                    Else
                        SeitoData.GakuNo(ComboBox4.SelectedIndex - 1) = 0
                    End If
                    SeitoData.IntoDate = into2
                    SeitoData.GradDate = grad2
                    SeitoData.Into = "入学"
                    SeitoData.GradType = "卒業見込"
                    SeitoData.Bangou = 0
                    ' The ID packs cohort, class and seat together, so cohort 65, class 3, seat 12
                    ' gives 650312.
                    SeitoData.ID = s2 * 10000 + i * 100 + j
                    FilePut(1, SeitoData, k)
                Next
            Next
            ' Closes every channel that MasterOpen2 opened.
            FileClose()
            MessageBox.Show("第" & s2 & "回生の管理ファイルの作成が完了しました", "管理ファイルの作成")
            ' The completion message and form close happen only on this branch. If only CheckBox1
            ' is checked, the form stays open with no message.
            Me.Close()
        End If
    End Sub

    Private Sub GakunenMake()
        If TextBox1.Text = "" Then MessageBox.Show("作成場所が未指定です", "学年ファイル作成") : Exit Sub
        If TextBox3.Text = "" Then MessageBox.Show("管理ファイルが未指定です", "学年ファイル作成") : Exit Sub
        ' As on the management tab, index 0 means no grade and the index is the grade number.
        If ComboBox2.SelectedIndex <= 0 Then MessageBox.Show("学年が未指定です", "学年ファイル作成") : Exit Sub

        '書き込み
        If MessageBox.Show("第" & ComboBox2.SelectedIndex & "学年の学年ファイルを" & Button2.Text & "します", "学年ファイルの作成", MessageBoxButtons.YesNo) = DialogResult.No Then Exit Sub
        If Not System.IO.Directory.Exists(DataDrive) Then
            If MessageBox.Show("指定されたフォルダ「" & DataDrive & "」は存在しません。フォルダを作成しますか", "フォルダ作成", MessageBoxButtons.YesNo) <> DialogResult.Yes Then Exit Sub
            System.IO.Directory.CreateDirectory(DataDrive)
        End If
        ' KanriDrive is used as a path prefix with no separator added. Button4 always fills
        ' TextBox3 with a trailing backslash.
        KanriDrive = TextBox3.Text
        '在籍チェックファイルをコピー
        If System.IO.File.Exists(KanriDrive & "在籍.chk") Then
            ' The enrollment check file from the management folder replaces any copy already in
            ' the grade folder.
            My.Computer.FileSystem.CopyFile(KanriDrive & "在籍.chk", DataDrive & "在籍.chk", True)
        End If
        '学年ファイル書き込み
        Dim disk1 As New GakuFile
        If CheckBox1.Checked = True Then
            Dim fn3 As Integer = FreeFile()
            FileOpen(fn3, DataDrive & "Seting", OpenMode.Random, OpenAccess.Default, OpenShare.Default, Len(disk1))
            ' The cohort and class count are parsed back from the fixed-width label texts that
            ' Button4 or the load handler built.
            disk1.kaisei = ikInt(Microsoft.VisualBasic.Left(Label3.Text, 3))
            disk1.clnsu = ikInt(Microsoft.VisualBasic.Left(Label6.Text, 2))
            disk1.crec = 50
            disk1.gaku = ComboBox2.SelectedIndex
            disk1.KanriFolder = TextBox3.Text
            FilePut(fn3, disk1, 1)
            FileClose(fn3)
        End If
        If CheckBox2.Checked = True Then
            'データの初期化
            Dim p_Gakunen As Integer = Gakunen

            Dim i As Integer
            Dim nm1 As String
            DataDrv = DataDrive
            Gakunen = ComboBox2.SelectedIndex
            SeisekiOpen2()

            Dim j, k As Integer
            ' Every small-test name slot is filled with 30 null characters.
            nm1 = New String(Chr(0), 30)
            ProgressBar1.Visible = True
            Me.Cursor = Cursors.WaitCursor
            ' The grade files are initialized with a fixed 700 records, each loop pass handling
            ' one record number i.
            For i = 1 To 700
                ProgressBar1.Value = i / 700 * 100
                ProgressBar1.PerformStep()
                Teiki.TestDat = Nothing
                FilePut(6, Teiki, i)
                ' Grades 1 and 2 use channel 7 and grade 3 uses channel 8, matching what
                ' SeisekiOpen2 opened.
                Select Case Gakunen
                    Case 1, 2
                        Jitsu.jituDat = Nothing
                        FilePut(7, Jitsu, i)
                    Case 3
                        Moshi.dumy = ""
                        Moshi.MoshiDat = Nothing
                        FilePut(8, Moshi, i)
                End Select
                small.s = Nothing
                small.ten = Nothing
                FilePut(9, small, i)
                ' Reading the blank record back gives small arrays that the loop can index before
                ' the -1 scores and null names are written.
                FileGet(9, f9, i)
                small = f9
                For j = 1 To supK(19)
                    small.ten(j - 1) = -1
                    small.s(j - 1) = nm1
                Next
                FilePut(9, small, i)

                '表定データ
                Hyoutei.course = 0
                Hyoutei.Dumy = 0
                Hyoutei.H = Nothing
                FilePut(10, Hyoutei, i)
                Bikou.abday = Nothing
                Bikou.com = Nothing
                FilePut(15, Bikou, i)
                Chikoku.Dat = Nothing
                FilePut(18, Chikoku, i)
                ' The 18 score categories are walked here, with one range skipped per grade.
                ' Setting j to 18 or 13 and jumping to W_NEXT lets Next step past it. For grade 3,
                ' j = 6 jumps straight to 14.
                For j = 1 To 18
                    '対象外
                    Select Case Gakunen
                        Case 1, 2
                            If j >= 14 And j <= 18 Then j = 18 : GoTo W_NEXT
                        Case 3
                            If j >= 6 And j <= 13 Then j = 13 : GoTo W_NEXT
                    End Select
                    For k = 1 To supK(j)
                        ' Each subject slot k of category j for record i is written with -1.
                        SeisekiWrite(j, k, i, -1)
                    Next
W_NEXT:
                Next
            Next
            ' Both routines open their own FreeFile channels under DataDrv, closing them on their
            ' own.
            KamokuInit()
            TestInit()
            Gakunen = p_Gakunen
            Me.Cursor = Cursors.Default
            FileClose()
            MessageBox.Show("第" & ComboBox2.SelectedIndex & "学年の学年ファイルの作成が完了しました", "学年ファイルの作成")
            Me.Close()
        End If
    End Sub

    Private Sub SeisekiOpen2()
        ' Any open channels are closed first, so the fixed numbers 6 to 18 are free to open here.
        FileClose()
        FileOpen(6, DataDrv & "ﾃｲｷ", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(Teiki))
        Select Case Gakunen
            Case 1, 2
                FileOpen(7, DataDrv & "ｼﾞﾂﾘｮｸ", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(Jitsu))
            Case 3
                FileOpen(8, DataDrv & "ｼﾞﾂﾘｮｸ3", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(Moshi))
        End Select
        FileOpen(9, DataDrv & "小ﾃｽﾄ", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(small))
        ' This file uses a fixed 670-byte record length instead of Len of a structure.
        FileOpen(10, DataDrv & "SDATA2", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 670)
        FileOpen(15, DataDrv & "備考", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(Bikou))
        FileOpen(18, DataDrv & "Chikoku", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(Chikoku))
    End Sub

    Private Sub KamokuInit()
        Dim fpath As String = DataDrv & "科目名"
        Dim fn3 As Integer = FreeFile()
        Dim disk_ As New KamokuData
        Dim disk1 As ValueType = disk_
        FileOpen(fn3, fpath, OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(disk_))
        Dim i As Integer
        ' The subject name file is reset to 400 blank records.
        For i = 1 To 400
            disk_ = Nothing
            FilePut(fn3, disk_, i)
        Next
        FileClose(fn3)
    End Sub

    Private Sub TestInit()
        Dim fpath As String = DataDrv & "ﾃｽﾄﾒｲ"
        Dim fn3 As Integer = FreeFile()
        Dim disk_ As New TestName
        Dim disk1 As ValueType = disk_
        FileOpen(fn3, fpath, OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(disk_))
        ' Test names 1 to 18 are written to records 1 to 18, each with an empty comment and date
        ' and ck set to 0.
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
        Dim i As Integer
        For i = 1 To 18
            disk_.name = Tname(i)
            disk_.comment = ""
            disk_.yymmdd = ""
            disk_.ck = 0
            FilePut(fn3, disk_, i)
        Next
        FileClose(fn3)
    End Sub

    Private Sub KanriOpen()
        '管理ファイルを開く
        Dim fpath As String = KanriDrive & "Seting"
        Dim fn3 As Integer = FreeFile()
        ' A folder without a Seting file is rejected. kai1 = 0 is the signal Button4 checks.
        If System.IO.File.Exists(fpath) Then
            FileOpen(fn3, fpath, OpenMode.Random, OpenAccess.Default, OpenShare.Default, Len(disk1))
            ' The record is read into the boxed copy d1 and only then copied into disk1.
            FileGet(fn3, d1, 1)
            disk1 = d1
            kai1 = disk1.kaisei
            clsu1 = disk1.ClnSu
            gaku1 = disk1.gaku
            ' A stored year of 1951 or earlier is treated as unset, and both date boxes are
            ' cleared.
            If CInt(Format(disk1.Into, "yyyy")) > 1951 Then
                txtInto.Text = Format(disk1.Into, "yyyy/M/d")
                txtGrad.Text = Format(disk1.Grad, "yyyy/M/d")
            Else
                Me.txtInto.Text = ""
                Me.txtGrad.Text = ""
            End If
            FileClose(fn3)
        Else
            MessageBox.Show("このフォルダは管理ファイルではありません")
            kai1 = 0
        End If
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        '学年ファイル用に管理フォルダ選択
        Dim fbd As New FolderBrowserDialog
        fbd.Description = "管理フォルダ選択"
        Dim s As String = SeitoDrv
        fbd.SelectedPath = s
        '「フォルダを選択してください」というダイアログを表示する
        If fbd.ShowDialog() = DialogResult.OK Then
            '選択されたフォルダを表示する
            If Microsoft.VisualBasic.Right(fbd.SelectedPath, 1) <> "\" Then fbd.SelectedPath &= "\"
            KanriDrive = fbd.SelectedPath
            TextBox3.Text = KanriDrive
            KanriOpen()
            ' After a rejected folder, the selection and grade are reset so that GakunenMake's
            ' checks stop the run.
            If kai1 = 0 Then
                TextBox3.Text = ""
                KanriDrive = ""
                ComboBox2.SelectedIndex = 0
            Else
                Label5.Text = kai1 & "回生の学年ファイルを作成します"
                Label6.Text = Microsoft.VisualBasic.Right(Microsoft.VisualBasic.Str(clsu1), 2) & "クラス"
                Label3.Text = Microsoft.VisualBasic.Right("   " & Microsoft.VisualBasic.Str(kai1), 3) & "回生"
                ' The grade stored in the management record preselects the grade list for the
                ' grade file.
                ComboBox2.SelectedIndex = gaku1
            End If
        End If
        'リソースを解放する
        fbd.Dispose()
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        Select Case TabControl1.SelectedIndex
            Case 0
                TextBox1.Text = SeitoDrv
            Case 1
                TextBox1.Text = SeisekiDrv
        End Select
    End Sub

    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.CheckedChanged
        ' The caption also appears in the confirmation prompts of both make routines.
        Select Case CheckBox2.Checked
            Case True
                Button2.Text = "新規作成"
            Case False
                Button2.Text = "修正"
        End Select

    End Sub

    Private Sub MasterOpen2()
        ' The channel numbers opened here are the ones KanriMake's FilePut calls use: 1 to 4, 11
        ' to 14, 24 and 44.
        FileClose()
        FileOpen(1, SeitoDrv & "NAME", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(SeitoData))
        FileOpen(2, SeitoDrv & "ﾁﾖｳｻｼﾖ", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(ChousaData))
        FileOpen(3, SeitoDrv & "FILE", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(SeisekiData))
        ' This file uses a fixed 1024-byte record length instead of Len of a structure.
        FileOpen(4, SeitoDrv & "sogo.DAT", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 1024)
        FileOpen(11, SeitoDrv & "所見1.DAT", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(dd1))
        FileOpen(12, SeitoDrv & "所見2.DAT", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(dd2))
        FileOpen(13, SeitoDrv & "所見3.DAT", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(dd3))
        FileOpen(14, SeitoDrv & "ｺﾒﾝﾄ4.DAT", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(dd4))
        FileOpen(24, SeitoDrv & "ExData.DAT", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(PerSonEx))
        FileOpen(44, SeitoDrv & "ﾎｹﾝ.DAT", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(Helth))
    End Sub

End Class
