Partial Public Class Chousasho
    Inherits System.Windows.Forms.Form

    Private Sub RadioButton2_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton2.CheckedChanged
        CheckBox1.Visible = RadioButton2.Checked
    End Sub


    ''' <summary>
    ''' Counts display lines for text wrapped at w characters; CRLF and any typed "/" both count as
    ''' breaks. E.g. w=10, 15 letters with no breaks gives 2.
    ''' </summary>
    Private Function GetLineCount(temp As String, w As Integer) As Integer
        GetLineCount = 0
        Dim GL As Integer

        temp = temp.Replace(vbCrLf, "/")

        ' Text containing a blank line gets one extra line here.
        If InStr(temp, "//") > 0 Then
            GetLineCount = GetLineCount + 1
        End If

        Do While Len(temp) > w Or InStr(temp, "/") > 0

            ' Drops a break left at the front so it doesn't count as an empty line.
            If Strings.Left(temp, 1) = "/" Then temp = Strings.Right(temp, Len(temp) - 1)

            GL = InStr(Strings.Left(temp, w), "/")

            Select Case GL
                Case 0
                    GetLineCount = GetLineCount + 1
                    If Len(temp) > w Then
                        temp = Strings.Right(temp, Len(temp) - w)
                    Else
                        temp = ""
                    End If

                Case Is > 0
                    GetLineCount = GetLineCount + 1

                    If Len(temp) > GL Then
                        temp = Strings.Right(temp, Len(temp) - GL)
                    Else
                        temp = ""
                    End If

            End Select
        Loop

        ' What is left is a final partial line.
        If Len(temp) > 0 Then GetLineCount = GetLineCount + 1


    End Function


    Private Sub DataGridView1_CurrentCellChanged(sender As System.Object, e As System.EventArgs) Handles DataGridView1.CurrentCellChanged

        ' CurrentCell can be Nothing, e.g. when the grid has no rows; the row index is read below.
        If DataGridView1.CurrentCell Is Nothing Then Exit Sub

        SeitoNo = trsClassOrg(DataGridView1(0, DataGridView1.CurrentCell.RowIndex).Value)

        Call TanninGet()
        ' The 評定 and 推薦調査票 pages follow the row.
        TabControl1_SelectedIndexChanged(sender, e)

    End Sub

    Private Sub TextBox3_GotFocus(sender As Object, e As System.EventArgs) Handles TextBox3.GotFocus
        TextBox3.BackColor = Color.Yellow
    End Sub

    Private Sub TextBox3_LostFocus(sender As Object, e As System.EventArgs) Handles TextBox3.LostFocus
        TextBox3.BackColor = Color.White
    End Sub

    Private Sub RadioButton9_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton9.CheckedChanged

        If RadioButton9.Checked Then
            PrintDocument2.PrinterSettings.Duplex = Printing.Duplex.Vertical
            ' Unchecking restores simplex but leaves PaperType at 4.
            PaperType = 4
        Else
            PrintDocument2.PrinterSettings.Duplex = Printing.Duplex.Simplex
        End If
    End Sub


    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click

        ' With no student shown there is nothing to save.
        If ufilename = "" Then Exit Sub
        ' 6 is DialogResult.Yes.
        If MessageBox.Show("推薦調査票の文面（下記）を保存します", "推薦調査票", MessageBoxButtons.YesNo) = 6 Then
            txtFileSave(ufilename, TextBox3.Text)
        End If


    End Sub

    ''' <summary>
    ''' The students marked in FCK, as youroku lists them.
    ''' </summary>
    Private Sub SelectDisp()
        Dim seitoCount As Integer
        Dim recNo As Integer
        LoadOk = False
        DataGridView1.Rows.Clear()
        For seitoCount = minNo To maxNo
            recNo = RecConv(seitoCount, Gakunen - 1)
            If FCK(recNo) > 0 Then
                DataGridView1.Rows.Add(trsStrClass(seitoCount), Namae(recNo), "1")
            End If
        Next seitoCount
        LoadOk = True
    End Sub

    ''' <summary>
    ''' With CheckBox4 the 記載責任者 is the homeroom teacher of the student's class this year, as
    ''' youroku's TanninGet takes each year's teacher.
    ''' </summary>
    Private Sub TanninGet()
        Rec = RecConv(SeitoNo, Gakunen - 1)
        If Rec > 0 Then
            FileGet(1, f1, Rec)
            SeitoData = f1
            If CheckBox4.Checked Then TextBox2.Text = Tannin(Gakunen - 1, SeitoData.GakuNo(Gakunen - 1) \ 100)
        End If
    End Sub

    Private Sub CheckBox4_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox4.CheckedChanged
        TanninGet()
    End Sub

    Private Sub DataGridView1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        Dim no As Integer
        If e.RowIndex < 0 Then Exit Sub
        no = trsClassOrg(DataGridView1(0, e.RowIndex).Value)
        If no \ 100 > 0 And no \ 100 <= ClassMax And no Mod 100 > 0 Then
            Card.Opacity = 1
            Card.Show()
            Card.ComboBox3.SelectedIndex = no \ 100 - 1
            Card.BanTxt.Text = no Mod 100
        End If
    End Sub

    ''' <summary>
    ''' A number typed in column 0 brings the student's name; a number with no record is cleared.
    ''' </summary>
    Private Sub DataGridView1_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        If Not LoadOk Or e.ColumnIndex <> 0 Or e.RowIndex < 0 Then Exit Sub
        LoadOk = False
        Rec = RecConv(trsClassOrg(DataGridView1(0, e.RowIndex).Value), Gakunen - 1)
        If Rec > 0 Then
            DataGridView1(1, e.RowIndex).Value = Namae(Rec)
        Else
            DataGridView1(0, e.RowIndex).Value = ""
            DataGridView1(1, e.RowIndex).Value = ""
        End If
        LoadOk = True
    End Sub

    ''' <summary>
    ''' The 評定 and 推薦調査票 pages show the current row's student; ufilename is its 推薦 text.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        If TabControl1.SelectedIndex = 0 OrElse DataGridView1.CurrentCell Is Nothing Then Exit Sub
        ufilename = ""
        Grid1.Rows.Clear()
        If SeitoSet(DataGridView1.CurrentCell.RowIndex) Then ufilename = SeitoDrv & SeitoData.ID & "推薦.txt"
        TextBox3.Text = txtFileOpen(ufilename)
    End Sub

    ''' <summary>
    ''' Shows the row's student in the hidden Card and takes its grids, as youroku's PrintPage
    ''' does. False when the row holds no student.
    ''' </summary>
    Private Function SeitoSet(row As Integer) As Boolean
        SeitoNo = trsClassOrg(DataGridView1(0, row).Value)
        Rec = RecConv(SeitoNo, Gakunen - 1)
        If Rec <= 0 Then Return False
        Card.Opacity = 0
        Card.Show()
        Card.ComboBox3.SelectedIndex = SeitoNo \ 100 - 1
        Card.BanTxt.Text = SeitoNo Mod 100
        HyouteiDisp()
        ' Mono shows a form of Opacity 0, so Card is hidden once its grids are read.
        Card.Hide()
        TanninGet()
        FileGet(2, f2, Rec)
        ChousaData = f2
        Return True
    End Function

    Private Sub ToolBarPreview_Click(sender As Object, e As EventArgs) Handles ToolBarPreview.Click, ToolBarPrint.Click
        Dim doc As Printing.PrintDocument = PrintDocument2
        ' The grid's last row is the empty new row.
        If DataGridView1.RowCount <= 1 Then Exit Sub
        If RadioButton5.Checked Then doc = PrintDocument1
        PaperSizeSet(doc, Printing.PaperKind.A4)
        yPage = 0
        PageCount = 0
        If sender Is ToolBarPreview Then
            ' Mono's preview leaves its own PrintController on doc: put back the one before it, as PrtOption does
            Dim pc As Printing.PrintController = doc.PrintController
            PrintPreviewDialog1.Document = doc
            PrintPreviewDialog1.ShowDialog()
            doc.PrintController = pc
        ElseIf MessageBox.Show("選択した生徒の調査書を印刷します", "調査書", MessageBoxButtons.YesNo,
                               MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            doc.PrinterSettings.PrintToFile = pdfPrint And pdfDrv <> ""
            Do
                ' Printed to files, each student is a job of its own, named by number and name.
                If doc.PrinterSettings.PrintToFile Then
                    doc.PrinterSettings.PrintFileName = IO.Path.Combine(pdfDrv, DataGridView1(0, yPage).Value & DataGridView1(1, yPage).Value & ".pdf")
                End If
                doc.Print()
            Loop While doc.PrinterSettings.PrintToFile And yPage < DataGridView1.RowCount - 1
            doc.PrinterSettings.PrintToFile = False
        End If
        Card.Close()
    End Sub

    Private Sub PrintDocument1_BeginPrint(sender As Object, e As Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        lm = 0
        tm = 0
        If e.PrintAction = Printing.PrintAction.PrintToPrinter Then
            lm = PrintDocument1.DefaultPageSettings.HardMarginX
            tm = PrintDocument1.DefaultPageSettings.HardMarginY
        End If
    End Sub

    ''' <summary>
    ''' One page for the next student row from yPage on: PrintDocument1 prints the 就職用 調査書
    ''' (chosasho2), PrintDocument2 the 進学用 表面 A4Left or 裏面 A4Right; with 表裏 or 両面 the
    ''' page after a front is the same student's back (ura).
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage, PrintDocument2.PrintPage
        Dim back As Boolean = ura
        ura = False
        PrinterPage(e.Graphics)
        If back Then A4Right(93, sender, e)
        Do While yPage < DataGridView1.RowCount - 1 And Not back
            yPage += 1
            If SeitoSet(yPage - 1) Then
                If sender Is PrintDocument1 Then
                    Leftmerge = 80
                    UpMerge = 50
                    chosasho2(sender, e)
                ElseIf RadioButton2.Checked Then
                    A4Right(93, sender, e)
                Else
                    A4Left(93, sender, e)
                    ura = Not RadioButton1.Checked
                End If
                Exit Do
            End If
        Loop
        ' rows that hold no student give no page
        Do While yPage < DataGridView1.RowCount - 1 AndAlso RecConv(trsClassOrg(DataGridView1(0, yPage).Value), Gakunen - 1) <= 0
            yPage += 1
        Loop
        e.HasMorePages = ura Or yPage < DataGridView1.RowCount - 1 And Not CType(sender, Printing.PrintDocument).PrinterSettings.PrintToFile
    End Sub

End Class
