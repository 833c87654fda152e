' Handles the Card form's events for the current student. Text boxes, grids, tool-strip buttons
' and menu items pass their work to shared routines such as TextSave, SogoWrite, CkFileOpen, Find
' and DataDisp. Each memo box follows one pattern: on focus it sets TextIndex to its slot number
' and copies its text into SaveText, and on leaving it calls TextSave only if the text changed, so
' TextSave relies on both fields being set first. Record edits read and rewrite fixed-length
' records with FileGet/FilePut on file numbers 1, 2 and 44, usually at the current record Rec.
' CheckBox2 and hGrid do nothing while DispOK is False, so nothing is written back in that state.
Partial Public Class Card
    Inherits Form

#Region "hReport"
    ''' <summary>
    ''' Button4 is visible only on tabs 4 and 7 (see TabControl1_SelectedIndexChanged). Both
    ''' branches take club names from column 4 of Grid4 and put them in front of existing text, then
    ''' save through TextSave with TextIndex pointing at the box that changed.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Select Case TabControl1.SelectedIndex
            Case 4
                'サブタブは4：部活動
                If MessageBox.Show("指導上参考となる諸事項(3)(4)の文章の初めに登録されている部活動名を追加します", "部活動の書込み", MessageBoxButtons.YesNo) <> DialogResult.Yes Then Exit Sub
                ' Each pass j covers three Grid4 rows and one text box. For example, j = 2 joins
                ' rows 3, 4 and 5 and writes to TextDisp(5); j = 1 uses rows 0–2 and TextDisp(2).
                For j = 1 To 3
                    Dim Tmp As String = ""
                    For m = 3 * (j - 1) To (3 * j) - 1
                        If CStr(Grid4(4, m).Value) <> "" Then Tmp = Tmp & CStr(Grid4(4, m).Value)
                    Next
                    ' The InStr test skips a box that already contains the joined names, so
                    ' pressing the button again does not prefix them twice. Because the operator
                    ' is a non-short-circuit And, both sides are always evaluated.
                    If Tmp <> "" And InStr(TextDisp(3 * j - 1).Text, Tmp) = 0 Then
                        SaveText = Tmp & TextDisp(3 * j - 1).Text
                        TextIndex = (3 * j) - 1
                        TextDisp(3 * j - 1).Text = SaveText
                        Call TextSave()
                    End If
                Next
                Exit Sub
            ' An empty Case 7 leaves the Select and continues to the TextCOM branch below. Every
            ' other tab exits.
            Case 7
            Case Else
                Exit Sub
        End Select
        '部活動・委員会の書込み
        If MessageBox.Show("長所・推薦事由等の文章の初めに登録されている部活動名を追加します", "部活動の書込み", MessageBoxButtons.YesNo) <> DialogResult.Yes Then Exit Sub
        Dim saves As String = ""
        Dim tMaster As String
        tMaster = TextCOM.Text
        For j = 1 To 3
            For m = 3 * (j - 1) To (3 * j) - 1
                ' All nine rows go into one string. A name is skipped when it already appears
                ' anywhere in the string built so far, so each club is added only once.
                If CStr(Grid4(4, m).Value) <> "" And InStr(saves, CStr(Grid4(4, m).Value)) = 0 Then saves = saves & CStr(Grid4(4, m).Value)
            Next
        Next
        If saves <> "" Then
            ' The names go on their own line above the previous TextCOM text. TextIndex 52 is the
            ' same slot that TextCOM_GotFocus uses.
            TextCOM.Text = saves & vbCrLf & tMaster
            TextIndex = 52
            SaveText = TextCOM.Text
            Call TextSave()
        End If
    End Sub



    ''' <summary>
    ''' On focus, the highlight shows which box is being edited. SaveText keeps the text as it was
    ''' on entry, so LostFocus can tell whether anything changed.
    ''' </summary>
    Private Sub TextBox6_GotFocus(sender As Object, e As EventArgs) Handles TextBox6.GotFocus
        TextIndex = 41
        SaveText = TextBox6.Text
        TextBox6.BackColor = Color.Yellow
    End Sub

    Private Sub TextBox6_LostFocus(sender As Object, e As EventArgs) Handles TextBox6.LostFocus
        TextBox6.BackColor = Color.White
        ' Comparing with the snapshot avoids a TextSave call when the user only tabbed through the
        ' box.
        If SaveText <> TextBox6.Text Then
            SaveText = TextBox6.Text
            Call TextSave()
        End If
    End Sub

    Private Sub TextBox7_GotFocus(sender As Object, e As EventArgs) Handles TextBox7.GotFocus
        TextIndex = 42
        SaveText = TextBox7.Text
        TextBox7.BackColor = Color.Yellow
    End Sub

    Private Sub TextBox7_LostFocus(sender As Object, e As EventArgs) Handles TextBox7.LostFocus
        TextBox7.BackColor = Color.White
        If SaveText <> TextBox7.Text Then
            SaveText = TextBox7.Text
            Call TextSave()
        End If
    End Sub

