' Computes per-subject statistics from the loaded student records, ranks students, prints or
' copies the grid on the selected tab, and keeps the student-selection and grid controls in step.
' ReadData is the main data path: it calls pData for each student to fill Dat, keeps valid scores
' in Tensuu and in the per-subject totals, then fills Grid0, sGrid and AveGrid and writes rounded
' statistics through SeisekiWrite. The distribution handlers read Tensuu later, so they depend on
' ReadData having run. JunWrite ranks students on one column and writes the ranks plus summary
' values under five codes counting down from TJuniCode(TestC), the same codes JunDelete sets to
' -1. The print handlers keep PageCount and Flag in form-level state across PrintPage calls and
' reset both on the last page.
Partial Public Class kousatest
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' ReadData sizes nin, Ave, SD, max and min by this value and indexes them up to K_SU + 2, so
    ''' K_SU + 2 must not exceed it.
    ''' </summary>
    Const k_max As Integer = 63

    ''' <summary>
    ''' Prints the grid on the selected tab. Before each call to SheetPrt, the ColBold and RowBold
    ''' marks for that grid are set.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim ck As Integer
        ck = TabControl1.SelectedIndex

        Select Case ck
            Case 0
                ColBold(2) = 1
                ColBold(K_SU + 2) = 1
                ColBold(K_SU + 6) = 1
                RowBoldSet(0)

                Select Case SelectClass
                    Case 0
                    Case Is > 0
                        Dim CN As Integer
                        Dim RN As Integer

                        ' CN is the row count before the two rows are added, so the new rows sit
                        ' at CN and CN + 1. With 40 student rows, AveGrid rows 0 and 1 are copied
                        ' into rows 40 and 41, and row 40 is marked bold.
                        CN = DataGridView1.Rows.Count
                        RowBold(CN) = 1
                        DataGridView1.Rows.Add()
                        DataGridView1.Rows.Add()
                        '選択した複数クラスの空行に平均を表示
                        For RN = 1 To 2
                            ' AveGrid and DataGridView1 share column positions, so each AveGrid
                            ' column is copied into the column with the same index.
                            For CC = 1 To AveGrid.Columns.Count
                                DataGridView1.Item((CC - 1), CN + RN - 1).Value = AveGrid.Item((CC - 1), RN - 1).Value
                            Next
                        Next
                End Select

                SheetPrt(DataGridView1, sender, e)
                ' The two average rows exist only for printing. They are removed after SheetPrt so
                ' the on-screen grid again holds only student rows, and this happens under the
                ' same SelectClass > 0 condition that added them.
                If SelectClass > 0 Then
                    DataGridView1.Rows.RemoveAt(DataGridView1.Rows.Count - 1)
                    DataGridView1.Rows.RemoveAt(DataGridView1.Rows.Count - 1)
                End If
            Case 1
                ColBold(2) = 1
                ColBold(K_SU + 2) = 1
                ColBold(K_SU + 6) = 1
                RowBoldSet(0)

                SheetPrt(fGrid, sender, e)
            Case 2
                ColBold(1) = 1
                ColBold(3) = 1
                RowBold((sGrid.Rows.Count - 1)) = 1
                ' Gprint takes the CmbGR choice only for this print call and is set back to 0
                ' afterwards. Flag is set to the index of the last sGrid row.
                Gprint = CmbGR.SelectedIndex
                Flag = sGrid.Rows.Count - 1
                SheetPrt(sGrid, sender, e)
                Gprint = 0
            Case 3
                ColBold(2) = 1
                RowBoldSet(0)

                SheetPrt(Grid0, sender, e)
        End Select

    End Sub
    ''' <summary>
    ''' Reloads every student into Tensuu and rebuilds the per-subject count, sum and sum of
    ''' squares. Only students with both Bangou and cck above zero are read through pData. A score
    ''' counts only if it lies between 0 and Hai for its row, so out-of-range and missing scores
    ''' leave Tensuu at -1 and do not affect any statistic.
    ''' </summary>
    Sub ReadData()
        Dim cn, rn As Integer

        SplashScreen1.Show()
        SplashScreen1.ProgressBar1.Visible = True
        Application.DoEvents()
        ReDim Tensuu(K_SU + 10, MaxNinzu)
        ReDim nin(k_max)
        ReDim Ave(k_max)
        ReDim SD(k_max)
        ReDim max(k_max)
        ReDim min(k_max)

        ' max starts at -999 and min at 999, so the first valid score replaces both. A subject
        ' with no valid score keeps these values, but its statistics are not displayed because nin
        ' stays 0.
        For rn = 1 To k_max
            max(rn) = -999
            min(rn) = 999
        Next
        SplashScreen1.ProgressBar1.Visible = True
        For cn = 1 To MaxNinzu
            ' The progress value is the percentage of students scanned. For example, student 50 of
            ' 200 gives 25.
            SplashScreen1.ProgressBar1.Value = CInt(cn / MaxNinzu * 100)
            SplashScreen1.ProgressBar1.PerformStep()
            For rn = 1 To K_SU + 2
                ' Rows 1 to K_SU + 2 are set to -1 first, so students who are skipped, or who have
                ' an out-of-range score, read as missing to later users of Tensuu.
                Tensuu(rn, cn) = -1
            Next
            If Bangou(cn) > 0 And cck(cn) > 0 Then
                pData(cn)
                For rn = 1 To K_SU + 2
                    If Dat(rn) >= 0 And Dat(rn) <= Hai(rn) Then
                        Tensuu(rn, cn) = Dat(rn)
                        nin(rn) = nin(rn) + 1
                        Ave(rn) = Ave(rn) + Dat(rn)
                        SD(rn) = SD(rn) + Dat(rn) * Dat(rn)
                        If max(rn) < Dat(rn) Then max(rn) = Dat(rn)
                        If min(rn) > Dat(rn) Then min(rn) = Dat(rn)
                    End If
                Next
            End If
        Next

        ' Grids are filled only for subjects that have at least one valid score. SD is the
        ' population deviation, computed as sqrt(sum of squares / n - mean²). For example, scores
        ' 60 and 80 give a mean of 70 and a sum of squares of 10000, so 5000 - 4900 = 100 and SD =
        ' 10.
        For rn = 1 To K_SU
            If nin(rn) > 0 Then
                Ave(rn) = Ave(rn) / nin(rn)
                SD(rn) = Math.Sqrt((SD(rn) / nin(rn) - (Ave(rn) * Ave(rn))))
                Grid0.Item(1, rn - 1).Value = nin(rn)
                Grid0.Item(2, rn - 1).Value = Format(Ave(rn), "0.0")
                Grid0.Item(3, rn - 1).Value = max(rn)
                Grid0.Item(4, rn - 1).Value = min(rn)
                Grid0.Item(5, rn - 1).Value = Hai(rn)
                Grid0.Item(6, rn - 1).Value = WK(rn) / 100
                sGrid.Item(5, rn - 1).Value = nin(rn)
                sGrid.Item(6, rn - 1).Value = Format(Ave(rn), "0.0")
                sGrid.Item(7, rn - 1).Value = max(rn)
                sGrid.Item(8, rn - 1).Value = min(rn)
                sGrid.Item(9, rn - 1).Value = SD(rn)
                sGrid.Item(10, rn - 1).Value = Hai(rn)
                ' AveGrid row 1 shows the real subject mean when ComboBox3 is 0 and a fixed "50.0"
                ' when it is 1. Column rn + 1 is that subject's column in AveGrid.
                Select Case ComboBox3.SelectedIndex
                    Case 0
                        AveGrid.Item(rn + 1, 1).Value = Format(Ave(rn), "0.0")
                    Case 1
                        AveGrid.Item(rn + 1, 1).Value = "50.0"
                End Select
            End If
        Next

        '合計の平均
        If nin(K_SU + 2) > 0 Then
            ' The total row K_SU + 2 gets a mean and an SD in the same way. Only its mean is
            ' shown, in AveGrid column K_SU + 3.
            Ave(K_SU + 2) = Ave(K_SU + 2) / nin(K_SU + 2)
            SD(K_SU + 2) = Math.Sqrt((SD(K_SU + 2) / nin(K_SU + 2) - (Ave(K_SU + 2) * Ave(K_SU + 2))))
            AveGrid.Item(K_SU + 3, 1).Value = Format(Ave(K_SU + 2), "0.0")
        End If

        SplashScreen1.ProgressBar1.Visible = False
        For rn = 1 To K_SU
            ' Only cases 662, 664, 665, 666 and 667 write anything; 663 matches no case. Each
            ' value is stored multiplied by 10. The mean and SD are rounded half up, so a mean of
            ' 72.34 becomes Int(723.4 + 0.5) = 723.
            For cn = 662 To 667
                Select Case cn
                    Case 662
                        SeisekiWrite(TestC, KC(rn), cn, nin(rn) * 10)
                    Case 664
                        SeisekiWrite(TestC, KC(rn), cn, Int((SD(rn) * 10) + 0.5))
                    Case 665
                        SeisekiWrite(TestC, KC(rn), cn, Int((Ave(rn) * 10) + 0.5))
                    Case 666
                        SeisekiWrite(TestC, KC(rn), cn, max(rn) * 10)
                    Case 667
                        SeisekiWrite(TestC, KC(rn), cn, min(rn) * 10)
                End Select
            Next
        Next
        ' Dispose, not Close: Mono ignores Close of another form while this modal form is active.
        SplashScreen1.Dispose()
    End Sub

    ''' <summary>
    ''' Builds the all-subject distribution. After JbunpuGet runs, each valid score is rescaled to a
    ''' percentage of Hai and written over Tensuu rows 1 to K_SU. Scores that are invalid keep the
    ''' value ReadData left. Subject names, trstani, Flag, Haiten and TitleStr are set before
    ''' allBunpu is shown.
    ''' </summary>
    Private Sub ToolStripButton4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolBarAllBunpu.Click
        Dim cn, rn As Integer

        JbunpuGet()
        ProgressBar1.Visible = True
        For cn = 1 To MaxNinzu
            ProgressBar1.Value = CInt(cn / MaxNinzu * 100)
            ProgressBar1.PerformStep()
            If Bangou(cn) > 0 And cck(cn) > 0 Then
                pData(cn)
                For rn = 1 To K_SU
                    ' CInt rounds to the nearest even number at .5. For example, 33 out of 40
                    ' gives 82.5, which becomes 82.
                    If Dat(rn) >= 0 And Dat(rn) <= Hai(rn) Then Tensuu(rn, cn) = CInt(Dat(rn) / Hai(rn) * 100)
                Next
            End If
        Next
        For rn = 1 To K_SU
            Dumy(rn) = KamokuName(rn)
            trstani(rn) = Tani(KKC(rn))
        Next
        Flag = K_SU
        Haiten = 100

        ' The file name is added to the title unless Button3 shows "在籍.chk". The comparison is
        ' made in lower case.
        If LCase(Button3.Text) = "在籍.chk" Then
            TitleStr = kousaList.Text + "全科目分布表"
        Else
            TitleStr = kousaList.Text + "全科目分布表(" & IkFilename & ")"
        End If
        ProgressBar1.Visible = False
        allBunpu.Show()

    End Sub

    ''' <summary>
    ''' Copies each student's total-row value (Tensuu row K_SU + 2) into Tokuten. Students who were
    ''' not loaded, or whose total is negative, get -1. Then the distribution dialog is shown
    ''' modally on a 100-point scale.
    ''' </summary>
    Private Sub ToolStripButton3_Click_1(ByVal sender As Object, ByVal e As EventArgs) Handles ToolBarBunpu.Click
        Dim cn As Integer

        DataType = 1
        Haiten = 100
        For cn = 1 To MaxNinzu
            Tokuten(cn) = -1
            If Tensuu(K_SU + 2, cn) >= 0 And Bangou(cn) > 0 And cck(cn) > 0 Then
                Tokuten(cn) = Tensuu(K_SU + 2, cn)
            End If
        Next
        If LCase(Button3.Text) = "在籍.chk" Then
            TitleStr = kousaList.Text + "(平均％分布)"
        Else
            TitleStr = kousaList.Text + "(平均％分布)[" & IkFilename & "]"
        End If
        bunpu.ShowDialog()

    End Sub


    ''' <summary>
    ''' Each menu item passes a DataGridView1 column index. JunWrite uses it as the header for the
    ''' prompt and reads the score from Dat at one index lower.
    ''' </summary>
    Private Sub 合計ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 合計ToolStripMenuItem.Click
        JunWrite(K_SU + 2)
    End Sub

    Private Sub 平均ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 平均ToolStripMenuItem.Click
        JunWrite(K_SU + 3)
    End Sub

    Private Sub 偏差値ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 偏差値ToolStripMenuItem.Click
        JunWrite(K_SU + 5)
    End Sub

    ''' <summary>
    ''' Ranks every loaded student on one score after a Yes/No confirmation. Old ranks are cleared
    ''' first. Qualifying students are collected into SelectSeito.Grid1 and sorted from highest to
    ''' lowest score. Each student's rank is written along with the count, the mean and the maximum
    ''' and minimum score of the group.
    ''' </summary>
    Private Sub JunWrite(ByVal xx As Integer)
        Dim rtn As Integer
        Dim cn As Integer, rn As Integer
        Dim yscore As Single
        Dim sss As Single
        Dim kon As Integer
        Dim aveScore As Single
        Dim dd As Integer
        Dim jun As Integer
        Dim ss As Single
        Dim max As Single
        Dim min As Single

        rtn = MessageBox.Show("「" & DataGridView1.Columns(xx).HeaderText & "」で、順位を付けて、ファイルに書き込みます", kousaList.Text & "/順位の算出", MessageBoxButtons.YesNo)
        If rtn = DialogResult.No Then
            Exit Sub
        End If

        ' Clearing runs before the scan, so a student who no longer qualifies ends up with -1 in
        ' all five codes instead of keeping an old rank.
        JunDelete()
        kon = 0
        ss = 0
        max = 0
        ' max starts at 0 and min at 999. Because only scores of 0 or more are taken, the first
        ' included score sets min and any positive score raises max.
        min = 999

        SelectSeito.Close()
        ProgressBar1.Visible = True
        For cn = 1 To MaxNinzu
            ProgressBar1.Value = CInt(cn / MaxNinzu * 100)
            ProgressBar1.PerformStep()
            If Bangou(cn) > 0 And cck(cn) > 0 Then
                pData(cn)
                sss = Dat(xx - 1)
                ' A student is included only if the ranked value is not negative and Dat(K_SU +
                ' 10) is below zero.
                If sss >= 0 And Dat(K_SU + 10) < 0 Then
                    SelectSeito.Grid1.Rows.Add(Str(cn), trsStrClass(Bangou(cn)), Namae(cn), sss)
                    kon += 1
                    ss = ss + sss
                    If sss > max Then max = sss
                    If sss < min Then min = sss
                End If
            End If
        Next
        ProgressBar1.Visible = False

        ' With no qualifying student the method stops here, after the old ranks have already been
        ' cleared.
        If kon = 0 Then
            MessageBox.Show("データがありません。確認をして下さい", kousaList.Text & "/順位の算出")
            Exit Sub
        End If

        aveScore = ss / kon
        SelectSeito.Grid1.Columns(0).HeaderText = "順位"
        SelectSeito.Grid1.Sort(SelectSeito.Grid1.Columns(3), System.ComponentModel.ListSortDirection.Descending)
        SelectSeito.Grid1.Columns(0).Visible = True                   'まず表示しないと、行番号が付かない
        SelectSeito.findsu.Text = "/" & SelectSeito.Grid1.Rows.Count & "人"
        TitleStr = kousaList.Text
        SelectSeito.Text = TitleStr & "【順位表】"
        ' The rank is jun - dd, where jun counts rows and dd counts how many earlier rows in a row
        ' share this row's score. Scores 90, 85, 85 and 80 give ranks 1, 2, 2 and 4. The last row
        ' is compared with -1, which never equals an included score.
        jun = 1
        dd = 0
        For rn = 1 To SelectSeito.Grid1.Rows.Count
            SelectSeito.Grid1.Item(0, rn - 1).Value = jun - dd
            ' Column 0 was just overwritten with the rank, so the student index is rebuilt from
            ' the class string in column 1 through trsClassOrg and RecConv.
            Tempstr = SelectSeito.Grid1.Item(1, rn - 1).Value
            zx = trsClassOrg(Tempstr)
            cn = RecConv(zx, Gakunen - 1)
            SeisekiWrite(TestC, TJuniCode(TestC), cn, jun - dd)

            yscore = SelectSeito.Grid1.Item(3, rn - 1).Value
            If rn = SelectSeito.Grid1.Rows.Count Then
                sss = -1
            Else
                sss = SelectSeito.Grid1.Item(3, rn).Value
            End If
            jun += 1
            If yscore <> sss Then
                dd = 0
            Else
                dd = dd + 1
            End If
            ' Every ranked student gets the same count, and the same mean, maximum and minimum
            ' each multiplied by 10. These go under the four codes below the rank code.
            SeisekiWrite(TestC, TJuniCode(TestC) - 1, cn, kon)
            SeisekiWrite(TestC, TJuniCode(TestC) - 2, cn, aveScore * 10)
            SeisekiWrite(TestC, TJuniCode(TestC) - 3, cn, max * 10)
            SeisekiWrite(TestC, TJuniCode(TestC) - 4, cn, min * 10)
        Next

        TabControl1.SelectedIndex = 0
        ClassDisp(SelectClass)
        SelectSeito.Show()
    End Sub


    ''' <summary>
    ''' The student key is (class index + 1) * 100 plus the typed number, so class index 2 with "15"
    ''' gives 315. Keys outside 101 to ClassMax * 100 + 99 are ignored. Keys inside that range but
    ''' outside minNo to maxNo show a message and reset the box to minNo Mod 100, which fires this
    ''' handler again.
    ''' </summary>
    Private Sub BanTxt_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BanTxt.TextChanged
        Dim bb As Integer
        bb = (ComboBox6.SelectedIndex + 1) * 100 + ikInt(BanTxt.Text)
        If bb >= 101 And bb <= ClassMax * 100 + 99 Then
            If bb >= minNo And bb <= maxNo Then
                KojinDisp()
            Else
                MessageBox.Show("この生徒を指定する権限がありません", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                BanTxt.Text = minNo Mod 100
            End If
        End If
    End Sub

    Private Sub CheckBox11_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox11.CheckedChanged
        ClassDisp(SelectClass)
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ClassSeito(BanTxt.Text, 3, Location.X + Me.Width, Me.Top)
    End Sub

    Private Sub CheckBox12_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox12.CheckedChanged
        KdispOK()
    End Sub


    '個票
    Private Sub PrintDocument2_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument2.PrintPage
        ' Each PrintPage call prints dep student sheets stacked down the page. For each entry,
        ' prSeitoStr(Flag) is split into a class number (all but the last two characters) and a
        ' two-digit student number. For example, "315" selects combo index 2 and number "15".
        ' Setting ComboBox6 and BanTxt runs KojinDisp through their change handlers before
        ' KojinSheet draws sGrid.
        Dim rr As Integer
        Dim Lr As Integer
        Dim DStr As String
        Dim sp, dep As Integer

        dep = ComboBox2.SelectedIndex + 1
        ' Number of pages is prCount / dep rounded up, and at least one. With 7 sheets at 2 per
        ' page, pages 1-3 print six sheets and page 4 prints the last one. The Flag check stops
        ' the loop once the list runs out.
        sp = Math.Max(1, CInt(Int((prCount + dep - 1) / dep)))
        Lr = UpMerge - tm
        PageCount += 1
        Select Case PageCount
            Case Is < sp
                For jj = 1 To dep
                    Flag += 1
                    DStr = prSeitoStr(Flag)
                    rr = ikInt(Microsoft.VisualBasic.Left(DStr, Len(DStr) - 2))
                    ComboBox6.SelectedIndex = rr - 1
                    BanTxt.Text = Microsoft.VisualBasic.Right(DStr, 2)
                    RowBold(sGrid.Rows.Count) = 1
                    KojinSheet(TitleStr + ComboBox6.Text + BanTxt.Text + "番" + " " + LinkLabel1.Text, sGrid, Lr, e)
                    ' Each sheet starts one dep-th of the bottom margin position lower than the
                    ' previous one.
                    Lr += CInt(e.MarginBounds.Bottom / dep)
                Next
                e.HasMorePages = True
            ' On the last page only entries up to prCount are printed. PageCount and Flag are then
            ' reset so the next print job starts from the first entry.
            Case sp
                For jj = 1 To dep
                    Flag += 1
                    If Flag <= prCount Then
                        DStr = prSeitoStr(Flag)
                        rr = ikInt(Microsoft.VisualBasic.Left(DStr, Len(DStr) - 2))
                        ComboBox6.SelectedIndex = rr - 1
                        BanTxt.Text = Microsoft.VisualBasic.Right(DStr, 2)
                        RowBold(sGrid.Rows.Count) = 1
                        KojinSheet(TitleStr + ComboBox6.Text + BanTxt.Text + "番" + " " + LinkLabel1.Text, sGrid, Lr, e)
                        Lr += CInt(e.MarginBounds.Bottom / dep)
                    End If
                Next
                e.HasMorePages = False
                PageCount = 0
                Flag = 0
        End Select
    End Sub


    ''' <summary>
    ''' Sets the rank code and the four summary codes below it to -1 for every loaded student.
    ''' JunWrite writes the same five codes.
    ''' </summary>
    Private Sub JunDelete()
        Dim cn As Integer

        For cn = 1 To MaxNinzu
            If Bangou(cn) > 0 And cck(cn) > 0 Then
                SeisekiWrite(TestC, TJuniCode(TestC) - 0, cn, -1)
                SeisekiWrite(TestC, TJuniCode(TestC) - 1, cn, -1)
                SeisekiWrite(TestC, TJuniCode(TestC) - 2, cn, -1)
                SeisekiWrite(TestC, TJuniCode(TestC) - 3, cn, -1)
                SeisekiWrite(TestC, TJuniCode(TestC) - 4, cn, -1)
            End If
        Next
    End Sub

    Private Sub 順位の削除ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 順位の削除ToolStripMenuItem.Click
        Dim rtn As Integer

        rtn = MessageBox.Show("順位を削除します", kousaList.Text & "/順位の削除", MessageBoxButtons.YesNo)
        If rtn = DialogResult.No Then
            Exit Sub
        End If

        JunDelete()
        TabControl1.SelectedIndex = 0
        ClassDisp(SelectClass)
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        FindIT()
    End Sub

    ''' <summary>
    ''' Opens the individual tab for the row that was double-clicked. trsClassOrg turns the class
    ''' string into class * 100 + number, so 315 selects combo index 2, and the last two characters
    ''' become the number.
    ''' </summary>
    Private Sub fGrid_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles fGrid.DoubleClick
        Dim classStr As String
        classStr = fGrid.Item(0, fGrid.CurrentCell.RowIndex).Value
        TabControl1.SelectedIndex = 2
        ComboBox6.SelectedIndex = trsClassOrg(classStr) \ 100 - 1
        BanTxt.Text = Microsoft.VisualBasic.Right(classStr, 2)
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolBarCopy.Click
        Dim ck As Integer
        ck = TabControl1.SelectedIndex
        ' 表題は印刷と同じ（TitleStr は最後の印刷のまま残っている）
        TitleStr = kousaList.Text & "(" & TabControl1.SelectedTab.Text & ")" & CmbFind.Text & "/" & ComboBox1.Text
        ' Tabs 0 and 2 replace the default title above with their own wording. Tabs 1 and 3 keep
        ' it.
        Select Case ck
            Case 0
                TitleStr = kousaList.Text & "(" & TabControl1.SelectedTab.Text & ") " & Gakunen & "年" & DispCL(SelectClass).Text
                CopySheet(DataGridView1)
            Case 1
                CopySheet(fGrid)
            Case 2
                TitleStr = "【" & kousaList.Text & "】成績個人票 " & ComboBox6.Text & BanTxt.Text & "番 " & LinkLabel1.Text
                CopySheet(sGrid)
            Case 3
                CopySheet(Grid0)
        End Select
    End Sub

    Private Sub CmbGR_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CmbGR.SelectedIndexChanged
        ' Setting SelectedIndex on an empty ComboBox throws, so the handler returns until the list
        ' is filled.
        If ComboBox2.Items.Count = 0 Then Exit Sub

        ' ComboBox2 gives the number of sheets per page (index + 1). Choosing a CmbGR option other
        ' than 0 forces one sheet per page and locks the box. Choosing 0 unlocks it and restores
        ' three sheets per page.
        If CmbGR.SelectedIndex > 0 Then
            ComboBox2.SelectedIndex = 0
        Else
            ComboBox2.SelectedIndex = 2 'デフォルトで設定
        End If
        ComboBox2.Enabled = CmbGR.SelectedIndex = 0
    End Sub

    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBox3.SelectedIndexChanged
        ClassDisp(SelectClass)
    End Sub

    Private Sub DataGridView1_Scroll(ByVal sender As Object, ByVal e As ScrollEventArgs) Handles DataGridView1.Scroll
        Dim zz As Integer
        zz = DataGridView1.FirstDisplayedScrollingColumnIndex
        ' A hidden column cannot be made the first displayed column, so AveGrid follows only when
        ' that column is visible there.
        If AveGrid.Columns(zz).Visible Then
            AveGrid.FirstDisplayedScrollingColumnIndex = zz
        End If
    End Sub

    Private Sub AveGrid_Scroll(ByVal sender As Object, ByVal e As ScrollEventArgs) Handles AveGrid.Scroll
        Dim zz As Integer
        zz = AveGrid.FirstDisplayedScrollingColumnIndex
        DataGridView1.FirstDisplayedScrollingColumnIndex = zz
    End Sub

    ''' <summary>
    ''' Follows the same key and range rules as BanTxt. The reset value here is the last two digits
    ''' of minNo as text, so 305 gives "05".
    ''' </summary>
    Private Sub BanTxt2_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BanTxt2.TextChanged
        Dim bb As Integer
        bb = (ComboBox7.SelectedIndex + 1) * 100 + ikInt(BanTxt2.Text)
        If bb >= 101 And bb <= ClassMax * 100 + 99 Then
            If bb >= minNo And bb <= maxNo Then
                KojinDisp2()
            Else
                MessageBox.Show("この生徒を指定する権限がありません", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                BanTxt2.Text = Microsoft.VisualBasic.Right(minNo, 2)
            End If
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button4.Click
        NextSeito(BanTxt2, ComboBox7.SelectedIndex + 1)
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.Click
        BackSeito(BanTxt2, ComboBox7.SelectedIndex + 1)
    End Sub


    ''' <summary>
    ''' Works like the PrintDocument2 handler but for the second individual view. It drives
    ''' ComboBox7 and BanTxt2 so that their handlers run KojinDisp2 before ListGrid is drawn.
    ''' </summary>
    Private Sub PrintDocument3_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument3.PrintPage
        Dim rr As Integer
        Dim Lr As Integer
        Dim DStr As String
        Dim sp, dep As Integer

        dep = ComboBox5.SelectedIndex + 1
        sp = Math.Max(1, CInt(Int((prCount + dep - 1) / dep)))
        Lr = UpMerge - tm
        PageCount += 1
        Select Case PageCount
            Case Is < sp
                For jj = 1 To dep
                    Flag += 1
                    DStr = prSeitoStr(Flag)
                    ' Empty entries are skipped.
                    If DStr <> "" Then
                        rr = ikInt(Microsoft.VisualBasic.Left(DStr, Len(DStr) - 2))
                        ComboBox7.SelectedIndex = rr - 1
                        BanTxt2.Text = Microsoft.VisualBasic.Right(DStr, 2)
                        RowBold(ListGrid.Rows.Count) = 1
                        KojinSheet(TitleStr + ComboBox7.Text + BanTxt2.Text + "番" + " " + LinkLabel2.Text, ListGrid, Lr, e)
                        Lr += CInt(e.MarginBounds.Bottom / dep)
                    End If
                Next
                e.HasMorePages = True
            Case sp
                For jj = 1 To dep
                    Flag += 1
                    ' On the last page an entry is printed only if it lies within prCount and is
                    ' not empty.
                    If Flag <= prCount AndAlso prSeitoStr(Flag) <> "" Then
                        DStr = prSeitoStr(Flag)
                        rr = ikInt(Microsoft.VisualBasic.Left(DStr, Len(DStr) - 2))
                        ComboBox7.SelectedIndex = rr - 1
                        BanTxt2.Text = Microsoft.VisualBasic.Right(DStr, 2)
                        RowBold(ListGrid.Rows.Count) = 1
                        KojinSheet(TitleStr + ComboBox7.Text + BanTxt2.Text + "番" + " " + LinkLabel2.Text, ListGrid, Lr, e)
                        Lr += CInt(e.MarginBounds.Bottom / dep)
                    End If
                Next
                e.HasMorePages = False
                PageCount = 0
                Flag = 0
        End Select
    End Sub

    Private Sub CheckBox10_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox10.CheckedChanged
        KojinDisp2()
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        ClassSeito(BanTxt2.Text, 9, Location.X + Me.Width, Me.Top)
    End Sub


    Private Sub ComboBox4_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBox4.SelectedIndexChanged
        ' ComboBox5 sets the sheets per page for the PrintDocument3 handler. It can be changed
        ' only when ComboBox4 is 1. When ComboBox4 is 0 it is set to ClassMax - 1, which gives
        ' ClassMax sheets per page.
        ComboBox5.Enabled = ComboBox4.SelectedIndex = 1
        If ComboBox4.SelectedIndex = 0 Then
            ComboBox5.SelectedIndex = ClassMax - 1
        End If
    End Sub

    Private Sub CheckBox9_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox9.CheckedChanged
        KojinDisp()
    End Sub

    Private Sub ComboBox6_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBox6.SelectedIndexChanged
        KojinDisp()
    End Sub

    Private Sub ComboBox7_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBox7.SelectedIndexChanged
        KojinDisp2()
    End Sub

    Private Sub ComboBox8_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBox8.SelectedIndexChanged
        KojinDisp()
    End Sub

    Private Sub CheckBox13_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox13.CheckedChanged
        ' The column is shown or hidden in all three grids at once, so they keep the same visible
        ' columns and the scroll handlers can match column indexes.
        DataGridView1.Columns(K_SU + 5).Visible = CheckBox13.Checked
        fGrid.Columns(K_SU + 5).Visible = CheckBox13.Checked
        AveGrid.Columns(K_SU + 5).Visible = CheckBox13.Checked
    End Sub


    Private Sub CheckBox14_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox14.CheckedChanged
        KojinDisp()
    End Sub

    Private Sub ComboBox9_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBox9.SelectedIndexChanged
        ' The chosen paper index is kept in KohyoPrtSize and saved to the ini file so the choice
        ' persists.
        KohyoPrtSize = ComboBox9.SelectedIndex
        IniFileWrite("成績個票", "用紙", CStr(KohyoPrtSize), iniFile)
    End Sub
End Class
