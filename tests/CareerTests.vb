''' <summary>
''' The school of School with a university master made once through 大学マスター作成 (1234 東西大学
''' 文学部 日本文学科, 前期 一般) and 受験校 codes entered through ExDisp: 101 一般 ◎進学先 at
''' 東西大学, 102 一般 ×不合格 at 9999, a code the master does not hold.
''' </summary>
Friend Module Careers
    Private made As Boolean
    Public Const Toudai As String = "123401021113", Unknown As String = "999901011112"

    ''' <summary>KanriTool with UnvDrv set, as the 進路 links (LL61–69) open.</summary>
    Public Sub Use()
        School.KanriTool()
        UnvDrv = School.Root & "unv\"
        If made Then Exit Sub
        made = True
        Directory.CreateDirectory(UnvDrv)
        Register(1234, "東西大学", "01", "文学部", "02", "日本文学科")
        Apply(101, 0, Toudai)
        Apply(102, 0, Unknown)
    End Sub

    ''' <summary>大学マスター作成: a university with one 学部・学科 (日程 1 前期, 方式 1 一般), 登録.</summary>
    Public Sub Register(code As Integer, name As String, g As String, gname As String, k As String, kname As String)
        Using New Answer
            Dim u As New UnvMake
            u.Show()
            u.TextBox1.Text = CStr(code)
            u.TextBox2.Text = name
            u.TextBox3.Text = "13"
            u.DataGridView1.Rows.Add(g, gname, k, kname, "1", "前期", "1", "一般", "1", "文学", "100", "", "", "", "", "●", "", "●", "", "", "", "", "", "1")
            u.Button1.PerformClick()
            u.Close()
        End Using
    End Sub

    ''' <summary>ExDisp: the code typed into row row of student no, part by part as the columns take it.</summary>
    Public Sub Apply(no As Integer, row As Integer, code As String)
        Dim x As New ExDisp
        x.Show()
        x.ComboBox1.SelectedIndex = no \ 100 - 1
        x.BanTxt.Text = CStr(no Mod 100)
        Dim parts = {Mid(code, 1, 4), Mid(code, 5, 2), Mid(code, 7, 2), Mid(code, 9, 1), Mid(code, 10, 1), Mid(code, 11, 1), Mid(code, 12, 1)}
        For i = 0 To 6
            x.uGrid(i + 1, row).Value = parts(i)
        Next
        x.Close()
    End Sub
End Module

''' <summary>進路: 大学マスター, 受験校の入力, 模試, 出願台帳, まとめ, チェック, 専門学校, 進路先・受験結果の書き出し.</summary>
Public Class CareerTests
    Inherits ProgramTest

    <Fact>
    Public Sub UnvMakeRegistersAUniversityThatCodesFind()
        Careers.Use()
        ' a code below 1234 goes before it: each university's records stay together in code order
        Careers.Register(1000, "南北大学", "03", "理学部", "01", "数学科")
        Using a As New Answer
            Dim u As New UnvMake
            u.Show()
            u.TextBox1.Text = "999"
            u.Button1.PerformClick()
            Assert.Contains("大学コードは1000～9999の4桁の数字です", a.Texts)
            u.Close()
        End Using
        UnvOpen()
        UindexGet()
        UcodeToUname("100003011111")
        Assert.Equal("南北大学　　　理学部　数学科　　　", Uname)
        UcodeToUname(Careers.Toudai)
        Assert.Equal("東西大学　　　文学部　日本文学科　", Uname)
        Assert.Equal("前期", Unittei)
        Assert.Equal("一般", UHousiki)
        Assert.Equal(2, File.ReadAllLines(UnvDrv & "大学名.NDX").Length)
    End Sub

    <Fact>
    Public Sub UnvMakePastesIntoANewUniversityAndOverACellBeingEdited()
        Careers.Use()
        Dim u As New UnvMake, g = u.DataGridView1
        u.Show()
        u.TextBox1.Text = "5678"
        g.CurrentCell = g(0, 0)
        Clipboard.SetText("01" & vbTab & "法学部" & vbCrLf & "02" & vbTab & "経済学部" & vbCrLf)
        u.貼り付けToolStripMenuItem.PerformClick()
        Assert.Equal({"01", "02"}, {CStr(g(0, 0).Value), CStr(g(0, 1).Value)})
        g.CurrentCell = g(1, 0)
        g.BeginEdit(True)
        Clipboard.SetText("文学部")
        u.貼り付けToolStripMenuItem.PerformClick()
        g.EndEdit()
        Assert.Equal("文学部", CStr(g(1, 0).Value))
        u.Close()
    End Sub

    <Fact>
    Public Sub ExDispSavesATypedCodeAndNamesIt()
        Careers.Use()
        Dim x As New ExDisp
        x.Show()
        x.ComboBox1.SelectedIndex = 1
        x.BanTxt.Text = "1"
        ' each cell saves the code so far and rewrites the name cells without re-entering itself
        For Each c In {"1234", "01", "02", "1", "1", "2", "1"}.Select(Function(v, i) (i + 1, v))
            x.uGrid(c.Item1, 3).Value = c.Item2
        Next
        Assert.Equal("東西大学　　　文学部　日本文学科　", CStr(x.uGrid(8, 3).Value))
        Assert.Equal("公募", CStr(x.uGrid(11, 3).Value))
        Assert.Equal("○", CStr(x.uGrid(12, 3).Value))
        x.Close()
        Assert.Equal("123401021121", MainWindow.Saved(Of ExData)(School.Kanri & "ExData.DAT", 51).ExCode(3))
    End Sub

    <Fact>
    Public Sub MoshiTrsWritesTheRoundsDeviationsIntoTheirSlots()
        School.KanriTool()
        Using a As New Answer
            Dim m As New moshiTrs
            m.Show()
            m.ComboBox1.SelectedIndex = 1           ' 第２回
            Assert.Equal("井上　花子", CStr(m.DataGridView1(1, 1).Value))
            m.DataGridView1(4, 1).Value = "58"      ' 英語
            m.Button2.PerformClick()
            m.Close()
        End Using
        Dim s = MainWindow.Saved(Of Seiseki)(School.Kanri & "FILE", 2)
        Assert.Equal(58S, s.SinkenMoshi(7))         ' (2 - 1) * 5 + 3 - 1
        Assert.Equal(0S, s.SinkenMoshi(2))
    End Sub

    <Fact>
    Public Sub UnvListListsTheApplicationsOfAFormPerUniversity()
        Careers.Use()
        Dim u As New UnvList
        u.Show()
        u.ComboBox2.SelectedIndex = 1               ' 一般
        Assert.Equal(2, u.DataGridView1.Rows.Count)
        Assert.Equal({"101", "青木　一郎", Careers.Toudai, "東西大学", "文学部", "日本文学科", "前期", "一般", "一般", "◎"},
                     u.DataGridView1.Rows(0).Cells.Cast(Of DataGridViewCell).Select(Function(c) CStr(c.Value)).ToArray)
        Assert.Equal(Careers.Unknown, CStr(u.DataGridView1(2, 1).Value))
        u.Close()
    End Sub

    <Fact>
    Public Sub SinroDataCountsResultsByFormAndBySchool()
        Careers.Use()
        Dim s As New SinroData
        s.Show()
        s.ComboBox2.SelectedIndex = 1               ' 1組
        ' 出願, ○合格, ◎進学先, 合格計, ×不合格, ※未受験, 未入力
        Assert.Equal({"一般", "2", "0", "1", "1", "1", "0", "0"},
                     s.DataGridView1.Rows(0).Cells.Cast(Of DataGridViewCell).Select(Function(c) CStr(c.Value)).ToArray)
        Assert.Equal("計", CStr(s.DataGridView1(0, 1).Value))
        s.ComboBox1.SelectedIndex = 1
        Assert.Equal("東西大学", CStr(s.DataGridView1(0, 0).Value))
        Assert.Equal("9999", CStr(s.DataGridView1(0, 1).Value))
        s.Close()
    End Sub

    <Fact>
    Public Sub UnvMissdataListsOnlyCodesTheMasterLacks()
        Careers.Use()
        Dim u As New UnvMissdata
        u.Show()
        Assert.Equal(1, u.DataGridView1.Rows.Count)
        Assert.Equal(Careers.Unknown, CStr(u.DataGridView1(3, 0).Value))
        Assert.Equal("大学コードが大学マスターにありません。", CStr(u.DataGridView1(5, 0).Value))
        u.Close()
    End Sub

    <Fact>
    Public Sub SenmonMakeKeepsRecordsAsTheyWereWhenOnlyShown()
        Careers.Use()
        Dim s As New SenmonMake
        s.Show()
        s.DataGridView1(1, 0).Value = "北高看護専門学校"      ' A001, no 県コード
        s.DataGridView1(2, 1).Value = "13"                    ' A002 東京都
        s.DataGridView1(2, 2).Value = "99"                    ' A003: no such 県, kept blank
        Assert.Equal("東京都", CStr(s.DataGridView1(3, 1).Value))
        Assert.Equal("", CStr(s.DataGridView1(2, 2).Value))
        s.ListBox1.SelectedIndex = 1
        Dim before = File.ReadAllBytes(UnvDrv & "専門.DAT")
        ' showing a list rewrote every shown record, a blank 県コード as "0"
        s.ComboBox1.SelectedIndex = 1
        s.ComboBox1.SelectedIndex = 0
        Assert.Equal("北高看護専門学校", TextUp(CStr(s.DataGridView1(1, 0).Value)))
        Assert.Equal(before, File.ReadAllBytes(UnvDrv & "専門.DAT"))
        s.Close()
        UnvOpen()
        UcodeToUname("A001")
        Assert.Equal("北高看護専門学校", Uname)
        Dim ken(3) As String, g As ValueType = New SenmonGakko
        FileOpen(90, UnvDrv & "専門.DAT", OpenMode.Random, OpenAccess.Read, OpenShare.Shared, 256)
        For r = 1 To 3
            FileGet(90, g, r)
            ken(r) = TextUp(CType(g, SenmonGakko).Bunrui(0).KenCode)
        Next
        FileClose(90)
        Assert.Equal({"", "13", ""}, ken.Skip(1))
    End Sub

    <Fact>
    Public Sub SinroWriteWritesTheDestinationIntoTheRecord()
        Careers.Use()
        Using New Answer
            MainWindow.Run("SinroWrite")
        End Using
        Dim ch = MainWindow.Saved(Of chousa)(School.Kanri & "ﾁﾖｳｻｼﾖ", 1)
        Assert.Equal("1", TextUp(ch.sinrosaki0))
        Assert.Equal("東西大学", TextUp(ch.sinrosaki1))
        Assert.Equal("文学部", TextUp(ch.sinrosaki2))
        Assert.Equal("日本文学科", TextUp(ch.sinrosaki3))
        Assert.Equal("1", ch.sinroBunrui)
        Assert.Equal("", TextUp(MainWindow.Saved(Of chousa)(School.Kanri & "ﾁﾖｳｻｼﾖ", 2).sinrosaki1))
    End Sub

    <Fact>
    Public Sub KekkaTxtWritesOneLineOfFourteenFieldsPerCode()
        Careers.Use()
        Using New Answer
            MainWindow.Run("KekkaTxt")
        End Using
        ' WriteLine writes the text in the runtime's encoding (UTF-8 under LANG=ja_JP.UTF-8)
        Dim lines = File.ReadAllLines(School.Kanri & "受験結果.txt")
        ' Write(…, vbCrLf) ended each line with a comma and a quoted line break
        Assert.Equal("""生徒番号"",""氏名"",""大学"",""学部"",""学科"",""日程"",""方式"",""形態"",""合否"",""名称"",""日程"",""方式"",""形態"",""合否""", lines(0))
        Assert.Equal("""101"",""青木　一郎"",""1234"",""01"",""02"",""1"",""1"",""1"",""3"",""東西大学　　　文学部　日本文学科　"",""前期"",""一般"",""一般"",""◎""", lines(1))
        Assert.All(lines, Sub(l) Assert.Matches("^""[^""]*""(,""[^""]*""){13}$", l))
    End Sub

End Class
