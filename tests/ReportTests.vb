''' <summary>指導要録 (youroku).</summary>
Public Class ReportTests
    Inherits ProgramTest

    <Fact>
    Public Sub YourokuTakesTheLastStartYearOfTheFirstGrade()
        School.KanriTool()
        Dim y As New youroku
        y.Show()
        ' issue 20: the last two items threw ArgumentOutOfRangeException
        y.ComboBox1.SelectedIndex = y.ComboBox1.Items.Count - 1
        Assert.EndsWith("67年度", CStr(y.yGrid(0, 2).Value))
        y.Close()
    End Sub
End Class
