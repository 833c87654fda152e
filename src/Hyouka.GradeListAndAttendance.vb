' Prints a grade and attendance sheet from seisekiGrid and handles edits in the grids that back
' it. The print handler scales fonts and column widths by kMax. It then draws a stamp box, the
' title and four header lines, and one line per visible data row from row 3 on. Last come vertical
' rules whose lengths match the outer border. The sGrid and aGrid edit handlers write values
' through seisekiGet, SeisekiWrite and related save routines, then redraw with TuuchiDisp. LoadOK
' is cleared during writes so that redraws do not start another save. Edits are refused while
' CmbSUM shows the summed view (index 1).
Partial Public Class Hyouka
    Inherits System.Windows.Forms.Form

    Private Sub PrintDocument4_PrintPage(sender As System.Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument4.PrintPage
        Dim FontRatio As Double
        Dim cw(250) As Integer
        Dim i As Integer
        Dim k As Integer
        Dim sy As Single
        Dim sx As Single
        Dim tx As Single
        Dim x0 As Single
        Dim y0 As Single
        Dim dx As Single

        Dim color3(1) As Brush
        Dim index As Integer
        Dim col As Integer
        Dim Width As Double
        Dim pad As Integer

        PrtFont = New Font("ＭＳ 明朝", 10, FontStyle.Regular)
        TitleFont = New Font("ＭＳ ゴシック", 12, FontStyle.Regular)

        ' Assigning the Double to an Integer rounds to the nearest even number on a .5 tie, so a
        ' HabaRatio of 1 gives 2.5, stored as 2.
        pad = 2 * HabaRatio + 0.5

        Dim Lpen As New Pen(System.Drawing.Color.Black, 0.1)
        Dim Bpen As New Pen(System.Drawing.Color.Black, 1.5)

        Dim PrtPichW As Single
        Dim PrtPichH As Single

        ' PrtPichW is the data-row pitch (font height plus a pad above and below); PrtPichH is the
        ' header-line pitch with no padding, so the two are scaled and used separately below.
        PrtPichW = (PrtFont.GetHeight(e.Graphics) + 2 * pad) * HabaRatio
        PrtPichH = (PrtFont.GetHeight(e.Graphics)) * HabaRatio
        PrinterPage(e.Graphics)

        '表の大きさにより拡大率を比例在に変更する。

        Dim fTate As New StringFormat
        fTate.Alignment = StringAlignment.Far

        ' Shrink factor for the whole table: kMax up to 20 gives 1, 21–25 gives 0.9, 26 gives
        ' 0.854, 27 gives 0.85, and 28 or more gives 0.8. For example, 24 gives 0.9, so the print
        ' font becomes CInt(9) = 9 and the title font becomes CInt(10.8) = 11.
        Select Case kMax
            Case Is <= 20
                Width = 1
            Case 21, 22, 23, 24, 25
                Width = 0.9
            Case 26
                Width = 0.854
            Case 27
                Width = 0.85
            Case Is >= 28
                Width = 0.8
        End Select
        PrtPichW = PrtPichW * Width
        PrtPichH = PrtPichH * Width
        pad = Width * pad
        PrtFont = New Font("ＭＳ 明朝", CInt(Width * 10), FontStyle.Regular)
        TitleFont = New Font("ＭＳ ゴシック", CInt(12 * Width), FontStyle.Regular)
        ' NewSize keeps the unrounded scaled size (9.0 at 0.9); every later font in this method is
        ' derived from it rather than from the rounded PrtFont size.
        NewSize = 10 * Width


        '	科目名・行間の幅  セル幅  個人・クラス平均幅
        cw(0) = 130 * Width
        Dim lng As Single
        ' lng sums the widths of the label column and the visible subject columns, before
        ' HabaRatio is applied; it is later the x offset where the trailing columns start. Each
        ' width goes through integer rounding: at 0.9 the label is 117 and 25*0.9 = 22.5 becomes
        ' 22, so a fully visible group of three adds 22+9+9 = 40.
        lng = CInt(130 * Width)
        ' The last column gets a fixed 200, which is not scaled by Width.
        cw(seisekiGrid.Columns.Count - 1) = 200

        ' Subject group i owns columns 3i-2, 3i-1 and 3i. Hidden columns keep a cw of 0 and are
        ' skipped when x advances, so they take no space on the page.
        For i = 1 To K_su

            If seisekiGrid.Columns(3 * i - 2).Visible = True Then
                cw(3 * i - 2) = 25 * Width
                lng = lng + CInt(25 * Width)
            End If
            If seisekiGrid.Columns(3 * i - 1).Visible = True Then
                cw(3 * i - 1) = 10 * Width
                lng = lng + CInt(10 * Width)
            End If
            If seisekiGrid.Columns(3 * i).Visible = True Then
                cw(3 * i) = 10 * Width
                lng = lng + CInt(10 * Width)
            End If
        Next
        dx = lng
        For i = 1 To 11
            If seisekiGrid.Columns(3 * K_su + i).Visible = True Then
                cw(3 * K_su + i) = 30 * Width
                dx = dx + CInt(30 * Width)
            End If
        Next

        '表部分の原点（行間の上左）
        x0 = Leftmerge - lm
        y0 = UpMerge - tm
        '校長欄の右（右上端）
        tx = e.MarginBounds.Right - lm
        sx = Leftmerge - lm
        sy = UpMerge - tm

        If prtDate = True Then
            e.Graphics.DrawString(PrtDateTime, PrtFont, Brushes.Black, x0, y0) '日付


        End If
        '校長欄とタイトル
        k = 5
        If iniData(12) = "1" Then
            k = 6
        End If
        ' The box is four header lines tall, and its first line is split off for the role labels.
        e.Graphics.DrawRectangle(Lpen, tx - 60 * k, y0, 60 * k, PrtPichH * 4)
        e.Graphics.DrawLine(Lpen, tx - 60 * k, y0 + PrtPichH, tx, y0 + PrtPichH)
        For i = 1 To k - 1
            e.Graphics.DrawLine(Lpen, tx - 60 * i, y0, tx - 60 * i, y0 + 4 * PrtPichH)
        Next

        ' The first label sits at the left edge of however many cells there are, and the four
        ' fixed labels are placed at tx-240 to tx-60, so they stay put when k changes.
        e.Graphics.DrawString("校　長", PrtFont, Brushes.Black, tx - 60 * k + pad, y0)
        If iniData(12) = "1" Then
            e.Graphics.DrawString(SubMaster, PrtFont, Brushes.Black, tx - 60 * (k - 1) + pad, y0)
        End If
        e.Graphics.DrawString("教　頭", PrtFont, Brushes.Black, tx - 240 + pad, y0)
        e.Graphics.DrawString("教　務", PrtFont, Brushes.Black, tx - 180 + pad, y0)
        e.Graphics.DrawString("主　任", PrtFont, Brushes.Black, tx - 120 + pad, y0)
        e.Graphics.DrawString("担　任", PrtFont, Brushes.Black, tx - 60 + pad, y0)

        ' The title starts 5 header lines below the origin, one line clear of the four-line stamp
        ' box.
        sy = y0 + 5 * PrtPichH
        '表の部分

        e.Graphics.DrawString(TitleStr & "  " & Label9.Text, TitleFont, Brushes.Black, sx, sy)
        ' fTate has Far alignment, so Label10 ends at the right margin instead of starting there.
        e.Graphics.DrawString(Label10.Text, PrtFont, Brushes.Black, e.MarginBounds.Right - lm, sy, fTate)
        ' The border starts 2 header lines below the title, at y0+7H-pad. Its height of 5H +
        ' Tatesu data rows + 2 pads puts the bottom at y0+12H + W*Tatesu + pad, where H and W are
        ' the two pitches. The vertical rules at the end of this method end at that same point.
        e.Graphics.DrawRectangle(Bpen, sx, (sy + 2 * PrtPichH) - pad, e.MarginBounds.Right - Leftmerge, PrtPichH * 5 + PrtPichW * Tatesu + 2 * pad)
        PrtFont = New Font(PrtFont.Name, NewSize * 0.75, FontStyle.Regular)

        tx = sx
        sy = sy + 2 * PrtPichH

        ' First header line: the text of each visible column header. x advances by the scaled
        ' column width for visible columns only.
        For i = 1 To seisekiGrid.Columns.Count
            If seisekiGrid.Columns(i - 1).Visible = True Then
                Tempstr = seisekiGrid.Columns(i - 1).HeaderText

                e.Graphics.DrawString(Tempstr, PrtFont, Brushes.Black, tx - 1, sy)

                tx = tx + cw(i - 1) * HabaRatio
            End If
        Next
        ' These two captions are placed by offset rather than by column: one at the start of the
        ' trailing columns (lng), one 60 units further right.
        e.Graphics.DrawString("成績", PrtFont, Brushes.Black, sx + lng * HabaRatio + pad, sy)

        e.Graphics.DrawString("出席状況", PrtFont, Brushes.Black, sx + (lng + 60) * HabaRatio + pad, sy)

        PrtFont = New Font(PrtFont.Name, NewSize, FontStyle.Regular)
        e.Graphics.DrawLine(Lpen, sx, y0 + 8 * PrtPichH, sx + dx * HabaRatio, y0 + 8 * PrtPichH)
        e.Graphics.DrawLine(Lpen, sx, y0 + 10 * PrtPichH, sx + lng * HabaRatio, y0 + 10 * PrtPichH)
        PrtFont = New Font(PrtFont.Name, NewSize * 0.9, FontStyle.Regular)
        tx = sx
        sy = sy + PrtPichH
        ' Second header line: subject columns show row 0 text. Each trailing column shows one
        ' character of its row 0 text per header line (characters 1 to 4 over this line and the
        ' next three), so the label reads top to bottom. The last column is left empty here.
        For i = 1 To seisekiGrid.Columns.Count

            If seisekiGrid.Columns(i - 1).Visible = True Then
                ' The rectangle is twice the cell width and two lines tall, so a subject name can
                ' wrap and spill over the narrow neighbouring columns.
                Dim rect As New RectangleF(tx, sy + 1, cw(i - 1) * HabaRatio * 2, PrtPichH * 2)
                Tempstr = seisekiGrid.Item(i - 1, 0).Value
                Select Case i
                    Case Is <= 3 * K_su
                        PrtFont = New Font(PrtFont.Name, NewSize * 0.75, FontStyle.Regular)

                        e.Graphics.DrawString(Tempstr, PrtFont, Brushes.Black, rect)
                    Case Is = seisekiGrid.Columns.Count
                    Case Else
                        PrtFont = New Font(PrtFont.Name, NewSize * 0.9, FontStyle.Regular)

                        e.Graphics.DrawString(Mid(Tempstr, 1, 1), PrtFont, Brushes.Black, tx, sy)
                End Select

                tx = tx + cw(i - 1) * HabaRatio
            End If
        Next

        PrtFont = New Font(PrtFont.Name, NewSize * 0.9, FontStyle.Regular)

        tx = sx
        sy = sy + PrtPichH

        ' Third header line: subject columns show row 1 text indented by two full-width spaces.
        ' The last column gets its fixed caption, and the trailing columns show their second
        ' character.
        For i = 1 To seisekiGrid.Columns.Count
            If seisekiGrid.Columns(i - 1).Visible = True Then
                Tempstr = seisekiGrid.Item(i - 1, 1).Value
                Select Case i
                    Case Is <= 3 * K_su
                        e.Graphics.DrawString("　　" & Tempstr, PrtFont, Brushes.Black, tx, sy)
                    Case Is = seisekiGrid.Columns.Count
                        e.Graphics.DrawString("特記事項", PrtFont, Brushes.Black, tx, sy)
                    Case Else
                        Tempstr = seisekiGrid.Item(i - 1, 0).Value
                        e.Graphics.DrawString(Mid(Tempstr, 2, 1), PrtFont, Brushes.Black, tx, sy)
                End Select

                tx = tx + cw(i - 1) * HabaRatio
            End If
        Next

        tx = sx
        sy = sy + PrtPichH

        ' Fourth header line: wari is the 0-based column index mod 3, so index 3s-2 gets "評" and
        ' 3s-1 gets "欠" in a smaller font. Column 0 is left blank, and the trailing columns show
        ' their third character.
        For i = 1 To seisekiGrid.Columns.Count
            If seisekiGrid.Columns(i - 1).Visible = True Then
                Tempstr = seisekiGrid.Item(i - 1, 2).Value
                Select Case i
                    Case 1
                    Case Is <= 3 * K_su
                        Dim wari As Integer
                        wari = (i - 1) Mod 3
                        Select Case wari
                            Case 1
                                e.Graphics.DrawString("評", PrtFont, Brushes.Black, tx + 2, sy)
                            Case 2
                                PrtFont = New Font(PrtFont.Name, NewSize * 0.7, FontStyle.Regular)
                                e.Graphics.DrawString("欠", PrtFont, Brushes.Black, tx, sy + 2)
                                PrtFont = New Font(PrtFont.Name, NewSize * 0.9, FontStyle.Regular)
                        End Select
                    Case Is = seisekiGrid.Columns.Count
                    Case Else
                        Tempstr = seisekiGrid.Item(i - 1, 0).Value
                        e.Graphics.DrawString(Mid(Tempstr, 3, 1), PrtFont, Brushes.Black, tx, sy)
                End Select

                tx = tx + cw(i - 1) * HabaRatio
            End If
        Next

        tx = sx
        sy = sy + PrtPichH
        For i = 1 To seisekiGrid.Columns.Count
            If seisekiGrid.Columns(i - 1).Visible = True Then
                ' Fifth header line: column 0 prints the row 2 text. The range here extends to
                ' index 3*K_su, so every third column of a group (mod 0) gets "遅" when iniData(11)
                ' is "1". Index mod 1 gets the last character of Hstr. The trailing columns show
                ' their fourth character.
                Tempstr = seisekiGrid.Item(i - 1, 2).Value
                Select Case i
                    Case 1
                        e.Graphics.DrawString(Tempstr, PrtFont, Brushes.Black, tx, sy)
                    Case Is <= 3 * K_su + 1
                        Dim wari As Integer
                        wari = (i - 1) Mod 3
                        Select Case wari
                            Case 0
                                PrtFont = New Font(PrtFont.Name, NewSize * 0.7, FontStyle.Regular)
                                If iniData(11) = "1" Then
                                    e.Graphics.DrawString("遅", PrtFont, Brushes.Black, tx - 2, sy + pad)
                                End If
                                PrtFont = New Font(PrtFont.Name, NewSize * 0.9, FontStyle.Regular)
                            Case 1
                                e.Graphics.DrawString(Microsoft.VisualBasic.Right(Hstr, 1), PrtFont, Brushes.Black, tx + 2, sy)
                        End Select

                    Case Is = seisekiGrid.Columns.Count
                    Case Else
                        Tempstr = seisekiGrid.Item(i - 1, 0).Value
                        e.Graphics.DrawString(Mid(Tempstr, 4, 1), PrtFont, Brushes.Black, tx, sy)
                End Select
                tx = tx + cw(i - 1) * HabaRatio
            End If
        Next
        ' A thick rule closes the header block one line plus a pad below the last header line.
        e.Graphics.DrawLine(Bpen, sx, sy + PrtPichH + pad, e.MarginBounds.Right - lm, sy + PrtPichH + pad)

        PrtFont = New Font(PrtFont.Name, NewSize, FontStyle.Regular)
        Dim color0 As Brush
        Dim color1 As Brush
        Dim color2 As Color


        color0 = Brushes.Black
        color1 = Brushes.Red

        ' Index 0 is black and index 1 is red; red and magenta cells both print in red and differ
        ' only in font style.
        color3 = {color0, color1}


        ' Rows 0–2 were used for the header, so data begins at row 3. sy advances before drawing,
        ' which places the first data row one row pitch below the header rule.
        For j = 3 To seisekiGrid.Rows.Count - 1
            If seisekiGrid.Rows(j).Visible = True Then
                sy = sy + PrtPichW
                tx = sx

                For i = 1 To seisekiGrid.Columns.Count

                    If seisekiGrid.Columns(i - 1).Visible = True Then
                        ' In subject columns the two side columns of each group (index mod 3 = 0
                        ' or 2) print at 60% size. Column 0, the middle column and the trailing
                        ' columns print at full size.
                        FontRatio = 1
                        Select Case i - 1
                            Case 0
                            Case Is <= 3 * K_su
                                Select Case (i - 1) Mod 3
                                    Case 0, 2
                                        FontRatio = 0.6
                                End Select
                        End Select

                        SetPrtFont(New Font("ＭＳ 明朝", NewSize * FontRatio, FontStyle.Regular))
                        index = 0
                        color2 = seisekiGrid.Item(i - 1, j).Style.ForeColor
                        If color2 = Color.Red Then
                            index = 1
                            ' With i 1-based, i Mod 3 = 2 means 0-based index mod 3 = 1, the
                            ' middle column of a group. It gets bold only, and the other columns
                            ' get bold italic (plus underline for magenta).
                            col = i Mod 3
                            Select Case col
                                Case 2
                                    SetPrtFont(New Font("ＭＳ ゴシック", NewSize * FontRatio, FontStyle.Bold))
                                Case Else
                                    SetPrtFont(New Font("ＭＳ ゴシック", NewSize * FontRatio, FontStyle.Bold Or FontStyle.Italic))
                            End Select
                        ElseIf color2 = Color.Magenta Then
                            index = 1
                            col = i Mod 3
                            Select Case col
                                Case 2
                                    SetPrtFont(New Font("ＭＳ ゴシック", NewSize * FontRatio, FontStyle.Bold))
                                Case Else
                                    SetPrtFont(New Font("ＭＳ ゴシック", NewSize * FontRatio, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline))
                            End Select
                        End If
                        Tempstr = seisekiGrid.Item(i - 1, j).Value
                        Select Case i - 1
                            Case 0, seisekiGrid.Columns.Count - 1
                                e.Graphics.DrawString(Tempstr, PrtFont, color3(index), tx, sy)
                            Case Is <= 3 * K_su
                                ' Rows whose label contains "平均" past its first character are
                                ' printed left-aligned in every subject column. IndexOf > 0
                                ' excludes a label that begins with it.
                                If CStr(seisekiGrid.Item(0, j).Value).IndexOf("平均") > 0 Then
                                    e.Graphics.DrawString(Tempstr, PrtFont, color3(index), tx, sy)
                                Else
                                    Dim wari As Integer
                                    wari = (i - 1) Mod 3
                                    ' Other rows are right-aligned at the cell's right edge
                                    ' through fTate. The mod 0 column prints only when iniData(11)
                                    ' is "1". "認定" and "不認定" are shrunk to 70% and 60% and nudged
                                    ' down so they fit the narrow cell.
                                    Select Case wari
                                        Case 0
                                            If iniData(11) = "1" Then
                                                e.Graphics.DrawString(Tempstr, PrtFont, color3(index), tx + cw(i - 1) * HabaRatio, sy + pad * 2, fTate)
                                            End If
                                        Case 1, 2
                                            Select Case Tempstr
                                                Case "認定"
                                                    SetPrtFont(New Font("ＭＳ 明朝", NewSize * FontRatio * 0.7))
                                                    e.Graphics.DrawString(Tempstr, PrtFont, color3(index), tx + cw(i - 1) * HabaRatio, sy + 1, fTate)
                                                Case "不認定"
                                                    SetPrtFont(New Font("ＭＳ 明朝", NewSize * FontRatio * 0.6))
                                                    e.Graphics.DrawString(Tempstr, PrtFont, color3(index), tx + cw(i - 1) * HabaRatio + 2, sy + 2, fTate)
                                                Case Else
                                                    e.Graphics.DrawString(Tempstr, PrtFont, color3(index), tx + cw(i - 1) * HabaRatio, sy, fTate)
                                            End Select
                                            SetPrtFont(New Font("ＭＳ ゴシック", NewSize * FontRatio))

                                    End Select
                                End If
                            Case Else
                                e.Graphics.DrawString(Tempstr, PrtFont, color3(index), tx + cw(i - 1) * HabaRatio, sy, fTate)

                        End Select
                        index = 0
                        SetPrtFont(New Font("ＭＳ 明朝", NewSize, FontStyle.Regular))

                        tx = tx + cw(i - 1) * HabaRatio
                    End If

                Next
                ' Counting from the first data row, every fifth grid row (3, 8, 13 and so on) gets
                ' a thick rule above it and the others a thin one. j counts hidden rows too, so
                ' hiding a row shifts where the thick rules fall on paper.
                Select Case (j - 3) Mod 5
                    Case 0
                        e.Graphics.DrawLine(Bpen, sx, sy - pad, e.MarginBounds.Right - lm, sy - pad)
                    Case Else
                        e.Graphics.DrawLine(Lpen, sx, sy - pad, e.MarginBounds.Right - lm, sy - pad)
                End Select

            End If
        Next

        ' Vertical rules, drawn after the rows so they lie over them, all end at the border's
        ' bottom edge.
        tx = sx

        For i = 1 To seisekiGrid.Columns.Count

            If seisekiGrid.Columns(i - 1).Visible = True Then
                Select Case i - 1
                    Case Is <= 3 * K_su
                        Tempstr = seisekiGrid.Columns(i - 1).HeaderText
                        If Tempstr <> "" Then
                            e.Graphics.DrawLine(Bpen, tx, y0 + 7 * PrtPichH - pad, tx, y0 + PrtPichH * 7 + 5 * PrtPichH + PrtPichW * Tatesu + pad)
                        Else
                            Select Case (i - 1) Mod 3
                                Case 1
                                    ' DashStyle is changed on the shared thin pen and set back to
                                    ' Solid right after the dotted line, so every later thin rule
                                    ' stays solid.
                                    Lpen.DashStyle = Drawing2D.DashStyle.Solid
                                    e.Graphics.DrawLine(Lpen, tx, y0 + 8 * PrtPichH, tx, y0 + PrtPichH * 7 + 5 * PrtPichH + PrtPichW * Tatesu + pad)
                                Case 2
                                    Lpen.DashStyle = Drawing2D.DashStyle.Dot
                                    e.Graphics.DrawLine(Lpen, tx, y0 + 10 * PrtPichH, tx, y0 + PrtPichH * 7 + 5 * PrtPichH + PrtPichW * (Tatesu - 3) + pad)
                                    Lpen.DashStyle = Drawing2D.DashStyle.Solid
                            End Select
                        End If

                    Case Is = 3 * K_su + 1, 3 * K_su + 3, 3 * K_su + 12
                        e.Graphics.DrawLine(Bpen, tx, y0 + 7 * PrtPichH - pad, tx, y0 + PrtPichH * 7 + 5 * PrtPichH + PrtPichW * Tatesu + pad)
                    Case Else
                        e.Graphics.DrawLine(Lpen, tx, y0 + 8 * PrtPichH, tx, y0 + PrtPichH * 7 + 5 * PrtPichH + PrtPichW * Tatesu + pad)
                End Select
                tx = tx + cw(i - 1) * HabaRatio
            End If
        Next

        Lpen.Dispose()
        Bpen.Dispose()
    End Sub

    ''' <summary>
    ''' Index 0 returns the value for the current term TC. Index 1 sums term indexes 20 to
    ''' 20+gakki-1 (with gakki = 3 that is 20, 21 and 22). Any other selection returns 0.
    ''' </summary>
    Private Function JyugyouGet(ByVal r As Integer) As Integer
        Dim j As Integer
        j = 0
        Select Case CmbSUM.SelectedIndex
            Case 0
                j = jyugyou(TC, r, 0)
            Case 1
                For i = 1 To gakki
                    j = j + jyugyou(20 + i - 1, r, 0)
                Next

        End Select
        JyugyouGet = j
    End Function

    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        ' The combo index is 0-based and SeisekiDisp takes a 1-based value.
        SeisekiDisp(ComboBox2.SelectedIndex + 1)
    End Sub

    ''' <summary>
    ''' Copies values from the previous GakkiList entry into the current term TC. The message reads
    ''' Items(SelectedIndex - 1), so the selection must be 1 or more.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Dim ans As Integer

        ans = MessageBox.Show(GakkiList.Items(GakkiList.SelectedIndex - 1).ToString & "の科目名を全て" & GakkiList.Text & "にコピーします", "科目名のコピー", MessageBoxButtons.YesNo)

        ' 6 is the value of DialogResult.Yes.
        If ans = 6 Then
            Dim g As Integer
            Dim kn As Short
            ' Term indexes start at 20 for list index 0, so the previous entry is 20 +
            ' SelectedIndex - 1; for example, selection 2 reads term 21.
            g = GakkiList.SelectedIndex + 20 - 1
            For i = 1 To supK(g)

                ' Copying stops at the count in TC, and a source value outside 0–400 is written as
                ' 0.
                If i <= supK(TC) Then
                    kn = seisekiGet(g, i, 665)
                    If kn < 0 Or kn > 400 Then
                        kn = 0
                    End If
                    SeisekiWrite(TC, i, 665, kn)
                End If

            Next

            ' Both redraws run only after every value has been written.
            WakuAllKamoku()
            DispSet()
        End If
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        ' Flag is set before Code is shown.
        Flag = 6
        Code.Show()
        Dim r As Rectangle = Screen.PrimaryScreen.Bounds
        Dim ww As Integer = r.Width

        ' Code is placed right of this form at the top of the screen, unless it would run past the
        ' primary screen's width. For example, with width 1920, X 800, form width 900 and Code
        ' width 300, the sum of 2000 is too wide, so Code goes to x = 1620.
        If Me.Width + Me.Location.X + Code.Width > ww Then
            Code.Location = New Point(r.Width - Code.Width, 0)
        Else
            Code.Location = New Point(Me.Location.X + Me.Width, 0)
        End If

        Code.Opacity = 100
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Dim no_check As Boolean = True
        WakuTuuchi()
        TuuchiDisp()
        ' Case CheckBox2.Checked matches when the box is checked, giving TuuchiTitle, and the
        ' fixed title otherwise. The frame and table are redrawn before the title changes.
        Select Case no_check
            Case CheckBox2.Checked
                TitleTemp = TuuchiTitle
            Case Else
                TitleTemp = "欠席確認連絡表"
        End Select
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        DataRead()

    End Sub

    ''' <summary>
    ''' Columns 0–2 are not editable data. Each later group of three maps to term 20 + Int(Col/3) -
    ''' 1; for example, column 7 gives Int(2.33) - 1 = 1, so term 21.
    ''' </summary>
    Private Sub sGrid_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles sGrid.CellValueChanged
        Dim h As Integer
        Dim gaiso, jyugouen As Short
        If LoadOK = True Then
            Dim Row As Integer
            Dim Col As Integer
            Row = e.RowIndex
            Col = e.ColumnIndex
            If Col < 3 Then
                Exit Sub
            End If
            Dim k, t As Integer
            t = Int(Col / 3) - 1
            k = KC(Row + 1)
            Dim u As Integer
            u = KKC(Row + 1)
            Dim g As Integer
            g = ikInt(sGrid.Item(Col, Row).Value)

            '個人とクラス平均の時はデータを更新できない
            If CmbSUM.SelectedIndex = 1 And Col Mod 3 <> 0 Then
                MessageBox.Show("データの修正は、学期ごとに表示してから行って下さい", "評定・欠時の修正")
                TuuchiDisp()
                Exit Sub
            End If
            ' LoadOK stays False while writing, so value changes caused by these writes or the
            ' redraw do not come back into this handler.
            LoadOK = False
            Select Case Col Mod 3
                ' The stored value packs two numbers as upper*1000 + lower. Mod 0 replaces the
                ' upper part and mod 1 the lower part: from 4012, entering 3 in mod 0 stores 3012,
                ' and entering 5 in mod 1 stores 4005.
                Case 0
                    ' A value above RankMax is refused; LoadOK is restored before the redraw
                    ' resets the cell.
                    If g > RankMax Then
                        MessageBox.Show("不正な評価が入力されました", "評定・欠時の修正")
                        LoadOK = True
                        TuuchiDisp()
                        Exit Sub
                    End If
                    h = seisekiGet(20 + t, k, T_Rec)
                    gaiso = Int(h / 1000)
                    jyugouen = (h Mod 1000)
                    SeisekiWrite(20 + t, k, T_Rec, g * 1000 + jyugouen)


                Case 1
                    h = seisekiGet(20 + t, k, T_Rec)
                    gaiso = Int(h / 1000)
                    jyugouen = (h Mod 1000)
                    SeisekiWrite(20 + t, k, T_Rec, gaiso * 1000 + g)

                Case 2
                    chikokuSave(20 + t, k, T_Rec, g)

            End Select
            LoadOK = True
            TuuchiDisp()
        End If
    End Sub

    ''' <summary>
    ''' Grid row r maps to term 20 + r. Column 1 saves through jyugyouSave, 2 writes field 82, 4–10
    ''' write fields 83–89 (81 + col - 2), and 11 saves the raw cell value as text. Columns 0 and 3
    ''' are not saved.
    ''' </summary>
    Private Sub aGrid_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles aGrid.CellValueChanged
        If LoadOK = True Then
            Dim col As Integer
            Dim row As Integer
            col = e.ColumnIndex
            row = e.RowIndex
            Dim g As Integer
            g = ikInt(aGrid.Item(col, row).Value)
            '個人とクラス平均の時はデータを更新できない
            If CmbSUM.SelectedIndex = 1 Then
                MessageBox.Show("データの修正は、学期ごとに表示してから行って下さい", "評定・欠時の修正")
                TuuchiDisp()
                Exit Sub
            End If
            LoadOK = False
            Select Case col
                Case 1
                    jyugyouSave(20 + row, T_Rec, g)
                Case 2
                    SeisekiWrite(20 + row, 82, T_Rec, g)
                Case 4 To 10
                    SeisekiWrite(20 + row, 81 + col - 2, T_Rec, g)
                Case 11
                    BikouSave(20 + row, T_Rec, aGrid.Item(col, row).Value)
            End Select
            LoadOK = True
            TuuchiDisp()
        End If
    End Sub

    Private Sub sGrid_CurrentCellChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sGrid.CurrentCellChanged
        ' The previous cell's background is repainted before xMove and yMove are updated to the
        ' new cell; swapping the two steps would repaint the new cell instead.
        If sGrid.CurrentCell IsNot Nothing Then
            BackPaint(sGrid, xMove, yMove)
            xMove = sGrid.CurrentCell.ColumnIndex
            yMove = sGrid.CurrentCell.RowIndex
        End If
    End Sub

    Private Sub sGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles sGrid.KeyDown
        If e.KeyCode = Keys.Delete Then
            Cut(sGrid)
        End If
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        ' Flag carries the term selection into Khyoutei. Removing index 1 twice takes out the
        ' second and third tabs, because the third shifts into index 1 after the first removal, so
        ' Khyoutei needs at least three tabs.
        Flag = GakkiList.SelectedIndex
        Khyoutei.TabControl1.TabPages.RemoveAt(1)
        Khyoutei.TabControl1.TabPages.RemoveAt(1)
        ' ShowDialog is modal, so the reload and redraw run only after the dialog closes.
        Khyoutei.ShowDialog()
        trsConvGet()
        TuuchiDisp()
    End Sub

    Private Sub aGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles aGrid.KeyDown
        If e.KeyCode = Keys.Delete Then
            Cut(aGrid)
        End If
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' The list opens just right of this form, level with its top.
        ClassSeito(BanTxt.Text, 1, Me.Location.X + Me.Width, Me.Top)
    End Sub

    ''' <summary>
    ''' Fills ExeK from the last row of kGrid: 1 where the cell is "○", otherwise 0. ExeK is indexed
    ''' by column number, and column 0 is skipped.
    ''' </summary>
    Private Sub ExeSet()
        Dim i As Integer
        For i = 1 To kGrid.Columns.Count - 1
            If CStr(kGrid.Item(i, kGrid.Rows.Count - 1).Value) = "○" Then
                ExeK(i) = 1
            Else
                ExeK(i) = 0
            End If
        Next
    End Sub

End Class
