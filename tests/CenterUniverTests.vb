''' <summary>センター試験処理 and 大学情報.</summary>
Public Class CenterUniverTests
    Inherits ProgramTest

    <Fact>
    Public Sub CenterTransfersTheJapaneseTotalAndLeavesFileOpenForTheOtherTools()
        School.KanriTool()
        Using a As New Answer
            Dim c As New Center
            c.Show()
            c.BanTxt.Text = "2"
            Assert.Equal("井上　花子", c.LinkLabel1.Text)
            c.RadioButton1.Checked = True                  ' 文系
            c.DataGridView1(2, 3).Value = "90"             ' 現代文
            c.DataGridView1(2, 4).Value = "40"             ' 古文
            c.DataGridView1(2, 5).Value = "30"             ' 漢文
            c.ToolStripButton1.PerformClick()
            c.BanTxt.Text = "35"                            ' a number with no student
            c.DataGridView1(2, 3).Value = "50"
            c.Close()
        End Using
        ' 転送 closed FILE (#3), which the tools open beside it go on reading
        TSdataGet(2)
        Assert.Equal(80.0F, TsData(1, 10))        ' 国語 160 of 200
        Assert.Equal(80.0F, TsData(6, 10))
    End Sub

    <Fact>
    Public Sub CenterListsEachStudentWithATrackOnceNumbered()
        School.KanriTool()
        Dim c As New Center
        c.Show()
        For Each b In {"1", "3"}
            c.BanTxt.Text = b
            c.RadioButton2.Checked = True                  ' 理系
        Next
        c.TabControl1.SelectedIndex = 1
        DispCL(1).Checked = True
        ' Rows.Add(n) added n blank rows with no number
        Dim rows = c.DataGridView3.Rows.Cast(Of DataGridViewRow).Where(Function(w) Not w.IsNewRow).ToList
        Assert.Equal("青木　一郎", CStr(rows.Single(Function(w) CStr(w.Cells(1).Value) = "101").Cells(2).Value))
        Assert.All(rows, Sub(w) Assert.Equal(w.Index + 1, w.Cells(0).Value))
        c.Close()
    End Sub

    <Fact>
    Public Sub UniverListsAnApplicationThatFollowsOneOfAnotherForm()
        Careers.Use()
        ' 103 applies to 東西大学 特別 first, then 公募; the rows are cleared again at the end,
        ' as the other career tests count every application
        Careers.Apply(103, 0, "123401021131")
        Careers.Apply(103, 1, "123401021121")
        Try
            Dim u As New Univer
            u.Show()
            u.TextBox1.Text = "1234"
            Assert.Equal("東西大学", u.TextBox2.Text)
            u.ComboBox1.SelectedIndex = 2                  ' 公募推薦入試
            ' the scan of a student stopped at his first application of another 形態
            Dim rows = u.DataGridView2.Rows.Cast(Of DataGridViewRow).Where(Function(r) CStr(r.Cells(7).Value) = "上田　次郎").ToList
            Assert.Single(rows)
            Assert.Equal("公募", CStr(rows(0).Cells(8).Value))
            u.Close()
        Finally
            Using New Answer
                Careers.Apply(103, 0, Space(12))
                Careers.Apply(103, 1, Space(12))
            End Using
        End Try
    End Sub

    <Fact>
    Public Sub UniverFromExDispShowsTheUniversityAndIgnoresACodeWithLetters()
        Careers.Use()
        Dim x As New ExDisp
        x.Show()
        x.ComboBox1.SelectedIndex = 0
        x.BanTxt.Text = "1"
        x.uGrid.CurrentCell = x.uGrid(1, 0)
        x.ToolBarUnvInfo.PerformClick()
        ' the code was set before Show, while Load still skipped the display
        Dim u = MainWindow.Opened(Of Univer)()
        Assert.Equal("東西大学", u.TextBox2.Text)
        u.TextBox1.Text = "10a1"                          ' threw InvalidCastException
        Assert.Equal("東西大学", u.TextBox2.Text)
    End Sub

    <Fact>
    Public Sub ExDispPrintsFourStudentsTwoAPageOnTwoPages()
        Careers.Use()
        Dim x As New ExDisp
        x.Show()
        x.CmbNin.SelectedIndex = 1                        ' 2 per page
        prCount = 4 : Flag = 0 : PageCount = 0
        For i = 1 To 4
            prSeitoStr(i) = CStr({101, 102, 201, 202}(i - 1))
        Next
        Dim pages = 0, e As Drawing.Printing.PrintPageEventArgs
        Using b As New Drawing.Bitmap(800, 1100), g = Drawing.Graphics.FromImage(b)
            Do
                e = New Drawing.Printing.PrintPageEventArgs(g, New Drawing.Rectangle(40, 40, 720, 1020), New Drawing.Rectangle(0, 0, 800, 1100), Nothing)
                GetType(ExDisp).GetMethod("PrintDocument1_PrintPage", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(x, {x.PrintDocument1, e})
                pages += 1
            Loop While e.HasMorePages
        End Using
        ' a count that divides by the number per page gave a blank page more
        Assert.Equal(2, pages)
    End Sub

End Class
