''' <summary>The grade-file tools: 科目の作成, 評価・欠時入力, 考査, 段階評価, マークテスト, 相関表, 資料作成, 評価・欠時処理.</summary>
Public Class GradeTests
    Inherits ProgramTest

    <Fact>
    Public Sub KcodeKeepsSubjectNameAndCreditsAndReopensThem()
        ' After GradeTool, Kname, Tani and CKF are read by subject code: code 1 is 現代の国語 and code
        ' 61 is 数学Ⅰ.
        School.GradeTool()
        Assert.Equal("現代の国語", Kname(1))
        Assert.Equal(2, Tani(1))             ' typed full-width "２"
        Assert.Equal("在籍.chk", CKF(1))
        Assert.Equal("数学Ⅰ", Kname(61))
        Dim k As New Kcode
        k.Show()
        ' Kcode lists code 1 on grid row 0, so a subject's row index is its code minus one. Column
        ' 1 holds the name and column 3 the credits, shown as a half-width "2".
        Assert.Equal("現代の国語", CStr(k.Grid1(1, 0).Value))
        Assert.Equal("2", CStr(k.Grid1(3, 0).Value))
        k.Close()
    End Sub

    <Fact>
    Public Sub KcodeClearingANameClearsItsChecker()
        School.GradeTool()
        Dim k As New Kcode
        k.Show()
        ' Row 5 is subject code 6, which is read back below as Kname(6) and CKF(6). The name is
        ' set, then the checker, and then the name is emptied again before Close.
        k.Grid1(1, 5).Value = "古典探究"
        k.Grid1(4, 5).Value = "選択.chk"
        k.Grid1(1, 5).Value = ""
        k.Close()
        ' KamokuDataOpen reads the subject data again, so the asserts check what Kcode stored
        ' rather than what the form left in memory.
        KamokuDataOpen()
        Assert.Equal("", Kname(6))
        Assert.Equal("在籍.chk", CKF(6))     ' the default again, no stored checker
    End Sub

    ''' <summary>Khyoutei on a term (0-based) with 現代の国語 registered in its first slot through kSet.</summary>
    Private Shared Function OpenKhyoutei(a As Answer, term As Integer) As Khyoutei
        ' Flag carries the term into Khyoutei before Show. In these tests term 0 is read back from
        ' grade file 20 and term 1 from file 21.
        School.GradeTool()
        Flag = term
        Dim k As New Khyoutei
        k.Show()
        ' PickSubject answers the subject picker through the Answer a, and Button6 then registers
        ' the picked subject, so slot 1 holds 現代の国語.
        School.PickSubject(a, 1, "現代の国語")
        k.Button6.PerformClick()
        k.TabControl1.SelectedIndex = 1
        Return k
    End Function

    <Fact>
    Public Sub KhyouteiWritesGradeAndAbsencesToTheTerm()
        Using a As New Answer
            Dim k = OpenKhyoutei(a, 0)
            ' Field 665 of slot 1 holds 1, the code of 現代の国語 that kSet registered.
            Assert.Equal(1S, seisekiGet(20, 1, 665))
            Assert.Equal("青木　一郎", CStr(k.DataGridView1(2, 0).Value))
            ' Column 6 takes the absences and column 3 the grade. Both end up in one Short per
            ' student, as the asserts after Using show.
            k.DataGridView1(6, 0).Value = "3"
            k.DataGridView1(3, 0).Value = "8"
            ' "*" (RankMax + 1) indexed the 5-step table past its end
            k.DataGridView1(3, 1).Value = "*"
            k.TabControl1.SelectedIndex = 0
            k.TabControl1.SelectedIndex = 1                 ' shown again
            ' the "*" was shown as 11, and リスト印刷 counted it as 11
            Assert.Equal("*", CStr(k.DataGridView1(3, 1).Value))
            ' リスト印刷 opens SeisekiList. Its status counts only the one graded student, and its
            ' maximum is 8, so the "*" row is left out of both.
            k.ToolBarPrint.PerformClick()
            Dim l = CType(Application.OpenForms("SeisekiList"), SeisekiList)
            Assert.StartsWith(" *", CStr(l.Grid1(2, 1).Value))
            Assert.Equal({"人数=1", "最高=8"}, {l.ToolStripStatusLabel1.Text, l.ToolStripStatusLabel4.Text})
            l.Close()
            k.Close()
        End Using
        ' Grade and absences share one value, grade * 1000 + absences: 8 * 1000 + 3 = 8003 for
        ' record 1. Record 2's "*" is stored as (RankMax + 1) * 1000 with no absences.
        Assert.Equal(8003S, seisekiGet(20, 1, 1))
        Assert.Equal(CShort((RankMax + 1) * 1000), seisekiGet(20, 1, 2))
    End Sub

    <Fact>
    Public Sub KhyouteiSavesTheTermsAveragesWhenTheTermChanges()
        Dim slot As Integer
        Using a As New Answer
            Dim k = OpenKhyoutei(a, 1)
            slot = k.Grid0.NewRowIndex                  ' the slot kSet filled
            ' Index 1 shows the grades on the five-step scale, while the stored values stay on the
            ' RankMax scale.
            k.ToolStripComboBox3.SelectedIndex = 1      ' shown in five steps, kept in RankMax
            k.DataGridView1(3, 0).Value = "8"
            k.DataGridView1(3, 1).Value = "6"
            ' the term changed first, and the averages went to the new term
            k.ToolStripComboBox1.SelectedIndex = 0
            k.ToolStripComboBox3.SelectedIndex = 0
            k.Close()
        End Using
        ' Grades 8 and 6 average 7, which is kept as 70 in field 661 of term 1's file 21 at the
        ' subject's slot. This holds even though the term combo was moved to term 0 before Close.
        Assert.Equal({70S, 20S}, {seisekiGet(21, slot, 661), seisekiGet(21, slot, 663)})
    End Sub

    <Fact>
    Public Sub KhyouteiDeletesASubjectListedBeforeAnother()
        Using a As New Answer
            Dim k = OpenKhyoutei(a, 1)
            Dim slot = k.Grid0.NewRowIndex
            School.PickSubject(a, 1, "言語文化")
            School.Click(k.Button6)
            ' Row slot - 1 holds 現代の国語, which was registered first; row slot holds 言語文化, added
            ' after it.
            k.Grid0.CurrentCell = k.Grid0(0, slot - 1)
            School.Click(k.Button10)                    ' 科目削除 of 現代の国語
            ' the emptied slot stays listed, with no name: the list refused code 0's name, Nothing
            Assert.Equal({"", "言語文化"}, k.Grid0.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(0).Value)).Skip(slot - 1).Take(2))
            k.Close()
        End Using
    End Sub

    <Fact>
    Public Sub KhyouteiRefusesAGradeOffTheScale()
        Using a As New Answer
            Dim k = OpenKhyoutei(a, 1)
            k.DataGridView1(3, 2).Value = "8"
            ' RankMax + 2 lies past the star value RankMax + 1, so the form refuses it with the
            ' message that Answer records.
            k.DataGridView1(3, 2).Value = CStr(RankMax + 2)
            Assert.Contains("不適切な評価が入力されました！", a.Texts)
            k.Close()
        End Using
        ' Record 3 reads 0 after the refusal, so neither the refused value nor the 8 typed before
        ' it is stored.
        Assert.Equal(0S, seisekiGet(21, 1, 3))
    End Sub

    <Fact>
    Public Sub KousatestShowsTotalsAndWritesRanksWithTiesSharingARank()
        School.GradeTool()
        ' Scores takes the test, the slot and the subject code, then pairs of record and score:
        ' here test 1, slot 1 for code 1 and slot 2 for code 61.
        School.Scores(1, 1, 1, 1, 80, 2, 90, 3, 60, 51, 85, 52, 40)
        School.Scores(1, 2, 61, 1, 70, 2, 90, 3, 60, 51, 65, 52, 50)
        ' TestC picks the test that kousatest opens; it matches the first argument given to
        ' Scores.
        TestC = 1
        Using a As New Answer
            Dim k As New kousatest
            k.Show()
            Assert.Equal("青木　一郎", CStr(k.DataGridView1(1, 0).Value))
            ' Column 4 is the total over the test's subjects: record 1 has 80 + 70 = 150.
            Assert.Equal("150", Trim(CStr(k.DataGridView1(4, 0).Value)))
            ' TitleStr is shared between tools. Giving it another tool's title checks that 合計
            ' names its 順位表 after kousaList's own text.
            TitleStr = "mt1(マーク入力)"                     ' as マークテスト処理 left it
            ' 合計 writes the ranks by total. Ties share a rank and the next rank skips ahead: both
            ' totals of 150 get 2, and 120 gets 4, not 3.
            k.合計ToolStripMenuItem.PerformClick()
            ' the 順位表 carried the other tool's title
            Assert.Equal(k.kousaList.Text & "【順位表】", Application.OpenForms("SelectSeito").Text)
            k.Close()
        End Using
        ' totals 180, 150, 150, 120, 90
        Assert.Equal({1S, 2S, 2S, 4S, 5S}, {JuniGet(1, 2, 0), JuniGet(1, 1, 0), JuniGet(1, 51, 0), JuniGet(1, 3, 0), JuniGet(1, 52, 0)})
        Assert.Equal(5S, JuniGet(1, 1, 1))
    End Sub

    <Fact>
    Public Sub KousatestShowsATestOfOneSubject()
        School.GradeTool()
        ' A test with a single subject, code 1 in slot 1. Column 3 then shows the one score.
        School.Scores(6, 1, 1, 1, 75)
        TestC = 6
        Dim k As New kousatest
        k.Show()
        Assert.Equal("75", Trim(CStr(k.DataGridView1(3, 0).Value)))
        k.Close()
    End Sub

    <Fact>
    Public Sub KousatestWeighsTheSubjectWhoseWeightIsEditedPastAnEmptySlot()
        School.GradeTool()
        School.Scores(7, 1, 1, 1, 80)
        School.Scores(7, 3, 3, 1, 60)
        ' Setting field 670 of slot 2 to 0 leaves slot 2 empty, so the second row of Grid0 is slot
        ' 3.
        SeisekiWrite(7, 2, 670, 0)
        TestC = 7
        Dim k As New kousatest
        k.Show()
        DispCL(1).Checked = True
        ' A weight of 2 on slot 3 makes record 1's total 80 + 2 * 60 = 200, which is read before
        ' Close.
        k.Grid0(6, 1).Value = 2                         ' the second subject listed, slot 3
        Dim total = Trim(CStr(k.DataGridView1(4, 0).Value))
        k.Close()
        ' Slot 3's field 669 is set back to 100 once the total has been read, so the weight edited
        ' through Grid0 does not stay in the file.
        SeisekiWrite(7, 3, 669, 100)
        Assert.Equal("200", total)
    End Sub

    <Fact>
    Public Sub KousatestCopiesTheShownClassAndStudentUnderTheirTitles()
        School.GradeTool()
        School.Scores(1, 1, 1, 1, 80, 51, 85)
        TestC = 1
        TitleStr = "考査(クラス別) 1年１組"
        Dim k As New kousatest
        k.Show()
        ' DispCL(2) shows class 2, where record 51 has the 85. The first line of the copy must
        ' name 1年２組 even though TitleStr still names 1組.
        DispCL(2).Checked = True
        ' the copy took the title last printed
        k.ToolBarCopy.PerformClick()
        Assert.EndsWith("1年２組", Clipboard.GetText.Split({vbCrLf}, StringSplitOptions.None)(0))
        k.TabControl1.SelectedIndex = 2
        k.ComboBox6.SelectedIndex = 1
        k.BanTxt.Text = "1"
        k.ToolBarCopy.PerformClick()
        Assert.EndsWith("江川　三郎", Clipboard.GetText.Split({vbCrLf}, StringSplitOptions.None)(0))
        k.Close()
    End Sub

    <Fact>
    Public Sub KousatestPrintsNoSheetForAnEmptySeat()
        School.GradeTool()
        TestC = 1
        Dim pc As New Drawing.Printing.PreviewPrintController
        Using a As New Answer
            Dim k As New kousatest
            k.Show()
            k.TabControl1.SelectedIndex = 2
            k.ComboBox6.SelectedIndex = 1
            k.BanTxt.Text = "7"
            k.PrintDocument1.PrintController = pc
            ' Tick with 0 leaves no student ticked and then prints, so seat 7, which has no
            ' student, must yield no preview page.
            a.OnDialog("PrtOption") = Sub(f) School.Tick(CType(f, PrtOption), 0).Button1.PerformClick()
            ' the seat shown stayed marked though the dialog did not list it, and its empty sheet threw
            k.ToolBarPrint.PerformClick()
            k.Close()
        End Using
        Assert.Empty(pc.GetPreviewPageInfo())
    End Sub

    <Fact>
    Public Sub KousatestOffersNoRanksForTheShortTest()
        School.GradeTool()
        ' Test 19 offers no rank table, so its rank button is hidden once the form is shown.
        TestC = 19
        Dim k As New kousatest
        k.Show()
        Assert.False(k.ToolBarJun.Visible)
        k.Close()
    End Sub

    <Fact>
    Public Sub HyoukaListsTheTermsSubjectFindsTheStudentOverTheLimitAndShowsHisReport()
        School.GradeTool()
        ' File 22 is read for the third term. Record 51 (201) holds 3 * 1000 + 25 = 3025, that is
        ' grade 3 with 25 absences; record 52 holds grade 8 with none.
        School.Scores(22, 1, 1, 51, 3025, 52, 8000)
        Hflag = 0
        Dim h As New Hyouka
        h.Show()
        h.GakkiList.SelectedIndex = 2
        Assert.Equal("現代の国語", CStr(h.kGrid(1, 2).Value))
        Assert.Equal("○", CStr(h.kGrid(1, 3).Value))
        ' 10 weeks of a 2-credit subject: more than 20 / 4 absences is over (欠時処理 1/4)
        h.wGrid(3, 0).Value = "10"
        h.fComb.SelectedIndex = 2
        School.Click(h.Button1)
        Assert.Equal({201}, h.ListBox1.Items.Cast(Of Object).Select(Function(x) CInt(x)).ToArray)
        ' a double click on the student found shows his 通知票
        School.Raise(h.fGrid, "OnCellDoubleClick", New DataGridViewCellEventArgs(1, 1))
        Assert.Same(h.TabPage1, h.TabControl1.SelectedTab)
        Assert.Equal("江川　三郎", h.LinkLabel1.Text)
        Assert.Equal("3", CStr(h.sGrid(9, 0).Value))
        Assert.Equal("25", CStr(h.sGrid(10, 0).Value))
        h.Close()
    End Sub

    <Fact>
    Public Sub HyoukaRegistersTheWeeksAsTheNextStartReadsThem()
        School.GradeTool()
        Dim h As New Hyouka
        h.Show()
        ' Columns 1 and 3 are set and column 2 stays empty. The weeks read back hold the total
        ' first, 12 + 0 + 10 = 22, then each column.
        h.wGrid(1, 0).Value = "12"
        h.wGrid(3, 0).Value = "10"
        School.Click(h.Button13)
        h.Close()
        ' weeks is emptied before GetdefaultWeeks reads 週数.Dat. The file is deleted before the
        ' assert, so no later test reads these weeks.
        ReDim weeks(3, 3)
        MainWindow.Run("GetdefaultWeeks")
        IO.File.Delete(IKDrv & "週数.Dat")
        Assert.Equal({22, 12, 0, 10}, {weeks(1, 0), weeks(1, 1), weeks(1, 2), weeks(1, 3)})
    End Sub

    <Fact>
    Public Sub HyoukaStepsToThePreviousAndNextStudentAndPrintsStudentsOnly()
        School.GradeTool()
        Dim h As New Hyouka
        h.Show()
        h.TabControl1.SelectedTab = h.TabPage1
        h.ComboBox1.SelectedIndex = 0
        h.BanTxt.Text = "2"
        ' Button4 steps to the next student and Button3 to the previous one. Three steps back from
        ' 103 end at 101 and go no further.
        School.Click(h.Button4)
        Assert.Equal("上田　次郎", h.LinkLabel1.Text)
        School.Click(h.Button3)
        School.Click(h.Button3)
        School.Click(h.Button3)     ' 101 is the class's first: it stays
        Assert.Equal("青木　一郎", h.LinkLabel1.Text)
        h.ComboBox1.SelectedIndex = 1               ' the class alone changed: its 1番 shows
        Assert.Equal("江川　三郎", h.LinkLabel1.Text)
        ' >> went on into the class's empty seats, and the print dialog offered them
        h.BanTxt.Text = "2"
        School.Click(h.Button4)
        Assert.Equal("2", h.BanTxt.Text)
        Dim items As String() = Nothing
        Using a As New Answer
            a.OnDialog("PrtOption") = Sub(f)
                                          items = CType(f, PrtOption).CheckedListBox1.Items.Cast(Of String).ToArray
                                          f.Close()
                                      End Sub
            h.ToolBarPrint.PerformClick()
        End Using
        Assert.Contains(items, Function(i) i.EndsWith("小川　桃子"))
        Assert.DoesNotContain(items, Function(i) i.EndsWith("番 "))
        h.Close()
    End Sub

    <Fact>
    Public Sub HyoukaPrintsAfterAPreviewOfNobodyAndOpensEachPreviewOnItsFirstPage()
        School.GradeTool()
        Dim pc As New Drawing.Printing.PreviewPrintController
        Dim starts As New List(Of Integer)
        Dim h As New Hyouka
        h.Show()
        h.TabControl1.SelectedTab = h.TabPage1
        h.BanTxt.Text = "1"
        h.PrintDocument1.PrintController = pc
        Using a As New Answer
            ' n is passed to Tick for each pass. Only two of the three passes open a preview,
            ' which is why starts ends up with two values.
            For Each n In {0, 2, 1}                         ' students ticked for a preview
                a.OnDialog("PrtOption") = Sub(f) School.Tick(CType(f, PrtOption), n).Button2.PerformClick()
                a.OnDialog("PrintPreviewDialog1") = Sub(f)
                                                        ' The handler records the page the preview draws
                                                        ' first, then moves the preview to page 2 and closes
                                                        ' it. The next preview would start there if the
                                                        ' start page carried over.
                                                        Dim c = CType(f, PrintPreviewDialog).PrintPreviewControl
                                                        ' the page it draws first (Mono's StartPage reads 0 for a page past the end)
                                                        starts.Add(CInt(c.GetType.GetField("startPage", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(c)))
                                                        c.InvalidatePreview()
                                                        Application.DoEvents()
                                                        c.StartPage = 1         ' the user steps to page 2
                                                        f.Close()
                                                    End Sub
                h.ToolBarPrint.PerformClick()
                ' the program's loop goes idle: the preview shows
                Using f As New Form
                    Dim close As EventHandler = Sub(s, e) If Not Application.OpenForms.OfType(Of PrintPreviewDialog).Any(Function(d) d.Visible) Then f.Close()
                    AddHandler Application.Idle, close
                    f.ShowDialog()
                    RemoveHandler Application.Idle, close
                End Using
            Next
            a.OnDialog("PrtOption") = Sub(f) CType(f, PrtOption).Button1.PerformClick()
            ' This last print goes to pc, the controller set on PrintDocument1, and must give
            ' exactly one page, for student 101.
            h.ToolBarPrint.PerformClick()                  ' 印刷, 101
            h.Close()
        End Using
        ' a preview of nobody left the preview's PrintController on the document, and 印刷 sent nothing from
        ' then on; a preview opened on the page the last one was left at
        Assert.Equal({0, 0}, starts)
        Assert.Single(pc.GetPreviewPageInfo())
    End Sub

    <Fact>
    Public Sub HyoukaListsAStarGradeAsStarOutsideTheAverages()
        School.GradeTool()
        School.Scores(22, 1, 1, 1, 4000, 2, 4000, 3, 4000, 51, 4000, 52, (RankMax + 1) * 1000)
        Dim h As New Hyouka
        h.Show()
        h.GakkiList.SelectedIndex = 2
        h.TabControl1.SelectedTab = h.TabPage6
        h.ComboBox2.SelectedIndex = 1
        School.Click(h.Button9)                             ' 学年平均 too
        Dim g = h.seisekiGrid
        ' The averages over the four grades of 4 come to 4.0 for both the class and the year; the
        ' star is counted in neither.
        Dim col = g.Rows.Cast(Of DataGridViewRow).Skip(3).Select(Function(r) (CStr(r.Cells(0).Value), CStr(r.Cells(1).Value))).ToList
        h.Close()
        ' "*" (RankMax + 1) was shown as 11 and counted as 11 in both averages
        Assert.Equal({("2 小川　桃子", "*"), ("　クラス平均", "4.0"), ("　学年平均", "4.0")}, col.Skip(1))
    End Sub

    <Fact>
    Public Sub KyoukaTestRanksTwoTestsAndTransfersTheRanksToATermKeepingAbsences()
        School.GradeTool()
        ' Tests 2 and 3 carry subject 2, 言語文化. File 22 slot 2 gives record 1 five absences, which
        ' the transfer must keep.
        School.Scores(2, 1, 2, 1, 95, 2, 70, 3, 50, 51, 30, 52, 80)
        School.Scores(3, 1, 2, 1, 90, 2, 60, 3, 55, 51, 20, 52, 75)
        School.Scores(22, 2, 2, 1, 5)
        Using a As New Answer
            Dim k As New kyoukaTest
            k.Show()
            k.ComboBox1.SelectedIndex = 0
            Assert.Equal("言語文化", CStr(k.kGrid(1, 1).Value))
            School.Raise(k.kGrid, "OnCellClick", New DataGridViewCellEventArgs(1, 1))
            School.Raise(k.kGrid, "OnCellClick", New DataGridViewCellEventArgs(1, 2))
            School.Click(k.Button2)
            k.ComboBox2.SelectedIndex = 5
            ' CmbGakki index 2 aims at term file 22, where 言語文化 sits in slot 2, as Listkamoku
            ' shows. Button4 then transfers the ranks.
            k.CmbGakki.SelectedIndex = 2
            Assert.Equal("02 言語文化", k.Listkamoku.Text)
            School.Click(k.Button4)
            k.Close()
        End Using
        ' The transferred value is rank * 1000 + absences, so dividing by 1000 gives the rank and
        ' Mod 1000 gives the 5 absences kept.
        Dim rank = Function(r As Integer) seisekiGet(22, 2, r) \ 1000
        Assert.Equal(5S, seisekiGet(22, 2, 1) Mod 1000)
        Assert.All({1, 2, 3, 51, 52}, Sub(r) Assert.InRange(rank(r), 1, RankMax))
        ' totals 185, 155, 130, 105, 50: a higher total never gets a lower rank
        Dim ranks = {1, 52, 2, 3, 51}.Select(rank).ToArray
        ' The records are ordered by total, descending: 1 (185), 52 (155), 2 (130), 3 (105), 51
        ' (50). Their ranks may tie but must never rise, and the top must outrank the bottom.
        Assert.Equal(ranks.OrderByDescending(Function(x) x), ranks)
        Assert.True(ranks(0) > ranks(4))
    End Sub

    ''' <summary>kyoukaTest on 言語文化 of tests 2 and 3 (井上 absent from test 3), ranked at the sixth target average.</summary>
    Private Shared Function OpenKyoukaTest() As kyoukaTest
        School.GradeTool()
        School.Scores(2, 1, 2, 1, 95, 2, 70, 3, 50, 51, 30, 52, 80)
        ' A score of -2 marks record 2 (井上) as absent from test 3; the personal sheet shows this
        ' as 欠席.
        School.Scores(3, 1, 2, 1, 90, 2, -2, 3, 55, 51, 20, 52, 75)
        Dim k As New kyoukaTest
        k.Show()
        k.ComboBox1.SelectedIndex = 0
        School.Raise(k.kGrid, "OnCellClick", New DataGridViewCellEventArgs(1, 1))
        School.Raise(k.kGrid, "OnCellClick", New DataGridViewCellEventArgs(1, 2))
        School.Click(k.Button2)
        k.ComboBox2.SelectedIndex = 5
        Return k
    End Function

    <Fact>
    Public Sub KyoukaTestSavesItsCriteriaWhichTheListOffersAndReadsBack()
        Using a As New Answer
            Dim k = OpenKyoukaTest()
            Dim avg = k.ComboBox2.Text
            ' 77 is typed into the criteria grid, so the saved .ptn can be checked for it after
            ' loading.
            k.hGrid(2, 1).Value = "77"
            ' fileIO asks for the file name; 基準 gives 基準.ptn in the grade folder.
            a.OnDialog("fileIO") = Sub(f)
                                       CType(f, fileIO).TextBox1.Text = "基準"
                                       CType(f, fileIO).Button1.PerformClick()
                                   End Sub
            k.ToolBarSave.PerformClick()
            Assert.True(File.Exists(School.Grade & "基準.ptn"))
            ' The average is moved to index 0 first, so choosing 基準.ptn in BaseFileList must
            ' restore both the average and the 77.
            k.ComboBox2.SelectedIndex = 0
            k.BaseFileList.SelectedIndex = k.BaseFileList.Items.IndexOf("基準.ptn")
            Assert.Equal(avg, k.ComboBox2.Text)
            Assert.Equal("77", CStr(k.hGrid(2, 1).Value))
            k.Close()
        End Using
    End Sub

    <Fact>
    Public Sub KyoukaTestFindsStudentsByAveragePercentAndByAbsence()
        Dim k = OpenKyoukaTest()
        Dim names = Function() k.fGrid.Rows.Cast(Of DataGridViewRow).Select(Function(x) CStr(x.Cells(1).Value)).ToArray
        k.TabControl1.SelectedTab = k.TabPage5
        k.CmbFind.SelectedIndex = 0
        ' CmbFind index 0 searches by average percent between Jtxt1 and Jtxt2. Both ends are
        ' included: 92.5 and 70 are themselves listed.
        k.Jtxt1.Text = "70"
        k.Jtxt2.Text = "92.5"
        k.Button5.PerformClick()
        ' averages 92.5, 70 (test 2 alone), 52.5, 25, 77.5
        Assert.Equal({"青木　一郎", "井上　花子", "小川　桃子"}, names())
        ' Index 2 searches by absence, and only 井上 missed a test.
        k.CmbFind.SelectedIndex = 2
        k.Button5.PerformClick()
        Assert.Equal({"井上　花子"}, names())
        k.Close()
    End Sub

    <Fact>
    Public Sub KyoukaTestShowsThePersonalSheetAndStepsToTheNextStudent()
        Dim k = OpenKyoukaTest()
        k.TabControl1.SelectedTab = k.TabPage3
        k.ComboBox4.SelectedIndex = 0
        k.BanTxt.Text = "2"
        Assert.Equal("井上　花子", k.LinkLabel1.Text)
        ' 70 of 95, 80, 70, 50, 30 in test 2; absent from test 3
        Assert.Equal({"70", "3", "欠席"}, {CStr(k.sGrid(1, 0).Value), CStr(k.sGrid(4, 0).Value), CStr(k.sGrid(1, 1).Value)})
        ' UP steps to the next number, 103, whose third row is the overall result.
        k.UP.PerformClick()
        Assert.Equal("上田　次郎", k.LinkLabel1.Text)
        Assert.Equal("総合成績", CStr(k.sGrid(0, 2).Value))
        k.Close()
    End Sub

    <Fact>
    Public Sub KyoukaTestPrintsEachClassOnItsPageAfterEditingTheSubjects()
        Dim names As New List(Of String)
        Using a As New Answer
            Dim k = OpenKyoukaTest()
            ' Class 1 is shown before 科目編集 rebuilds the class buttons. Khyoutei opens modally and
            ' is closed at once.
            DispCL(1).Checked = True
            a.OnDialog("Khyoutei") = Sub(f) f.Close()
            School.Click(k.Button3)                     ' 科目編集 rebuilds the shared class buttons
            k.TabControl1.SelectedTab = k.TabPage2
            a.OnDialog("PrtOption") = Sub(f)
                                          Dim p = CType(f, PrtOption)
                                          p.CheckedListBox1.SetItemChecked(0, True)
                                          p.CheckedListBox1.SetItemChecked(1, True)
                                          p.Button1.PerformClick()
                                      End Sub
            k.PrintDocument1.PrintController = New Drawing.Printing.PreviewPrintController
            ' Each PrintPage adds the name in the grid's first row at that moment, so the list
            ' shows which class each page drew.
            AddHandler k.PrintDocument1.PrintPage, Sub(s, e) names.Add(CStr(k.DataGridView1(1, 0).Value))
            k.ToolBarPrint.PerformClick()
            k.Close()
        End Using
        ' the 2組 page held 1組's rows
        Assert.Equal({"青木　一郎", "江川　三郎"}, names)
    End Sub

    ''' <summary>マークテスト処理 with a new mark file of that name.</summary>
    Private Shared Function NewMarkFile(a As Answer, name As String) As marktest
        Dim m As New marktest
        m.Show()
        ' PickFile answers the file dialog with the name. ToolBarNew then makes the mark file,
        ' later found as name.crd.
        StudentTests.PickFile(a, name)
        m.ToolBarNew.PerformClick()
        Return m
    End Function

    <Fact>
    Public Sub MarktestGradesTheAnswersAndTransfersTheTotalsToATest()
        School.GradeTool()
        Using a As New Answer
            Dim m = NewMarkFile(a, "小テスト1")
            m.ComboBox1.SelectedIndex = 3
            For q = 1 To 3
                ' Row 0 of Grid0 holds the points per question and row 1 the right answers;
                ' question q sits in column 5 + q.
                m.Grid0(5 + q, 0).Value = "5"            ' 配点カード
                m.Grid0(5 + q, 1).Value = CStr(q)        ' 正解カード
                m.Grid1(5 + q, 1).Value = CStr(q)        ' 井上: all right
            Next
            ' 青木 answers 1, 2, 4 against 1, 2, 3: two right gives 10 points. 井上 has all three
            ' right, 15, and column 5 shows both totals.
            m.Grid1(6, 0).Value = "1" : m.Grid1(7, 0).Value = "2" : m.Grid1(8, 0).Value = "4"
            School.Click(m.Button1)
            Assert.Equal("10", CStr(m.Grid1(5, 0).Value))
            Assert.Equal("15", CStr(m.Grid1(5, 1).Value))
            ' The transfer aims at ２学期期末考査. PickSubject registers 現代の国語 with 15, and Button6 moves
            ' the totals.
            m.ComboBox6.SelectedIndex = 3                 ' ２学期期末考査
            m.KListBox.SelectedIndex = 0
            School.PickSubject(a, 1, "現代の国語", 15)
            School.Click(m.Button16)
            m.KListBox.SelectedIndex = 0
            School.Click(m.Button6)
            m.Close()
        End Using
        Assert.True(File.Exists(School.Grade & "小テスト1.crd"))
        ' Slot 1 of test 4 holds code 1 at 670. Records 1 and 2 get 10 and 15, record 3, with no
        ' answers, gets -1, and field 668 reads 150 from the 15 given.
        Assert.Equal(1S, seisekiGet(4, 1, 670))
        Assert.Equal({10S, 15S, -1S}, {seisekiGet(4, 1, 1), seisekiGet(4, 1, 2), seisekiGet(4, 1, 3)})
        Assert.Equal(150S, seisekiGet(4, 1, 668))
    End Sub

    <Fact>
    Public Sub MarktestCopiesATableUnderItsOwnTitle()
        School.GradeTool()
        ' TitleStr is left with another mark file's title; the copy must still start with mt2's
        ' own title.
        TitleStr = "mt1(個人票)"
        Using a As New Answer
            Dim m = NewMarkFile(a, "mt2")
            m.TabControl1.SelectedIndex = 1
            m.ToolBarCopy.PerformClick()
            m.Close()
        End Using
        Assert.StartsWith("mt2(マーク入力)" & vbCrLf, Clipboard.GetText)
    End Sub

    <Fact>
    Public Sub MarktestShowsItsStudentAgainAfterPrintingTheSheetsFromHim()
        School.GradeTool()
        Dim pc As New Drawing.Printing.PreviewPrintController
        Using a As New Answer
            Dim m = NewMarkFile(a, "mt3")
            m.TabControl1.SelectedIndex = 6
            m.ComboBox10.SelectedIndex = 0
            m.BanTxt.Text = "1"
            m.PrintDocument2.PrintController = pc
            a.OnDialog("PrtOption") = Sub(f) CType(f, PrtOption).Button1.PerformClick()
            ' Four students from 101 go into pc as a single page, and afterwards the form must
            ' show 101 again.
            m.ToolBarPrint.PerformClick()                 ' 4人 from 101
            ' the form was left on 201, the last sheet drawn, and the next print began there
            Assert.Equal("青木　一郎", m.LinkLabel1.Text)
            m.Close()
        End Using
        Assert.Single(pc.GetPreviewPageInfo())
    End Sub

    <Fact>
    Public Sub CorrCountsTheEnrolledStudentsOfTwoSubjectsByDefault()
        School.GradeTool()
        ' Test 5 has code 1 in slot 1 and code 61 in slot 2. Each student's second score is the
        ' first minus 10, so the correlation is exactly 1.
        School.Scores(5, 1, 1, 1, 80, 2, 60, 3, 40, 51, 20, 52, 100)
        School.Scores(5, 2, 61, 1, 70, 2, 50, 3, 30, 51, 10, 52, 90)
        Dim c As New corr
        c.Show()
        c.xKousa.SelectedIndex = 4
        c.yKousa.SelectedIndex = 4
        c.yKamoku.SelectedIndex = 1
        ' 在籍.chk.chk was opened, so no student was counted
        c.Button1.PerformClick()
        ' All five scored students are counted under the default checker.
        Assert.Equal("人数＝5", c.Label4.Text)
        Assert.Equal("相関係数＝1.000", c.Label3.Text)
        c.Close()
    End Sub

    <Fact>
    Public Sub TrsGtoKSavesTheTermAverageAndFullAttendanceIntoTheManagementFile()
        School.GradeTool()
        ' 110 has two grades in term 1 and no absence anywhere
        SeisekiWrite(20, 60, 10, 7000)
        SeisekiWrite(20, 61, 10, 9000)
        Using a As New Answer
            Dim t As New TrsGtoK
            t.Show()
            ' With CheckBox1 on, 110, who has no absences, gets kaikin "1" and a 皆勤 remark.
            t.CheckBox1.Checked = True
            t.Button1.PerformClick()
        End Using
        ' the records were written back as they had been read
        Assert.Equal(80S, School.Read(Of Seiseki)(School.Kanri & "FILE", 10).OneTeiki(5))
        Assert.Equal("1", School.Read(Of chousa)(School.Kanri & "ﾁﾖｳｻｼﾖ", 10).kaikin(0))
        Assert.StartsWith("皆勤", School.Read(Of ComDat4)(School.Kanri & "ｺﾒﾝﾄ4.DAT", 10).Bikou_AB(0))
    End Sub

    <Fact>
    Public Sub KHyoutei2ListsAClassAndSavesAnEditedGradeKeepingTheAbsences()
        School.GradeTool()
        ' 7003 is grade 7 with 3 absences for record 1; record 2 has grade 6 and no absences.
        School.Scores(22, 1, 1, 1, 7003, 2, 6000)
        Dim k As New kHyoutei2
        k.Show()
        k.ComboBox4.SelectedIndex = 0
        Assert.Equal("現代の国語", CStr(k.kGrid(1, 2).Value))
        ' Clicking the subject's cell and then Button4 lists the class; column 2 shows only the
        ' grade.
        School.Raise(k.kGrid, "OnCellContentClick", New DataGridViewCellEventArgs(1, 2))
        k.Button4.PerformClick()
        Assert.Equal("青木　一郎", CStr(k.DataGridView1(1, 0).Value))
        Assert.Equal("7", CStr(k.DataGridView1(2, 0).Value))
        ' Row 1 gets number 99, which has no student. The edit on row 0 must still save grade 9
        ' with the 3 absences kept, 9003.
        k.DataGridView1(0, 1).Value = "99"              ' a number with no student
        k.DataGridView1(2, 0).Value = "9"
        k.Close()
        Assert.Equal(9003S, seisekiGet(22, 1, 1))
    End Sub

End Class
