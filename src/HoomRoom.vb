' Shows each student's attendance counts for one class, for a chosen term or summed over terms,
' lets the user edit them, and prints selected classes. Load reads per-term reference totals into
' wgrid and picks a term; GakkiList then sets TC and gakki, abDataGet turns wgrid into AB, and
' DataDisp fills the grid from seisekiGet and jyugyou. ABcheck colours a count red when it exceeds
' a share of the matching AB value. Edits are written back to the TC term slot. The shared LoadOK
' flag keeps DataDisp and the save handler from running while the grid is being filled or the form
' is still loading.
Option Explicit On

Public Class HoomRoom

    ''' <summary>
    ''' Also stops DataDisp from running before Load finishes and from re-entering itself.
    ''' </summary>
    Dim LoadOK As Boolean         'データの書き込み中は保存しない

    Private Sub HoomRoom_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dispose()
    End Sub

#Disable Warning BC42105 ' 関数の結果が必ず使用されるとは限らない
    Private Sub HoomRoom_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
#Enable Warning BC42105 ' 関数の結果が必ず使用されるとは限らない

        ReDim CL(15)
        ToolBarPrint.Image = ikMAIN.ImageList1.Images(0)

        ' Setting the combo box and GakkiList below fires handlers that call DataDisp; with LoadOK
        ' False they return at once.
        LoadOK = False
        ToolStripComboBox1.SelectedIndex = ABtype
        ToolStripTextBox1.Text = abPer.ToString
        ClassSetings(GroupBox1, 10, 0, ClassMax)
        For i As Integer = 0 To ClassMax
            AddHandler DispCL(i).CheckedChanged, AddressOf DispCL_CheckedChanged
        Next
        DataGridView2.Rows.Add()

        GakkiList.Items.Clear()
        ' GakkiType shortens the term list, so 1 gives two terms instead of three.
        For i As Integer = 1 To 3 - GakkiType
            GakkiList.Items.Add(GakkiStr(i))
            For j As Integer = 1 To 8
                ' wgrid(term, item-1) takes item 81+j of record 663 for term slot 20+i-1; values
                ' of 0 or less leave the entry at 0.
                Dim b As Int16 = seisekiGet(20 + i - 1, 81 + j, 663)
                If b > 0 Then wgrid(i, j - 1) = b
            Next
        Next

        ' gakki is still 0 here, so the cumulative branch does nothing; the GakkiList handler
        ' reruns this once a term is chosen.
        abDataGet()
        ' Header i belongs to grid column i+2; items 5 to 8 are shown in both grids only when
        ' ABck(i) is "1".
        For i As Integer = 1 To 10
            Select Case i
                Case 1, 2, 3, 4, 9, 10
                    DataGridView1.Columns(i + 2).HeaderText = ABstr(i)
                Case 5 To 8
                    If ABck(i) = "1" Then
                        DataGridView1.Columns(i + 2).HeaderText = ABstr(i)
                        DataGridView1.Columns(i + 2).Visible = True
                        DataGridView2.Columns(i + 2).Visible = True
                    Else
                        DataGridView1.Columns(i + 2).Visible = False
                        DataGridView2.Columns(i + 2).Visible = False

                    End If
            End Select
        Next

        ' April to October picks the first term and November and December the second; January to
        ' March picks the last item, whose index depends on GakkiType.
        Select Case Val(dt.ToString("MM", jpculture))
            Case 4, 5, 6, 7, 8, 9, 10
                GakkiList.SelectedIndex = 0
            Case 11, 12
                GakkiList.SelectedIndex = 1
            Case 1, 2, 3
                GakkiList.SelectedIndex = 2 - GakkiType
        End Select

        LoadOK = True

        ' A FixClass above 0 locks the form to that one class; otherwise the first class is shown.
        If FixClass > 0 Then
            For i As Integer = 0 To ClassMax
                DispCL(i).Enabled = False
            Next
            DispCL(FixClass).Enabled = True
            SelectClass = FixClass
        Else
            For i As Integer = 0 To ClassMax
                DispCL(i).Enabled = True
            Next
            SelectClass = 1
        End If
        ' SelectClass already equals the button's tag, so the CheckedChanged handler does not
        ' redraw and DataDisp is called explicitly.
        DispCL(SelectClass).Checked = True

        DataDisp()

        DispCL(0).Enabled = False
        DataGridView1.Font = New System.Drawing.Font(DataGridView1.Font.Name, 9.75)
    End Sub


    ''' <summary>
    ''' Redraws only when the button's tag names a class other than the one shown, so raising it
    ''' again for the current class does nothing.
    ''' </summary>
    Private Sub DispCL_CheckedChanged(sender As Object, e As EventArgs)
        Dim wi As New RadioButton
        wi = CType(sender, RadioButton)
        Dim i As Integer = CType(wi.Tag, Integer)
        If i <> SelectClass Then
            SelectClass = i
            DataDisp()
        End If
    End Sub

    Private gakki As Integer       '選択された学期
    ''' <summary>
    ''' Term slot passed to seisekiGet, BikouGet and jyugyou: 20 plus the GakkiList index, so term 2
    ''' uses 21.
    ''' </summary>
    Private TC As Integer = 20     '年間学期トークン
    Private SelectClass As Integer

    ''' <summary>
    ''' Reference totals indexed as (term 1..3, item 0..7), filled once in Load.
    ''' </summary>
    Private wgrid(10, 10) As Integer '表示する生徒検索エリア

    Private Sub DataDisp()

        If LoadOK = False Then Exit Sub
        LoadOK = False
        BackClear(DataGridView1, xMove)
        '   クリアして書き込み準備
        DataGridView1.Rows.Clear()
        DataGridView1.Rows.Clear()

        ' Record numbers of a class run from class*100+1 to class*100+99; for class 2 that is 201
        ' to 299, and d Mod 100 gives the number within the class.
        Dim sto1 As Integer = SelectClass * 100 + 1
        Dim sto2 As Integer = (SelectClass + 1) * 100 - 1
        Dim c, d, e As Integer
        Dim b As Integer
        Dim d1 As Integer = 0
        Dim wr As Int16
        Dim w1 As Int16

        '   指定クラスのレコードを探す
        For d = sto1 To sto2
            ' Records for which RecConv gives 0 or less produce no row, so d1 counts only rows
            ' actually added.
            e = RecConv(d, Gakunen - 1)
            If e > 0 Then
                DataGridView1.Rows.Add(e, d Mod 100, Namae(e))
                '   学校持ちの項目を書く
                For c = 82 To 89
                    ' In cumulative mode with gakki 2, item 82 is the sum of slots 20 and 21;
                    ' otherwise only slot TC is read.
                    If CheckBox1.Checked = True Then
                        wr = 0
                        For b = 1 To gakki
                            w1 = seisekiGet(20 + b - 1, c, e)
                            wr += w1
                        Next
                    Else
                        wr = seisekiGet(TC, c, e)
                    End If
                    ' Items 82 to 89 land in columns 3 to 10; zero counts leave the cell blank but
                    ' still pass through ABcheck, which resets its colour.
                    If wr > 0 Then DataGridView1.Item(c - 81 + 2, d1).Value = wr
                    ABcheck(c - 79, d1, wr)
                Next
                ' Remarks always come from slot TC, even when counts are cumulative.
                DataGridView1.Item(11, d1).Value = TextUp(BikouGet(TC, e)) & "　"
                wr = 0
                If CheckBox1.Checked = True Then
                    For b = 1 To gakki
                        wr += jyugyou(20 + b - 1, e, 0)
                    Next
                Else
                    wr = jyugyou(TC, e, 0)
                End If
                DataGridView1.Item(12, d1).Value = wr

                d1 += 1
            End If
        Next
        LoadOK = True

        ' Places the cursor on the name column of the first row and repaints its highlight.
        If DataGridView1.Rows.Count > 0 Then
            DataGridView1.CurrentCell = DataGridView1.Item(2, 0)
            yMove = 0 : xMove = 2
            BackPaint(DataGridView1, xMove, yMove)
            DataGridView1.Focus()
        End If
        '   タイトルバーの表示

        Text = Gakunen & "年" & Classname(SelectClass) & "組 クラス別出欠統計 (" & GakkiList.Text & ")"

    End Sub


