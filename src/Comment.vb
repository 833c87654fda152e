' Lists the students of one class in a grid, one row per record, and lets the user edit either the
' yearly remarks (years 1–3) or the integrated-study text directly in the cells, saving each edit
' back to the record files. Load fills the toolbar combos, copies the current selections from
' Card, then sets LoadOK and calls CommDisp. The first combo sets SelectGaku and rearranges the
' columns, and the second sets SelectClass; both rebuild the grid through CommDisp. DispOK is
' False while the grid is being rebuilt, and CellValueChanged writes nothing until it is True
' again. CurrentCellChanged records the last cell in xMove and yMove, which BackPaint and
' BackClear receive.
Option Explicit On

Public Class Comment
    ''' <summary>
    ''' One-based class number: the class combo's index plus one, matching Classname(1..ClassMax).
    ''' </summary>
    Private SelectClass As Integer
    ''' <summary>
    ''' 1 to 3 selects that year's remarks and 4 selects the integrated-study text, taken from the
    ''' first combo's index plus one.
    ''' </summary>
    Private SelectGaku As Integer
    ''' <summary>
    ''' Stays False until Load has filled every combo, because setting their SelectedIndex raises
    ''' change handlers that call CommDisp.
    ''' </summary>
    Private LoadOK As Boolean = False
    ''' <summary>
    ''' Gates CellValueChanged so that only user edits are saved, not rows being filled by CommDisp.
    ''' </summary>
    Private DispOK As Boolean = False
    ''' <summary>
    ''' Column and row of the last current cell; yMove holds the row index.
    ''' </summary>
    Private xMove As Integer
    Private yMove As Integer

    Private Sub Comment_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim hh As Integer
        ' Columns 3 to 7 hold long text, so they wrap and align to the top left.
        For hh = 3 To 7
            DataGridView1.Columns(hh).DefaultCellStyle.WrapMode = DataGridViewTriState.True
            DataGridView1.Columns(hh).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
        Next
        ToolGakuSet(ToolStripComboBox3)
        ToolStripComboBox1.Items.Clear()
        For hh = 1 To 3
            ToolStripComboBox1.Items.Add(GakuStr(hh) & "の所見")
        Next
        ToolStripComboBox1.Items.Add("総合的な学習の時間(文章表現)")

        ToolStripComboBox2.Items.Clear()
        For hh = 1 To ClassMax
            ToolStripComboBox2.Items.Add(StrConv(Classname(hh), VbStrConv.Wide) & "組")
        Next
        ToolStripComboBox1.SelectedIndex = Card.ComboBox1.SelectedIndex
        ToolStripComboBox2.SelectedIndex = Card.ComboBox3.SelectedIndex
        ToolStripComboBox2.Enabled = Card.ComboBox3.Enabled
        ToolStripComboBox3.SelectedIndex = Card.ComboBox1.SelectedIndex
        LoadOK = True
        CommDisp()
        ' Keeps the record, number and name columns in view while scrolling across the text
        ' columns.
        DataGridView1.Columns(2).Frozen = True
    End Sub

    Private Sub CommDisp()
        Dim hh As Integer
        Dim ii As Integer
        Dim SC As Integer
        Dim RecN As Integer
        Dim RecW As DataGridViewRow
        ' Skips the rebuild that the combo handlers trigger before Load has finished.
        If LoadOK = False Then Exit Sub
        SC = 0
        DispOK = False
        ' BackClear is given xMove before the rows are cleared.
        BackClear(DataGridView1, xMove)
        DataGridView1.Rows.Clear()
        ' Each class has slots 1 to 99, keyed as class × 100 + slot (class 2, slot 5 gives 205),
        ' and RecConv turns that key into a record number. A row is added only when CK of that
        ' record is positive.
        For ii = 1 To 99
            hh = SelectClass * 100 + ii
            RecN = RecConv(hh, ToolStripComboBox3.SelectedIndex)
            If CK(RecN) > 0 Then
                RecW = New DataGridViewRow
                RecW.CreateCells(DataGridView1)
                With RecW
                    ' The record number stored in column 0 is what CellValueChanged reads back to
                    ' know which record to write.
                    .Cells(0).Value = RecN
                    .Cells(1).Value = trsStrClass(Bangou(RecN))
                    .Cells(2).Value = Namae(RecN)
                    Select Case SelectGaku
                        Case 1, 2, 3
                            ' All four files are read even for one year, because column 3 comes
                            ' from file 14's Bikou_AB, indexed from zero (year 1 uses index 0).
                            FileGet(11, f11, RecN)
                            FileGet(12, f12, RecN)
                            FileGet(13, f13, RecN)
                            FileGet(14, f14, RecN)
                            dd1 = f11
                            dd2 = f12
                            dd3 = f13
                            dd4 = f14

                            .Cells(3).Value = TextUp(dd4.Bikou_AB(SelectGaku - 1))

                            Select Case SelectGaku
                                Case 1
                                    ' Column 4 shows Toku and toku2 joined. When edited, the text
                                    ' is split back at 100 characters.
                                    .Cells(4).Value = TextUp(dd1.Toku) & TextUp(dd1.toku2)
                                    .Cells(5).Value = TextUp(dd1.study)
                                    .Cells(6).Value = TextUp(dd1.bukatus)
                                    .Cells(7).Value = TextUp(dd1.extra)
                                Case 2
                                    .Cells(4).Value = TextUp(dd2.Toku) & TextUp(dd2.toku2)
                                    .Cells(5).Value = TextUp(dd2.study)
                                    .Cells(6).Value = TextUp(dd2.bukatus)
                                    .Cells(7).Value = TextUp(dd2.extra)
                                Case 3
                                    .Cells(4).Value = TextUp(dd3.Toku) & TextUp(dd3.toku2)
                                    .Cells(5).Value = TextUp(dd3.study)
                                    .Cells(6).Value = TextUp(dd3.bukatus)
                                    .Cells(7).Value = TextUp(dd3.extra)
                            End Select
                            DataGridView1.Rows.Add(RecW)
                            SC += 1
                        ' Only columns 5 and 6 are filled here. The combo handler hides columns 3,
                        ' 4 and 7 in this mode.
                        Case 4
                            FileGet(4, f4, RecN)
                            Sogo = f4
                            .Cells(5).Value = TextUp(Sogo.contents)
                            .Cells(6).Value = TextUp(Sogo.hyouka)
                            DataGridView1.Rows.Add(RecW)
                            SC += 1
                    End Select
                End With
            End If
        Next
        ' Places the cursor on the name column of the first row, which raises CurrentCellChanged
        ' while DispOK is still False.
        If DataGridView1.Rows.Count > 0 Then DataGridView1.CurrentCell = DataGridView1(2, 0)

        BackPaint(DataGridView1, xMove, yMove)
        DataGridView1.Focus()
        ' Edits are saved only from this point onward.
        DispOK = True
    End Sub

    Private Sub コピーToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles コピーToolStripMenuItem.Click
        CopyGrid(DataGridView1)
    End Sub

    Private Sub 切り取りToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 切り取りToolStripMenuItem.Click
        Cut(DataGridView1)
    End Sub

    Private Sub 貼り付けToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 貼り付けToolStripMenuItem.Click
        Paste(DataGridView1)
    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        CopySheet(DataGridView1)
    End Sub

    Private Sub ToolStripComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ToolStripComboBox1.SelectedIndexChanged
        Dim hh As Integer
        ' Items 0 to 2 are the three yearly remarks and item 3 is the integrated-study entry added
        ' last in Load.
        SelectGaku = ToolStripComboBox1.SelectedIndex + 1
        Select Case SelectGaku
            Case 1, 2, 3
                ' Shows columns 3 to 7 again, since mode 4 hides three of them.
                For hh = 3 To 7
                    DataGridView1.Columns(hh).Visible = True
                Next hh
                DataGridView1.Columns(5).HeaderText = "(1)学習(2)行動の特徴,特技等"
                DataGridView1.Columns(6).HeaderText = "(3)部活動等(4)資格・検定"
                DataGridView1.Columns(5).Width = 240
                DataGridView1.Columns(6).Width = 240
                Text = "担任所見(" & ToolStripComboBox1.Text & ")"
            Case 4
                DataGridView1.Columns(3).Visible = False
                DataGridView1.Columns(4).Visible = False
                DataGridView1.Columns(7).Visible = False
                DataGridView1.Columns(5).HeaderText = "活動内容"
                DataGridView1.Columns(6).HeaderText = "評価"
                DataGridView1.Columns(5).Width = 500
                DataGridView1.Columns(6).Width = 500
                Text = ToolStripComboBox1.Text
        End Select
        CommDisp()
    End Sub

    Private Sub ToolStripComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ToolStripComboBox2.SelectedIndexChanged
        SelectClass = ToolStripComboBox2.SelectedIndex + 1
        CommDisp()
    End Sub

    Private Sub DataGridView1_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        If DispOK = False Then Exit Sub
        'Z 列インデックスを取得する
        Dim columnIndex As Integer = e.ColumnIndex
        'Z 行インデックスを取得する
        Dim rowIndex As Integer = e.RowIndex
        If rowIndex < 0 Then Exit Sub
        ' Uses the record number held in column 0. Rows without a positive value there are never
        ' saved.
        Dim CheckZero As Integer = CInt(DataGridView1(0, rowIndex).Value)
        If CheckZero <= 0 Then Exit Sub
        ' The edited text goes through TextUp, the same conversion used when the cell was filled.
        Dim convText As String = TextUp(CStr(DataGridView1(columnIndex, rowIndex).Value))
        Select Case SelectGaku
            Case 1, 2, 3
                ' The records are re-read just before writing, so every field outside the edited
                ' one is written back as it currently is on file.
                FileGet(11, f11, CheckZero)
                FileGet(12, f12, CheckZero)
                FileGet(13, f13, CheckZero)
                FileGet(14, f14, CheckZero)
                dd1 = f11
                dd2 = f12
                dd3 = f13
                dd4 = f14
                Select Case columnIndex
                    Case 3
                        dd4.Bikou_AB(SelectGaku - 1) = convText
                        FilePut(14, dd4, CheckZero)
                    Case 4
                        Select Case SelectGaku
                            Case 1
                                ' A 150-character entry puts characters 1–100 in Toku and 101–150
                                ' in toku2. Anything past 200 characters is not stored.
                                dd1.Toku = Microsoft.VisualBasic.Left(convText, 100)
                                dd1.toku2 = Mid(convText, 101, 100)
                            Case 2
                                dd2.Toku = Microsoft.VisualBasic.Left(convText, 100)
                                dd2.toku2 = Mid(convText, 101, 100)
                            Case 3
                                dd3.Toku = Microsoft.VisualBasic.Left(convText, 100)
                                dd3.toku2 = Mid(convText, 101, 100)
                        End Select
                    Case 5
                        Select Case SelectGaku
                            Case 1
                                dd1.study = convText
                            Case 2
                                dd2.study = convText
                            Case 3
                                dd3.study = convText
                        End Select
                    Case 6
                        Select Case SelectGaku
                            Case 1
                                dd1.bukatus = convText
                            Case 2
                                dd2.bukatus = convText
                            Case 3
                                dd3.bukatus = convText
                        End Select
                    Case 7
                        Select Case SelectGaku
                            Case 1
                                dd1.extra = convText
                            Case 2
                                dd2.extra = convText
                            Case 3
                                dd3.extra = convText
                        End Select
                End Select
                ' All three yearly records are written back whichever column changed, including
                ' column 3 and any column not listed above.
                FilePut(11, dd1, CheckZero)
                FilePut(12, dd2, CheckZero)
                FilePut(13, dd3, CheckZero)
            Case 4
                FileGet(4, f4, CheckZero)
                Sogo = f4
                ' Only columns 5 and 6 change the record. An edit in any other column writes it
                ' back unchanged.
                Select Case columnIndex
                    Case 5
                        Sogo.contents = convText
                    Case 6
                        Sogo.hyouka = convText
                End Select
                FilePut(4, Sogo, CheckZero)
        End Select
    End Sub

    Private Sub DataGridView1_CurrentCellChanged(sender As Object, e As EventArgs) Handles DataGridView1.CurrentCellChanged
        ' CurrentCell is Nothing while the grid has no rows, for example right after Rows.Clear in
        ' CommDisp.
        If DataGridView1.CurrentCell Is Nothing Then Exit Sub
        ' BackPaint receives the previous cell's coordinates, because they are overwritten on the
        ' next two lines.
        BackPaint(DataGridView1, xMove, yMove)
        xMove = DataGridView1.CurrentCell.ColumnIndex
        yMove = DataGridView1.CurrentCell.RowIndex
    End Sub

End Class
