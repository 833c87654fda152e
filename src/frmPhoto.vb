''' <summary>
''' Shows a grid of student photos with name captions on Panel1, filled from one of three sources
''' picked in CmbSelect: a class's hundreds-coded number range, a check file, or a seat file. Load
''' builds 120 label and picture pairs once, and sizes cells from the first photo it finds. Each
''' redraw goes through photodisp: WakuInit clears and lays out the grid, then a source-specific
''' filler sets the captions, images, imgfile paths and Seitosu. Changes to the class, column, row
''' and size boxes all redraw, but only after LoadOK is set at the end of Load. Printing reads
''' imgfile and the captions back and splits rows across pages using PrintPropIndex.
''' </summary>
Public Class frmPhoto
    ''' <summary>
    ''' Upper bound for every cell array; the arrays are declared with this bound and the code uses
    ''' indices 1 to total, leaving index 0 unused.
    ''' </summary>
    Const total As Integer = 120
    Public lblname(total) As Label
    Public lblphoto(total) As PictureBox
    Dim imgfile(total) As String
    ''' <summary>
    ''' Cell width in pixels; it starts at 120 until the sizeBox handler replaces it with one of 80,
    ''' 120, 160 or 200.
    ''' </summary>
    Dim widthCell As Integer = total
    Dim heightCell As Integer
    Dim LoadOK As Boolean = False
    Dim imgWidth As Double
    Dim imgHeight As Double
    Dim colsu, rowsu As Integer
    Dim fsize As Single
    Dim SelectClass As Integer
    ''' <summary>
    ''' Seat order read by ZasekiOpen, 1-based, holding record numbers with 0 for an empty seat.
    ''' </summary>
    Dim SelectSeito(total) As Integer
    Dim Seitosu As Integer
    ''' <summary>
    ''' Set after ZasekiOpen reads a seat file and cleared at the end of photoDisp2; while set,
    ''' ZasekiOpen reuses SelectSeito and Seitosu instead of reading the file again.
    ''' </summary>
    Dim zasekiOpenCk As Boolean = False
    ''' <summary>
    ''' Horizontal pixel offset of each cell: 1 normally and 4 in seat mode.
    ''' </summary>
    Dim Mergin As Integer = 1
    Private Sub mCalender_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Dispose()
    End Sub

    Private Sub mCalender_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim i, j, p As Integer
        Dim filename As String

        ' Scans the same class-times-100-plus-number codes that PhotoDisp0 uses (101 to 199 for
        ' class 1, and so on), stopping at the first photo file that exists.
        For i = 101 To ClassMax * 100 + 99
            j = RecConv(i, Gakunen - 1)
            If j > 0 And Bangou(j) > 0 Then
                FileGet(1, f1, j)
                SeitoData = f1
                filename = photoDrv & SeitoData.ID & ".jpg"
                If filename <> "" And filename <> Nothing Then
                    If System.IO.File.Exists(filename) Then
                        Dim img As Image
                        img = Image.FromFile(filename)
                        imgWidth = img.Width
                        imgHeight = img.Height
                        img.Dispose()
                        ' Keeps the photo's aspect ratio at the current width: a 300x450 photo
                        ' gives 120*450/300 = 180.
                        heightCell = widthCell * imgHeight / imgWidth
                        Exit For
                    End If
                End If
            End If
        Next
        ' With no photo found, a 2:3 shape is assumed so that later height calculations never
        ' divide by zero.
        If heightCell = 0 Then
            heightCell = 180
            imgWidth = 120
            imgHeight = 180
        End If

        heightCell = total
        ToolStripButton1.Image = ikMAIN.ImageList1.Images(0)

        For i = 1 To total
            lblname(i) = New Label
            With lblname(i)
                .Height = 20
                .BorderStyle = BorderStyle.Fixed3D
                .TextAlign = ContentAlignment.MiddleLeft
                Panel1.Controls.Add(lblname(i))
            End With
        Next
        For i = 1 To total
            lblphoto(i) = New PictureBox
            With lblphoto(i)
                .BorderStyle = BorderStyle.Fixed3D
                .SizeMode = PictureBoxSizeMode.StretchImage
                Panel1.Controls.Add(lblphoto(i))
            End With

        Next

        rowBox.Items.Clear()
        For i = 1 To 30
            rowBox.Items.Add(Str(i))
        Next
        colBox.Items.Clear()
        For i = 4 To 11
            colBox.Items.Add(Str(i))
        Next

        sizeBox.Items.Clear()
        sizeBox.Items.Add("小")
        sizeBox.Items.Add("標準")
        sizeBox.Items.Add("大")
        sizeBox.Items.Add("特大")
        ' Setting sizeBox raises its handler, which sets widthCell, heightCell and fsize;
        ' photodisp does nothing yet because LoadOK is still False. Rows default to 8 (index 7)
        ' and columns to 5 (index 1).
        sizeBox.SelectedIndex = 1
        rowBox.SelectedIndex = 7
        colBox.SelectedIndex = 1
        LoadOK = True
        ' Raising the CmbSelect handler fills classBox and selects a class, which causes the first
        ' real draw.
        CmbSelect.SelectedIndex = 0

    End Sub

    Private Sub lblphoto_Click(ByVal sendar As Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub lblcontents_mouseEnter(ByVal sendar As Object, ByVal e As System.EventArgs)
        DirectCast(sendar, Label).BackColor = Color.CadetBlue

    End Sub
    Private Sub lblcontents_mouseLeave(ByVal sendar As Object, ByVal e As System.EventArgs)


    End Sub
    Private Sub WakuInit()
        Dim i, j, k As Integer
        Dim x, y As Integer

        ' colBox lists 4 to 11 and rowBox lists 1 to 30, so an index plus its offset gives the
        ' count.
        colsu = colBox.SelectedIndex + 4
        rowsu = rowBox.SelectedIndex + 1
        ReDim imgfile(total)
        For i = 1 To total
            lblname(i).Text = ""
            lblname(i).Width = widthCell
            lblname(i).Visible = False
            lblname(i).Font = New Font(Font.Name, fsize)
            lblphoto(i).Visible = False
            ' Image.FromFile keeps its file open until the image is disposed, so each old photo is
            ' released before the next fill.
            If lblphoto(i).Image IsNot Nothing Then lblphoto(i).Image.Dispose()
            lblphoto(i).Image = Nothing
            lblphoto(i).Width = widthCell
            lblphoto(i).Height = heightCell

        Next

        For j = 1 To rowsu
            For i = 1 To colsu
                ' Cells are numbered row by row from 1; cells past total are not shown.
                If ((j - 1) * colsu) + i > total Then Exit For
                With lblphoto(((j - 1) * colsu) + i)
                    k = widthCell * (i - 1)
                    ' The row pitch is the photo height plus 20 pixels for the caption label
                    ' placed just below it; with heightCell 180, row 3 starts at y = 400.
                    y = (heightCell + 20) * (j - 1)
                    .Location = New System.Drawing.Point(k + Mergin, y)
                End With
                With lblname(((j - 1) * colsu) + i)
                    k = widthCell * (i - 1)
                    y = (heightCell + 20) * (j - 1)

                    .Location = New System.Drawing.Point(k + Mergin, y + heightCell)
                    .Visible = True
                End With
                lblphoto(((j - 1) * colsu) + i).Visible = True
            Next
        Next
        ToolStripLabel4.Text = ""

    End Sub

    Private Sub photodisp()
        If LoadOK Then
            WakuInit()
            Select Case CmbSelect.SelectedIndex
                Case 0
                    PhotoDisp0()
                Case 1
                    photoDisp1()
                Case 2
                    photoDisp2()
            End Select
            ' Seitosu was just set by the filler chosen above.
            ToolStripLabel4.Text = "(" & Seitosu & "人)"
            ' Seat mode is skipped because ZasekiOpen already sets rows and columns from the file.
            If CmbSelect.SelectedIndex <> 2 Then
                If Seitosu > 0 And Seitosu <= total Then
                    Dim j, k As Integer
                    ' Picks just enough rows for the students: 23 students in 5 columns gives 4
                    ' full rows plus a remainder, so index 4 (5 rows); 20 students gives index 3
                    ' (4 rows). When the index changes, the rowBox handler redraws once more, and
                    ' that pass computes the same index.
                    j = Seitosu \ (colBox.SelectedIndex + 4)
                    k = colBox.SelectedIndex + 4
                    If Seitosu Mod k = 0 Then
                        rowBox.SelectedIndex = j - 1
                    Else
                        rowBox.SelectedIndex = j
                    End If
                End If

            End If
        End If
    End Sub

    Private Sub PhotoDisp0()
        Dim i, j, k As Integer
        Dim filename As String

        ' The selected class number is kept in SelectClass so CmbSelect can restore it later.
        SelectClass = classBox.SelectedIndex + 1
        i = 1
        k = SelectClass * 100 + 1
        ' Class 3 scans codes 301 to 399. Because i only advances for existing students, cells are
        ' packed without gaps, and at most 99 of them fit well within total.
        For j = k To (SelectClass + 1) * 100 - 1
            k = RecConv(j, Gakunen - 1)
            If k > 0 And Bangou(k) > 0 Then

                FileGet(1, f1, k)
                SeitoData = f1
                lblname(i).Text = trsStrClass(j) & Namae(k)
                filename = photoDrv & SeitoData.ID & ".jpg"
                If filename <> "" And filename <> Nothing Then
                    If System.IO.File.Exists(filename) Then
                        Dim img As Image
                        img = Image.FromFile(filename)
                        ' The image stays open while shown; WakuInit disposes it at the next
                        ' layout.
                        lblphoto(i).Image = img
                        imgfile(i) = filename
                    End If
                End If
                i = i + 1
            End If
        Next
        Seitosu = i - 1
        LoadOK = True
    End Sub

    Private Sub photoDisp1()
        Dim i, j As Integer
        Dim filename As String
        ' The check file is named by the text chosen in classBox under DataDrv; after CkFileOpen,
        ' Flag is read as the count and CK(j) > 0 marks the chosen records.
        If System.IO.File.Exists(DataDrv & classBox.Text) Then
            CkFileOpen(DataDrv & classBox.Text)
            Seitosu = Flag
            ' Rejecting counts of zero or above total keeps i within the label arrays in the loop
            ' below.
            If Seitosu = 0 Then
                MessageBox.Show(classBox.Text & "は、該当生徒がいません", "処理チェッカー")
                Exit Sub
            ElseIf Seitosu > total Then
                MessageBox.Show(classBox.Text & "は、該当生徒が多すぎます", "処理チェッカー")
                Exit Sub
            End If
            i = 1
            For j = 1 To MaxNinzu
                If CK(j) > 0 Then
                    FileGet(1, f1, j)
                    SeitoData = f1
                    lblname(i).Text = trsStrClass(Bangou(j)) & Namae(j)
                    filename = photoDrv & SeitoData.ID & ".jpg"
                    If filename <> "" And filename <> Nothing Then
                        If System.IO.File.Exists(filename) Then
                            Dim img As Image
                            img = Image.FromFile(filename)
                            lblphoto(i).Image = img
                            imgfile(i) = filename
                        End If
                    End If
                    i = i + 1
                End If
            Next
            LoadOK = True
        End If
    End Sub
    Private Sub photoDisp2()
        Dim i, j As Integer
        Dim filename As String

        ' ZasekiOpen fills SelectSeito and Seitosu, and leaves Seitosu at 0 when the file is
        ' missing or fails to read.
        ZasekiOpen(classBox.Text)

        If Seitosu = 0 Then
            zasekiOpenCk = False
            MessageBox.Show(classBox.Text & "は、不正な座席ファイルです", "座席表")
            Exit Sub
        End If
        i = 1
        For j = 1 To Seitosu
            Dim k As Integer
            k = SelectSeito(j)
            ' Seat values above MaxNinzu are treated as empty seats.
            If k > MaxNinzu Then k = 0
            If k > 0 And Bangou(k) > 0 Then

                FileGet(1, f1, k)
                SeitoData = f1
                lblname(i).Text = Bangou(k) & Namae(k)

                filename = photoDrv & SeitoData.ID & ".jpg"
                If filename <> "" And filename <> Nothing Then
                    If System.IO.File.Exists(filename) Then
                        Dim img As Image
                        img = Image.FromFile(filename)
                        lblphoto(i).Image = img
                        imgfile(i) = filename
                    End If
                End If
            End If
            ' i advances even for empty seats, so blank cells keep each student in their seat
            ' position.
            i = i + 1
        Next
        LoadOK = True
        ' Cleared so that the next selection reads the seat file again.
        zasekiOpenCk = False
    End Sub

    Private Sub classBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles classBox.SelectedIndexChanged
        photodisp()
    End Sub

    Private Sub colBox_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles colBox.SelectedIndexChanged
        photodisp()
    End Sub

    Private Sub rowBox_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles rowBox.SelectedIndexChanged
        photodisp()
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        ' Printing needs a filled grid; PrtOption is shown with this form's PrintDocument1 and
        ' sets prtOK when the user confirms.
        If Seitosu <> 0 Then

            PageCount = 0
            TitleStr = GakuStr(Gakunen) & classBox.Text & " 生徒写真"
            CL(0) = 0

            PrtOption.PrintDocument1 = PrintDocument1
            PrtOption.ShowDialog()
            If prtOK Then
                PrintDocument1.Print()
            End If

        End If

    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim i, j As Integer

        Dim PitchLine As Single = 20.0F

        Dim drawFormat As New StringFormat(StringFormatFlags.LineLimit)

        ' Each PrintPage call draws one page, starting from row PrintPropIndex, which the previous
        ' call left pointing at the first undrawn row.
        PageCount = PageCount + 1
        PrinterPage(e.Graphics)
        Dim PictLeftMerge, PictTopMerge As Single
        PictLeftMerge = Leftmerge - lm
        PictTopMerge = UpMerge - tm
        Dim x As Single = PictLeftMerge
        Dim y2 As Single = PictTopMerge

        '印刷フォントの高さのセット
        PrtFont = New Font(PrtFont.Name, NewSize, FontStyle.Regular)

        PrtFont = New Font(PrtFont.Name, 9, FontStyle.Regular)
        If prtDate Then

            ' The date is placed near the right margin by estimating 6 units per character of its
            ' text.
            e.Graphics.DrawString(PrtDateTime, PrtFont, Brushes.Black, e.MarginBounds.Right - lm - Len(PrtDateTime) * 6, 20 - lm)

        End If
        '印刷日時の表示
        Dim Titl As String = TitleStr
        If prtPage Then
            Titl = Titl + "   -" & PageCount & "-"
        End If
        e.Graphics.DrawString(Titl, TitleFont, Brushes.Black, x, PictTopMerge)
        PrtFont = New Font(PrtFont.Name, NewSize, FontStyle.Regular)
        y2 = y2 + PitchLine
        x = PictLeftMerge
        x = PictLeftMerge

        For i = PrintPropIndex To rowsu - 1
            For j = 1 To colsu
                ' Rows are zero-based here, so n matches the 1-based cell numbering WakuInit uses
                ' on screen.
                Dim n As Integer = (i * colsu) + j
                If n > total Then Exit For
                Dim img As Image
                ' imgfile was cleared by ReDim in WakuInit, so cells without a photo skip the
                ' image. Each file is opened and disposed per cell rather than using the displayed
                ' images.
                If System.IO.File.Exists(imgfile(n)) Then
                    img = Image.FromFile(imgfile(n))
                    e.Graphics.DrawImage(img, (New Rectangle(x, y2, widthCell, heightCell)))
                    img.Dispose()
                End If
                ' The caption box starts just below the photo; lblphoto(1).Height equals
                ' heightCell after WakuInit.
                Dim rectf1 As New RectangleF(x, y2 + lblphoto(1).Height, widthCell, heightCell)
                PrtFont = New Font(PrtFont.Name, fsize, FontStyle.Regular)
                If lblname(n).Text <> "" Then
                    e.Graphics.DrawString(lblname(n).Text, PrtFont, Brushes.Black, rectf1, drawFormat)
                End If
                x = x + widthCell + Mergin
            Next
            x = PictLeftMerge
            y2 = y2 + heightCell + PitchLine
            '次の頁が必要か
            If y2 + heightCell + PitchLine >= e.MarginBounds.Bottom Then
                e.HasMorePages = True
                Exit For
            Else
                e.HasMorePages = False
                PageCount = 0


                PrintPropIndex = 0
            End If
        Next
        PrtFont = New Font(PrtFont.Name, NewSize, FontStyle.Regular)
        '印刷途中ジャンプ用
        PrintPropIndex = i + 1
        ' A break taken on the final row still ends the job, because no rows remain.
        If PrintPropIndex >= rowsu Then
            e.HasMorePages = False

        End If

        ' Resets paging so the next print job starts from row 0 and page 1.
        If Not e.HasMorePages Then
            PageCount = 0

            PrintPropIndex = 0
        End If

    End Sub

    Private Sub sizeBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles sizeBox.SelectedIndexChanged
        ' Sizes 0 to 3 give widths 80, 120, 160 and 200; at size 2 a 120x180 photo gives 160 * 180
        ' / 120 = 240 high.
        widthCell = sizeBox.SelectedIndex * 40 + 80
        heightCell = widthCell * imgHeight / imgWidth
        Select Case sizeBox.SelectedIndex
            Case 0
                fsize = 6.2
            Case 1
                fsize = 9
            Case 2, 3, 4
                fsize = 10

        End Select
        photodisp()

    End Sub

    Private Sub CmbSelect_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CmbSelect.SelectedIndexChanged

        Dim i As Integer
        ' Clears the grid and Seitosu before classBox is refilled for the new source.
        WakuInit()
        classBox.Items.Clear()
        Mergin = 1
        Seitosu = 0
        Select Case CmbSelect.SelectedIndex
            Case 0
                For i = 1 To ClassMax
                    ' Class names are widened to full-width characters with the class suffix
                    ' appended.
                    classBox.Items.Add(StrConv(Classname(i), VbStrConv.Wide, 0) & "組")
                Next
                classBox.Width = 60
                ' Setting the index raises the classBox handler and draws, returning to the
                ' previously shown class if there was one.
                If SelectClass > 0 Then
                    classBox.SelectedIndex = SelectClass - 1
                Else
                    classBox.SelectedIndex = 0
                End If

            Case 1
                ' Check-file and seat-file modes list matching files from DataDrv instead of
                ' classes.
                FileListToolCombo(classBox, DataDrv, "*.chk")
                classBox.Width = 180
            Case 2
                FileListToolCombo(classBox, DataDrv, "*.zsk")
                classBox.Width = 180
                Mergin = 4

        End Select
    End Sub

    Private Sub ZasekiOpen(filename As String)
        Dim i1, j1, i2, j2, i3, i4, imax, jmax As Integer
        i1 = 0

        If System.IO.File.Exists(DataDrv & filename) Then

            If zasekiOpenCk = False Then
                Dim i, j As Integer
                Dim FileNameNumber As Integer
                FileNameNumber = FreeFile()
                Try
                    FileOpen(FileNameNumber, DataDrv & filename, OpenMode.Input)
                    ' The header is read in a fixed order: a value into i, i1 and j1, then the
                    ' grid size imax by jmax, i2 and j2, three text fields, and i3. Only imax and
                    ' jmax are used below.
                    Input(FileNameNumber, i)
                    Input(FileNameNumber, i1)
                    Input(FileNameNumber, j1)

                    Input(FileNameNumber, imax)
                    Input(FileNameNumber, jmax)
                    Input(FileNameNumber, i2)
                    Input(FileNameNumber, j2)
                    Input(FileNameNumber, Tempstr)
                    Input(FileNameNumber, Tempstr)
                    Input(FileNameNumber, Tempstr)
                    Input(FileNameNumber, i3)
                    Dim seki(imax, jmax) As Integer
                    i = 0
                    j = 0
                    ' Seat values follow in rows of jmax, filling seki(i, j) and wrapping j back
                    ' to 0 after each row.
                    While Not EOF(FileNameNumber)

                        Input(FileNameNumber, i4)
                        seki(i, j) = i4
                        j = j + 1
                        If j >= jmax Then
                            j = 0
                            i = i + 1
                        End If

                    End While
                    Seitosu = 0

                    ' Flattens the grid with i varying fastest, so each displayed row holds imax
                    ' seats. With imax 6 and jmax 5 this gives 30 seats, and SelectSeito(7) =
                    ' seki(0, 1).
                    For j = 1 To jmax

                        For i = 1 To imax
                            Seitosu = Seitosu + 1
                            SelectSeito(Seitosu) = seki(i - 1, j - 1)
                        Next i
                    Next j

                Catch ex As Exception
                    ' Any read error leaves Seitosu at 0, which photoDisp2 reports as an invalid
                    ' seat file.
                    Seitosu = 0
                    imax = 0
                Finally
                    FileClose(FileNameNumber)
                End Try
                ' Setting the flag before changing colBox and rowBox means the redraw those
                ' changes raise uses the seats just read.
                zasekiOpenCk = True '再発防止
                LoadOK = True
                ' Only grids at least 4 wide can be matched to the column list, which starts at 4.
                If imax >= 4 And jmax > 0 Then
                    colBox.SelectedIndex = imax - 4
                    rowBox.SelectedIndex = jmax - 1
                End If

            End If
        End If

    End Sub
End Class
