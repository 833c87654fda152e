' Declares the fixed-length mark record and handles this form's buttons, combo boxes, grids and
' menus. Copy, cut and paste go to Grid0 or Grid1 depending on the selected tab. ComboBox7 and
' ComboBox8 hold a start/end pair that is kept ordered, and Grid4 is cleared whenever either
' changes. The new-card and save flows set shared values first and then open another form
' (frmSerial or fileIO). The save flow continues only if a file name comes back.
Partial Public Class marktest
    Inherits System.Windows.Forms.Form

#Region "マークデータ"
    ''' <summary>
    ''' VBFixedString pads or truncates ans and result to 100 characters and temp to 44, so every
    ''' record written with VB's FilePut/FileGet has the same size and can be addressed by record
    ''' number.
    ''' </summary>
    Public Structure mark
        <VBFixedString(100)> Public ans As String
        <VBFixedString(100)> Public result As String
        Public markTen As Short
        Public markAv As Short
        Public CS As Single
        Public writeTen As Short
        Public goukei As Short
        <VBFixedString(44)> Public temp As String
    End Structure
#End Region
    '新規作成
    Private Sub New100_Click(sender As Object, e As EventArgs) Handles New100.Click

        ' Close does not end this handler, so CardSt is still set and ReadExe still runs
        ' afterwards.
        Me.Close()
        CardSt = 2
        ReadExe()

    End Sub
    Private Sub ReadExe()
        ' Plain concatenation with no separator added: SeisekiDrv "X\" and MarkFileTitle "t1" give
        ' "X\t1.crd", so SeisekiDrv must already end with its separator.
        CardFileName = SeisekiDrv & MarkFileTitle & ".crd"
        CardType = 0
        Flag = ComboBox2.SelectedIndex
        ' Show is modeless, so ReadExe returns at once while frmSerial stays open.
        frmSerial.Show()
    End Sub
    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click

        GroupBox3.Visible = False
        ToolBarCardRead.Visible = True
        ToolBarNew.Visible = True
        ToolBarOpen.Visible = True
        ToolBarPrint.Visible = True
        ToolBarCopy.Visible = True

    End Sub
    Private Sub ComboBox5_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox5.SelectedIndexChanged

        ' Index changes that arrive before LoadOK is True are ignored; after that, the selected
        ' index picks both the DispCL entry and the MakeSP argument.
        If LoadOK = True Then
            DispCL(ComboBox5.SelectedIndex).Checked = True
            MakeSP(ComboBox5.SelectedIndex)
        End If

    End Sub
    Private Sub ComboBox7_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox7.SelectedIndexChanged

        ' Keeps ComboBox8 from being before ComboBox7: choosing 3 here while ComboBox8 is 1 moves
        ' ComboBox8 to 3. The assignment raises ComboBox8's handler, whose own test is then false,
        ' so the two handlers do not loop.
        If ComboBox8.SelectedIndex < ComboBox7.SelectedIndex Then ComboBox8.SelectedIndex = ComboBox7.SelectedIndex
        Grid4.Rows.Clear()

    End Sub
    Private Sub ComboBox8_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox8.SelectedIndexChanged

        ' Mirror of the ComboBox7 rule: pulling the end before the start drags the start back to
        ' it.
        If ComboBox8.SelectedIndex < ComboBox7.SelectedIndex Then ComboBox7.SelectedIndex = ComboBox8.SelectedIndex
        Grid4.Rows.Clear()

    End Sub
    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked

        ' The x position is just past this form's right edge, and the y position is the form's
        ' top.
        ClassSeito(BanTxt.Text, 6, Me.Location.X + Me.Width, Me.Top)

    End Sub
    Private Sub KamokuSet()

        Dim i As Integer

        i = KListBox.SelectedIndex
        ' SelectedIndex is -1 when no list row is selected.
        If i < 0 Then
            MessageBox.Show("作成する科目の場所を、左のリストをクリックして指定して下さい", TabControl1.SelectedTab.Text)
            Exit Sub
        End If

        kSet.ShowDialog()

        ' After the modal kSet dialog, an xData of 0 means nothing is written.
        If xData = 0 Then Exit Sub
        ' The list index is 0-based but the row passed is i + 1. Haiten is stored times ten, so a
        ' Haiten of 5 writes 50 at 668.
        Call SeisekiWrite(TC, i + 1, 668, Haiten * 10)
        Call SeisekiWrite(TC, i + 1, 670, xData)
        Call trsKamoku()

    End Sub
    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click

        KamokuSet()

    End Sub
    Private Sub KListBox_DoubleClick(sender As Object, e As EventArgs) Handles KListBox.DoubleClick

        KamokuSet()

    End Sub
    Private Sub Grid1_CurrentCellChanged(sender As Object, e As EventArgs) Handles Grid1.CurrentCellChanged

        If Grid1.CurrentCell Is Nothing Then
            Exit Sub
        End If
        ' BackPaint receives the previous cell's position, because xMove and yMove are updated
        ' only after this call.
        Call BackPaint(Grid1, xMove, yMove)
        xMove = Grid1.CurrentCell.ColumnIndex
        yMove = Grid1.CurrentCell.RowIndex

    End Sub
    Private Sub Grid1_KeyDown(sender As Object, e As KeyEventArgs) Handles Grid1.KeyDown

        If e.KeyCode = Keys.Delete Then Call Cut(Grid1)

    End Sub
    Private Sub コピーToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles コピーToolStripMenuItem.Click

        ' Only tab 0 (Grid0) and tab 1 (Grid1) take clipboard actions; any other tab does nothing.
        Select Case TabControl1.SelectedIndex
            Case 0
                CopyGrid(Grid0)
            Case 1
                CopyGrid(Grid1)
            Case Else : Exit Sub
        End Select

    End Sub
    Private Sub 切り取りToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 切り取りToolStripMenuItem.Click

        Select Case TabControl1.SelectedIndex
            Case 0
                Cut(Grid0)
            Case 1
                Cut(Grid1)
            Case Else : Exit Sub
        End Select

    End Sub

    Private Sub 貼り付けToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 貼り付けToolStripMenuItem.Click

        Select Case TabControl1.SelectedIndex
            Case 0
                Paste(Grid0)
            Case 1
                Paste(Grid1)
            Case Else : Exit Sub
        End Select

    End Sub

    Private Sub ComboBox9_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox9.SelectedIndexChanged

        ' Kosuu is 1-based: index 0 gives 1, and no selection (-1) gives 0.
        Kosuu = ComboBox9.SelectedIndex + 1

    End Sub

    Private Sub ToolBarSave_Click(sender As Object, e As EventArgs) Handles ToolStripButton2.Click

        'ファイル設定
        FileExt = "crd"
        'ToolStripTextBox選択
        fileIO.TextBox1.Text = MarkFileTitle
        'ToolStripTextBox可／不可
        fileIO.TextBox1.ReadOnly = True
        'ToolStripButton表示
        fileIO.Button1.Text = "保存"
        'fileIOに渡す文字列設定
        fileIO.Text = "マークテストファイルを保存"

        fileIO.ShowDialog()
        ' If fileIO leaves IkFilename empty, nothing is opened and the table stays as it was.
        If IkFilename = "" Then Exit Sub

        Call OpenCard()
        Call CardGet()

        TableLayoutPanel1.Visible = True
        TableLayoutPanel1.Dock = DockStyle.Fill

    End Sub

    Private Sub Grid2_Sorted(sender As Object, e As EventArgs) Handles Grid2.Sorted

        ' NoDisp runs again after every user sort of Grid2.
        Call NoDisp(Grid2, 0)

    End Sub

    Private Sub Grid0_KeyDown(sender As Object, e As KeyEventArgs) Handles Grid0.KeyDown

        If e.KeyCode = Keys.Delete Then Call Cut(Grid0)

    End Sub

    Private Sub ComboBox10_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox10.SelectedIndexChanged

        KojinDisp()

    End Sub

    Private Sub ToolBarCardRead_Click(sender As Object, e As EventArgs) Handles ToolBarCardRead.Click

    End Sub
End Class
