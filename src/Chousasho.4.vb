Option Explicit On

Partial Public Class Chousasho
    Inherits System.Windows.Forms.Form

    '備考


    Private Sub ToolBarCombo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ToolBarCombo.SelectedIndexChanged
        Dim b1 As Boolean = True

        ' Both print documents use the same chosen printer.
        PrintDocument1.PrinterSettings.PrinterName = ToolBarCombo.Text
        PrintDocument2.PrinterSettings.PrinterName = ToolBarCombo.Text

        ' Any printer name containing "pdf", in any case, counts as a PDF printer.
        GroupBox2.Visible = InStr(LCase(ToolBarCombo.Text), LCase("pdf")) > 0

        If InStr(LCase(ToolBarCombo.Text), LCase("pdf")) > 0 Then
            CheckBox6.Checked = True
        Else
            Select Case eDisp
                Case False
                    ToolBarText.Text = NengouTrs(Now, 1)
                Case True
                    ToolBarText.Text = NengouTrs(Now, 3)
            End Select
        End If

        DataGridView1.Focus()

    End Sub

    ''' <summary>
    ''' ShowDialog blocks until the list closes, so SelectDisp runs after the choice.
    ''' </summary>
    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolBarSelect.Click

        SelectOnly = True
        FixClassOnly = True

        seitoList.ShowDialog()

        SelectDisp()

    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox2.SelectedIndexChanged

        c2 = ComboBox2.SelectedIndex
        TextBox1.Text = ComboBox2.Text

    End Sub

    Private Sub TextBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox1.KeyDown

        If e.KeyCode = Keys.Enter Then
            ComboBox2.Items.Clear()
            ' c2 keeps the index last picked in ComboBox2 and is 0 if nothing was picked yet, so
            ' Enter overwrites that slot; bikoBun needs at least four entries for the loop below.
            bikoBun(c2) = TextBox1.Text
            For i = 0 To 3
                ComboBox2.Items.Add(bikoBun(i))
            Next
            ' bunCK records that a remark text was changed.
            bunCK = True
        End If
    End Sub

    Private Sub TextBox1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox1.KeyPress
        ' Enter and Escape are marked handled so they are not typed into the box; KeyDown has
        ' already acted on Enter.
        If e.KeyChar = ChrW(Keys.Enter) OrElse e.KeyChar = ChrW(Keys.Escape) Then
            e.Handled = True
        End If
    End Sub

    Private Sub RadioButton5_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton5.CheckedChanged
        GroupBox7.Visible = RadioButton5.Checked
    End Sub

    Private Sub RadioButton4_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton4.CheckedChanged

        ' This handler also fires when RadioButton4 is unchecked, which hides these groups again.
        GroupBox1.Visible = RadioButton4.Checked
        GroupBox3.Visible = RadioButton4.Checked
        GroupBox5.Visible = RadioButton4.Checked
        GroupBox4.Visible = RadioButton4.Checked
        CheckBox7.Visible = RadioButton4.Checked

    End Sub

End Class
