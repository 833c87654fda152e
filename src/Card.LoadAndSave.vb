Partial Public Class Card
    Inherits Form

    ''' <summary>特記事項 letters: box i stands for letter i ("a" = 1).</summary>
    Private Const AtoZ As String = "abcdefghijklmnopqrstuvwxyz"
    ''' <summary>評定平均値 in tenths: av(教科) and av(0) over all subjects (kyAve).</summary>
    Private av(20) As Integer

    Private Sub Card_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim i As Integer
        ' Meanings of the 特記事項 letters the print routines read.
        Dim cap() As String = Split(",,,,,,,,,,,,,,,,休学,留学,編入学,退学・転学,転入学,,通称名,,ふりがなはカナ,", ",")
        ' TextDisp(i) is the text box of TextSave's index i (1-9 所見, 10 備考, 11-13 出欠の備考,
        ' 24-26 特別活動, 29/30 総合).
        ReDim TextDisp(30), CkTokki(26)
        For i = 1 To 30
            Dim p As Control = Nothing
            Select Case i
                Case 1 To 9 : p = TableLayoutPanel3
                Case 10 : p = GroupBox3
                Case 11 To 13 : p = FlowLayoutPanel3
                Case 24 To 26 : p = FlowLayoutPanel6
                Case 29, 30 : p = TableLayoutPanel2
            End Select
            If p IsNot Nothing Then
                TextDisp(i) = New TextBox With {.Multiline = True, .ScrollBars = ScrollBars.Vertical, .Tag = i, .Size = New Size(260, 80)}
                If Not TypeOf p Is FlowLayoutPanel Then TextDisp(i).Dock = DockStyle.Fill
                p.Controls.Add(TextDisp(i))
                AddHandler TextDisp(i).GotFocus, AddressOf Text_GotFocus
                AddHandler TextDisp(i).LostFocus, AddressOf Text_LostFocus
            End If
        Next
        For i = 1 To 26
            CkTokki(i) = New CheckBox With {.AutoSize = True, .Text = Mid(AtoZ, i, 1) & If(cap(i - 1) = "", "", "：" & cap(i - 1))}
            TableLayoutPanel4.Controls.Add(CkTokki(i))
            AddHandler CkTokki(i).CheckedChanged, AddressOf tokkiSave
        Next
        For Each s As String In {"検査日", "身長", "体重", "視力（右）", "視力（左）", "聴力（右）", "聴力（左）"}
            hGrid.Rows.Add(s)
        Next
        For Each s As String In {"A", "B", "C", "D", "E", "計"}
            Grid1.Rows.Add(s)
        Next
        For i = 1 To 3
            ComboBox1.Items.Add(GakuStr(i))
        Next
        ClassBoxSet(ComboBox3, 1, ClassMax)
        ' DataDisp selects item ChugakuCode - 1 for codes up to 100.
        For i = 1 To 100
            ComboBox4.Items.Add(GetCodeStr(i, 2))
        Next
        For i = 1 To KM_SU
            ComboBox6.Items.Add(ChousaKamoku(i))
        Next
        ComboBox6.SelectedIndex = 0
        ToolStripTextBox1.Text = SchoolKobe
        CheckBox2.Text = "住所規定値「" & SchoolKobe & "」を使用する"

        Waku()
        AveAll(False)
        ComboBox1.SelectedIndex = Gakunen - 1
        Dim no As Integer = If(FixClass > 0, FixClass * 100 + 1, minNo)
        ComboBox3.SelectedIndex = no \ 100 - 1
        ComboBox3.Enabled = FixClass = 0
        BanTxt.Text = no Mod 100
        ' The selectors above are set while LoadOK is False, so the student is read once here.
        LoadOK = True
        DataDisp()
    End Sub

    Private Sub BanTxt_TextChanged(sender As Object, e As EventArgs) Handles BanTxt.TextChanged
        DataDisp()
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        DataDisp()
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ClassSeito(BanTxt.Text, 2, Location.X + Me.Width, Me.Top)
    End Sub

    Private Sub ComboBox5_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox5.SelectedIndexChanged
        If DispOK = False Then Exit Sub
        FileGet(1, f1, Rec) : SeitoData = f1
        SeitoData.sex = ComboBox5.SelectedIndex
        FilePut(1, SeitoData, Rec)
    End Sub

    ''' <summary>
    ''' The text boxes without a handler of their own (TextDisp, TextBox3-5) carry their TextSave
    ''' index in Tag.
    ''' </summary>
    Private Sub Text_GotFocus(sender As Object, e As EventArgs) Handles TextBox3.GotFocus, TextBox4.GotFocus, TextBox5.GotFocus
        TextIndex = sender.Tag
        SaveText = sender.Text
        sender.BackColor = Color.Yellow
    End Sub

    Private Sub Text_LostFocus(sender As Object, e As EventArgs) Handles TextBox3.LostFocus, TextBox4.LostFocus, TextBox5.LostFocus
        sender.BackColor = Color.White
        If SaveText <> sender.Text Then
            SaveText = sender.Text
            Call TextSave()
        End If
    End Sub

    ''' <summary>Keeps the shown record current for the 調査書 pages, which print ChousaData as it is.</summary>
    Private Sub TextBox5_TextChanged(sender As Object, e As EventArgs) Handles TextBox5.TextChanged
        ChousaData.dumy = TextBox5.Text
    End Sub

    ''' <summary>Writes SaveText into the field of TextIndex for the student shown.</summary>
    Private Sub TextSave()
        Dim i As Integer = TextIndex
        FileGet(1, f1, Rec) : FileGet(2, f2, Rec) : FileGet(4, f4, Rec) : FileGet(14, f14, Rec) : FileGet(44, HD, Rec)
        SeitoData = f1 : ChousaData = f2 : Sogo = f4 : dd4 = f14 : Helth = HD
        Select Case i
            Case 1 To 9, 24 To 26
                ' 所見 of year y (files 11-13): 1-9 are study, bukatus, extra by year; 24-26 Toku.
                Dim y As Integer = If(i > 23, i - 23, (i + 2) \ 3)
                Dim f As ValueType = dd1
                FileGet(10 + y, f, Rec)
                Dim d As Shoken = f
                Select Case If(i > 23, 0, (i + 2) Mod 3 + 1)
                    Case 0 : d.Toku = Strings.Left(SaveText, 100) : d.toku2 = Mid(SaveText, 101, 100)
                    Case 1 : d.study = SaveText
                    Case 2 : d.bukatus = SaveText
                    Case 3 : d.extra = SaveText
                End Select
                FilePut(10 + y, d, Rec)
            Case 10 : txtFileSave(SeitoDrv & SeitoData.ID & "特記事項.DAT", SaveText)
            Case 52 : txtFileSave(SeitoDrv & SeitoData.ID & "就職.txt", SaveText)
            Case 11 To 13, 41, 42, 47
                Select Case i
                    Case 41 : dd4.kana = SaveText
                    Case 42 : dd4.namae = SaveText
                    Case 47 : dd4.chugakumei = SaveText
                    Case Else : dd4.Bikou_AB(i - 11) = SaveText
                End Select
                FilePut(14, dd4, Rec)
            Case 14, 45
                If i = 14 Then SeitoData.IntoDate = SaveText Else SeitoData.Address2 = SaveText
                FilePut(1, SeitoData, Rec)
            Case 29, 30
                If i = 29 Then Sogo.contents = SaveText Else Sogo.hyouka = SaveText
                FilePut(4, Sogo, Rec)
            Case 46, 48
                If i = 46 Then ChousaData.sinrosaki1 = SaveText Else ChousaData.dumy = SaveText
                FilePut(2, ChousaData, Rec)
            Case 51, 53
                If i = 51 Then Helth.Bikou = SaveText Else Helth.toku = SaveText
                FilePut(44, Helth, Rec)
        End Select
    End Sub

    ''' <summary>
    ''' Saves DataGridView1's cell (SaveCol, SaveRow): a 評定 (odd column) or 単位数 (even column) of
    ''' year (SaveCol - 1) \ 2 in a subject row, or the 総合 / 留学 credits of the rows below.
    ''' </summary>
    Private Sub HSave()
        Dim y As Integer = (SaveCol - 1) \ 2
        Dim v As Integer = ikInt(DataGridView1(SaveCol, SaveRow).Value)
        If SaveCol < 3 Or SaveCol > 8 Then Exit Sub
        If SaveRow < KM_SU Then
            ' One decimal digit per year: anything else is stored as 0.
            If v < 0 Or v > 9 Then v = 0
            ChoPut(Rec, SaveRow, y, SaveCol Mod 2 = 1, v)
        ElseIf SaveRow = KM_SU + 1 Or SaveRow = KM_SU + 2 Then
            FileGet(1, f1, Rec) : SeitoData = f1
            If SaveRow = KM_SU + 1 Then SeitoData.total(y - 1) = v Else SeitoData.ryuu(y - 1) = v
            FilePut(1, SeitoData, Rec)
        End If
    End Sub

    ''' <summary>Puts d as year y's digit of subject row r (評定 when hyo, else 単位数) into record k of file 2.</summary>
    Private Sub ChoPut(ByVal k As Integer, ByVal r As Integer, ByVal y As Integer, ByVal hyo As Boolean, ByVal d As Integer)
        Dim p As Integer = CInt(10 ^ (3 - y))
        FileGet(2, f2, k) : ChousaData = f2
        If hyo Then
            ChousaData.Hdat(r) += (d - GetChoData(ChousaData.Hdat(r), y)) * p
        Else
            ChousaData.Htani(r) += (d - GetChoData(ChousaData.Htani(r), y)) * p
        End If
        kyAve()
        FilePut(2, ChousaData, k)
    End Sub

    ''' <summary>ChoPut for every student ticked in the checker (CK), then shows the student again.</summary>
    Private Sub AllWrite(ByVal r As Integer, ByVal y As Integer, ByVal hyo As Boolean, ByVal d As Integer)
        For k As Integer = 1 To MaxNinzu
            If CK(k) > 0 Then ChoPut(k, r, y, hyo, d)
        Next
        DataDisp()
    End Sub

    ''' <summary>
    ''' 評定平均値 of ChousaData in tenths (rounded half up): av(教科) over its subjects' 評定 of the
    ''' three years, av(0) over all; also kept in ChousaData.kav for the lists that read it.
    ''' </summary>
    Private Sub kyAve()
        Dim i, j, y, T, k, n, s, n0, s0 As Integer
        For i = 1 To Ky_SU
            n = 0 : s = 0
            For j = 1 To KamokuCount(i)
                For y = 1 To 3
                    T = GetChoData(ChousaData.Hdat(k), y)
                    If T > 0 Then n += 1 : s += T
                Next
                k += 1
            Next
            av(i) = If(n > 0, Int(s * 10 / n + 0.5), 0)
            ChousaData.kav(i) = av(i)
            n0 += n : s0 += s
        Next
        av(0) = If(n0 > 0, Int(s0 * 10 / n0 + 0.5), 0)
        ChousaData.kav(0) = av(0)
    End Sub

    ''' <summary>
    ''' Counts the checker's students by 学習成績概評 (A 4.3-, B 3.5-, C 2.7-, D 1.9-, E below) for each
    ''' ABCD_nin 区分 into ABCDE_NIN(区分, 1-5), the total in (区分, 6); with save the averages are
    ''' written back to file 2.
    ''' </summary>
    Private Sub AveAll(ByVal save As Boolean)
        Dim k, g, b As Integer
        ReDim ABCDE_NIN(3, 6)
        For k = 1 To MaxNinzu
            If CK(k) > 0 Then
                FileGet(2, f2, k) : ChousaData = f2
                kyAve()
                If save Then FilePut(2, ChousaData, k)
                g = ChousaData.ABCD_nin
                If (g < 0) Or (g > 3) Then g = 0
                Select Case av(0)
                    Case Is >= 43 : b = 1
                    Case Is >= 35 : b = 2
                    Case Is >= 27 : b = 3
                    Case Is >= 19 : b = 4
                    Case Is > 0 : b = 5
                    Case Else : b = 0
                End Select
                If b > 0 Then
                    ABCDE_NIN(g, b) = ikInt(ABCDE_NIN(g, b)) + 1
                    ABCDE_NIN(g, 6) = ikInt(ABCDE_NIN(g, 6)) + 1
                End If
            End If
        Next
    End Sub

    ''' <summary>Shows the 概評 counts of the 区分 chosen in ComboBox2 in Grid1 (A-E, 計).</summary>
    Private Sub ABCDE()
        For b As Integer = 1 To 6
            Grid1(1, b - 1).Value = ABCDE_NIN(ComboBox2.SelectedIndex, b)
        Next
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        AveAll(True)
        DataDisp()
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        If MessageBox.Show("[" & ToolStripButton1.Text & "]生徒の" & GakuStr(Gakunen) & "「" & ComboBox6.Text & "」の単位数を" & ikInt(TxtTani.Text) & "にします", GroupBox1.Text, MessageBoxButtons.YesNo) <> DialogResult.Yes Then Exit Sub
        AllWrite(ComboBox6.SelectedIndex, Gakunen, False, ikInt(TxtTani.Text))
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        If MessageBox.Show("[" & ToolStripButton1.Text & "]生徒の" & GakuStr(Gakunen) & "「" & ComboBox6.Text & "」の評定・単位数を削除します", GroupBox1.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Exit Sub
        AllWrite(ComboBox6.SelectedIndex, Gakunen, True, 0)
        AllWrite(ComboBox6.SelectedIndex, Gakunen, False, 0)
    End Sub

#Region "ContextMenuStrip1 (DataGridView1)"
    Private Sub ContextMenuStrip1_Opened(sender As Object, e As EventArgs) Handles ContextMenuStrip1.Opened
        ' A value being typed is saved first, so the menu works on the stored record.
        DataGridView1.EndEdit()
        Dim c As DataGridViewCell = DataGridView1.CurrentCell
        Dim r As Integer = If(c Is Nothing, KM_SU, c.RowIndex)
        ToolStripMenuItem1.Enabled = r < KM_SU
        枠の挿入下ToolStripMenuItem.Enabled = r < KM_SU - 1
        枠の削除ToolStripMenuItem.Enabled = r < KM_SU
        この枠に全員同じ値を書き込むToolStripMenuItem.Enabled = r < KM_SU AndAlso c.ColumnIndex >= 3 AndAlso c.ColumnIndex <= 8
    End Sub

    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        WakuShift(DataGridView1.CurrentCell.RowIndex, True)
    End Sub

    Private Sub 枠の挿入下ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 枠の挿入下ToolStripMenuItem.Click
        WakuShift(DataGridView1.CurrentCell.RowIndex + 1, True)
    End Sub

    Private Sub 枠の削除ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 枠の削除ToolStripMenuItem.Click
        WakuShift(DataGridView1.CurrentCell.RowIndex, False)
    End Sub

    ''' <summary>
    ''' Moves the student's 評定・単位数 of the subject rows from r down by one row (ins, row r left
    ''' empty) or up over row r (the last row left empty).
    ''' </summary>
    Private Sub WakuShift(ByVal r As Integer, ByVal ins As Boolean)
        FileGet(2, f2, Rec) : ChousaData = f2
        For Each a As Short() In {ChousaData.Hdat, ChousaData.Htani}
            If ins Then
                Array.Copy(a, r, a, r + 1, KM_SU - 1 - r) : a(r) = 0
            Else
                Array.Copy(a, r + 1, a, r, KM_SU - 1 - r) : a(KM_SU - 1) = 0
            End If
        Next
        kyAve()
        FilePut(2, ChousaData, Rec)
        DataDisp()
    End Sub

    Private Sub この枠に全員同じ値を書き込むToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles この枠に全員同じ値を書き込むToolStripMenuItem.Click
        Dim c As DataGridViewCell = DataGridView1.CurrentCell
        If MessageBox.Show("[" & ToolStripButton1.Text & "]生徒の「" & CStr(DataGridView1(2, c.RowIndex).Value) & "」" & DataGridView1.Columns(c.ColumnIndex).HeaderText & "に「" & ikInt(c.Value) & "」を書き込みます", "この枠に全員同じ値を書き込む", MessageBoxButtons.YesNo) <> DialogResult.Yes Then Exit Sub
        AllWrite(c.RowIndex, (c.ColumnIndex - 1) \ 2, c.ColumnIndex Mod 2 = 1, ikInt(c.Value))
    End Sub
#End Region

    ''' <summary>Saves the 総合 code typed in Grid5's column 2 as SeitoData.sogo(year).</summary>
    Private Sub Grid5Save()
        If DispOK = False Or SaveCol <> 2 Then Exit Sub
        FileGet(1, f1, Rec) : SeitoData = f1
        SeitoData.sogo(SaveRow) = ikInt(Grid5(2, SaveRow).Value)
        FilePut(1, SeitoData, Rec)
        DataDisp()
    End Sub

    ''' <summary>
    ''' For the checker's students: 1 the common 活動内容 (TextBox1), 2 the common 評価 (TextBox2),
    ''' 3 the 評価 sentence of this year's 総合 code, 4 clears both.
    ''' </summary>
    Private Sub SogoWrite(ByVal n As Integer)
        Dim k, j As Integer
        For k = 1 To MaxNinzu
            If CK(k) > 0 Then
                FileGet(4, f4, k) : Sogo = f4
                Select Case n
                    Case 1 : Sogo.contents = TextBox1.Text
                    Case 2 : Sogo.hyouka = TextBox2.Text
                    Case 3
                        FileGet(1, f1, k) : SeitoData = f1
                        j = SeitoData.sogo(Gakunen - 1)
                        If j > 0 And j <= 100 Then Sogo.hyouka = SogoText(Gakunen, j)
                    Case 4 : Sogo.contents = "" : Sogo.hyouka = ""
                End Select
                FilePut(4, Sogo, k)
            End If
        Next
        DataDisp()
    End Sub

    Private Sub 評定を有するものToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 評定を有するものToolStripMenuItem.Click
        Call Find(1, "評定を有する者")
    End Sub

    Private Sub 単位数の過不足ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 単位数の過不足ToolStripMenuItem.Click
        Call Find(2, "単位数の過不足")
    End Sub

    Private Sub 評定平均値ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 評定平均値ToolStripMenuItem.Click
        Call Find(3, "評定平均値")
    End Sub

    ''' <summary>
    ''' Lists in SelectSeito the checker's students with: 1 a given 評定, 2 修得単位数 other than a
    ''' given number (counted as DataDisp's totals), 3 a 評定平均値 of at least a given value, 4 皆勤
    ''' in all three years, 5 a 評定 without credits.
    ''' </summary>
    Private Sub Find(ByVal n As Integer, ByVal title As String)
        Dim k, i, y, T, T1, T4, cnt As Integer
        Dim v As String = "", d As String
        Select Case n
            Case 1 : v = InputBox("評定", title, "1")
            Case 2 : v = InputBox("必要な修得単位数", title, "74")
            Case 3 : v = InputBox("評定平均値（以上）", title, "4.3")
        End Select
        If n <= 3 And v = "" Then Exit Sub
        SelectSeito.Grid1.Rows.Clear()
        For k = 1 To MaxNinzu
            If CK(k) > 0 Then
                FileGet(1, f1, k) : FileGet(2, f2, k)
                SeitoData = f1 : ChousaData = f2
                d = "" : T = 0
                For i = 0 To KM_SU - 1
                    For y = 1 To 3
                        T1 = GetChoData(ChousaData.Hdat(i), y)
                        T4 = GetChoData(ChousaData.Htani(i), y)
                        If (n = 1 And T1 > 0 And T1 = ikInt(v)) Or (n = 5 And T1 > 0 And T4 = 0) Then d = d & ChousaKamoku(i + 1) & "(" & y & ") "
                        ' A 1 drops the year's credits as in DataDisp.
                        If T1 = 1 And (y < 3 Or iniData(5) <> "1" Or TextUp(SeitoData.GradType) = "卒業") Then T4 = 0
                        T += T4
                    Next
                Next
                Select Case n
                    Case 2
                        For y = 0 To 2
                            If SeitoData.total(y) > 0 And SeitoData.total(y) < 50 Then T += SeitoData.total(y)
                            If SeitoData.ryuu(y) > 0 And SeitoData.ryuu(y) < 50 Then T += SeitoData.ryuu(y)
                        Next
                        If T <> ikInt(v) Then d = T & "単位"
                    Case 3
                        kyAve()
                        If av(0) >= ikDbl(v) * 10 Then d = Format(av(0) / 10, "0.0")
                    Case 4
                        If ChousaData.kaikin(0) = "1" And ChousaData.kaikin(1) = "1" And ChousaData.kaikin(2) = "1" Then d = "皆勤"
                End Select
                If d <> "" Then
                    cnt += 1
                    SelectSeito.Grid1.Rows.Add(cnt, trsStrClass(Bangou(k)), Namae(k), d)
                End If
            End If
        Next
        If cnt = 0 Then
            MessageBox.Show("該当する生徒はいません", title)
            Exit Sub
        End If
        SelectSeito.findsu.Text = "/" & cnt & "人"
        SelectSeito.Text = title & "【該当生徒】"
        SelectSeito.Show()
    End Sub

    Private Sub 学級役員ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 学級役員ToolStripMenuItem.Click
        Call CodeShow(0)
    End Sub

    Private Sub 部活動ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 部活動ToolStripMenuItem.Click
        Call CodeShow(1)
    End Sub

    Private Sub 中学校ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 中学校ToolStripMenuItem.Click
        Call CodeShow(2)
    End Sub

    ''' <summary>Shows code table n (0 役員, 1 部活動, 2 中学校, 3 総合) beside the card, within the screen.</summary>
    Private Sub CodeShow(ByVal n As Integer)
        Flag = n
        Code.Show()
        Code.Location = New Point(Math.Min(Right, Screen.PrimaryScreen.Bounds.Width - Code.Width), 0)
        Code.Opacity = 100
    End Sub

    ''' <summary>The 調査書 of the student shown, in the 調査書 printing tool.</summary>
    Private Sub ToolBarPrint_Click(sender As Object, e As EventArgs) Handles ToolBarPrint.Click
        Chousasho.Show()
        Chousasho.DataGridView1.Rows.Clear()
        Chousasho.DataGridView1.Rows.Add(trsStrClass(Bangou(Rec)), Namae(Rec), "1")
    End Sub

End Class
