''' <summary>行事予定表: the text of a day and of a month kept in Schedule.txt, and its search.</summary>
Public Class ScheduleTests
    Inherits ProgramTest

    <Fact>
    Public Sub ADayTextIsKeptAndASearchFindsDayAndMonthNotes()
        School.Use()
        scFile = DataTests.NewFolder() & "Schedule.txt"
        File.WriteAllText(scFile, "")
        Dim s As New Schedule
        s.Show()
        s.DataGridView1(3, 4).Value = "始業式"
        s.DataGridView1(3, s.DataGridView1.Rows.Count - 1).Value = "式の月"
        s.Close()
        Dim ym = Global.Norrerex.My.MyProject.Forms.ikMAIN.MonthCalendar1.SelectionStart.ToString("yyyyMM")
        Assert.Contains(ym & "05,始業式", File.ReadAllLines(scFile))
        s = New Schedule
        s.Show()
        Assert.Equal("始業式", CStr(s.DataGridView1(3, 4).Value))
        ' a search that matches the month note ("yyyymm**") threw
        s.TabControl1.SelectedIndex = 1
        s.TextBox1.Text = "式"
        s.Button4.PerformClick()
        Assert.Equal(2, s.DataGridView3.Rows.Count)
        s.Close()
    End Sub

End Class
