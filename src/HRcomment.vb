''' <summary>
''' Shows homeroom-teacher comments for one class of the current grade in a grid, one row per
''' student and one column per term, and writes each edited cell straight back to that student's
''' record in file number 5. ClassDisp fills the grid when the form loads, when it is activated and
''' when the class changes. LoadOK is switched off while ClassDisp fills the grid, so
''' CellValueChanged does not write during loading. Clicks remember the current cell so that
''' activation can restore it. A button imports comments from per-student text files into the
''' selected term.
''' </summary>
Public Class HRcomment
    Private DG As DataGridView     '対象のグリッド
    Private LoadOK As Boolean      'クラスコンボ用読み込みコントロール
    Private SelectClass As Integer
    Private orgRow As Integer      'グリッド表示時のセルをポイント用
    Private orgCol As Integer = 2

    Private Sub HRcomment_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ClassDisp()
        ' Restores the last clicked cell only if it still fits the rebuilt grid, since a different
        ' class may have fewer rows.
        If orgRow >= 0 AndAlso orgRow < DG.RowCount AndAlso orgCol > 0 AndAlso orgCol < DG.ColumnCount Then
            DG.CurrentCell = DG(orgCol, orgRow)
        End If
    End Sub

    Private Sub HRcomment_GotFocus(sender As Object, e As EventArgs) Handles MyBase.GotFocus

    End Sub
    Private Sub HRcomment_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ToolStripLabel1.Text = GakuStr(Gakunen)

        DG = DataGridView1
        ' Column 5 holds the third term's comment and is shown only when GakkiType is 0, matching
        ' the loop below, which labels 3 - GakkiType term columns.
        DG.Columns(5).Visible = GakkiType = 0
        ToolStripComboBox1.Items.Clear()
        For i = 1 To 3 - GakkiType
            DG.Columns(i + 2).HeaderText = GakkiStr(i) + "所見"
            ToolStripComboBox1.Items.Add(GakkiStr(i) + "所見")
        Next
        ToolStripComboBox1.SelectedIndex = 0

        For i = 3 To 5
            DG.Columns(i).DefaultCellStyle.WrapMode = DataGridViewTriState.True
            DG.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
        Next
        ToolComboBoxClass.Items.Clear()

        For i = 1 To ClassMax
            ToolComboBoxClass.Items.Add(i & "組")
        Next
        ' LoadOK must be True before the next line, because changing SelectedIndex raises
        ' SelectedIndexChanged, and ClassDisp fills the grid only when LoadOK is set.
        LoadOK = True
        ToolComboBoxClass.SelectedIndex = Hyouka.ComboBox1.SelectedIndex
        ' When FixClass is nonzero the class cannot be changed.
        ToolComboBoxClass.Enabled = FixClass = 0

        FileList(ListBox1, SeisekiDrv, "*.txt")
    End Sub
    Private Sub ClassDisp()
        '目的:クラスを選択する度に、該当クラスのデータをデータグリッドへ展開します。

        If LoadOK Then
            LoadOK = False
            DG.Rows.Clear()
            SelectClass = ToolComboBoxClass.SelectedIndex + 1
            Dim N, R As Integer, RN As Integer
            DG.Rows.Clear()
            ' Student numbers are class times 100 plus seat number, so class 2 scans 201 to 299.
            ' RecConv maps each number to a record, and only numbers with a record above 0 get a
            ' row.
            For N = SelectClass * 100 + 1 To (SelectClass + 1) * 100 - 1
                R = RecConv(N, Gakunen - 1)
                If R > 0 Then
                    DG.Rows.Add(R, N Mod 100, Namae(R))
                    FileGet(5, f5, R) : dd5 = f5
                    For i = 1 To 3
                        ' RN counts added rows, so it is the grid row of the student just added.
                        ' Grid columns 3 to 5 take HR(0) to HR(2).
                        DG(i + 2, RN).Value = TextUp(dd5.HR(i - 1))
                    Next
                    DG.Rows(RN).Height = 100
                    RN += 1
                End If
            Next
            If RN > 0 Then
                DG.Focus()
            End If
            LoadOK = True
        End If
    End Sub

    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        orgRow = e.RowIndex
        orgCol = e.ColumnIndex
    End Sub
    Private Sub DataGridView1_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        If LoadOK Then
            Dim R As Integer
            R = e.RowIndex
            ' Only comment columns (index above 2) are saved. Column 0 holds the record number,
            ' used to read the record, replace one HR slot and write it back with FilePut.
            If R >= 0 AndAlso e.ColumnIndex > 2 Then
                Dim C As Integer
                C = CInt(DG(0, R).Value)
                FileGet(5, f5, C) : dd5 = f5
                dd5.HR(e.ColumnIndex - 3) = TextUp(DG(e.ColumnIndex, R).Value)
                FilePut(5, f5, C)
            End If
        End If
    End Sub

    Private Sub ToolComboBoxClass_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ToolComboBoxClass.SelectedIndexChanged
        ClassDisp()
    End Sub
    Private Sub コピーToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles コピーToolStripMenuItem.Click
        CopyGrid(DG)
    End Sub
    Private Sub 切り取りToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 切り取りToolStripMenuItem.Click
        Cut(DG)
    End Sub
    Private Sub 貼り付けToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 貼り付けToolStripMenuItem.Click
        Paste(DG)
    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        CopySheet(DG)
    End Sub

    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs) Handles ToolStripButton2.Click
        Dim H As Integer
        H = MessageBox.Show("旧バージョンの通知表担任所見データを取り込みます。" + vbNewLine + "取り込み先は「" & ToolStripComboBox1.Text & "」です", "データの取り込み", MessageBoxButtons.YesNo)
        If H = DialogResult.Yes Then
            Dim A, B As String, AA As Integer, BB As Integer
            For i = 1 To ListBox1.Items.Count
                ' The file name before the first dot is read as a student number, so "203.txt"
                ' gives 203.
                A = ListBox1.Items(i - 1) : AA = A.IndexOf(".") : B = Microsoft.VisualBasic.Left(A, AA)
                BB = ikInt(B)
                ' Only accepts numbers from 101 up to the last seat of the highest class.
                If BB > 100 And BB <= ClassMax * 100 + 99 Then
                    H = RecConv(ikInt(B), Gakunen - 1)
                    If H > 0 Then
                        Dim HR As String
                        HR = txtFileOpen(SeisekiDrv + A)
                        FileGet(5, f5, H) : dd5 = f5
                        ' The whole text file replaces the comment for the term chosen in
                        ' ToolStripComboBox1, whose index 0 is the first term.
                        dd5.HR(ToolStripComboBox1.SelectedIndex) = HR
                        FilePut(5, f5, H)
                    End If
                End If
            Next
            ' Reloads the grid so the imported comments appear.
            ClassDisp()
        End If
    End Sub
End Class