#Disable Warning BC42105 ' 関数の結果が必ず使用されるとは限らない
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
#Enable Warning BC42105 ' 関数の結果が必ず使用されるとは限らない

        ColBold(1) = 1
        ColBold(3) = 1
        RowBoldSet(0)
        SheetPrt(DataGridView1, sender, e)

    End Sub

#Disable Warning BC42105 ' 関数の結果が必ず使用されるとは限らない
    Private Sub コピーToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles コピーToolStripMenuItem.Click
#Enable Warning BC42105 ' 関数の結果が必ず使用されるとは限らない
        CopyGrid(DataGridView1)
    End Sub

#Disable Warning BC42105 ' 関数の結果が必ず使用されるとは限らない
    Private Sub 切り取りToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 切り取りToolStripMenuItem.Click
#Enable Warning BC42105 ' 関数の結果が必ず使用されるとは限らない
        Cut(DataGridView1)
    End Sub

#Disable Warning BC42105 ' 関数の結果が必ず使用されるとは限らない
    Private Sub 貼り付けToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 貼り付けToolStripMenuItem.Click
#Enable Warning BC42105 ' 関数の結果が必ず使用されるとは限らない
        Paste(DataGridView1)
    End Sub

#Disable Warning BC42105 ' 関数の結果が必ず使用されるとは限らない
    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
