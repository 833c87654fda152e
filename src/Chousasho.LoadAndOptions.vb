' Binds the settings panel of the 調査書 printout to module fields and to chousasho.ini. Load reads
' the ini into fields and controls, the handlers keep those fields in step with the controls as
' the user changes them, and FormClosed writes them back. The four 備考 phrases live in bikoBun:
' ComboBox2 copies one into TextBox1 and records its slot in c2, and Enter in TextBox1 stores the
' edit there. The chosen printer is applied to both print documents.
Option Explicit On

Partial Public Class Chousasho
    Inherits System.Windows.Forms.Form

    '備考


    Private Sub ToolBarCombo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ToolBarCombo.SelectedIndexChanged
        Dim b1 As Boolean = True

        ' Both documents get the same printer, so either print path uses the user's choice.
        PrintDocument1.PrinterSettings.PrinterName = ToolBarCombo.Text
        PrintDocument2.PrinterSettings.PrinterName = ToolBarCombo.Text

        ' The match is a case-insensitive substring test, so any printer whose name contains "pdf"
        ' in any case counts as a PDF printer.
        GroupBox2.Visible = InStr(LCase(ToolBarCombo.Text), LCase("pdf")) > 0

        If InStr(LCase(ToolBarCombo.Text), LCase("pdf")) > 0 Then
            ' Checking CheckBox6 sets pdfPrint through its handler. Choosing a non-PDF printer
            ' later does not clear it.
            CheckBox6.Checked = True
        Else
            Select Case eDisp
                Case False
                    ' eDisp picks NengouTrs style 1 or 3 for today's date in ToolBarText.
                    ToolBarText.Text = NengouTrs(Now, 1)
                Case True
                    ToolBarText.Text = NengouTrs(Now, 3)
            End Select
        End If

        DataGridView1.Focus()

    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolBarSelect.Click

        ' Both flags are set before the modal seitoList dialog opens. SelectDisp runs only after
        ' that dialog closes.
        SelectOnly = True
        FixClassOnly = True

        seitoList.ShowDialog()

        SelectDisp()

    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox2.SelectedIndexChanged

        ' c2 remembers which slot was picked, so the Enter handler writes the edit back to that
        ' same slot.
        c2 = ComboBox2.SelectedIndex
        TextBox1.Text = ComboBox2.Text

    End Sub

    Private Sub TextBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox1.KeyDown

        If e.KeyCode = Keys.Enter Then
            ' The list is cleared and refilled from all four slots so it shows the edited text.
            ' Clearing drops the current selection.
            ComboBox2.Items.Clear()
            bikoBun(c2) = TextBox1.Text
            For i = 0 To 3
                ComboBox2.Items.Add(bikoBun(i))
            Next
            ' Only after an edit does FormClosed rewrite the 備考 keys.
            bunCK = True
        End If
    End Sub

    Private Sub TextBox1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox1.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) OrElse e.KeyChar = ChrW(Keys.Escape) Then
            ' Marking Enter and Escape handled stops those characters from reaching the text box.
            ' KeyDown has already acted on Enter.
            e.Handled = True
        End If
    End Sub

    Private Sub RadioButton5_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton5.CheckedChanged
        ' GroupBox7 shows only while RadioButton5 is checked.
        GroupBox7.Visible = RadioButton5.Checked
    End Sub

    Private Sub RadioButton4_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton4.CheckedChanged

        ' These groups and CheckBox7 appear only while RadioButton4 is checked.
        GroupBox1.Visible = RadioButton4.Checked
        GroupBox3.Visible = RadioButton4.Checked
        GroupBox5.Visible = RadioButton4.Checked
        GroupBox4.Visible = RadioButton4.Checked
        CheckBox7.Visible = RadioButton4.Checked

    End Sub

    ''' <summary>
    ''' Opens the files the pages read, sizes the arrays HyouteiDisp fills (RANK from Card.Grid1,
    ''' KyoukaAve from Card.Grid2 with index 0 the overall average) and reads the settings of
    ''' chousasho.ini, which FormClosed writes back.
    ''' </summary>
    Private Sub Chousasho_Load(sender As Object, e As EventArgs) Handles Me.Load
        ToolBarPrint.Image = ikMAIN.ImageList1.Images(0)
        ToolBarPreview.Image = ikMAIN.ImageList1.Images(16)
        ToolBarSelect.Image = ikMAIN.ImageList1.Images(12)

        MasterOpen()
        ChoKamokuOpen()
        TanninOpen(SeitoDrv, ClassMax)
        ' ReDim without Preserve clears all of these arrays on every load.
        ReDim RANK(10), AB(3, 5), Yakuin(3, 3), SogoTitle(3), SogoHyouka(3), KyoukaAve(Ky_SU + 1), bikoBun(3)

        ' IKDrv is joined to the file name with no separator added.
        ciniFile = IKDrv & "chousasho.ini"
        yousi = IniFileRead("調査書", "用紙", "全国高等学校統一用紙", ciniFile)
        ckTell = IniFileRead("調査書", "電話番号", "1", ciniFile)
        ckKatei = IniFileRead("調査書", "課程名", "0", ciniFile)
        ckab0 = IniFileRead("調査書", "欠席理由", "0", ciniFile)
        pdfDrv = IniFileRead("調査書", "PDF", "", ciniFile)
        TextBox4.Text = yousi
        ' Flags are stored as "1" or "0". Any other stored value leaves the box unchecked.
        CheckTell.Checked = ckTell = "1"
        CheckKatei.Checked = ckKatei = "1"
        CheckBox8.Checked = ckab0 = "1"
        Label3.Text = pdfDrv
        For i = 0 To 3
            ' Keys 備考0 to 備考3 default to empty text.
            bikoBun(i) = IniFileRead("調査書", "備考" & i, "", ciniFile)
            ComboBox2.Items.Add(bikoBun(i))
        Next

        printerListTool(ToolBarCombo)
        ' chosasho2 lays the 就職用 調査書 across a landscape page.
        PrintDocument1.DefaultPageSettings.Landscape = True
        SelectDisp()
    End Sub

    Private Sub Chousasho_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        IniFileWrite("調査書", "用紙", TextBox4.Text, ciniFile)
        IniFileWrite("調査書", "電話番号", IIf(CheckTell.Checked, "1", "0"), ciniFile)
        IniFileWrite("調査書", "課程名", IIf(CheckKatei.Checked, "1", "0"), ciniFile)
        IniFileWrite("調査書", "欠席理由", IIf(CheckBox8.Checked, "1", "0"), ciniFile)
        IniFileWrite("調査書", "PDF", pdfDrv, ciniFile)
        ' The other settings are written on every close. The phrases are written only when edited.
        If bunCK Then
            For i = 0 To 3
                IniFileWrite("調査書", "備考" & i, bikoBun(i), ciniFile)
            Next
        End If
        Card.Close()
    End Sub

    ''' <summary>
    ''' ９．備考 (A4Right): OptABindex 0 prints the 文例 (TextBox1) followed by Card's 特記事項,
    ''' 2 the 特記事項 alone, 3 the 文例 alone.
    ''' </summary>
    Private Sub RadioButton6_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton6.CheckedChanged, RadioButton7.CheckedChanged, RadioButton8.CheckedChanged
        ' Each change fires for both the button being unchecked and the one being checked. No
        ' button maps to 1, and if none is checked, the previous value stays.
        If RadioButton6.Checked Then OptABindex = 0
        If RadioButton7.Checked Then OptABindex = 2
        If RadioButton8.Checked Then OptABindex = 3
    End Sub

    ''' <summary>With a PDF printer, pdfPrint writes each student to a file of its own in pdfDrv.</summary>
    Private Sub CheckBox6_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox6.CheckedChanged
        pdfPrint = CheckBox6.Checked
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        ' The dialog opens at the current pdfDrv. Cancelling leaves pdfDrv unchanged, and Label3
        ' is refreshed either way.
        Using fb As New FolderBrowserDialog With {.SelectedPath = pdfDrv}
            If fb.ShowDialog() = DialogResult.OK Then pdfDrv = fb.SelectedPath
        End Using
        Label3.Text = pdfDrv
    End Sub

End Class
