Partial Public Class kHyoutei2
    Inherits System.Windows.Forms.Form

    Private Sub fGrid_DoubleClick(sender As Object, e As EventArgs) Handles fGrid.DoubleClick
        Dim NowVal As Integer

        NowVal = Module1.trsClassOrg(CStr(fGrid(0, fGrid.CurrentCell.RowIndex).Value))
        ' The card opens only for a positive code, so a zero or negative result leaves it closed.
        If NowVal > 0 Then
            sCard.Show()
            ' Integer division splits the code into two parts: 305 selects combo index 2 (305 \
            ' 100 - 1) and sets the text to "5" (305 Mod 100).
            sCard.ComboBox1.SelectedIndex = NowVal \ 100 - 1
            sCard.BanTxt.Text = CStr(NowVal Mod 100)
        End If

    End Sub
    Private Sub ToolButton1_Click(sender As Object, e As EventArgs)
        FileExt = "chk"
        fileIO.TextBox1.Text = ""
        fileIO.TextBox1.ReadOnly = True
        fileIO.Button1.Text = "開く"
        fileIO.Text = "処理チェッカーファイルを開く"
        fileIO.ShowDialog()
        ' An empty file name opens nothing and leaves the display unchanged.
        If Module1.IkFilename <> "" Then
            Module1.CkFileOpen(DataDrv & IkFilename & "." & FileExt)
            ToolButton1.Text = Module1.IkFilename & ".chk"
            cckOpen()
            DataDisp()
        End If

    End Sub
    Private Sub ToolStripTextBox1_TextChanged(sender As Object, e As EventArgs)
        abPer = ikDbl(ToolStripTextBox1.Text)
    End Sub
    Private Sub ComboBox5_SelectedIndexChanged(sender As Object, e As EventArgs)
        HAverageGet()
    End Sub
    Private Sub DataGridView1_CurrentCellChanged(sender As Object, e As EventArgs) Handles DataGridView1.CurrentCellChanged
        ' If no cell is selected, the previous position is kept for the next repaint.
        If DataGridView1.CurrentCell Is Nothing Then Exit Sub

        ' The stored position still points at the previously selected cell, so it is repainted
        ' before being replaced with the new one.
        BackPaint(DataGridView1, xMove, yMove)
        xMove = DataGridView1.CurrentCell.ColumnIndex
        yMove = DataGridView1.CurrentCell.RowIndex

    End Sub

    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs)
        ' Column indexes depend on K_su, so visibility changes wait until loading has finished.
        If LoadOK = True Then
            DataGridView1.Columns(K_su + 2).Visible = CheckBox2.Checked
        End If
    End Sub

    Private Sub CheckBox3_CheckedChanged(sender As Object, e As EventArgs)
        If LoadOK = True Then
            DataGridView1.Columns(K_su + 3).Visible = CheckBox3.Checked
        End If
    End Sub

    Private Sub CheckBox4_CheckedChanged(sender As Object, e As EventArgs)
        If LoadOK = True Then
            DataGridView1.Columns(K_su + 4).Visible = CheckBox4.Checked
        End If
    End Sub

    Private Sub CheckBox5_CheckedChanged(sender As Object, e As EventArgs)
        If LoadOK = True Then
            DataGridView1.Columns(K_su + 5).Visible = CheckBox5.Checked
        End If
    End Sub

End Class