#Enable Warning BC42105 ' 関数の結果が必ず使用されるとは限らない
        'ダブルクリックされたセルは何列目？
        If e.RowIndex >= 0 Then
            ' The record number is rebuilt from the class and column 1, so row 12 of class 3 gives
            ' 312 before RecConv.
            Dim x As Integer = SelectClass * 100 + ikInt(DataGridView1.Item(1, e.RowIndex).Value)
            PhotoDisp(RecConv(x, Gakunen - 1))
        End If
    End Sub

#Disable Warning BC42105 ' 関数の結果が必ず使用されるとは限らない
    Private Sub DataGridView1_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
#Enable Warning BC42105 ' 関数の結果が必ず使用されるとは限らない
        ' Filling the grid in DataDisp changes cell values; LoadOK False there keeps those changes
        ' from being saved back.
        If LoadOK = False Then Exit Sub
        LoadOK = False
        Dim y, w As Integer
        Dim bikou As String
        Dim d As Int16
        Dim x As Integer = e.ColumnIndex
        w = e.RowIndex
        If w >= 0 Then
            ' Column 0 holds the student value from RecConv, used as the record key for saving.
            y = ikInt(DataGridView1.Item(0, w).Value)
            Select Case x
                Case 3, 4, 5, 6, 7, 8, 9, 10
                    ' Input that is not a number is saved as 0. Edits go to TC and are not saved
                    ' while the grid shows cumulative totals of more than one term.
                    If Int16.TryParse(DataGridView1.Item(x, w).Value, d) = False Then d = 0
                    ' Column x is saved as item x+79, the reverse of DataDisp; with one term, the
                    ' cumulative value equals the term value, so it can still be saved.
                    If CheckBox1.Checked = False Or gakki = 1 Then SeisekiWrite(TC, x + 81 - 2, y, d)
                Case 11
                    bikou = DataGridView1.Item(x, w).Value
                    BikouSave(TC, y, bikou)
                Case 12
                    If Int16.TryParse(DataGridView1.Item(x, w).Value, d) = False Then d = 0
                    If CheckBox1.Checked = False Or gakki = 1 Then jyugyouSave(TC, y, d)
            End Select
            ' Recolours the edited cell; columns 11 and 12 are ignored by ABcheck.
            ABcheck(x, w, d)
            LoadOK = True
        End If
    End Sub
    Private xMove, yMove As Integer
#Disable Warning BC42105 ' 関数の結果が必ず使用されるとは限らない
    Private Sub DataGridView1_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.CurrentCellChanged
