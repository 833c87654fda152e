''' <summary>生徒マスター, 生徒個人カード, 生徒一覧 (.chk), コード表 and the file chooser.</summary>
Public Class StudentTests
    Inherits ProgramTest

    <Fact>
    Public Sub MasterSavesATypedNameAndEnrolsOnlyStudentsWithASex()
        School.KanriTool()
        Dim m As New Master
        m.Show()
        ' Column 2 of row 3 is the name of student 104.
        m.DataGridView1(2, 3).Value = "木村　四郎"    ' 104, no sex typed
        m.Close()
        Assert.Equal("木村　四郎", Namae(RecConv(104, 0)))
        ' CkFileOpen loads the enrolment marks into CK, indexed by the record number RecConv
        ' gives.
        CkFileOpen(SeitoDrv & "在籍.chk")
        ' Student 104 was given a name but no sex, so it is not enrolled. Student 103 stays
        ' enrolled.
        Assert.Equal(0, CK(RecConv(104, 0)))
        Assert.Equal(1, CK(RecConv(103, 0)))
        Assert.Equal(5, Flag)
    End Sub

    <Fact>
    Public Sub MasterNumbersARowAddedUnder全体AndTakesKeysInAnEmptyYear()
        School.Use()
        Dim d = School.Root & "m1\"
        School.MakeKanri(d, 45, 1)
        ' KanriTrs and GetRecord run after SeitoDrv and ClassMax point at the new file, so the
        ' form sees its layout.
        SeitoDrv = d : ClassMax = 1 : KanriTrs() : GetRecord()
        Dim m As New Master
        m.Show()
        m.ComboBox2.SelectedIndex = 0                       ' 全体
        Dim r = m.DataGridView1.Rows.Add()
        ' the search for a free record began at record -49
        m.DataGridView1(1, r).Value = "131"
        ' With an enrolment of 45, seat 131 now maps to record 31, while with 30 it gave 0.
        Assert.Equal(31, RecConv(131, 0))
        m.ComboBox1.SelectedIndex = 1                       ' 2年: nobody, no current cell
        ' The year has no students and no current cell. Raising a key there must not throw.
        School.Raise(m.DataGridView1, "OnKeyDown", New KeyEventArgs(Keys.A))
        m.Close()
    End Sub

    <Fact>
    Public Sub CardSavesATickedRemarkOnTheStudentShown()
        School.KanriTool()
        Dim c As New Card
        c.Show()
        Assert.Equal("青木　一郎", c.LinkLabel1.Text)
        ' Typing 2 in BanTxt moves the card to the second student.
        c.BanTxt.Text = "2"
        Assert.Equal("井上　花子", c.LinkLabel1.Text)
        ' 生徒マスター open beside it edits student 101's club meanwhile
        Dim m As New Master
        m.Show()
        m.ComboBox3.SelectedIndex = 2
        ' Row 0 of the master is student 101, and column 3 is the club code.
        m.DataGridView1(3, 0).Value = "2"
        ' The box is ticked while the master is still open, before either form closes.
        c.CkTokki(20).Checked = True     ' t: 退学・転学
        m.Close()
        c.Close()
        ' School.Read reads the given record number from a random-access file.
        Dim ch = School.Kanri & "ﾁﾖｳｻｼﾖ", nm = School.Kanri & "NAME"
        Assert.Equal("t", TextUp(School.Read(Of chousa)(ch, 2).TokkiData))
        Assert.Equal("", TextUp(School.Read(Of chousa)(ch, 1).TokkiData))
        ' the record last read elsewhere (101's) was written over the student's
        Assert.Equal(0S, School.Read(Of chousa)(ch, 2).Bukatudou(0))
        ' The card's save must leave the name and the entry status of both students as they were.
        Assert.Equal("井上　花子", TextUp(School.Read(Of seito)(nm, 2).Seito))
        Assert.Equal("入学", TextUp(School.Read(Of seito)(nm, 2).Into))
        Assert.Equal("青木　一郎", TextUp(School.Read(Of seito)(nm, 1).Seito))
    End Sub

    <Fact>
    Public Sub CardKeepsASubjectsNoteWhenItsEntryIsCancelled()
        School.KanriTool()
        Dim c As New Card
        c.Show()
        Using a As New Answer
            ' The note is entered twice with the same text, first confirmed with OK and then
            ' cancelled.
            For Each r In {DialogResult.OK, DialogResult.Cancel}
                a.OnDialog("") = Sub(f)
                                     ' The note dialog has exactly one TextBox. The handler fills
                                     ' it and closes the dialog with the round's result.
                                     f.Controls.OfType(Of TextBox).Single.Text = "補習を受けた"
                                     f.DialogResult = r
                                 End Sub
                ' Double-clicking column 10 of row 0 opens the note for the first student's
                ' subject.
                School.Raise(c.DataGridView1, "OnCellDoubleClick", New DataGridViewCellEventArgs(10, 0))
            Next
        End Using
        ' The note file name is the management folder, then the student ID, then the subject name
        ' with .DAT.
        Dim note = School.Kanri & School.Read(Of seito)(School.Kanri & "NAME", 1).ID & "現代の国語.DAT"
        Try
            ' Cancel saved an empty note over it
            Assert.Equal("補習を受けた", CStr(c.DataGridView1(10, 0).Value))
            Assert.Equal("補習を受けた", txtFileOpen(note))
        Finally
            c.Close()
            File.Delete(note)
        End Try
    End Sub

    ''' <summary>Answers fileIO with a file name, as the user types it and presses the button.</summary>
    Friend Shared Sub PickFile(a As Answer, name As String)
        ' The handler types the name and presses the button that confirms the choice.
        a.OnDialog("fileIO") = Sub(f)
                                   Dim io = CType(f, fileIO)
                                   io.TextBox1.Text = name
                                   io.Button1.PerformClick()
                               End Sub
    End Sub

    <Fact>
    Public Sub SeitoListSavesMarksAsAChkFileAndReopensThem()
        School.KanriTool()
        ' FCK is reset with indices 0 to 500, so marks left by earlier tests cannot leak in.
        FCK = New Byte(500) {}
        Using a As New Answer
            Dim s As New seitoList
            s.Show()
            s.女子を選択ToolStripMenuItem.PerformClick()
            PickFile(a, "女子")
            s.ToolBarSave.PerformClick()
            ' Clearing all marks before reopening shows that the names in Grid2 come back from the
            ' saved file.
            s.全解除ToolStripMenuItem.PerformClick()
            Assert.Equal("", CStr(s.Grid2(2, 0).Value))
            PickFile(a, "女子")
            s.ToolBarOpen.PerformClick()
            Assert.Equal("井上　花子", CStr(s.Grid2(2, 0).Value))
            Assert.Equal("小川　桃子", CStr(s.Grid2(2, 1).Value))
            Assert.Equal("", CStr(s.Grid2(2, 2).Value))
            s.Close()
        End Using
        ' The saved list is stored in the management folder with the .chk extension.
        Assert.True(File.Exists(School.Kanri & "女子.chk"))
    End Sub

    <Fact>
    Public Sub SeitoListSelectsEveryStudentButNoEmptySeat()
        School.KanriTool()
        Dim s As New seitoList
        s.Show()
        s.全選択ToolStripMenuItem.PerformClick()
        ' the empty seats of the classes were selected too, and 調査書 printed a page for each
        Dim marked = Enumerable.Range(1, MaxNinzu).Where(Function(r) FCK(r) > 0).ToList
        Assert.Contains(1, marked)
        ' Every marked record must carry a name, so no empty seat is selected.
        Assert.All(marked, Sub(r) Assert.NotEqual("", Trim(Namae(r))))
        ' Reversing a full selection must leave no mark in FCK.
        s.ToolReverse.PerformClick()
        Assert.DoesNotContain(FCK, Function(x) x > 0)
        s.Close()
    End Sub

    <Fact>
    Public Sub SeitoListSavesTheTanninThatTanninOpenReads()
        School.KanriTool()
        Dim s As New seitoList
        s.Show()
        s.Grid4(1, 1).Value = "山田　一郎"
        School.Click(s.Button2)
        s.Close()
        ' Tannin is cleared before TanninOpen, so the assertions can only see what the file holds.
        ' Row 1 of Grid4 lands at Tannin(0, 2).
        ReDim Tannin(2, 0)
        TanninOpen(School.Kanri, 2)
        Assert.Equal("山田　一郎", Tannin(0, 2))
        Assert.Equal("", Tannin(0, 1))
    End Sub

    <Fact>
    Public Sub SeitoListSavesANoticeAndOpensItAgain()
        School.KanriTool()
        Using a As New Answer
            Dim s As New seitoList
            s.Show()
            s.TextBox1.Text = "面談のお知らせ"
            s.Grid5(0, 1).Value = "日時"
            s.Grid5(1, 1).Value = "７月２０日"
            StudentTests.PickFile(a, "面談")
            School.Click(s.Button3)
            s.Close()
            ' A fresh form is opened so the notice can only come from the saved file.
            s = New seitoList
            s.Show()
            StudentTests.PickFile(a, "面談")
            School.Click(s.Button1)
            Assert.Equal("面談のお知らせ", s.TextBox1.Text)
            Assert.Equal("７月２０日", CStr(s.Grid5(1, 1).Value))
            ' The reopened notice grid always has 10 rows.
            Assert.Equal(10, s.Grid5.Rows.Count)
            s.Close()
        End Using
    End Sub

    <Fact>
    Public Sub SeitoListRowDeleteAndInsertKeepTheSelectionOfTheRowsLeft()
        School.KanriTool()
        FCK = New Byte(500) {}
        Dim s As New seitoList
        s.Show()
        ' The girls are records 2 and 52, and they fill rows 0 and 1 of Grid2.
        s.女子を選択ToolStripMenuItem.PerformClick()
        s.TabControl1.SelectedTab = s.TabPage2
        s.Grid2.CurrentCell = s.Grid2(1, 0)
        s.行の削除ToolStripMenuItem.PerformClick()
        ' Deleting row 0 unmarks record 2 only. Record 52 keeps its mark.
        Assert.Equal(0, CInt(FCK(2)))
        Assert.Equal(1, CInt(FCK(52)))
        ' After the insert, the second girl is in row 1 with number 2, and the grid has one row
        ' more than MaxNinzu.
        s.ToolStripMenuItem3.PerformClick()
        Assert.Equal("小川　桃子", CStr(s.Grid2(2, 1).Value))
        Assert.Equal(2, CInt(s.Grid2(0, 1).Value))
        Assert.Equal(MaxNinzu + 1, s.Grid2.Rows.Count)
        s.Close()
    End Sub

    <Fact>
    Public Sub FileIOListsTheFolderFilesOfTheExtensionAndCancelGivesNothing()
        School.KanriTool()
        ' FileExt limits the listing to .chk files, so NAME is not listed.
        FileExt = "chk"
        Dim f As New fileIO
        f.Show()
        Assert.Contains("在籍.chk", f.ListBox1.Items.Cast(Of Object).Select(Function(x) CStr(x)))
        Assert.DoesNotContain("NAME", f.ListBox1.Items.Cast(Of Object).Select(Function(x) CStr(x)))
        f.ListBox1.SelectedIndex = f.ListBox1.Items.IndexOf("在籍.chk")
        f.Button2.PerformClick()
        ' Cancel clears IkFilename even though an item is selected.
        Assert.Equal("", IkFilename)
    End Sub

    <Fact>
    Public Sub ACodeTableClubNameIsWhatMasterShows()
        School.KanriTool()
        ' The code table is loaded before the Code form opens, and Flag is set to 1.
        CodeFileOpen()
        Flag = 1
        Dim c As New Code
        c.Show()
        ' Row 2 of the code grid holds club code 3, which GetCodeStr(3, 1) reads back.
        c.DataGridView1(1, 2).Value = "吹奏楽部"
        c.Close()
        Assert.Equal("吹奏楽部", GetCodeStr(3, 1))
        Dim m As New Master
        m.Show()
        m.ComboBox3.SelectedIndex = 2
        m.DataGridView1(3, 0).Value = "3"
        ' Typing code 3 in column 3 of the master shows the club name in column 4.
        Assert.Equal("吹奏楽部", CStr(m.DataGridView1(4, 0).Value))
        m.Close()
    End Sub

End Class
