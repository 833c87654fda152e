''' <summary>選択科目・クラス分け (curriculum), on 類型 文系・理系 and student 101 文系.</summary>
Public Class CurriculumTests
    Inherits ProgramTest

    Private Function Open() As curriculum
        School.KanriTool()
        KanriInifile = SeitoDrv & "kanri.ini"        ' as ikMAIN_Load sets it
        Dim f As New curriculum
        f.Show()
        f.KGrid(1, 0).Value = "文系"
        f.KGrid(1, 1).Value = "理系"
        f.TabControl1.SelectedIndex = 1
        f.ClGrid(3, 0).Value = "1"
        Return f
    End Function

    <Fact>
    Public Sub SumRowsOfNoChoiceFindTheStudentsWithoutOne()
        Dim f = Open()
        For Each kind In {0, 1}                        ' 科目別集計の（未選択）, パターン集計の なし
            f.ComboBox1.SelectedIndex = kind
            School.Click(f.Button1)
            Assert.Equal({"（未選択）", "なし"}(kind), CStr(f.sumGrid(1 - kind, 0).Value))
            ' the row searched with no condition and listed every student
            School.Raise(f.sumGrid, "OnCellDoubleClick", New DataGridViewCellEventArgs(0, 0))
            Dim names = f.FindGrid.Rows.Cast(Of DataGridViewRow).Select(Function(w) CStr(w.Cells(1).Value)).ToList
            Assert.Contains("井上　花子", names)
            Assert.DoesNotContain("青木　一郎", names)
        Next
        f.Close()
    End Sub

    <Fact>
    Public Sub StudentsFixedInTheListOrByASearchAreKeptForTheOptionTab()
        Dim f = Open()
        f.ClGrid(18, 0).Value = "2"                   ' 101 to new class 2
        f.ClGrid(17, 0).Value = "固"                  ' the 固定 column was never saved
        f.CmbSex.SelectedIndex = 2                    ' 女子: 102, 202
        School.Click(f.Button2)
        Using New Answer
            School.Click(f.Button16)                  ' 登録 threw ArgumentException
        End Using
        f.TabControl1.SelectedIndex = 6
        Assert.Equal({"101", "102", "202"}, f.fixGrid.Rows.Cast(Of DataGridViewRow).Where(Function(w) Not w.IsNewRow).Select(Function(w) CStr(w.Cells(0).Value)))
        f.Close()
    End Sub
End Class