#End Region

#Region "MemoDisplay"
#End Region




    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        ' FileExt is set before the dialog opens. The line after the dialog reads IkFilename,
        ' which is expected to hold the chosen name, or an empty string on cancel.
        FileExt = "chk"
        fileIO.TextBox1.Text = ""
        fileIO.TextBox1.ReadOnly = True
        fileIO.Button1.Text = "開く"
        fileIO.Text = "処理チェッカーファイルを開く"
        fileIO.ShowDialog()
        If IkFilename <> "" Then
            Call CkFileOpen(SeitoDrv & IkFilename & "." & FileExt)
            ' The button caption then carries the open file's name with its extension, and
            ' Button13/Button14 rebuild the path from this caption.
            ToolStripButton1.Text = IkFilename & ".chk"
        End If
    End Sub

#Region "MemoItem"

    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox2.SelectedIndexChanged
        Call ABCDE()
    End Sub



#End Region


    Private Sub ヵ年皆勤生徒ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ヵ年皆勤生徒ToolStripMenuItem.Click
        Call Find(4, "３ヵ年皆勤生徒")
    End Sub

    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.CheckedChanged
        '規定値使用のCheck
        If DispOK = False Then Exit Sub
        ' Reads the current student's record from file 1, changes only the kitei field and writes
        ' the whole record back to the same position Rec.
        FileGet(1, f1, Rec) : SeitoData = f1
        Select Case CheckBox2.Checked
            Case True
                SeitoData.kitei = 0
            Case Else
                SeitoData.kitei = 999
        End Select
        FilePut(1, SeitoData, Rec)
    End Sub

    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs) Handles ToolStripButton2.Click
        youroku.Show()
        youroku.DataGridView1.Rows.Clear()
        ' The first column is the class name followed by the last two characters of Ban. For
        ' example, Ban = 1205 gives "05".
        youroku.DataGridView1.Rows.Add(Classname(SelectClass) & Strings.Right(CStr(Ban), 2), Namae(Rec), "1")
    End Sub

    Private Sub ComboBox3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox3.SelectedIndexChanged
        ' ComboBox3 is zero-based while SelectClass starts at 1. DataDisp then redraws the form
        ' for the newly selected class.
        SelectClass = ComboBox3.SelectedIndex + 1
        Call DataDisp()
    End Sub

    Private Sub TextBox8_GotFocus(sender As Object, e As EventArgs) Handles TextBox8.GotFocus
        TextIndex = 45
        SaveText = TextBox8.Text
        TextBox8.BackColor = Color.Yellow
    End Sub

    Private Sub TextBox8_LostFocus(sender As Object, e As EventArgs) Handles TextBox8.LostFocus
        TextBox8.BackColor = Color.White
        If SaveText <> TextBox8.Text Then
            SaveText = TextBox8.Text
            Call TextSave()
        End If
    End Sub


