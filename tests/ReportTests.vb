''' <summary>The report forms: 調査書 (Chousasho) and 指導要録 (youroku).</summary>
Public Class ReportTests
    Inherits ProgramTest

    ''' <summary>調査書 as ikMAIN opens it, listing 101 and 102 as 生徒選択 marks them in FCK.</summary>
    Private Shared Function Chousa() As Chousasho
        ' Every call starts from a fresh 501-byte FCK in which only records 1 and 2 are marked, so
        ' marks left by an earlier test never add students. The grid then lists exactly 101 and
        ' 102.
        School.KanriTool()
        FCK = New Byte(500) {}
        FCK(1) = 1 : FCK(2) = 1
        Dim c As New Chousasho
        c.Show()
        Return c
    End Function

    <Fact>
    Public Sub ChousashoPrintsTheFrontThenTheBackOfEachStudent()
        ' The term score must be written and TrsHyoutei must have run before Chousasho opens, so
        ' that the back page has grades to print.
        School.GradeTool()
        GradeToolTests.Term(22, 81, 1, 1, 6003)     ' 現代の国語, 101: 6 of 10
        Using a As New Answer
            Dim t As New TrsHyoutei
            t.Show()
            t.Button1.PerformClick()
        End Using
        Dim c = Chousa()
        c.RadioButton3.Checked = True               ' 表裏
        ' This leaves three grid rows: two students and one blank row.
        c.DataGridView1.Rows.Add()                  ' a blank row gave a blank last page
        ' PreviewPrintController keeps each printed page as an image, in print order, instead of
        ' sending it to a printer.
        Dim pc As New Drawing.Printing.PreviewPrintController
        c.PrintDocument2.PrintController = pc
        c.PrintDocument2.Print()
        ' Each page is turned into a base64 PNG string, so two pages compare equal only when their
        ' images are byte-identical.
        Dim pages = pc.GetPreviewPageInfo().Select(
            Function(p)
                Using m As New MemoryStream
                    p.Image.Save(m, Drawing.Imaging.ImageFormat.Png)
                    Return Convert.ToBase64String(m.ToArray())
                End Using
            End Function).ToArray
        ' Two students with front and back each give 4 pages, so the blank row must add none.
        Assert.Equal(4, pages.Length)
        ' 101's front of its own, not her back twice
        Assert.NotEqual(pages(0), pages(1))
        c.Close()
    End Sub

    <Fact>
    Public Sub ChousashoRowChangeShowsAndSavesTheNewRowsStudent()
        Dim c = Chousa()
        c.TabControl1.SelectedTab = c.TabPage4      ' 推薦調査票, 101
        ' Column 0, row 1 selects the second listed student, 102, whose ID names the 推薦.txt file
        ' checked below.
        c.DataGridView1.CurrentCell = c.DataGridView1(0, 1)
        c.TextBox3.Text = "誠実で明るい"
        Using New Answer
            School.Click(c.Button1)                 ' 文面を保存
        End Using
        c.Close()
        Dim s = Saved(Of seito)(School.Kanri & "NAME", 2)
        Assert.Equal("誠実で明るい", txtFileOpen(School.Kanri & s.ID & "推薦.txt"))
    End Sub

    <Fact>
    Public Sub ChousashoEmptyRowShowsAndSavesNothingOfTheRowBefore()
        Dim c = Chousa()
        c.TabControl1.SelectedTab = c.TabPage4
        c.DataGridView1.CurrentCell = c.DataGridView1(0, 1)     ' 102
        Dim file = School.Kanri & Saved(Of seito)(School.Kanri & "NAME", 2).ID & "推薦.txt"
        Dim before = txtFileOpen(file)
        c.TabControl1.SelectedTab = c.TabPage3
        Assert.NotEqual(0, c.Grid1.Rows.Count)
        ' the empty last row kept 102's grades and text, and saved into 102's file
        c.DataGridView1.CurrentCell = c.DataGridView1(0, 2)
        Assert.Equal(0, c.Grid1.Rows.Count)
        c.TabControl1.SelectedTab = c.TabPage4
        Assert.Equal("", c.TextBox3.Text)
        c.TextBox3.Text = "別の生徒の文"
        Using a As New Answer
            School.Click(c.Button1)
            Assert.Empty(a.Texts)
        End Using
        c.Close()
        ' The file must be unchanged, which shows the save wrote nothing for the empty row.
        Assert.Equal(before, txtFileOpen(file))
    End Sub

    <Fact>
    Public Sub ChousashoSaveWithNoStudentAsksNothing()
        Dim c = Chousa()
        c.DataGridView1.Rows.Clear()
        Using a As New Answer
            School.Click(c.Button1)
            Assert.Empty(a.Texts)
        End Using
        c.Close()
    End Sub

    <Fact>
    Public Sub YourokuTakesTheLastStartYearOfTheFirstGrade()
        School.KanriTool()
        Dim y As New youroku
        y.Show()
        ' the last two items threw ArgumentOutOfRangeException
        y.ComboBox1.SelectedIndex = y.ComboBox1.Items.Count - 1
        Assert.EndsWith("67年度", CStr(y.yGrid(0, 2).Value))
        y.Close()
    End Sub
End Class
