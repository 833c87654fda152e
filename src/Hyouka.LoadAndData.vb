Partial Public Class Hyouka
    Inherits System.Windows.Forms.Form

    ' DataRead の結果：生徒ごとの評価平均値と学年順位（レコード番号で引く）
    Dim sAve() As Single
    ''' <summary>
    ''' A student's rank is 1 plus the number of students whose sAve is strictly higher, so equal
    ''' averages share a rank. A value of 0 means the student had no average.
    ''' </summary>
    Dim sJun() As Integer

    ''' <summary>
    ''' LoadOK stays False during setup, so the index changes made here return early in handlers
    ''' that check it. The single GakkiList selection at the end, made after LoadOK becomes True,
    ''' runs the full load: TC, gakki, subject list, DispSet and DataGet.
    ''' </summary>
    Private Sub Hyouka_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim i, k, g As Integer
        LoadOK = False
        If Hflag = 1 Then Me.Text = "通知票・成績欠時一覧表" Else Me.Text = "評価・欠時処理"
        TabPage1.Text = TuuchiTitle
        TitleTemp = TuuchiTitle
        ToolBarPrint.Image = ikMAIN.ImageList1.Images(0)
        ToolBarCopy.Image = ikMAIN.ImageList1.Images(2)

        ' 処理対象は主画面が開いた在籍.chk の生徒。退学・転学(t)の生徒は検索しない
        ReDim cck(MaxNinzu), ExitSeito(MaxNinzu), Hyoutei1(MaxNinzu)
        ' Each record i of file 2 is read into ChousaData. A "t" anywhere in TokkiData sets
        ' ExitSeito(i) to -1, and DataRead then leaves that student out of averages and ranks.
        For i = 1 To MaxNinzu
            cck(i) = CK(i)
            FileGet(2, f2, i) : ChousaData = f2
            If InStr(ChousaData.TokkiData, "t") > 0 Then ExitSeito(i) = -1
        Next
        ' weeks(Gakunen, 0) is the year total; Button13 recomputes it as the sum of the term
        ' entries.
        TotalWeek = weeks(Gakunen, 0)

        ClassBoxSet(ComboBox1, 1, ClassMax)
        ClassBoxSet(ComboBox2, 1, ClassMax)
        ClassBoxSet(ComboBox3, 0, ClassMax)
        If ComboBox2.Items.Count > 0 Then ComboBox2.SelectedIndex = 0
        ' A fixed class locks the class picker and cuts the print-class list down to that one
        ' class. Otherwise minNo is read as class*100 + number: for example, 305 selects class
        ' index 2 (the third class) and number 5.
        If FixClassOnly And FixClass > 0 Then
            ComboBox1.SelectedIndex = FixClass - 1
            ComboBox1.Enabled = False
            ComboBox3.Items.Clear()
            ComboBox3.Items.Add(ClassStr(FixClass))
        ElseIf minNo > 100 Then
            ComboBox1.SelectedIndex = minNo \ 100 - 1
            BanTxt.Text = CStr(minNo Mod 100)
        End If
        ' Index 0 of ComboBox3 is the first entry ClassBoxSet added. When its text equals
        ' ClassStr(0), printing the score list selects every class.
        ComboBox3.SelectedIndex = 0

        GakkiList.Items.Clear()
        ' The number of terms is 3 - GakkiType, so GakkiType 1 gives two terms. The same bound
        ' limits every per-term loop in this class.
        For g = 1 To 3 - GakkiType
            GakkiList.Items.Add(GakkiStr(g))
        Next

        ' 出席統計：行 k-1 は AB(k)。1 授業週数、2 授業日数、3～8 は項目 81+k の学期の合計（レコード 663）
        wGrid.Rows.Clear()
        ' Grid column g is term g. Columns beyond the active term count stay in the grid but are
        ' hidden.
        For g = 1 To 3
            wGrid.Columns(g).HeaderText = GakkiStr(g)
            wGrid.Columns(g).Visible = g <= 3 - GakkiType
        Next
        ' Row k-1 holds item 81+k from record 663 (k=2 gives item 83), with negative stored values
        ' shown as 0. Rows 0 and 1 are always visible, rows for k=3 and 4 are always hidden, and
        ' rows for k=5 to 8 appear only when ABck(k) is "1".
        For k = 1 To 8
            wGrid.Rows.Add(Choose(k, "授業週数", "授業日数", ABstr(3), ABstr(4), ABstr(5), ABstr(6), ABstr(7), ABstr(8)))
            For g = 1 To 3 - GakkiType
                If k = 1 Then
                    wGrid(g, 0).Value = weeks(Gakunen, g)
                Else
                    ' Term t is stored under page 19+t (20, 21, 22). This matches TC = 20 +
                    ' GakkiList index.
                    wGrid(g, k - 1).Value = Math.Max(CShort(0), seisekiGet(19 + g, 81 + k, 663))
                End If
            Next
            wGrid.Rows(k - 1).Visible = k <= 2 Or (k >= 5 AndAlso ABck(k) = "1")
        Next
        Label2.Text = "学期ごとの授業週数・授業日数・時数"
        ' aGrid columns 7 to 10 take the same headings and the same ABck switches as wGrid rows 4
        ' to 7, so both tables show the same optional attendance items.
        For k = 5 To 8
            aGrid.Columns(k + 2).HeaderText = ABstr(k)
            aGrid.Columns(k + 2).Visible = ABck(k) = "1"
        Next

        ' Item order matters: index 0 is the RankMax-level scale and index 1 is the five-level
        ' scale. The value of RankType picks the index further down.
        ToolRank.Items.Clear()
        ToolRank.Items.Add(RankMax & "段階")
        ToolRank.Items.Add("５段階")
        ' abPer is shown here and read back from this box by Button1 when ABtype is 5.
        ToolStripTextBox1.Text = abPer.ToString
        ToolStripComboBox1.SelectedIndex = ABtype
        CmbSUM.SelectedIndex = 0
        fComb.SelectedIndex = 2

        ' 通知票・成績一覧表だけの利用
        If Hflag = 1 Then
            ' ToolFind is hidden together with the tabs because it switches to TabPage4, which no
            ' longer exists in this mode.
            TabControl1.TabPages.Remove(TabPage5)
            TabControl1.TabPages.Remove(TabPage4)
            TabControl1.TabPages.Remove(TabPage3)
            ToolFind.Visible = False
        End If

        ToolRank.SelectedIndex = If(RankType = 1, 1, 0)
        LoadOK = True
        ' 月から学期を選ぶ。GakkiList の処理が TC, gakki, 科目一覧, ExeSet と各表を整える
        Select Case Val(dt.ToString("MM", jpculture))
            Case 4, 5, 6, 7, 8, 9, 10
                GakkiList.SelectedIndex = 0
            Case 11, 12
                GakkiList.SelectedIndex = 1
            Case Else
                GakkiList.SelectedIndex = 2 - GakkiType
        End Select
    End Sub

    ''' <summary>
    ''' The refresh happens only when the notification page is showing and loading has finished.
    ''' </summary>
    Private Sub Hyouka_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' 所見一覧・コード表で書き換えた内容を通知票に戻す
        If LoadOK AndAlso TabControl1.SelectedTab Is TabPage1 Then TuuchiDisp()
    End Sub

    Private Sub Hyouka_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Dispose()
    End Sub

    ''' <summary>
    ''' TC takes 20, 21 or 22 and gakki takes 1 to 3 for the chosen term. Order matters:
    ''' WakuAllKamoku sets K_su before DispSet builds the subject tables, and DataGet needs those
    ''' tables and ExeK.
    ''' </summary>
    Private Sub GakkiList_SelectedIndexChanged(sender As Object, e As EventArgs) Handles GakkiList.SelectedIndexChanged
        TC = 20 + GakkiList.SelectedIndex
        gakki = GakkiList.SelectedIndex + 1
        ' 科目名取込は前の学期から写すので、最初の学期では使えない
        Button8.Enabled = gakki > 1
        ' While the form is loading, only TC, gakki and Button8 are updated; the data load waits
        ' for the selection made at the end of Hyouka_Load.
        If Not LoadOK Then Exit Sub
        abDataGet()
        WakuAllKamoku()
        DispSet()
        DataGet()
    End Sub

    ''' <summary>
    ''' Index 1 means cumulative: AB, the notification page and the score list all switch between
    ''' per-term values and running totals up to the current term.
    ''' </summary>
    Private Sub CmbSUM_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbSUM.SelectedIndexChanged
        If Not LoadOK Then Exit Sub
        abDataGet()
        TuuchiDisp()
        DataGet()
    End Sub

    ''' <summary>
    ''' The percent box and its label are shown only for ABtype 5, and only then does Button1 read
    ''' abPer from the box.
    ''' </summary>
    Private Sub ToolStripComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ToolStripComboBox1.SelectedIndexChanged
        ABtype = ToolStripComboBox1.SelectedIndex
        ToolStripTextBox1.Visible = ABtype = 5
        ToolStripLabel1.Visible = ABtype = 5
        TuuchiDisp()
    End Sub

    ''' <summary>
    ''' Index 1 shows Panel1, index 4 shows Panel4, and index 6 and above shows CmbData. Index 6
    ''' lists *.chk files in SeisekiDrv. Indexes 7 and 8 list codes of type 2 and 1 (9 minus the
    ''' index), added from code 1 upward.
    ''' </summary>
    Private Sub fComb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles fComb.SelectedIndexChanged
        Dim i As Integer
        Panel1.Visible = fComb.SelectedIndex = 1
        Panel4.Visible = fComb.SelectedIndex = 4
        CmbData.Visible = fComb.SelectedIndex >= 6
        CmbData.Items.Clear()
        Select Case fComb.SelectedIndex
            Case 6
                FileListCombo(CmbData, SeisekiDrv, "*.chk")
            Case 7, 8
                ' 項目の位置＝コード－１（FindIT の規則 7, 8）
                For i = 1 To CodeMax(9 - fComb.SelectedIndex)
                    CmbData.Items.Add(GetCodeStr(i, 9 - fComb.SelectedIndex))
                Next
        End Select
    End Sub

    ''' <summary>
    ''' ikDbl converts the typed percentage before FindIT uses it; other ABtype values leave abPer
    ''' unchanged.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If ABtype = 5 Then abPer = ikDbl(ToolStripTextBox1.Text)
        FindIT()
    End Sub

    ''' <summary>
    ''' Term day counts come from wGrid row 1 and are written for every record with a positive
    ''' Bangou. A blank or zero term is skipped, so that term's existing per-student value is kept.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim r, g As Integer
        If MessageBox.Show("授業日数を全員の出欠の記録に書き込みます", Text, MessageBoxButtons.YesNo) = DialogResult.No Then Exit Sub
        For r = 1 To MaxNinzu
            If Bangou(r) > 0 Then
                For g = 1 To 3 - GakkiType
                    If ikInt(wGrid(g, 1).Value) > 0 Then jyugyouSave(19 + g, r, ikInt(wGrid(g, 1).Value))
                Next
            End If
        Next
        TuuchiDisp()
    End Sub

    ''' <summary>
    ''' Header cells and the label column 0 are ignored, as are edits made while LoadOK is False
    ''' during table building.
    ''' </summary>
    Private Sub wGrid_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles wGrid.CellValueChanged
        If Not LoadOK Or e.RowIndex < 0 Or e.ColumnIndex < 1 Then Exit Sub
        ' 授業週数は 週数の登録（Button13）で 週数.Dat に。ほかは学期の合計として保存
        If e.RowIndex >= 1 Then SeisekiWrite(19 + e.ColumnIndex, 82 + e.RowIndex, 663, ikInt(wGrid(e.ColumnIndex, e.RowIndex).Value))
        ' AB is rebuilt from the grid at once, so the cumulative sums follow the edit.
        abDataGet()
    End Sub

    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        HRcomment.Show()
    End Sub

    ''' <summary>
    ''' Only the last row ("処理") responds, and clicking toggles its ○ mark. DispSet and DataGet then
    ''' rebuild the subject-dependent tables.
    ''' </summary>
    Private Sub kGrid_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles kGrid.CellClick
        ' 最後の行の○が処理する科目
        If e.RowIndex <> kGrid.Rows.Count - 1 Or e.ColumnIndex < 1 Then Exit Sub
        kGrid(e.ColumnIndex, e.RowIndex).Value = If(CStr(kGrid(e.ColumnIndex, e.RowIndex).Value) = "○", "", "○")
        DispSet()
        DataGet()
    End Sub

    Private Sub fGrid_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles fGrid.CellDoubleClick
        ' Results start at row 1 with three rows per student, and the class-number sits in the
        ' first row of each block. For example, row 5 maps to ((5-1)\3)*3+1 = row 4.
        If e.RowIndex < 1 Or e.RowIndex > FindResult * 3 Then Exit Sub
        ' 生徒ごとに３行。先頭の行の列１が組番号
        Dim no As Integer = trsClassOrg(CStr(fGrid(1, ((e.RowIndex - 1) \ 3) * 3 + 1).Value))
        ' Values below 101 cannot be read as class*100 + number, so nothing is selected.
        If no < 101 Then Exit Sub
        ComboBox1.SelectedIndex = no \ 100 - 1
        BanTxt.Text = CStr(no Mod 100)
        TabControl1.SelectedTab = TabPage1
    End Sub

    ''' <summary>
    ''' DataRead runs first so Tensuu holds every student's grades for the current term. Haiten is
    ''' the scale top: RankMax, or 5 when five-level grades are shown. Per-subject names and credits
    ''' go into Dumy and TRstani.
    ''' </summary>
    Private Sub ToolBarAllBunpu_Click(sender As Object, e As EventArgs) Handles ToolBarAllBunpu.Click
        Dim D As Integer
        DataRead()
        Haiten = RankMax
        If RankType = 1 Then Haiten = 5
        For D = 1 To K_su
            Dumy(D) = KamokuName(D)
            TRstani(D) = Tani(KKC(D))
        Next D
        Flag = K_su
        CL(0) = 0
        TitleStr = Me.Text & "/" & GakkiList.Text & "/" & ToolRank.Text & "の全科目分布表"
        allBunpu.Show()
    End Sub

    Private Sub ToolBarBunpu_Click(sender As Object, e As EventArgs) Handles ToolBarBunpu.Click
        Dim r As Integer
        ' sAve must be rebuilt for the current term before it is copied into Tokuten.
        DataRead()
        ' 生徒の評価平均値 sAve を 10 倍して分布をとる
        Haiten = 10 * If(RankType = 1, 5, RankMax)
        DataType = 1
        For r = 1 To MaxNinzu
            Tokuten(r) = If(sAve(r) >= 0, CInt(sAve(r) * 10), -1)
        Next
        TitleStr = Me.Text & "/" & GakkiList.Text & "/" & ToolRank.Text & "の評価平均値(×10)"
        bunpu.ShowDialog()
    End Sub

    Private Sub ToolStripButton1_Click_1(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        ' The card form is shown first, then given the same class and number as this form.
        sCard.Show()
        sCard.ComboBox1.SelectedIndex = ComboBox1.SelectedIndex
        sCard.BanTxt.Text = BanTxt.Text
    End Sub

    Private Sub ToolFind_Click(sender As Object, e As EventArgs) Handles ToolFind.Click
        ' 検索の規則 0「不認定科目を有する生徒」、過年度の不認定科目の列も表示
        fComb.SelectedIndex = 0
        Ck1.Checked = True
        TabControl1.SelectedTab = TabPage4
        FindIT()
    End Sub

    ''' <summary>&lt;&lt; / &gt;&gt;：組の中で前・次の番号の生徒（minNo～maxNo）</summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click, Button4.Click
        ' The student number is built as class*100 + number. The loop steps one number at a time
        ' and skips numbers without a record or name. It leaves unchanged when it reaches a
        ' multiple of 100 (for example, 301 going back reaches 300) or leaves the range minNo to
        ' maxNo.
        Dim no As Integer = (ComboBox1.SelectedIndex + 1) * 100 + ikInt(BanTxt.Text)
        Do
            no += If(sender Is Button3, -1, 1)
            If no Mod 100 = 0 Or no < minNo Or no > maxNo Then Exit Sub
        Loop Until RecConv(no, Gakunen - 1) > 0 AndAlso Namae(RecConv(no, Gakunen - 1)) <> ""
        BanTxt.Text = CStr(no Mod 100)
    End Sub

    ''' <summary>授業週数の行を weeks(Gakunen, 学期) とし、プロパティ（Dialog.writeWeeks）と同じ形で 週数.Dat に書く</summary>
    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        ' Only the active terms are taken from the grid. The year total still adds weeks(Gakunen,
        ' 3) as it stands.
        Dim g, gs, fn As Integer
        For gs = 1 To 3 - GakkiType
            weeks(Gakunen, gs) = ikInt(wGrid(gs, 0).Value)
        Next
        weeks(Gakunen, 0) = weeks(Gakunen, 1) + weeks(Gakunen, 2) + weeks(Gakunen, 3)
        TotalWeek = weeks(Gakunen, 0)
        ' The file is rewritten for all three years, year by year, with 3 - GakkiType values each,
        ' so every year's week counts are written again, not only this year's.
        fn = FreeFile()
        FileOpen(fn, IKDrv & "週数.Dat", OpenMode.Output)
        For g = 1 To 3
            For gs = 1 To 3 - GakkiType
                Write(fn, weeks(g, gs))
            Next
        Next
        FileClose(fn)
    End Sub

    Private Sub ToolBarPrint_Click(sender As Object, e As EventArgs) Handles ToolBarPrint.Click, ToolStripButton2.Click
        ' 印刷プレビューも同じ道：PrtOption の「プレビュー」で、印刷するページを表示する
        Dim c, r As Integer
        ' PageCount and PrintPropIndex are reset before each print run. The branch is chosen by
        ' the tab caption, so renaming a tab changes which branch runs.
        PageCount = 0
        PrintPropIndex = 0
        Select Case TabControl1.SelectedTab.Text
            Case "成績一覧表"
                ' CL(0) tells the print options which mode is active: 1 for the score list, 2 for
                ' notification cards, 0 for a plain sheet. CL(c) = 1 marks class c, and the
                ' ClassStr(0) entry marks every class.
                ReDim CL(ClassMax)
                CL(0) = 1
                For c = 1 To ClassMax
                    If ComboBox3.Text = ClassStr(0) Or ComboBox3.Text = ClassStr(c) Then CL(c) = 1
                Next
                PrtOption.PrintDocument1 = PrintDocument4
                PrtOption.ShowDialog()
                If Not prtOK Then Exit Sub
                TitleStr = Nendo & " " & GakkiList.Text & " 成績一覧表"
                ' Each marked class is loaded into seisekiGrid by SeisekiDisp before its own Print
                ' call.
                For c = 1 To ClassMax
                    If CL(c) = 1 Then
                        SeisekiDisp(c)
                        PrintDocument4.Print()
                    End If
                Next
            Case "通知票", TuuchiTitle
                ' 印刷する生徒を選ぶ。表示中の生徒に初めからチェック
                Array.Clear(FCK, 0, FCK.Length)
                CL(0) = 2
                prCount = 1
                prSeitoStr(1) = CStr(Bangou(T_Rec))
                PrtOption.PrintDocument1 = PrintDocument1
                PrtOption.ShowDialog()
                ' prCount goes back to 0 once the dialog closes, whether or not printing goes
                ' ahead.
                prCount = 0
                If Not prtOK Then Exit Sub
                ' Each chosen student is selected through the class and number controls, and
                ' TuuchiDisp fills the page from those controls before it is printed.
                For r = 1 To Math.Min(MaxNinzu, UBound(FCK))
                    If FCK(r) > 0 Then
                        ComboBox1.SelectedIndex = Bangou(r) \ 100 - 1
                        BanTxt.Text = CStr(Bangou(r) Mod 100)
                        TuuchiDisp()
                        PrintDocument1.Print()
                    End If
                Next
            Case Else
                TitleStr = Me.Text & " " & TabControl1.SelectedTab.Text & " (" & GakkiList.Text & ")"
                CL(0) = 0
                PrtOption.PrintDocument1 = PrintDocument1
                PrtOption.ShowDialog()
                If prtOK Then PrintDocument1.Print()
        End Select
    End Sub

    ''' <summary>
    ''' Sheet tabs print their grid through SheetPrt, and any other tab prints the notification
    ''' page. The score list does not come through here because it uses PrintDocument4.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Select Case TabControl1.SelectedTab.Text
            Case "検索および成績会議資料作成"
                SheetPrt(fGrid, sender, e)
            Case "出席統計"
                SheetPrt(wGrid, sender, e)
            Case "科目名一覧"
                SheetPrt(kGrid, sender, e)
            Case Else
                Tuuchi(sender, e)
        End Select
    End Sub

    ''' <summary>AB(k, 学期)：出席統計の表から。累計ではその学期までの和</summary>
    Private Sub abDataGet()
        ' In cumulative mode each term holds the running sum; for example, days of 60, 55 and 50
        ' become 60, 115 and 165. Inactive terms are not touched.
        Dim k, g, s As Integer
        For k = 1 To 8
            s = 0
            For g = 1 To 3 - GakkiType
                AB(k, g) = ikInt(wGrid(g, k - 1).Value)
                s += AB(k, g)
                If CmbSUM.SelectedIndex = 1 Then AB(k, g) = s
            Next
        Next
    End Sub

    ''' <summary>科目名一覧：列 j は各学期の科目枠 j（レコード 665 の科目コード）。最後の行の○が処理科目</summary>
    Private Sub WakuAllKamoku()
        ' K_su is the highest slot (1 to 81) that holds a code from 1 to 400 in any active term.
        ' For example, slots up to 12 in term 1 and up to 14 in term 2 give 14. Empty slots below
        ' that stay as blank columns.
        Dim t, j, c, r As Integer
        K_su = 0
        For t = 1 To 3 - GakkiType
            For j = 1 To 81
                c = seisekiGet(19 + t, j, 665)
                If c > 0 And c <= 400 And j > K_su Then K_su = j
            Next
        Next
        kGrid.Rows.Clear()
        ' Every column except the label column 0 is removed, then one column per slot is rebuilt.
        Do While kGrid.Columns.Count > 1
            kGrid.Columns.RemoveAt(1)
        Loop
        For j = 1 To K_su
            kGrid.Columns.Add(CStr(j), CStr(j))
            kGrid.Columns(j).SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        kGrid.ReadOnly = True
        For t = 1 To 3 - GakkiType
            r = kGrid.Rows.Add(GakkiStr(t))
            For j = 1 To K_su
                c = seisekiGet(19 + t, j, 665)
                If c > 0 And c <= 400 Then kGrid(j, r).Value = Kname(c)
            Next
        Next
        ' The processing row marks each slot that has a valid code in the current term TC.
        ' kGrid_CellClick toggles these marks.
        r = kGrid.Rows.Add("処理")
        kGrid.Rows(r).DefaultCellStyle.BackColor = Color.LightYellow
        For j = 1 To K_su
            c = seisekiGet(TC, j, 665)
            If c > 0 And c <= 400 Then kGrid(j, r).Value = "○"
        Next
    End Sub

    ''' <summary>処理する科目（KC, KKC, KamokuName, ExeK, TrsH）と検索・通知票の表を整える</summary>
    Private Sub DispSet()
        ' Slot i maps to itself in KC. Codes outside 0 to 400 become 0, so Kname and Tani are
        ' looked up with 0 for those slots.
        Dim i As Integer
        For i = 1 To K_su
            KC(i) = i
            KKC(i) = seisekiGet(TC, i, 665)
            If KKC(i) < 0 Or KKC(i) > 400 Then KKC(i) = 0
            KamokuName(i) = Kname(KKC(i))
        Next
        ' trsConvGet must fill TrsH, and WakuTuuchi must build sGrid, before TuuchiDisp reads
        ' them.
        ExeSet()
        trsConvGet()
        WakuFind()
        WakuTuuchi()
        TuuchiDisp()
    End Sub

    ''' <summary>
    ''' 検索の表：0 NO、1 組番号、2 氏名、3～K_su+2 科目、平均・科目数・単位数、出席統計８項目、
    ''' 備考、授業日数、過年度の不認定科目（FindWakuRedisp の列）
    ''' </summary>
    Private Sub WakuFind()
        Dim i As Integer
        ' FindResult goes back to 0 because the rows are gone, so fGrid_CellDoubleClick rejects
        ' every row until FindIT fills the table again.
        fGrid.Rows.Clear()
        fGrid.Columns.Clear()
        FindResult = 0
        For Each s As String In {"NO", "番号", "氏名"}
            fGrid.Columns.Add(s, s)
        Next
        For i = 1 To K_su
            ' Subject i is column i+2. With CheckBox7 checked, the print name replaces the subject
            ' name in the vertical heading.
            fGrid.Columns.Add("k" & i, TateGaki(If(CheckBox7.Checked, KprtName(KKC(i)), KamokuName(i))))
            fGrid.Columns(i + 2).Width = 30
        Next
        For Each s As String In {"平均", "科目数", "単位数"}
            fGrid.Columns.Add(s, s)
        Next
        For i = 1 To 8
            fGrid.Columns.Add("a" & i, ABstr(i))
        Next
        For Each s As String In {"備考", "授業日数", "不認定科目(過年度)"}
            fGrid.Columns.Add(s, s)
        Next
        For i = 0 To fGrid.Columns.Count - 1
            fGrid.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        ' Freezing up to column 2 keeps the name visible while the subject columns scroll.
        fGrid.Columns(2).Frozen = True
        FindWakuRedisp()
    End Sub

    ''' <summary>TrsH(科目, 評価)：レコード 666～ の５段階への変換（なければ OrgTrsH）</summary>
    Private Sub trsConvGet()
        ' TrsH is sized for 100 subjects whatever K_su is. Rank y reads record 665+y (y=1 gives
        ' 666), and only values from 1 to 5 replace OrgTrsH(y). For example, 4 in record 673 maps
        ' rank 8 of that subject to 4.
        Dim k, y As Integer, i As Short
        ReDim TrsH(100, RankMax)
        For k = 1 To K_su
            For y = 1 To RankMax
                TrsH(k, y) = OrgTrsH(y)
                i = seisekiGet(TC, KC(k), 665 + y)
                If i > 0 And i <= 5 Then TrsH(k, y) = i
            Next y
        Next k
    End Sub

    ''' <summary>
    ''' pDat：行 1～K_su は科目（列 0 評価、1 欠時、2 遅刻、3 ５段階）、行 92/93/94 は処理科目の
    ''' 評価の数・和・単位数（列 0 評価、3 ５段階）、行 82～89 の列 1 は出席統計。学期 TC、累計ではその学期までの和
    ''' </summary>
    Private Sub pData(r As Integer)
        ' A stored value is grade*1000 + absences; for example, 4012 gives grade 4 and 12
        ' absences. The grade always comes from term TC. Absences and lateness are added up from
        ' t0 to TC, and t0 is 20 in cumulative mode. Negative values count as 0.
        Dim i, t, c, t0 As Integer
        Dim v As Short
        ReDim pDat(96, 3)
        t0 = TC
        If CmbSUM.SelectedIndex = 1 Then t0 = 20
        For i = 1 To K_su
            v = seisekiGet(TC, KC(i), r)
            If v < 0 Then v = 0
            pDat(i, 0) = Int(v / 1000)
            For t = t0 To TC
                v = seisekiGet(t, KC(i), r)
                If v > 0 Then pDat(i, 1) += v Mod 1000
                pDat(i, 2) += Math.Max(CShort(0), chikokuGet(t, KC(i), r))
            Next
            ' Only processed subjects with a grade from 1 to RankMax get the five-level value. The
            ' c loop handles columns 0 and 3 in turn. Subjects whose HdispOK is "1" are left out
            ' of rows 92 and 93 (grade count and sum) but still add credits to row 94.
            If ExeK(i) = 1 And pDat(i, 0) > 0 And pDat(i, 0) <= RankMax Then
                pDat(i, 3) = TrsH(i, pDat(i, 0))
                For c = 0 To 3 Step 3
                    If pDat(i, c) > 0 Then
                        If HdispOK(KKC(i)) <> "1" Then
                            pDat(92, c) += 1
                            pDat(93, c) += pDat(i, c)
                        End If
                        pDat(94, c) += Tani(KKC(i))
                    End If
                Next
            End If
        Next
        ' Attendance items 82 to 89 are added up over the same term range as absences, and values
        ' of 0 or below are ignored.
        For i = 82 To 89
            For t = t0 To TC
                v = seisekiGet(t, i, r)
                If v > 0 Then pDat(i, 1) += v
            Next
        Next
    End Sub

    ''' <summary>FindIT が ChousaData を読んだ生徒の過年度の不認定科目（調査書の評定が１）</summary>
    Private Sub Find12()
        ' Years 1 to Gakunen-1 are scanned. A subject counts when its stored value for that year
        ' is 1 and it has credits. The text is stored at the index ListBox1.Items.Count, so the
        ' caller's list count decides which entry is written.
        Dim y, m As Integer
        Dim s As String = ""
        For y = 1 To Gakunen - 1
            For m = 1 To Math.Min(KM_SU, 100)
                If GetChoData(ChousaData.Hdat(m - 1), y) = 1 And GetChoData(ChousaData.Htani(m - 1), y) > 0 Then s &= ChousaKamoku(m) & " "
            Next
        Next
        Hyoutei1(ListBox1.Items.Count) = Trim(s)
    End Sub

    ''' <summary>
    ''' 通知票の表：sGrid は科目ごとの行と「平均」「順位」の行、列 3t～3t+2 が学期 t の評価・欠・遅、
    ''' 最後の列が最終学期の評定（５段階）。aGrid は学期ごとの行
    ''' </summary>
    Private Sub WakuTuuchi()
        ' CheckBox2 の処理はフォームを作る途中でも呼ぶ
        If Not LoadOK Then Exit Sub
        Dim t, j, c, i As Integer
        ' Term t gets columns 3t to 3t+2 (term 2 gives 6 to 8). Grade columns are hidden unless
        ' CheckBox2 is checked. The final grade column shows only in the last term, with RankType
        ' 0 and CheckBox2 checked.
        Dim h() As String = {Hstr, "欠", "遅"}
        ' 行を作る間は sGrid・aGrid の変更を保存しない
        LoadOK = False
        sGrid.Rows.Clear()
        Do While sGrid.Columns.Count > 3
            sGrid.Columns.RemoveAt(3)
        Loop
        For t = 1 To 3 - GakkiType
            For j = 0 To 2
                c = sGrid.Columns.Add("t" & t & j, If(j = 0, GakkiStr(t) & h(0), h(j)))
                sGrid.Columns(c).Visible = j > 0 Or CheckBox2.Checked
            Next
        Next
        c = sGrid.Columns.Add("hyoutei", "評定")
        sGrid.Columns(c).Visible = CheckBox2.Checked And gakki = 3 - GakkiType And RankType = 0
        For c = 0 To sGrid.Columns.Count - 1
            sGrid.Columns(c).SortMode = DataGridViewColumnSortMode.NotSortable
            ' The three label columns and the final grade column are read-only; only grade,
            ' absence and lateness cells can be edited.
            sGrid.Columns(c).ReadOnly = c < 3 Or c = sGrid.Columns.Count - 1
            If c >= 3 Then
                sGrid.Columns(c).Width = 40
                sGrid.Columns(c).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            End If
        Next
        For i = 1 To K_su
            ' Codes map to groups of 20: codes 1 to 20 give subject area 1, and code 45 gives
            ' Int(44/20)+1 = 3. Rows for unprocessed or empty slots stay in the grid but are
            ' hidden, so row i-1 always belongs to slot i.
            j = sGrid.Rows.Add(If(KKC(i) > 0, KyoukaName(Int((KKC(i) - 1) / 20) + 1), ""), KamokuName(i), Tani(KKC(i)))
            sGrid.Rows(j).Visible = ExeK(i) = 1 And KKC(i) > 0
        Next
        sGrid.Rows.Add("", "平均")
        sGrid.Rows.Add("", "順位")
        ' Rows K_su and K_su+1 are the average and rank rows. TuuchiDisp checks the row count to
        ' make sure they exist.
        sGrid.Rows(K_su).ReadOnly = True
        sGrid.Rows(K_su + 1).ReadOnly = True

        aGrid.Rows.Clear()
        For t = 1 To 3 - GakkiType
            aGrid.Rows.Add(GakkiStr(t))
        Next
        ' subWidth is the total width of the visible aGrid columns 0 to 10, so it changes with the
        ' ABck switches.
        subWidth = 0
        For c = 0 To 10
            If aGrid.Columns(c).Visible Then subWidth += aGrid.Columns(c).Width
        Next
        LoadOK = True
    End Sub

    ''' <summary>組 ComboBox1・番号 BanTxt の生徒（T_Rec）の通知票を表示する</summary>
    Private Sub TuuchiDisp()
        If Not LoadOK Then Exit Sub
        Dim i, t, c, g, ab, ch, n As Integer
        Dim v As Short
        Dim sum(3), cnt(3) As Integer
        Dim a(10) As Integer
        ' T_Rec is 0 or below when no record matches the class and number; the page is then left
        ' as it was, with the step and print buttons disabled.
        T_Rec = RecConv((ComboBox1.SelectedIndex + 1) * 100 + ikInt(BanTxt.Text), Gakunen - 1)
        Button3.Enabled = T_Rec > 0
        Button4.Enabled = T_Rec > 0
        If TabControl1.SelectedTab Is TabPage1 Then
            ToolBarPrint.Enabled = T_Rec > 0
            ToolStripButton2.Enabled = ToolBarPrint.Enabled
        End If
        If T_Rec <= 0 Or sGrid.Rows.Count < K_su + 2 Then Exit Sub
        ' LoadOK is False while cells are filled, for the same reason as in WakuTuuchi.
        LoadOK = False
        LinkLabel1.Text = Namae(T_Rec)
        For i = 1 To K_su
            ab = 0 : ch = 0
            For c = 3 To sGrid.Columns.Count - 1
                sGrid(c, i - 1).Value = ""
            Next
            ' Only terms up to gakki are filled, so later-term cells stay blank after the clearing
            ' above.
            For t = 1 To gakki
                c = 3 * t
                v = seisekiGet(19 + t, KC(i), T_Rec)
                If v < 0 Then v = 0
                g = Int(v / 1000)
                ' In cumulative mode absences and lateness build up across terms; otherwise each
                ' term shows only its own value.
                If CmbSUM.SelectedIndex = 1 Then ab += v Mod 1000 Else ab = v Mod 1000
                n = Math.Max(CShort(0), chikokuGet(19 + t, KC(i), T_Rec))
                If CmbSUM.SelectedIndex = 1 Then ch += n Else ch = n
                ' Grades above RankMax count as no grade. With RankType 1 the grade shown is the
                ' TrsH five-level value.
                If g > RankMax Then g = 0
                If g > 0 And RankType = 1 Then g = TrsH(i, g)
                If g > 0 Then sGrid(c, i - 1).Value = g
                If ab > 0 Then sGrid(c + 1, i - 1).Value = ab
                If ch > 0 Then sGrid(c + 2, i - 1).Value = ch
                RedDisp(c, i - 1, i, 0, g, sGrid)
                ' Lateness is converted to absences at ABck(0) per absence for the highlight
                ' check; for example, ABck(0)=3 with 5 absences and 7 late gives 5+2=7. A value of
                ' 0 turns the conversion off.
                n = ab
                If CInt(ABck(0)) > 0 Then n += ch \ CInt(ABck(0))
                RedDisp(c + 1, i - 1, i, 1, n, sGrid)
                ' A term average counts only processed subjects with a grade and without HdispOK
                ' "1", the same rule pData uses for rows 92 and 93.
                If ExeK(i) = 1 And g > 0 And HdispOK(KKC(i)) <> "1" Then
                    sum(t) += g
                    cnt(t) += 1
                End If
                ' 最終学期の評定（５段階）
                If t = 3 - GakkiType And g > 0 And RankType = 0 Then sGrid(sGrid.Columns.Count - 1, i - 1).Value = TrsH(i, g)
            Next
        Next
        For t = 1 To 3 - GakkiType
            ' For example, a grade sum of 37 over 10 subjects shows as "3.7". Terms without grades
            ' stay blank, and the rank cells are cleared before the rank is placed.
            sGrid(3 * t, K_su).Value = If(cnt(t) > 0, Format(sum(t) / cnt(t), "0.0"), "")
            sGrid(3 * t, K_su + 1).Value = ""
        Next
        ' 順位は DataRead で求めた学期 TC の学年順位
        If sJun IsNot Nothing AndAlso T_Rec <= UBound(sJun) AndAlso sJun(T_Rec) > 0 Then sGrid(3 * gakki, K_su + 1).Value = sJun(T_Rec)
        ' The rank row is shown or hidden by CkJun, and its value is filled only after DataRead.
        sGrid.Rows(K_su + 1).Visible = CkJun.Checked

        ' 出欠の記録：1 授業日数、2 出停忌引、3 要出席数、4～10 項目 83～89、11 備考
        For t = 1 To 3 - GakkiType
            ' In cumulative mode a() is not reset, so each term shows running totals. For example,
            ' days of 60 and 55 with 0 and 2 days of suspension give 115, 2 and 113 for term 2.
            ' Slots 4 to 10 take items 83 to 89.
            For c = 1 To 11
                aGrid(c, t - 1).Value = ""
            Next
            If t <= gakki Then
                If CmbSUM.SelectedIndex <> 1 Then ReDim a(10)
                a(1) += jyugyou(19 + t, T_Rec, 0)
                a(2) += Math.Max(CShort(0), seisekiGet(19 + t, 82, T_Rec))
                For c = 4 To 10
                    a(c) += Math.Max(CShort(0), seisekiGet(19 + t, 79 + c, T_Rec))
                Next
                a(3) = a(1) - a(2)
                For c = 1 To 10
                    aGrid(c, t - 1).Value = a(c)
                Next
                aGrid(11, t - 1).Value = TextUp(BikouGet(19 + t, T_Rec))
            End If
        Next

        ' 学級役員・部活動・総合的な学習の時間・担任所見
        FileGet(2, f2, T_Rec) : ChousaData = f2
        ' Three roles are stored per year, so year 2, role 1 is index 3. Empty code strings are
        ' skipped.
        Tempstr = ""
        For t = 1 To 3
            c = ChousaData.HomeRoom((Gakunen - 1) * 3 + t - 1)
            If GetCodeStr(c, 0) <> "" Then Tempstr &= Hrninki(t) & GetCodeStr(c, 0) & " "
        Next
        Lbl役員.Text = "学級役員　" & Tempstr
        Lbl部活.Text = "部活動　" & GetCodeStr(ChousaData.Bukatudou(Gakunen - 1), 1) & " " & GetCodeStr(ChousaData.Bukatudou2(Gakunen - 1), 1) & " " & GetCodeStr(ChousaData.Bukatudou3(Gakunen - 1), 1)
        ' Records 4 and 5 are read for the same student. The homeroom comment comes from the
        ' current term, gakki-1.
        FileGet(4, f4, T_Rec) : Sogo = f4
        Lbl総合.Text = "総合的な学習の時間　" & TextUp(Sogo.contents) & " " & TextUp(Sogo.hyouka)
        FileGet(5, f5, T_Rec) : dd5 = f5
        TextBox1.Text = TextUp(dd5.HR(gakki - 1))
        LoadOK = True
    End Sub

    ''' <summary>
    ''' 成績一覧表（印刷用の seisekiGrid）：列 0 氏名、科目 i は 3i-2 評価・3i-1 欠・3i 遅、
    ''' 3K+1 評価平均、3K+2 順位、3K+3～3K+11 出席状況、3K+12 特記事項。行 0～2 は見出し
    ''' </summary>
    Private Sub DataGet()
        ' With K_su 10 the base c is 30, so the average goes in column 31, the rank in 32,
        ' attendance in 33 to 41 and notes in 42. Lateness columns show only when iniData(11) is
        ' "1".
        If Not LoadOK Then Exit Sub
        Dim i, j, c As Integer
        seisekiGrid.Rows.Clear()
        seisekiGrid.Columns.Clear()
        seisekiGrid.Columns.Add("0", "")
        kMax = 0
        For i = 1 To K_su
            For j = 0 To 2
                c = seisekiGrid.Columns.Add("k" & i & j, If(j = 0 And KKC(i) > 0, KyoukaName(Int((KKC(i) - 1) / 20) + 1), ""))
                seisekiGrid.Columns(c).Visible = ExeK(i) = 1 And KKC(i) > 0 And (j < 2 Or iniData(11) = "1")
            Next
            ' kMax counts the subjects that have visible columns.
            If ExeK(i) = 1 And KKC(i) > 0 Then kMax += 1
        Next
        For j = 1 To 12
            seisekiGrid.Columns.Add("a" & j, "")
        Next
        ' Row 0 holds subject names and headings, row 1 credits, and row 2 the name label.
        ' SeisekiDisp keeps these three rows.
        seisekiGrid.Rows.Add(3)
        c = 3 * K_su
        For i = 1 To K_su
            seisekiGrid(3 * i - 2, 0).Value = If(CheckBox6.Checked, KprtName(KKC(i)), KamokuName(i))
            seisekiGrid(3 * i - 2, 1).Value = Tani(KKC(i))
        Next
        seisekiGrid(c + 1, 0).Value = Hstr & "平均"
        seisekiGrid(c + 2, 0).Value = "順　　位"
        ' The nine attendance headings are copied from aGrid columns 1 to 9.
        For j = 1 To 9
            seisekiGrid(c + 2 + j, 0).Value = aGrid.Columns(j).HeaderText
        Next
        seisekiGrid(0, 2).Value = "番号　氏名"
        SeisekiDisp(ComboBox2.SelectedIndex + 1)
    End Sub

    ''' <summary>成績一覧表に組 n の生徒とクラス平均（DataRead の後は学年平均も）を入れる</summary>
    Private Sub SeisekiDisp(n As Integer)
        ' Only the three heading rows are kept, then class n's numbers n01 to n99 are scanned.
        ' Students not flagged in cck are skipped.
        If n < 1 Or seisekiGrid.Rows.Count < 3 Then Exit Sub
        Dim b, r, i, j, c, ct As Integer
        Dim v As Short
        Dim sum(K_su), cnt(K_su) As Integer
        Do While seisekiGrid.Rows.Count > 3
            seisekiGrid.Rows.RemoveAt(3)
        Loop
        Label9.Text = Gakunen & "年" & ClassStr(n)
        Label10.Text = "担任　" & Tannin(Gakunen - 1, n)
        c = 3 * K_su
        For b = n * 100 + 1 To n * 100 + 99
            r = RecConv(b, Gakunen - 1)
            If r > 0 AndAlso cck(r) > 0 Then
                pData(r)
                ct = seisekiGrid.Rows.Add(CStr(b Mod 100) & " " & Namae(r))
                For i = 1 To K_su
                    For j = 0 To 2
                        ' j=0 reads pDat column 0 (grade) for RankType 0 and column 3 (five-level)
                        ' for RankType 1; j=1 and 2 read absences and lateness. A grade of
                        ' RankMax+1 prints as "*".
                        v = pDat(i, If(j = 0, 3 * RankType, j))
                        If v > 0 Then seisekiGrid(3 * i - 2 + j, ct).Value = If(j = 0 And v = RankMax + 1, CObj("*"), v)
                        RedDisp(3 * i - 2 + j, ct, i, j, v, seisekiGrid)
                    Next
                    v = pDat(i, 3 * RankType)
                    ' The class average takes only processed subjects whose value lies from 1 to
                    ' RankMax.
                    If ExeK(i) = 1 And v > 0 And v <= RankMax Then
                        sum(i) += v
                        cnt(i) += 1
                    End If
                Next
                ' The student average is the grade sum divided by the grade count from rows 93 and
                ' 92, on the same scale as the grades.
                If pDat(92, 3 * RankType) > 0 Then seisekiGrid(c + 1, ct).Value = Format(pDat(93, 3 * RankType) / pDat(92, 3 * RankType), "0.0")
                If sJun IsNot Nothing AndAlso r <= UBound(sJun) AndAlso sJun(r) > 0 Then seisekiGrid(c + 2, ct).Value = sJun(r)
                ' Required attendance is JyugyouGet(r) minus item 82. Items 83 to 88 go to columns
                ' c+6 to c+11 (83 - 77 = 6).
                seisekiGrid(c + 3, ct).Value = JyugyouGet(r)
                seisekiGrid(c + 4, ct).Value = pDat(82, 1)
                seisekiGrid(c + 5, ct).Value = JyugyouGet(r) - pDat(82, 1)
                For j = 83 To 88
                    seisekiGrid(c + j - 77, ct).Value = pDat(j, 1)
                Next
                seisekiGrid(c + 12, ct).Value = TextUp(BikouGet(TC, r))
            End If
        Next
        ct = seisekiGrid.Rows.Add("　クラス平均")
        For i = 1 To K_su
            If cnt(i) > 0 Then seisekiGrid(3 * i - 2, ct).Value = Format(sum(i) / cnt(i), "0.0")
        Next
        ' sJun is Nothing until DataRead runs, so the grade average row appears only after a
        ' DataRead for this form.
        If sJun IsNot Nothing Then
            ct = seisekiGrid.Rows.Add("　学年平均")
            For i = 1 To K_su
                If nin(i) > 0 Then seisekiGrid(3 * i - 2, ct).Value = Format(ave(RankType, i), "0.0")
            Next
        End If
        ' Tatesu counts the student rows plus the average rows.
        Tatesu = seisekiGrid.Rows.Count - 3
    End Sub

    ''' <summary>
    ''' 学年全体の集計：Tensuu（全分布）、科目の平均 ave(0 評価／1 ５段階, 科目)・人数 nin、
    ''' 生徒の評価平均値 sAve と順位 sJun、学年の平均値 Label1
    ''' </summary>
    Private Sub DataRead()
        ' ave holds two scales (0 grade, 1 five-level) for slots 0 to 81. A student counts only
        ' with a positive Bangou, a cck flag and ExitSeito not -1. sAve and Tensuu stay -1 when
        ' there is no grade.
        Dim r, q, i, n As Integer
        Dim s As Single
        ReDim Tensuu(K_su, MaxNinzu), sAve(MaxNinzu), sJun(MaxNinzu)
        ave = New Single(1, 81) {}
        nin = New Single(81) {}
        Cursor = Cursors.WaitCursor
        For r = 1 To MaxNinzu
            sAve(r) = -1
            For i = 1 To K_su
                Tensuu(i, r) = -1
            Next
            If Bangou(r) > 0 And cck(r) > 0 And ExitSeito(r) >= 0 Then
                pData(r)
                For i = 1 To K_su
                    If ExeK(i) = 1 And pDat(i, 0) > 0 And pDat(i, 0) <= RankMax Then
                        nin(i) += 1
                        ave(0, i) += pDat(i, 0)
                        ave(1, i) += pDat(i, 3)
                        If pDat(i, 3 * RankType) > 0 Then Tensuu(i, r) = pDat(i, 3 * RankType)
                    End If
                Next
                If pDat(92, 3 * RankType) > 0 Then
                    sAve(r) = pDat(93, 3 * RankType) / pDat(92, 3 * RankType)
                    s += sAve(r)
                    n += 1
                End If
            End If
        Next
        ' Subjects nobody was graded in keep an average of 0, and SeisekiDisp shows them blank
        ' because nin is 0.
        For i = 1 To K_su
            If nin(i) > 0 Then
                ave(0, i) /= nin(i)
                ave(1, i) /= nin(i)
            End If
        Next
        ' Each student is compared with every other; for example, averages of 3.5, 4.0 and 3.5
        ' give ranks 2, 1 and 2.
        For r = 1 To MaxNinzu
            If sAve(r) >= 0 Then
                sJun(r) = 1
                For q = 1 To MaxNinzu
                    If sAve(q) > sAve(r) Then sJun(r) += 1
                Next
            End If
        Next
        ' The grade average is the mean of student averages, shown to two decimals.
        Label1.Text = If(n > 0, Format(s / n, "0.00"), "")
        Cursor = Cursors.Default
        ' The list is filled again so the new ranks and grade averages appear.
        SeisekiDisp(ComboBox2.SelectedIndex + 1)
    End Sub
End Class
