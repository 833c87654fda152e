''' <summary>
''' What ikMAIN itself does at login that some tools rest on (the 換算 table, the cohort tables),
''' run through its own private methods as School.GradeTool runs TestOpen; and the forms a tool
''' opens through a default instance.
''' </summary>
Friend Module MainWindow
    Public Sub Run(name As String, ParamArray args() As Object)
        Using m As New ikMAIN
            GetType(ikMAIN).GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(m, args)
        End Using
    End Sub

    Public Function Opened(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T).Single
    End Function

    ''' <summary>
    ''' Record rec as the next tool to open the files reads it: SeisekiOpen closes and reopens the
    ''' grade files and, through MasterOpen, the management files. Under Mono a FilePut leaves the
    ''' record's arrays in its file number's buffer until that number is used again.
    ''' </summary>
    Public Function Saved(Of T As Structure)(file As String, rec As Integer) As T
        SeisekiOpen()
        Return School.Read(Of T)(file, rec)
    End Function

    ''' <summary>A name of the code table (Flag 0 役員, 1 部活動, 2 中学校) typed in コード表.</summary>
    Public Sub CodeName(table As Integer, c As Integer, name As String)
        CodeFileOpen()
        Flag = table
        Dim f As New Code
        f.Show()
        f.DataGridView1(1, c - 1).Value = name
        f.Close()
    End Sub
End Module

''' <summary>The tools of the 管理ファイル that ikMAIN opens after KanriTool's dispatch.</summary>
Public Class KanriToolTests
    Inherits ProgramTest

    <Fact>
    Public Sub ZasekiSavesASeatingPlanThatFrmPhotoSeats()
        School.KanriTool()
        Using a As New Answer
            Dim z As New zaseki
            z.Show()
            z.Button1.PerformClick()                ' 番号順: 6 columns of 7 seats, column by column
            Assert.Equal("101 青木　一郎", CStr(z.DataGridView1(0, 0).Value))
            Assert.Equal("102 井上　花子", CStr(z.DataGridView1(0, 1).Value))
            ' a seat typed: the student leaves the seat held before, the one there leaves the plan
            z.DataGridView1(2, 0).Value = "2"
            Assert.Equal("102 井上　花子", CStr(z.DataGridView1(2, 0).Value))
            Assert.Equal("", CStr(z.DataGridView1(0, 1).Value))
            StudentTests.PickFile(a, "一組")
            z.Button3.PerformClick()
            z.Close()
        End Using
        Dim p As New frmPhoto
        p.Show()
        p.CmbSelect.SelectedIndex = 2
        p.classBox.SelectedIndex = p.classBox.Items.IndexOf("一組.zsk")
        ' the file keeps the seats column by column; the photos run row by row from the front
        Assert.Equal("101青木　一郎", p.lblname(1).Text)
        Assert.Equal("108", p.lblname(2).Text)
        Assert.Equal("102井上　花子", p.lblname(3).Text)
        Assert.Equal("", p.lblname(7).Text)
        p.colBox.SelectedIndex = 7                      ' 11 columns of 30 rows: more cells than 120
        p.rowBox.SelectedIndex = 29
        p.Close()
    End Sub

    <Fact>
    Public Sub FrmPhotoShowsTheClassWithTheStudentsPhoto()
        School.KanriTool()
        ' GDI+ opens the photo itself, without Mono's mapping of "\"
        photoDrv = School.Root.Replace("\", "/") & "photo/"
        Directory.CreateDirectory(photoDrv)
        Using b As New Drawing.Bitmap(120, 160)
            b.Save(photoDrv & "450102.jpg", Drawing.Imaging.ImageFormat.Jpeg)   ' ID of 102 from makeFile
        End Using
        Dim p As New frmPhoto
        p.Show()
        Assert.Equal("102井上　花子", p.lblname(2).Text)
        Assert.NotNull(p.lblphoto(2).Image)
        Assert.Null(p.lblphoto(1).Image)
        ' 処理チェッカー: the students of 在籍.chk
        p.CmbSelect.SelectedIndex = 1
        p.classBox.SelectedIndex = p.classBox.Items.IndexOf("在籍.chk")
        Assert.Equal("201江川　三郎", p.lblname(4).Text)
        p.Close()
    End Sub

    <Fact>
    Public Sub SeitoPrintListsTheTickedFieldsOfAClass()
        School.KanriTool()
        Dim s As New SeitoPrint
        s.Show()
        s.ComboBox1.SelectedIndex = 1
        s.CheckedListBox1.SetItemChecked(1, True)   ' 性別
        s.Button1.PerformClick()
        Assert.Equal({"番号", "氏名", "性別", "〒", "住所", "住所2", "電話番号"},
                     s.DataGridView1.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.HeaderText).ToArray)
        Assert.Equal("小川　桃子", CStr(s.DataGridView1(1, 1).Value))
        Assert.Equal("女", CStr(s.DataGridView1(2, 1).Value))
        s.Close()
    End Sub

    ''' <summary>Club 5 named in コード表, 103 put in it through 生徒マスター, the cohort tables read as at login.</summary>
    Private Shared Function OpenMeiboOnClubs() As meibo
        School.KanriTool()
        CodeName(1, 5, "囲碁部")
        CodeName(1, 6, "将棋部")
        Dim m As New Master
        m.Show()
        m.ComboBox3.SelectedIndex = 2
        m.DataGridView1(3, 2).Value = "5"
        m.Close()
        startKaisei = 45
        MainWindow.Run("GetGakuDrv", 45)
        Dim f As New meibo
        f.Show()
        f.ComboBox1.SelectedIndex = 2
        Return f
    End Function

    Private Shared Function ClubRow(f As meibo, c As Integer) As Integer
        Return f.DataGridView1.Rows.Cast(Of DataGridViewRow).First(Function(r) ikInt(r.Cells(0).Value) = c).Index
    End Function

    <Fact>
    Public Sub MeiboCountsAClubAndListsItsMembers()
        Dim f = OpenMeiboOnClubs()
        Dim r = ClubRow(f, 5)
        Assert.Equal("囲碁部", CStr(f.DataGridView1(1, r).Value))
        Assert.Equal(1, ikInt(f.DataGridView1(2, r).Value))          ' 1年
        GetType(meibo).GetMethod("DataGridView1_CellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
            Invoke(f, {f.DataGridView1, New DataGridViewCellEventArgs(0, r)})
        Assert.Equal(1, f.DataGridView2.Rows.Count)
        Assert.Equal("上田　次郎", CStr(f.DataGridView2(2, 0).Value))
        f.Close()
    End Sub

    <Fact>
    Public Sub MeiboCountsTheStudentsOfEachClassBySex()
        Dim f = OpenMeiboOnClubs()
        f.ComboBox1.SelectedIndex = 0                       ' 生徒一覧
        ' the empty seats of the 30 were counted, as boys
        Dim row = Function(r As Integer) Enumerable.Range(2, 3).Select(Function(c) ikInt(f.DataGridView1(c, r).Value)).ToArray
        Assert.Equal({2, 1, 3}, row(0))
        Assert.Equal({1, 1, 2}, row(1))
        Assert.DoesNotContain(f.DataGridView2.Rows.Cast(Of DataGridViewRow), Function(r) Not r.IsNewRow AndAlso CStr(r.Cells(2).Value) = "")
        f.Close()
    End Sub

    <Fact>
    Public Sub TheCohortsAreFoundBesideAManagementFolderWrittenWithSlashes()
        School.KanriTool()
        SeitoDrv = School.Kanri.Replace("\", "/")
        Try
            MainWindow.Run("GetGakuDrv", 45)
        Finally
            SeitoDrv = School.Kanri
        End Try
        ' a Linux path has no "\" to cut at, and meibo and seitoList found nobody
        Assert.Equal("青木　一郎", pName(101, 0))
    End Sub

    <Fact>
    Public Sub AddSeitoPutsAStudentInTheClubOnceOnly()
        Dim f = OpenMeiboOnClubs()
        f.DataGridView1.CurrentCell = f.DataGridView1(0, ClubRow(f, 6))
        Dim name = ""
        Using a As New Answer
            For i = 1 To 2
                a.OnDialog("AddSeito") = Sub(d)
                                             Dim s = CType(d, AddSeito)
                                             s.DataGridView1(0, 0).Value = "1"
                                             s.DataGridView1(1, 0).Value = "2"
                                             s.DataGridView1(2, 0).Value = "2"
                                             name = CStr(s.DataGridView1(3, 0).Value)
                                             ' clicked after this tick (the timer answers no box inside its
                                             ' own tick); a refused student leaves through 取消
                                             s.BeginInvoke(Sub()
                                                               s.Button1.PerformClick()
                                                               If Not s.IsDisposed Then s.Button2.PerformClick()
                                                           End Sub)
                                         End Sub
                f.Button1.PerformClick()
            Next
            Assert.Equal("小川　桃子", name)
            Assert.Contains("『小川　桃子』を 【将棋部】に追加登録します。", a.Texts)
            Assert.Contains("この生徒は、既に将棋部に登録されています。", a.Texts)
        End Using
        Assert.Equal("小川　桃子", CStr(f.DataGridView2(2, 0).Value))
        f.Close()
        Dim ch = School.Read(Of chousa)(School.Kanri & "ﾁﾖｳｻｼﾖ", 52)
        Assert.Equal({6S, 0S}, {ch.Bukatudou(0), ch.Bukatudou2(0)})
    End Sub

    <Fact>
    Public Sub HokenSavesAnEditedHealthRecord()
        School.KanriTool()
        Dim h As New Hoken
        h.Show()
        h.ComboBox1.SelectedIndex = 1
        Assert.Equal("江川　三郎", CStr(h.DataGridView1(2, 0).Value))
        h.DataGridView1(4, 0).Value = "171.5"
        h.DataGridView1(9, 0).Value = "○"
        h.Close()
        Dim r = Saved(Of HelthData)(School.Kanri & "ﾎｹﾝ.DAT", 51)
        Assert.Equal("171.5", TextUp(r.pHeight))
        Assert.Equal(2S, r.HearingRight0)
        Assert.Equal("", TextUp(r.pWeight))
    End Sub

    <Fact>
    Public Sub ShoumeiListsTheClassWithTheDatesOfTheCertificate()
        ' the certificate itself is a printed page (no printer here): its data
        School.KanriTool()
        Dim s As New shoumei
        s.Show()
        s.ComboBox1.SelectedIndex = 1
        Assert.Equal(201, ikInt(s.DataGridView1(0, 0).Value))
        Assert.Equal("江川　三郎", CStr(s.DataGridView1(2, 0).Value))
        Assert.Equal("令和6年4月8日", CStr(s.DataGridView1(5, 0).Value))
        Assert.Equal("令和9年3月1日 卒業見込", CStr(s.DataGridView1(6, 0).Value))
        ' the class's students, not its empty seats
        Assert.Equal({201, 202}, s.DataGridView1.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) ikInt(r.Cells(0).Value)))
        s.Close()
    End Sub

    <Fact>
    Public Sub GradPaperListsGraduatesInGraduateNumberOrder()
        School.KanriTool()
        Dim m As New Master
        m.Show()
        m.ComboBox3.SelectedIndex = 4
        m.DataGridView1(8, 0).Value = "12"          ' 101
        m.ComboBox2.SelectedIndex = 2
        m.DataGridView1(8, 0).Value = "11"          ' 201
        m.Close()
        Dim g As New GradPaper
        g.Show()
        Assert.Equal("卒業生 2 名", g.Label1.Text)
        Assert.Equal("江川　三郎", CStr(g.DataGridView1(2, 0).Value))
        Assert.Equal("青木　一郎", CStr(g.DataGridView1(2, 1).Value))
        g.Close()
    End Sub

    <Fact>
    Public Sub FrmSogoWritesTheChosenSentenceNumber()
        School.KanriTool()
        SogoOpen()
        Flag = 3
        Dim c As New Code
        c.Show()
        c.DataGridView1(1, 1).Value = "課題を設定し探究した"
        c.Close()
        Dim f As New frmsogo
        f.Show()
        Assert.Equal("青木　一郎", CStr(f.DataGridView1(2, 0).Value))
        f.DataGridView1(3, 0).Value = "1"
        Assert.Equal("課題を設定し探究した", CStr(f.DataGridView1(4, 0).Value))
        f.Close()
        Assert.Equal(1S, Saved(Of seito)(School.Kanri & "NAME", 1).sogo(0))
    End Sub

    <Fact>
    Public Sub TenkiboShowsTheGradesAndCreditsTransferred()
        School.GradeTool()
        GradeToolTests.Term(22, 81, 1, 3, 6003)     ' 現代の国語, 103: 6 of 10
        School.KanriTool()
        Dim t As New tenkibo
        t.Show()
        Using a As New Answer
            a.OnDialog("TrsHyoutei") = Sub(f) f.BeginInvoke(Sub() CType(f, TrsHyoutei).Button1.PerformClick())
            t.評定単位数の転送ToolStripMenuItem.PerformClick()
        End Using
        ' students in columns 2, 3, 4 …; subjects in rows, then 総合, 小計, 留学, 合計
        Assert.Equal("現代の国語", CStr(t.Grid1(1, 0).Value))
        Assert.Equal("３ (2)", CStr(t.Grid1(4, 0).Value))
        ' 修得単位数合計: the credits of the subjects (no 総合, no 留学 here)
        Dim credits = Enumerable.Range(0, KM_SU).Sum(Function(r) ikInt(Text.RegularExpressions.Regex.Match(CStr(t.Grid1(4, r).Value) & "", "\((\d+)\)").Groups(1).Value))
        Assert.Equal(credits, ikInt(t.Grid1(4, KM_SU + 3).Value))
        t.Close()
    End Sub

    <Fact>
    Public Sub TenkiboPrintsAClassOf40At19APageOnThreePages()
        School.Use()
        Dim d = School.Root & "t40\"
        School.MakeKanri(d, 45, 1, 40)
        SeitoDrv = d : ClassMax = 1 : KanriTrs() : GetRecord()
        Dim pc As New Drawing.Printing.PreviewPrintController
        Using a As New Answer
            Dim t As New tenkibo
            t.Show()
            t.ComboBox2.SelectedIndex = 14                  ' 19 a page
            t.PrintDocument1.PrintController = pc
            a.OnDialog("PrtOption") = Sub(f) CType(f, PrtOption).Button1.PerformClick()
            ' page 3's slots past the grid's 52 columns threw
            t.ToolBarPrint.PerformClick()
            Assert.StartsWith(" 40", t.prGrid.Columns(3).HeaderText)
            Assert.Equal("", t.prGrid.Columns(4).HeaderText)
            t.Close()
        End Using
    End Sub

    <Fact>
    Public Sub CommentFromTheCardSavesTheRemarkOfTheYear()
        School.KanriTool()
        Dim c = Global.Norrerex.My.MyProject.Forms.Card
        c.Show()
        c.ToolStripButton3.PerformClick()             ' 担任所見
        Dim m = Opened(Of Comment)()
        Assert.Equal("青木　一郎", CStr(m.DataGridView1(2, 0).Value))
        m.DataGridView1(5, 0).Value = "学習に熱心に取り組んだ"
        m.Close()
        c.Close()
        Assert.Equal("学習に熱心に取り組んだ", TextUp(Saved(Of Shoken)(School.Kanri & "所見1.DAT", 1).study))
    End Sub

    <Fact>
    Public Sub MasterView7IsReadOnlyOnItsOwnColumnsForAUserWithoutRights()
        School.KanriTool()
        IkAccess = False
        Try
            Dim m As New Master
            m.Show()
            m.ComboBox3.SelectedIndex = 7           ' 総合的な学習の時間の評価
            ' the rule landed on columns 1–3 (番号, 氏名, 1年) instead of 3–5
            For Each c In {3, 4, 5}
                Assert.True(m.DataGridView1.Columns(c).ReadOnly, "column " & c)
            Next
            m.Close()
        Finally
            IkAccess = True
        End Try
    End Sub

    <Fact>
    Public Sub EnqueteSavesAnswersAndCountsThemByClassAndSex()
        School.KanriTool()
        Using a As New Answer
            Dim q As New enquete
            q.Show()
            q.ComboBox1.SelectedIndex = 1           ' 2 questions
            Dim row201 = q.DataGridView1.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(1).Value) = "201").Index
            q.DataGridView1(4, 0).Value = "1"
            q.DataGridView1(5, 0).Value = "はい"
            q.DataGridView1(4, 1).Value = "2"
            q.DataGridView1(4, row201).Value = "1"
            StudentTests.PickFile(a, "進路希望")
            q.Button2.PerformClick()
            q.TabControl1.SelectedIndex = 1         ' 集計
            Assert.Equal({"問1", "1", "1", "1", "2", "0", "2", "66.7"},
                         q.DataGridView2.Rows(0).Cells.Cast(Of DataGridViewCell).Select(Function(c) CStr(c.Value)).ToArray)
            q.Close()
        End Using
        Assert.Equal("1" & vbTab & "1" & vbTab & "はい" & vbCrLf & "2" & vbTab & "2" & vbTab & vbCrLf & "51" & vbTab & "1" & vbTab & vbCrLf,
                     txtFileOpen(School.Kanri & "進路希望.enq"))
    End Sub

End Class
