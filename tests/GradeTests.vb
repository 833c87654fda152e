''' <summary>The grade-file tools: 科目の作成, 評価・欠時入力, 考査, 段階評価, マークテスト, 相関表, 資料作成, 評価・欠時処理.</summary>
Public Class GradeTests
    Inherits ProgramTest

    <Fact>
    Public Sub KcodeKeepsSubjectNameAndCreditsAndReopensThem()
        School.GradeTool()
        Assert.Equal("現代の国語", Kname(1))
        Assert.Equal(2, Tani(1))             ' typed full-width "２"
        Assert.Equal("在籍.chk", CKF(1))
        Assert.Equal("数学Ⅰ", Kname(61))
        Dim k As New Kcode
        k.Show()
        Assert.Equal("現代の国語", CStr(k.Grid1(1, 0).Value))
        Assert.Equal("2", CStr(k.Grid1(3, 0).Value))
        k.Close()
    End Sub

    <Fact>
    Public Sub KcodeClearingANameClearsItsChecker()
        School.GradeTool()
        Dim k As New Kcode
        k.Show()
        k.Grid1(1, 5).Value = "古典探究"
        k.Grid1(4, 5).Value = "選択.chk"
        k.Grid1(1, 5).Value = ""
        k.Close()
        KamokuDataOpen()
        Assert.Equal("", Kname(6))
        Assert.Equal("在籍.chk", CKF(6))     ' the default again, no stored checker
    End Sub

    ''' <summary>Khyoutei on a term (0-based) with 現代の国語 registered in its first slot through kSet.</summary>
    Private Shared Function OpenKhyoutei(a As Answer, term As Integer) As Khyoutei
        School.GradeTool()
        Flag = term
        Dim k As New Khyoutei
        k.Show()
        School.PickSubject(a, 1, "現代の国語")
        k.Button6.PerformClick()
        k.TabControl1.SelectedIndex = 1
        Return k
    End Function

    <Fact>
    Public Sub KhyouteiWritesGradeAndAbsencesToTheTerm()
        Using a As New Answer
            Dim k = OpenKhyoutei(a, 0)
            Assert.Equal(1S, seisekiGet(20, 1, 665))
            Assert.Equal("青木　一郎", CStr(k.DataGridView1(2, 0).Value))
            k.DataGridView1(6, 0).Value = "3"
            k.DataGridView1(3, 0).Value = "8"
            ' issue 14: "*" (RankMax + 1) indexed the 5-step table past its end
            k.DataGridView1(3, 1).Value = "*"
            k.Close()
        End Using
        Assert.Equal(8003S, seisekiGet(20, 1, 1))
        Assert.Equal(CShort((RankMax + 1) * 1000), seisekiGet(20, 1, 2))
    End Sub

    <Fact>
    Public Sub KhyouteiRefusesAGradeOffTheScale()
        Using a As New Answer
            Dim k = OpenKhyoutei(a, 1)
            k.DataGridView1(3, 2).Value = "8"
            k.DataGridView1(3, 2).Value = CStr(RankMax + 2)
            Assert.Contains("不適切な評価が入力されました！", a.Texts)
            k.Close()
        End Using
        Assert.Equal(0S, seisekiGet(21, 1, 3))
    End Sub

End Class
