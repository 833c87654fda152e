''' <summary>
''' The tools of the 学年ファイル that ikMAIN opens after GradeTool's dispatch, and the lists the
''' grade tools open (分布表, 成績一覧表, 担任所見, the card reader).
''' </summary>
Public Class GradeToolTests
    Inherits ProgramTest

    ''' <summary>Subject code in slot of term (20–22) or test (1–19), and a student's value there.</summary>
    Friend Shared Sub Term(t As Integer, slot As Integer, code As Integer, rec As Integer, v As Integer)
        SeisekiWrite(t, slot, If(t >= 20, 665, 670), code)
        SeisekiWrite(t, slot, rec, v)
    End Sub

    Private Shared Function Col(g As DataGridView, header As String) As Integer
        Return g.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.HeaderText = header).Index
    End Function

    <Fact>
    Public Sub SCardShowsAStudentsTestScoreAndTermGrade()
        School.GradeTool()
        Term(8, 20, 61, 2, 73)                  ' 数学Ⅰ in 第３回実力考査
        Term(22, 80, 61, 2, 7002)               ' and in the third term: 7, 2 absences
        Dim c As New sCard
        c.Show()
        c.BanTxt.Text = "2"
        Assert.Equal("井上　花子", c.Label1.Text)
        Dim r = c.DataGridView1.Rows.Cast(Of DataGridViewRow).First(Function(x) CStr(x.Cells(0).Value) = "数学Ⅰ").Index
        Assert.Equal("73", CStr(c.DataGridView1(Col(c.DataGridView1, Tname(8)), r).Value))
        Assert.Equal("7／2", CStr(c.DataGridView1(Col(c.DataGridView1, Tname(22)), r).Value))
        c.Close()
    End Sub

    <Fact>
    Public Sub TrsHyouteiPutsTheYearsGradeAndCreditsIntoTheCard()
        School.GradeTool()
        Term(22, 81, 1, 3, 6003)                ' 現代の国語 (2 単位), 103: 6 of 10
        ' run twice: the year's digit is replaced, not added to
        For i = 1 To 2
            Using a As New Answer
                Dim t As New TrsHyoutei
                t.Show()
                t.Button1.PerformClick()
            End Using
        Next
        Dim ch = MainWindow.Saved(Of chousa)(School.Kanri & "ﾁﾖｳｻｼﾖ", 3)
        Assert.Equal(300S, ch.Hdat(0))           ' 1年 is the hundreds: 6 of 10 is 3
        Assert.Equal(200S, ch.Htani(0))
    End Sub

    <Fact>
    Public Sub TrsHyouteiTransfersASubjectOfA24ByteName()
        School.GradeTool()
        Dim k As New Kcode
        k.Show()
        k.ToolComboBox1.SelectedIndex = 7                    ' 外国語: code 141
        k.Grid1(1, 0).Value = "英語コミュニケーションⅠ"
        k.Grid1(3, 0).Value = "3"
        k.Close()
        KamokuDataOpen()
        ' 科目名 kept 20 bytes, 「英語コミュニケーショ」, which no 調査書 subject matches
        Assert.Equal("英語コミュニケーションⅠ", Kname(141))
        Term(22, 79, 141, 3, 8000)
        Using a As New Answer
            Dim t As New TrsHyoutei
            t.Show()
            t.Button1.PerformClick()
        End Using
        Dim m = Array.IndexOf(ChousaKamoku, "英語コミュニケーションⅠ")
        Assert.Equal(300S, MainWindow.Saved(Of chousa)(School.Kanri & "ﾁﾖｳｻｼﾖ", 3).Htani(m - 1))
    End Sub

    <Fact>
    Public Sub TrsChkCopiesACheckerFileToTheManagementFolder()
        School.GradeTool()
        File.Copy(School.Grade & "在籍.chk", School.Grade & "国語選択.chk", True)
        Using a As New Answer
            Dim t As New TrsChk
            t.Show()
            t.CheckedListBox1.SetItemChecked(t.CheckedListBox1.Items.IndexOf("国語選択.chk"), True)
            t.Button1.PerformClick()
            Assert.Contains("1個のファイルを転送しました", a.Texts)
        End Using
        Assert.Equal(File.ReadAllBytes(School.Grade & "国語選択.chk"), File.ReadAllBytes(School.Kanri & "国語選択.chk"))
    End Sub

    <Fact>
    Public Sub TrsGtoGJoinsASubjectFolderIntoTheGradeFolder()
        School.Use()
        Dim g = School.Root & "g1b\", k = g & "国語\"
        School.MakeGrade(School.Kanri, g, 45, 2, 1)
        School.MakeGrade(School.Kanri, k, 45, 2, 1)
        ' the 国語 teacher's folder: 現代の国語 named in 科目名, 青木 80 in １学期期末考査
        School.Use()
        DataDrv = k : SeisekiDrv = k
        SeisekiOpen()
        Dim kc As New Kcode
        kc.Show()
        kc.Grid1(1, 0).Value = "現代の国語"
        kc.Close()
        Term(2, 1, 1, 1, 80)
        ' 教科ファイル転送 (LL20) on the grade folder
        GakuDrv = g : SeisekiDrv = g : DataDrv = g
        SeisekiOpen()
        KamokuDataOpen()
        Dim t As New TrsGtoG
        t.Show()
        t.ComboBox1.SelectedIndex = t.ComboBox1.Items.IndexOf("国語")
        Using a As New Answer
            t.Button1.PerformClick()
            Assert.Contains("1科目のデータを転送しました", a.Texts)
        End Using
        Assert.Equal(1S, seisekiGet(2, 1, 670))
        Assert.Equal(80S, seisekiGet(2, 1, 1))
        Assert.Equal(-1S, seisekiGet(2, 1, 2))
        Assert.Equal("現代の国語", Kname(1))
    End Sub

    <Fact>
    Public Sub HoomRoomKeepsEachTermsAbsencesAndSumsThem()
        School.GradeTool()
        Dim h As New HoomRoom
        h.Show()
        h.GakkiList.SelectedIndex = 1
        h.DataGridView1(4, 2).Value = "2"       ' 103, column 4 = item 83
        h.GakkiList.SelectedIndex = 0
        h.DataGridView1(4, 2).Value = "3"
        h.GakkiList.SelectedIndex = 1
        h.CheckBox1.Checked = True              ' 累計: terms 1 and 2
        Assert.Equal(5, ikInt(h.DataGridView1(4, 2).Value))
        h.DataGridView1(4, 2).Value = "9"       ' a sum typed over is no term's value
        h.GakkiList.SelectedIndex = 0           ' 累計 stays ticked: term 1 is its own sum
        h.DataGridView1(4, 2).Value = "4"
        h.Close()
        Assert.Equal(4S, seisekiGet(20, 83, 3))
        Assert.Equal(2S, seisekiGet(21, 83, 3))
    End Sub

    <Fact>
    Public Sub AllBunpuCountsBandsAndFigures()
        ' what kousatest's 全科目分布表 hands over: scores by subject and record
        School.GradeTool()
        ReDim Tensuu(1, MaxNinzu)
        For r = 1 To MaxNinzu
            Tensuu(1, r) = -1
        Next
        Tensuu(1, 1) = 90 : Tensuu(1, 2) = 80 : Tensuu(1, 3) = 35
        Haiten = 100 : Flag = 1 : Dumy(1) = "数学Ⅰ" : TRstani(1) = 3 : TitleStr = "分布"
        Dim b As New allBunpu
        b.Show()
        ' rows: header, bands 100, 95, … 0, then 人数, 合計, 平均, 標準偏差, 最高, 最低
        Assert.Equal("90", CStr(b.Grid1(0, 3).Value))
        Assert.Equal("1", CStr(b.Grid1(1, 3).Value))
        Assert.Equal("1", CStr(b.Grid1(1, 14).Value))      ' 35 in the band of 35
        Assert.Equal({"3", "205", "68.3", "23.9", "90", "35"},
                     Enumerable.Range(22, 6).Select(Function(i) CStr(b.Grid1(1, i).Value)).ToArray)
        b.Close()
    End Sub

    <Fact>
    Public Sub SeisekiListShowsScoresByClassWithTheirFigures()
        ' what Khyoutei / marktest hand over: a test's scores by record
        School.GradeTool()
        For r = 0 To UBound(Tokuten)
            Tokuten(r) = -1
        Next
        Tokuten(1) = 80 : Tokuten(2) = 60 : Tokuten(3) = -2 : Tokuten(51) = 90
        TestC = 1 : Haiten = 100 : KamokuC = 1 : TitleStr = "現代の国語"
        Dim s As New SeisekiList
        s.Show()
        Assert.Equal("80", CStr(s.Grid1(2, 0).Value))
        Assert.Equal("欠席", CStr(s.Grid1(2, 2).Value))
        Assert.Equal("90", CStr(s.Grid1(5, 0).Value))
        Assert.Equal("人数=3", s.ToolStripStatusLabel1.Text)
        Assert.Equal("平均=76.7", s.ToolStripStatusLabel3.Text)
        Assert.Equal("最低=60", s.ToolStripStatusLabel5.Text)
        s.Close()
    End Sub

    <Fact>
    Public Sub HRcommentFromHyoukaSavesATermRemark()
        School.GradeTool()
        Hflag = 0
        Dim h = Global.Norrerex.My.MyProject.Forms.Hyouka
        h.Show()
        h.TabControl1.SelectedTab = h.TabPage1     ' 通知票
        h.Button14.PerformClick()                   ' 所見一覧
        Dim c = MainWindow.Opened(Of HRcomment)()
        Assert.Equal("青木　一郎", CStr(c.DataGridView1(2, 0).Value))
        c.DataGridView1(4, 0).Value = "よく頑張りました"     ' ２学期所見
        c.Close()
        h.Close()
        Assert.Equal("よく頑張りました", TextUp(MainWindow.Saved(Of HRShoken)(School.Grade & "担任所見.DAT", 1).HR(1)))
    End Sub

    <Fact>
    Public Sub FrmSerialWritesACardLineIntoTheStudentsRecord()
        ' without a reader on the port: the card file opens, the port's failure is told
        School.GradeTool()
        CardFileName = School.Grade & "読取.crd"
        File.WriteAllBytes(CardFileName, New Byte(670 * 256 - 1) {})     ' as marktest makes it: 670 blank records
        IniFileWrite("マークカード", "ポート", School.Root & "ttyNONE", iniFile)
        Dim f As New frmSerial
        Using a As New Answer
            f.Show()
            Assert.Contains(a.Texts, Function(s) s.StartsWith("カードリーダーのポートを開けません。"))
        End Using
        Dim fno = CInt(GetType(frmSerial).GetField("Fno", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f))
        Assert.Equal(2, frmSerial.CardPut(fno, "102,3142"))
        Assert.Equal(0, frmSerial.CardPut(fno, "199,1111"))    ' no student
        f.Close()
        Assert.StartsWith("3142 ", MainWindow.Saved(Of marktest.mark)(CardFileName, 2).ans)
    End Sub

End Class