#Enable Warning BC42105 ' 関数の結果が必ず使用されるとは限らない
        If DataGridView1.CurrentCell Is Nothing = False Then
            ' The old cell must be repainted before xMove and yMove are overwritten, or its
            ' highlight would stay.
            BackPaint(DataGridView1, xMove, yMove)      '元に戻す
            xMove = DataGridView1.CurrentCell.ColumnIndex
            yMove = DataGridView1.CurrentCell.RowIndex  '現在位置を記録
        End If
    End Sub

    Private Sub DataGridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGridView1.KeyDown
        If e.KeyCode = Keys.Delete Then
            Cut(DataGridView1)
        End If
    End Sub

    '   AB相当のデータを求める
    Dim AB(8, 3) As Int16
    Private Sub abDataGet()


        ' Copies fresh from wgrid on each call, so repeated cumulative summing never adds onto an
        ' earlier sum.
        For i As Integer = 1 To 8
            For j As Integer = 1 To 3
                Dim wINT As Integer = wgrid(j, i - 1)
                AB(i, j) = wINT
            Next
        Next
        ' With gakki 2, term totals 70 and 50 make AB(i, 2) 120.
        If CheckBox1.Checked = True Then
            For i As Integer = 1 To 8
                Dim wINT As Integer = 0
                For j As Integer = 1 To gakki
                    wINT += AB(i, j)
                Next
                AB(i, gakki) = wINT
            Next
        End If
    End Sub

    ''' <summary>
    ''' Only columns 4 and 7 to 10 are checked, against AB(x-2, gakki), the same item as the column.
    ''' </summary>
    Private Sub ABcheck(ByVal x As Integer, ByVal y As Integer, ByVal d As Integer)
        Select Case x
            Case 4, 7, 8, 9, 10
                Select Case ABtype
                    Case 5
                        ' With AB 20 and abPer 30 the limit is 6, so a count of 7 turns red.
                        If d > AB(x - 2, gakki) * (abPer / 100) Then
                            DataGridView1(x, y).Style.ForeColor = Color.Red
                        Else
                            DataGridView1(x, y).Style.ForeColor = Color.Black
                        End If
                    Case 0 To 4
                        ' The divisor runs from 3 to 7; with AB 60 and ABtype 0 the limit is 20,
                        ' and with ABtype 2 it is 12.
                        If d > AB(x - 2, gakki) / (ABtype + 3) Then
                            DataGridView1(x, y).Style.ForeColor = Color.Red
                        Else
                            DataGridView1(x, y).Style.ForeColor = Color.Black
                        End If
                End Select
        End Select
    End Sub

#Disable Warning BC42105 ' 関数の結果が必ず使用されるとは限らない
    ''' <summary>
    ''' AB must be rebuilt before DataDisp and wbase, since both read it.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
#Enable Warning BC42105 ' 関数の結果が必ず使用されるとは限らない
        abDataGet()
        DataDisp()
        wbase()
    End Sub

#Disable Warning BC42105 ' 関数の結果が必ず使用されるとは限らない
    Private Sub ToolStripComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox1.SelectedIndexChanged
#Enable Warning BC42105 ' 関数の結果が必ず使用されるとは限らない
        ' The percentage box and its label are shown only for type 5, the only type that uses
        ' abPer.
        ABtype = ToolStripComboBox1.SelectedIndex
        ToolStripTextBox1.Visible = ABtype = 5
        ToolStripLabel2.Visible = ABtype = 5
        DataDisp()
    End Sub

#Disable Warning BC42105 ' 関数の結果が必ず使用されるとは限らない
    Private Sub 印刷PToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolBarPrint.Click
#Enable Warning BC42105 ' 関数の結果が必ず使用されるとは限らない

        ' CL marks the classes to print; the current class is preselected, and the options dialog
        ' may change the marks and set prtOK.
        PageCount = 0
        ReDim CL(ClassMax)
        CL(0) = 1
        CL(SelectClass) = 1
        TitleStrGet()
        PrtOption.PrintDocument1 = PrintDocument1
        PrtOption.ShowDialog()
        '
        If prtOK = True Then
            ' Each marked class is redisplayed and retitled before its own Print call, so
            ' SelectClass ends on the last printed class.
            For i As Integer = 1 To ClassMax
                If CL(i) = 1 Then

                    SelectClass = i
                    DataDisp()
                    TitleStrGet()
                    PrintDocument1.Print()
                End If
            Next


        End If

    End Sub

    ''' <summary>
    ''' The print title uses the class number, not Classname, and appends the selected threshold
    ''' rule.
    ''' </summary>
    Private Sub TitleStrGet()
        TitleStr = Gakunen & "年" & SelectClass & "組 クラス別出欠統計 (" & GakkiList.Text & ")" & ToolStripLabel1.Text
        Select Case ABtype
            Case 0 To 4
                TitleStr = TitleStr & "[" & ToolStripComboBox1.Text & "]"
            Case 5
                TitleStr = TitleStr & "[" & ToolStripTextBox1.Text & "％を超える]"
        End Select
    End Sub

#Disable Warning BC42105 ' 関数の結果が必ず使用されるとは限らない
    Private Sub GakkiList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GakkiList.SelectedIndexChanged
#Enable Warning BC42105 ' 関数の結果が必ず使用されるとは限らない
        ' Index 0 becomes term 1 with slot 20.
        TC = GakkiList.SelectedIndex + 20
        gakki = GakkiList.SelectedIndex + 1
        abDataGet()
        DataDisp()
        ' Cumulative mode only makes sense from the second term onward.
        CheckBox1.Enabled = gakki > 1
        wbase()
    End Sub

#Disable Warning BC42105 ' 関数の結果が必ず使用されるとは限らない
    Private Sub ToolStripTextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ToolStripTextBox1.KeyDown
#Enable Warning BC42105 ' 関数の結果が必ず使用されるとは限らない
        If e.KeyCode = Keys.Enter Then DataDisp()
    End Sub

#Disable Warning BC42105 ' 関数の結果が必ず使用されるとは限らない
    Private Sub ToolStripTextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripTextBox1.TextChanged
#Enable Warning BC42105 ' 関数の結果が必ず使用されるとは限らない
        ' abPer changes on every keystroke, but the grid is redrawn only when Enter is pressed.
        Dim d As Double = ikDbl(ToolStripTextBox1.Text)
        abPer = d
    End Sub

    ''' <summary>
    ''' Writes the reference totals for items 5 to 8 of the chosen term into columns 7 to 10 of the
    ''' second grid.
    ''' </summary>
    Private Sub wbase()
        For i As Integer = 5 To 8
            DataGridView2(i + 2, 0).Value = AB(i, gakki)
        Next
    End Sub
End Class