#Region "Comment"
#End Region


    Private Sub ToolStripButton3_Click(sender As Object, e As EventArgs) Handles ToolStripButton3.Click, 担任所見ToolStripMenuItem.Click
        Comment.Show()
    End Sub

    Private Sub hGrid_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles hGrid.CellValueChanged
        If DispOK = False Then Exit Sub
        Dim row As Integer
        Dim Gx As String
        row = e.RowIndex
        ' The value is always read from column 1 of the edited row, whatever column raised the
        ' event.
        Gx = hGrid(1, row).Value
        FileGet(44, HD, Rec)
        Helth = HD
        ' Rows 0–6 map to the date, height, weight, right/left vision and right/left hearing. Any
        ' other row leaves the record unchanged, but it is still rewritten.
        Select Case row
            Case 0
                '検査日
                Helth.kensa = Gx
            Case 1
                '身長
                Helth.pHeight = Gx
            Case 2
                '体重
                Helth.pWeight = Gx
            Case 3
                '視力ー右
                Helth.EyeRight = Gx
            Case 4
                '視力ー左
                Helth.EyeLeft = Gx
            Case 5
                '聴力ー右
                Helth.HearingRight = Gx
            Case 6
                '聴力ー左
                Helth.HearingLeft = Gx
        End Select
        FilePut(44, Helth, Rec)

    End Sub


    Private Sub TextBikou_GotFocus(sender As Object, e As EventArgs) Handles TextBikou.GotFocus
        TextIndex = 51
        SaveText = TextBikou.Text
        TextBikou.BackColor = Color.Yellow
    End Sub

    Private Sub TextBikou_LostFocus(sender As Object, e As EventArgs) Handles TextBikou.LostFocus
        TextBikou.BackColor = Color.White
        If SaveText <> TextBikou.Text Then
            SaveText = TextBikou.Text
            Call TextSave()
        End If
    End Sub

    Private Sub TextCOM_GotFocus(sender As Object, e As EventArgs) Handles TextCOM.GotFocus
        TextIndex = 52
        SaveText = TextCOM.Text
        TextCOM.BackColor = Color.Yellow
    End Sub

    Private Sub TextCOM_LostFocus(sender As Object, e As EventArgs) Handles TextCOM.LostFocus
        TextCOM.BackColor = Color.White
        If SaveText <> TextCOM.Text Then
            SaveText = TextCOM.Text
            Call TextSave()
        End If
    End Sub

    Private Sub Button10_Click_1(sender As Object, e As EventArgs) Handles Button10.Click
        If MessageBox.Show("検査日「" & Textkensabi.Text & "」を全員に書き込みます", "身体状況・検査日の登録", MessageBoxButtons.YesNo) = DialogResult.Yes Then
            ' Only students whose CK entry is above zero are updated, each at its own record
            ' number k in file 44.
            For k = 1 To MaxNinzu
                If k > 0 And CK(k) > 0 Then
                    FileGet(44, HD, k)
                    Helth = HD
                    Helth.kensa = Textkensabi.Text
                    FilePut(44, Helth, k)
                End If
            Next
        End If
        ' This also runs when the user answers No. Setting the cell raises hGrid_CellValueChanged,
        ' which stores the date for the current record Rec if DispOK is True.
        hGrid(1, 0).Value = Textkensabi.Text
    End Sub

    Private Sub TextToku_GotFocus(sender As Object, e As EventArgs) Handles TextToku.GotFocus
        TextIndex = 53
        SaveText = TextToku.Text
        TextToku.BackColor = Color.Yellow
    End Sub

    Private Sub TextToku_LostFocus(sender As Object, e As EventArgs) Handles TextToku.LostFocus
        TextToku.BackColor = Color.White
        If SaveText <> TextToku.Text Then
            SaveText = TextToku.Text
            Call TextSave()
        End If
    End Sub


    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        ' This keeps Button4 visible only on the two tabs its Select Case handles.
        Button4.Visible = TabControl1.SelectedIndex = 4 Or TabControl1.SelectedIndex = 7
    End Sub

    Private Sub ToolStripTextBox1_GotFocus(sender As Object, e As EventArgs) Handles ToolStripTextBox1.GotFocus
        ToolStripTextBox1.BackColor = Color.Yellow
    End Sub

    Private Sub ToolStripTextBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles ToolStripTextBox1.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Yes stores the new default address in SchoolKobe and the ini file, and updates
            ' CheckBox2's caption. No restores the box to the current SchoolKobe.
            If MessageBox.Show(ToolStripLabel1.Text & "を「" & ToolStripTextBox1.Text & "」に変更します", "住所規定値の変更", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                SchoolKobe = ToolStripTextBox1.Text
                IniFileWrite("管理ファイル", "住所規定値", SchoolKobe, KanriInifile)
                CheckBox2.Text = "住所規定値「" & SchoolKobe & "」を使用する"
            Else
                ToolStripTextBox1.Text = SchoolKobe
            End If

            ToolStripTextBox1.BackColor = Color.White
            ' Moving focus off the tool-strip box ends the edit. Its yellow highlight is cleared
            ' only here, when Enter is pressed.
            TabControl1.Focus()
        End If
    End Sub

    Private Sub DataGridView1_CurrentCellChanged(sender As Object, e As EventArgs) Handles DataGridView1.CurrentCellChanged
        '選択されたセルの色を変える
        If DataGridView1.CurrentCell Is Nothing Then Return
        ' The previously selected cell is repainted before xMove/yMove are overwritten; reversing
        ' these steps would lose its position. The Nothing check covers moments when the grid has
        ' no current cell.
        BackPaint(DataGridView1, xMove, yMove)
        xMove = DataGridView1.CurrentCell.ColumnIndex
        yMove = DataGridView1.CurrentCell.RowIndex
    End Sub


#Region "Grid1_7"

#End Region

    Private Sub Button11_Click_1(sender As Object, e As EventArgs) Handles Button11.Click
        If TextBox1.Text = "" Then
            MessageBox.Show("書き込むデータがありません", "活動内容の書き込み")
            Exit Sub
        End If
        ' The confirmation defaults to No (Button2). The number passed to SogoWrite selects which
        ' action it performs; here 1 is the common activity text, which must not be empty.
        If MessageBox.Show("[" & ToolStripButton1.Text & "]生徒に、[共通内容]を書き込みます", "共通内容の書き込み", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Exit Sub
        Call SogoWrite(1)
    End Sub

    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        If TextBox2.Text = "" Then
            MessageBox.Show("書き込むデータがありません", "共通評価の書き込み")
            Exit Sub
        End If
        If MessageBox.Show("[" & ToolStripButton1.Text & "]生徒に、[共通評価]を書き込みます", "共通評価の書き込み", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Exit Sub
        Call SogoWrite(2)
    End Sub

    Private Sub Button14_Click_1(sender As Object, e As EventArgs) Handles Button14.Click
        If MessageBox.Show("[" & ToolStripButton1.Text & "]生徒の「総合的な学習の時間」のコード登録された「評価」を書き込みます", "総合評価の書き込み", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Exit Sub
        ' Unlike modes 1 and 2, modes 3 and 4 first reopen the checker file named on
        ' ToolStripButton1 before SogoWrite runs.
        Call CkFileOpen(SeitoDrv & ToolStripButton1.Text)
        Call SogoWrite(3)
    End Sub

    Private Sub Button13_Click_1(sender As Object, e As EventArgs) Handles Button13.Click
        If MessageBox.Show("[" & ToolStripButton1.Text & "]生徒の「総合的な学習の時間」の自由記述した「活動内容」「評価」を削除します", "総合の内容・評価の削除", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Exit Sub
        Call CkFileOpen(SeitoDrv & ToolStripButton1.Text)
        Call SogoWrite(4)
    End Sub

#Region "Grid5"
    Private Sub Grid5_CellValueChanged1(sender As Object, e As DataGridViewCellEventArgs) Handles Grid5.CellValueChanged
        ' Grid5Save takes no arguments, so the edited cell's position is passed to it through the
        ' shared SaveCol/SaveRow fields.
        SaveCol = e.ColumnIndex
        SaveRow = e.RowIndex
        Call Grid5Save()
    End Sub

#End Region

    Private Sub 総合的な学習ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 総合的な学習ToolStripMenuItem.Click
        ' Both the menu item and LinkLabel2 open the same code list with CodeShow(3).
        Call CodeShow(3)
    End Sub

    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Call CodeShow(3)
    End Sub

    Private Sub TabControl2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl2.SelectedIndexChanged

    End Sub

    Private Sub 単位数0の科目を有するものToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 単位数0の科目を有するものToolStripMenuItem.Click
        Call Find(5, "単位数0の科目を有する者")
    End Sub


#Region "データー修正"
    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        If MessageBox.Show("第" & Gakunen & "学年の評定および単位数のデータを全て削除します。", "データ削除", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = DialogResult.No Then Exit Sub
        Bar1.Visible = True
        Me.Cursor = Cursors.WaitCursor
        Dim dd, jj As Integer
        Dim ints(3) As Integer
        Dim htani(3) As Integer
        For k = 1 To MaxNinzu
            ' The progress value is k as a percentage of MaxNinzu. For example, k = 20 of 40 gives
            ' 50.
            Bar1.Value = k / MaxNinzu * 100 '値セット
            Bar1.PerformStep()
            FileGet(2, f2, k)
            ChousaData = f2
            For j = 1 To KM_SU
                dd = ChousaData.Hdat(j - 1)
                jj = ChousaData.Htani(j - 1)
                For i = 1 To 3
                    ' GetChoData returns one value per school year, i = 1 to 3. Grades outside 0–5
                    ' and credits outside 0–10 are reset to 0 before the values are packed again.
                    ints(i) = GetChoData(dd, i)     '指定のデーターを取り出す
                    htani(i) = GetChoData(jj, i)
                    If ints(i) > 5 Or ints(i) < 0 Then ints(i) = 0
                    If htani(i) > 10 Or htani(i) < 0 Then htani(i) = 0
                Next
                ' Only the current Gakunen's year is cleared, so Gakunen must be 1–3 to index
                ' these arrays. For example, grades of 4, 3 and 5 with Gakunen = 2 are written
                ' back as 405.
                ints(Gakunen) = 0
                htani(Gakunen) = 0
                ChousaData.Hdat(j - 1) = 100 * ints(1) + 10 * ints(2) + ints(3)
                ChousaData.Htani(j - 1) = 100 * htani(1) + 10 * htani(2) + htani(3)
                FilePut(2, ChousaData, k)
            Next
        Next
        Me.Cursor = Cursors.Default
        Bar1.Visible = False
        ' After every student has been rewritten, DataDisp refreshes the form so the cleared year
        ' shows at once.
        Call DataDisp()
    End Sub

#End Region


End Class
