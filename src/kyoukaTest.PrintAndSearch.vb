Partial Public Class kyoukaTest
    Inherits System.Windows.Forms.Form

    Private Sub ToolBarSave_Click(sender As Object, e As EventArgs) Handles ToolBarSave.Click
        BaseSave()
        FileDisp()
    End Sub

    ''' <summary>タブごとの表：処理科目情報、評価の算出、クラス別成績表、検索、成績個人票</summary>
    Private Function TabGrid() As DataGridView
        ' The array order has to match the tab order: tab index 0 to 4 picks the grid shown on
        ' that tab.
        Return {Grid1, hGrid, DataGridView1, fGrid, sGrid}(TabControl1.SelectedIndex)
    End Function

    Private Sub ToolBarCopy_Click(sender As Object, e As EventArgs) Handles ToolBarCopy.Click
        ' The title combines the form caption with the caption of the current tab.
        TitleStr = Text & "(" & TabControl1.SelectedTab.Text & ")"
        CopySheet(TabGrid())
    End Sub

    ''' <summary>平均得点％の分布</summary>
    Private Sub ToolBarBunpu_Click(sender As Object, e As EventArgs) Handles ToolBarBunpu.Click
        ' DataRead refreshes Tokuten and HtDAT before the dialog opens, and it returns at once
        ' when no data is loaded.
        DataRead()
        DataType = 1
        Haiten = 100
        TitleStr = Text & "(平均得点％分布)"
        bunpu.ShowDialog()
    End Sub

    ''' <summary>表示中の表。クラス別成績表は選んだクラスごと、成績個人票は選んだ生徒ごと</summary>
    Private Sub ToolBarPrint_Click(sender As Object, e As EventArgs) Handles ToolBarPrint.Click
        Dim c, b, r As Integer
        ' CL is cleared here, and CL(0) then chooses the print mode: 0 prints the current grid
        ' once, 1 prints per class and 2 prints per student.
        ReDim CL(ClassMax)
        PageCount = 0
        prCount = 0
        TitleStr = Text & "(" & TabControl1.SelectedTab.Text & ")"
        PrtOption.PrintDocument1 = PrintDocument1
        Select Case TabControl1.SelectedIndex
            Case 2
                ' Both statements after Then belong to the If, so with no class selected CL(0)
                ' stays 0 and the whole table prints once.
                If SelectClass > 0 Then CL(0) = 1 : CL(SelectClass) = 1
            Case 4
                CL(0) = 2
                ReDim FCK(500)
                ' The key is class times 100 plus seat number. ComboBox4 index 2 with BanTxt "5"
                ' gives 305, and FCK marks that student's record.
                FCK(RecConv((ComboBox4.SelectedIndex + 1) * 100 + ikInt(BanTxt.Text), Gakunen - 1)) = 1
                ' Chart choice 0 is the only setting that lets ComboBox5 set several students per
                ' page, so it switches to PrintDocument2.
                If CmbGR.SelectedIndex = 0 Then PrtOption.PrintDocument1 = PrintDocument2
        End Select
        PrtOption.ShowDialog()
        If Not prtOK Then Exit Sub
        Select Case CL(0)
            Case 1
                For c = 1 To ClassMax
                    If CL(c) = 1 Then
                        ' Checking the button raises DispCL_CheckedChanged, which rebuilds
                        ' DataGridView1 for class c before it is printed.
                        DispCL(c).Checked = True
                        TitleStr = Text & "(" & TabControl1.SelectedTab.Text & ") " & Gakunen & "年" & DispCL(c).Text
                        PrintDocument1.Print()
                    End If
                Next
            Case 2
                For c = 1 To ClassMax
                    ' Marked records are collected in class and seat order into prSeitoStr,
                    ' starting at index 1, with prCount as their count.
                    For b = c * 100 + 1 To c * 100 + 99
                        r = RecConv(b, Gakunen - 1)
                        If r > 0 AndAlso FCK(r) > 0 Then
                            prCount += 1
                            prSeitoStr(prCount) = CStr(b)
                        End If
                    Next
                Next
                TitleStr = "【" & Text & "】成績個人票 "
                ' Flag must start at 0 because PrintDocument2_PrintPage counts the students it has
                ' printed in it.
                Flag = 0
                If CmbGR.SelectedIndex = 0 Then
                    PrintDocument2.Print()
                Else
                    For b = 1 To prCount
                        ' SeitoSet reloads sGrid for each student, so each student becomes a
                        ' separate print job.
                        SeitoSet(prSeitoStr(b))
                        PrintDocument1.Print()
                    Next
                End If
            Case Else
                PrintDocument1.Print()
        End Select
    End Sub

    Private Sub PrintDocument1_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        If TabGrid() Is sGrid Then
            ' 科目の行（総合成績の行を除く）のグラフを表の下に
            Gprint = CmbGR.SelectedIndex
            Flag = sGrid.Rows.Count - 1
            TitleStr = "【" & Text & "】成績個人票 " & ComboBox4.Text & BanTxt.Text & "番 " & LinkLabel1.Text
            SheetPrt(sGrid, sender, e)
            ' Gprint is reset so that later prints of other grids carry no graph.
            Gprint = 0
        Else
            SheetPrt(TabGrid(), sender, e)
        End If
    End Sub

    ''' <summary>１枚に ComboBox5 の人数の個人票。Flag は印刷した prSeitoStr の数</summary>
    Private Sub PrintDocument2_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) Handles PrintDocument2.PrintPage
        ' This is the number of students per page. Index 2, the default when no chart is chosen,
        ' gives 3.
        Dim dep As Integer = ComboBox5.SelectedIndex + 1
        Dim y As Single = UpMerge - tm
        For j = 1 To dep
            If Flag >= prCount Then Exit For
            Flag += 1
            SeitoSet(prSeitoStr(Flag))
            KojinSheet(TitleStr & ComboBox4.Text & BanTxt.Text & "番 " & LinkLabel1.Text, sGrid, y, e)
            ' Each sheet moves down by one share of the bottom margin. A bottom of 1100 with 3 per
            ' page gives about 366.7.
            y += CSng(e.MarginBounds.Bottom / dep)
        Next
        ' Flag is a field, so it keeps its count across pages, and printing stops once every
        ' collected student is done.
        e.HasMorePages = Flag < prCount
    End Sub

    ''' <summary>組×100＋番号 の生徒を成績個人票に</summary>
    Private Sub SeitoSet(s As String)
        ' "305" selects index 2, which is the third class, and seat 5. Each assignment can also
        ' raise its own change handler before the final KojinDisp.
        ComboBox4.SelectedIndex = ikInt(s) \ 100 - 1
        BanTxt.Text = CStr(ikInt(s) Mod 100)
        KojinDisp()
    End Sub

    ''' <summary>検索：平均得点％・評価が Jtxt1～Jtxt2 の生徒、欠席（-2 以下）の科目がある生徒</summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Dim v As Single
        Dim ok As Boolean
        fGrid.Rows.Clear()
        If CmbFind.SelectedIndex < 0 Then Exit Sub
        For r = 1 To MaxNinzu
            If Bangou(r) > 0 And cck(r) > 0 Then
                ' pData must run first: it fills Dat and HtDAT(1, r), which EQ reads, and it also
                ' adds to cData.
                pData(r)
                If CmbFind.SelectedIndex = 2 Then
                    ok = ABchk
                Else
                    ' Mode 0 compares the average percent and mode 1 compares the rank from EQ.
                    ' Mode 2 keeps students with any subject at -2 or below.
                    v = If(CmbFind.SelectedIndex = 0, Dat(K_su + 2), EQ(r))
                    ' v >= 0 drops the -1 results for students with no average or an excluded
                    ' rank. Val reads a blank box as 0.
                    ok = v >= 0 And v >= Val(Jtxt1.Text) And v <= Val(Jtxt2.Text)
                End If
                If ok Then pDisp(r, fGrid)
            End If
        Next
        Label5.Text = fGrid.Rows.Count & "人"
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        If TabControl1.SelectedTab Is TabPage3 Then KojinDisp()
    End Sub

    Private Sub Kojin_Changed(sender As Object, e As EventArgs) Handles ComboBox4.SelectedIndexChanged, CkPhoto.CheckedChanged,
            CheckBox1.CheckedChanged, CheckBox2.CheckedChanged, CheckBox3.CheckedChanged, CheckBox4.CheckedChanged, CheckBox5.CheckedChanged,
            CheckBox6.CheckedChanged, CheckBox7.CheckedChanged, CheckBox8.CheckedChanged, CheckBox9.CheckedChanged
        KojinDisp()
    End Sub

    Private Sub BanTxt_TextChanged(sender As Object, e As EventArgs) Handles BanTxt.TextChanged
        Dim bb As Integer = (ComboBox4.SelectedIndex + 1) * 100 + ikInt(BanTxt.Text)
        ' Numbers outside 101 to ClassMax*100+99 are ignored without a message.
        If bb >= 101 And bb <= ClassMax * 100 + 99 Then
            If bb >= minNo And bb <= maxNo Then
                KojinDisp()
            Else
                MessageBox.Show("この生徒を指定する権限がありません", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                ' Resetting BanTxt raises this handler again with the seat number from minNo.
                BanTxt.Text = CStr(minNo Mod 100)
            End If
        End If
    End Sub

    Private Sub DOWN_Click(sender As Object, e As EventArgs) Handles DOWN.Click
        BackSeito(BanTxt, ComboBox4.SelectedIndex + 1)
    End Sub

    Private Sub UP_Click(sender As Object, e As EventArgs) Handles UP.Click
        NextSeito(BanTxt, ComboBox4.SelectedIndex + 1)
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ClassSeito(BanTxt.Text, 26, Location.X + Me.Width, Me.Top)
    End Sub

    ''' <summary>グラフを印刷するときは１枚に１人</summary>
    Private Sub CmbGR_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbGR.SelectedIndexChanged
        ' When a chart is chosen, one student goes on each page. Otherwise index 2 puts 3 on each
        ' page, and only in that case can the count be changed.
        ComboBox5.SelectedIndex = If(CmbGR.SelectedIndex > 0, 0, 2)
        ComboBox5.Enabled = CmbGR.SelectedIndex = 0
    End Sub

    ''' <summary>科目編集：転送先の学期の科目を 評価・欠時入力 の処理科目の一覧で</summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Flag = CmbGakki.SelectedIndex
        ' 評価・欠時入力は DispCL を自分のボタンで作り直すので、このフォームのボタンに戻す
        Dim MyCL() As RadioButton = DispCL
        Khyoutei.ShowDialog()
        ' DispCL is restored after the dialog so that this form's class buttons are used again.
        DispCL = MyCL
        CmbGakki_SelectedIndexChanged(sender, e)
    End Sub

    ''' <summary>
    ''' 成績個人票：ComboBox4 の組、BanTxt の番号の生徒の科目ごとの得点・得点％・偏差値・順位と科目の人数・平均点・最高点・最低点・配点、
    ''' 最後の行は総合成績（平均得点％、偏差値、順位、人数）。CheckBox1～7、9 は列の表示
    ''' </summary>
    Private Sub KojinDisp()
        If loadOK = False Then Exit Sub
        Dim i As Integer
        Dim n As String
        Dim r As Integer = RecConv((ComboBox4.SelectedIndex + 1) * 100 + ikInt(BanTxt.Text), Gakunen - 1)
        Dim ck() As CheckBox = {CheckBox1, CheckBox2, CheckBox3, CheckBox4, CheckBox5, CheckBox6, CheckBox7, CheckBox9}
        For i = 0 To 7
            sGrid.Columns(i + 2).Visible = ck(i).Checked
        Next
        sGrid.Rows.Clear()
        LinkLabel1.Text = ""
        ' When no record is found, the sheet stays empty and the name is blank.
        If r <= 0 OrElse cck(r) = 0 Then Exit Sub
        LinkLabel1.Text = Namae(r)
        pData(r)
        For i = 1 To K_su
            n = If(CheckBox8.Checked And KprtName(KKC(i)) <> "", KprtName(KKC(i)), KamokuName(i))
            ' The standard score is 50+10*(x−mean)/SD, so 70 with a mean of 60 and an SD of 10
            ' shows 60.0. When SD is 0 it shows 50.
            If Dat(i) >= 0 And Dat(i) <= Hai(i) Then
                sGrid.Rows.Add(n, Dat(i), Format(Dat(i) / Hai(i) * 100, "0.0"), Format(If(SD(i) > 0, 50 + 10 * (Dat(i) - Ave(i)) / SD(i), 50), "0.0"),
                               Jun(i, Dat(i)), Nin(i), Format(Ave(i), "0.0"), Max(i), Min(i), Hai(i))
            ElseIf Dat(i) <= -2 Then
                sGrid.Rows.Add(n, "欠席", "*", "*", "*", Nin(i), Format(Ave(i), "0.0"), Max(i), Min(i), Hai(i))
            End If
        Next
        ' The total row appears only when some scored subject has a weight, which makes Dat(0)
        ' positive.
        If Dat(0) > 0 Then sGrid.Rows.Add("総合成績", "", Format(Dat(K_su + 2), "0.0"), Format(Dat(K_su + 3), "0.0"), Jun(K_su + 2, Dat(K_su + 2)), Nin(K_su + 2))
        If CkPhoto.Checked Then PhotoDisp(r) Else photo.Close()
    End Sub

    ''' <summary>Tensuu(k, ) で x より上の生徒の数＋１（同点は同じ順位）</summary>
    Private Function Jun(k As Integer, x As Single) As Integer
        ' Only higher scores add to the rank, so tied students share it. With scores 90, 80, 80
        ' and 70, a score of 80 gets rank 2. Unset entries are -1 and never count above a score of
        ' 0 or more.
        Jun = 1
        For s As Integer = 1 To MaxNinzu
            If Tensuu(k, s) > x Then Jun += 1
        Next
    End Function
End Class
