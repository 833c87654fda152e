Partial Public Class kHyoutei2
    Inherits System.Windows.Forms.Form

    Private Sub kHyoutei2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadOK = False
        SelectClass = -1
        ' The class radio buttons of the class list; Tag holds the class, 0 for all.
        ClassSetings(GroupBox2, 10, 0, ClassMax)
        For i = 0 To ClassMax
            AddHandler DispCL(i).CheckedChanged, AddressOf DispCL_CheckedChanged
        Next
        ClassBoxSet(ComboBox3, 1, ClassMax)
        ComboBox3.SelectedIndex = 0
        ComboBox4.Items.Clear()
        For i = 1 To Ky_SU
            ComboBox4.Items.Add(KyoukaName(i))
        Next
        ToolRank.Items.Clear()
        ToolRank.Items.Add(RankMax & "段階")
        ToolRank.Items.Add("５段階")
        ToolStripTextBox1.Text = abPer.ToString
        TextBox5.Text = Leftmerge \ 4
        TextBox6.Text = RightMerge \ 4
        TextBox7.Text = UpMerge \ 4
        TextBox8.Text = BtmMerge \ 4
        WakuToukei()
        ' The students of the 在籍.chk the main window has just opened.
        cckOpen()
        ComboBox1.SelectedIndex = 0
        CmbSUM.SelectedIndex = 0
        ComboBox2.SelectedIndex = 0
        ToolStripComboBox1.SelectedIndex = ABtype
        ToolRank.SelectedIndex = RankType
        ComboBox4.SelectedIndex = kyc - 1
    End Sub

    Private Sub kHyoutei2_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub DispCL_CheckedChanged(sender As Object, e As EventArgs)
        Dim sw As Integer = DirectCast(sender, RadioButton).Tag
        ' Only the newly checked class redraws; the button being unchecked still has
        ' SelectClass in its Tag.
        If sw <> SelectClass Then
            SelectClass = sw
            DataDisp()
        End If
    End Sub

    Private Sub fGrid_DoubleClick(sender As Object, e As EventArgs) Handles fGrid.DoubleClick
        Dim NowVal As Integer

        If fGrid.CurrentCell Is Nothing Then Exit Sub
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
    Private Sub ToolButton1_Click(sender As Object, e As EventArgs) Handles ToolButton1.Click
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
    Private Sub ToolStripTextBox1_TextChanged(sender As Object, e As EventArgs) Handles ToolStripTextBox1.TextChanged
        abPer = ikDbl(ToolStripTextBox1.Text)
    End Sub
    Private Sub ComboBox5_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox5.SelectedIndexChanged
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

    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.CheckedChanged
        ' Column indexes depend on K_su, so visibility changes wait until loading has finished.
        If LoadOK = True Then
            DataGridView1.Columns(K_su + 2).Visible = CheckBox2.Checked
        End If
    End Sub

    Private Sub CheckBox3_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox3.CheckedChanged
        If LoadOK = True Then
            DataGridView1.Columns(K_su + 3).Visible = CheckBox3.Checked
        End If
    End Sub

    Private Sub CheckBox4_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox4.CheckedChanged
        If LoadOK = True Then
            DataGridView1.Columns(K_su + 4).Visible = CheckBox4.Checked
        End If
    End Sub

    Private Sub CheckBox5_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox5.CheckedChanged
        If LoadOK = True Then
            DataGridView1.Columns(K_su + 5).Visible = CheckBox5.Checked
        End If
    End Sub

End Class
