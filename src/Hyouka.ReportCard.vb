' Prints one student's report card onto each PrintPageEventArgs page and keeps the on-screen card
' in step with the chosen student and rating type. Tuuchi draws, top to bottom, the year and term
' heading, the title, the school and principal, the student line, the attendance table through
' SheetPrt on aGrid, then the subject grid sGrid row by row, and finally the footer notes,
' activities, homeroom comments and signature lines. Every page redraws the whole header. Only the
' subject rows continue across pages, with PrintPropIndex carrying the next row between calls. The
' remaining handlers reload the data and call TuuchiDisp when the student number, class or rank
' type changes, or after the Replace dialog reports a change.
Imports System.Drawing.Printing

Partial Public Class Hyouka
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Page handler that takes its layout from form-level state (Leftmerge, lm, UpMerge, tm,
    ''' PrtFont, NewSize, TuuchiSize) and returns early while subject rows remain for later pages.
    ''' </summary>
    Private Sub Tuuchi(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim kariKetu As Boolean = True
        Dim rr As Integer
        Dim cc As Integer
        Dim ColPosX As Single
        Dim ColPosY As Single
        Dim SumColPosX As Single
        Dim maePosX As Single
        Dim atoPosX As Single
        Dim TenPosY As Single
        Dim i As Integer
        Dim tytemp As Integer
        Dim ygokei As Single
        ' Padding in points, used both above and below text and as the offset between rule lines
        ' and the text they frame.
        Dim w8 As Integer = 3
        Dim Sbango As Integer
        Dim Mbango As Integer
        Dim kettei As Integer
        Dim Hanetemp As Single
        Dim x2pos As Single
        Dim hanten2 As Integer
        Dim colorP(1) As Brush
        colorP(0) = Brushes.Black
        colorP(1) = Brushes.Red
        TitleFont = New Font("ＭＳ ゴシック", tuuchiFont, FontStyle.Regular)
        ' Bangou packs class and seat into one number. For example, 305 gives class index 3 and
        ' seat 5.
        Mbango = Bangou(T_Rec) \ 100
        Sbango = Bangou(T_Rec) Mod 100
        ColPosX = Leftmerge - lm
        TenPosY = UpMerge - tm
        maePosX = Leftmerge - lm
        ' Despite its name, atoPosX is the vertical cursor for the header block. maePosX is the
        ' horizontal cursor.
        atoPosX = UpMerge - tm

        ' Row pitch is the font height plus padding on both sides. A 14-point line height gives 14
        ' + 2×3 = 20.
        Hanetemp = PrtFont.GetHeight(e.Graphics) + 2 * w8
        PrinterPage(e.Graphics)
        Dim SF As New StringFormat
        With SF
            .Alignment = StringAlignment.Center
        End With

        '  タイトル　数値表示部

        TitleStr = Nendo & " " & GakkiList.Text
        e.Graphics.DrawString(TitleStr, PrtFont, Brushes.Black, maePosX, atoPosX)

        TitleStr = TitleTemp
        ' With SF centred, this x places the title in the middle of the printable width.
        maePosX = ColPosX + e.MarginBounds.Width / 2
        atoPosX += Hanetemp
        e.Graphics.DrawString(TitleStr, TitleFont, Brushes.Black, maePosX, atoPosX, SF)
        atoPosX += 2 * Hanetemp

        ' 学校名の表示

        SF.Alignment = StringAlignment.Far
        ' Far alignment against the right margin right-aligns the school and principal names.
        maePosX = ColPosX + e.MarginBounds.Width
        e.Graphics.DrawString(SchoolName, PrtFont, Brushes.Black, maePosX, atoPosX, SF)
        atoPosX += Hanetemp

        ' 校長名
        If CheckBox2.Checked Then
            Tempstr = "校　長　" & SchoolMaster
            e.Graphics.DrawString(Tempstr, PrtFont, Brushes.Black, maePosX, atoPosX, SF)

        End If

        maePosX = ColPosX
        atoPosX += Hanetemp
        Tempstr = "生徒氏名　　" & Gakunen & "年　" & Classname(Mbango) & "組　" & Sbango & "番　" & Namae(T_Rec)


        ' Only the student line is underlined. PrtFont is rebuilt as Regular straight after,
        ' whatever style it had before.
        PrtFont = New Font(PrtFont.Name, PrtFont.Size, FontStyle.Underline)
        e.Graphics.DrawString(Tempstr, PrtFont, Brushes.Black, maePosX, atoPosX)
        PrtFont = New Font(PrtFont.Name, PrtFont.Size, FontStyle.Regular)
        atoPosX += 1.5 * Hanetemp


        ' 出欠の記録表示

        tytemp = UpMerge '仮
        ' SheetPrt positions its table from UpMerge, so UpMerge is set to just below the student
        ' line and then restored. Without this, the attendance table would overprint the header.
        UpMerge = CInt(atoPosX + tm)
        TitleStr = "〔出欠の記録〕"
        prtDate = False
        ' The last attendance column takes whatever width remains after subWidth, so the table
        ' spans the full margin width.
        aGrid.Columns(11).Width = e.MarginBounds.Width - subWidth
        ColBold(1) = 1
        ColBold(4) = 1
        ColBold(11) = 1
        ' SheetPrt is given PrtFont as its title font for the table heading. The large title font
        ' is restored afterwards so the next page's title keeps its size.
        OrgFont = TitleFont
        TitleFont = PrtFont
        SheetPrt(aGrid, sender, e)
        TitleFont = OrgFont
        UpMerge = tytemp '仮戻
        SumColPosX = Leftmerge - lm
        ' SumColPosX ends at the left edge of column 3, after the three subject-name columns. The
        ' rule under the term header starts here so that it leaves those columns open.
        For i = 0 To 2
            SumColPosX += sGrid.Columns(i).Width
        Next
        ' SheetZ, read after SheetPrt returns, is where the subject section starts, half a row
        ' lower.
        ColPosY = SheetZ + Hanetemp / 2
        If CheckBox2.Checked = True Then
            If CheckBox2.Checked = kariKetu Then
                TitleStr = "〔各教科・科目の成績及び欠時数〕"
            End If
        Else
            TitleStr = "〔各教科・科目の欠時数〕"
        End If
        e.Graphics.DrawString(TitleStr, PrtFont, Brushes.Black, maePosX, ColPosY)

        ColPosX = Leftmerge - lm
        TenPosY = ColPosY + Hanetemp
        SF.Alignment = StringAlignment.Center
        ColPosY += Hanetemp
        ' With CheckBox2 cleared, the term group headers move one column to the right.
        hanten2 = 0
        If CheckBox2.Checked = False Then
            hanten2 = 1
        End If

        For i = 0 To sGrid.Columns.Count - 1
            If sGrid.Columns(i).Visible = True Then
                ' The term header is drawn once per three-column group. Int(i/3) picks the term,
                ' for example 6→2, and 7→2 with the shift. The x is the column's right edge, where
                ' the centred label sits over the group.
                If GakkiType = 0 Then   ' 表示が学期毎の欠時数
                    Select Case i
                        Case 9 + hanten2
                            If CmbSUM.SelectedIndex = 0 Then
                                Tempstr = GakkiStr(Int(i / 3))
                            Else
                                Tempstr = "学年"
                            End If
                            e.Graphics.DrawString(Tempstr, PrtFont, Brushes.Black, maePosX + w8 + sGrid.Columns(i).Width, ColPosY, SF)
                        Case 3 + hanten2, 6 + hanten2
                            Tempstr = GakkiStr(Int(i / 3))
                            e.Graphics.DrawString(Tempstr, PrtFont, Brushes.Black, maePosX + w8 + sGrid.Columns(i).Width, ColPosY, SF)
                    End Select
                Else
                    Select Case i
                        Case 6 + hanten2
                            If CmbSUM.SelectedIndex = 0 Then
                                Tempstr = GakkiStr(Int(i / 3))
                            Else
                                Tempstr = "学年"
                            End If
                            e.Graphics.DrawString(Tempstr, PrtFont, Brushes.Black, maePosX + w8 + sGrid.Columns(i).Width, ColPosY, SF)
                        Case 3 + hanten2
                            Tempstr = GakkiStr(Int(i / 3))
                            e.Graphics.DrawString(Tempstr, PrtFont, Brushes.Black, maePosX + w8 + sGrid.Columns(i).Width, ColPosY, SF)
                    End Select
                End If
                ' maePosX advances only over visible columns, so hidden columns take no space.
                maePosX += sGrid.Columns(i).Width
            End If
        Next

        SF.Alignment = StringAlignment.Far
        ' ygokei records the table's right edge after the last visible column. Every horizontal
        ' rule below ends there.
        ygokei = maePosX
        e.Graphics.DrawLine(P(1), ColPosX, ColPosY - w8, ygokei, ColPosY - w8)
        ' END　表示する学期部出力部

        ' 成　績　表示 横　行
        maePosX = Leftmerge - lm
        ColPosY += Hanetemp
        For i2 As Integer = 0 To sGrid.Columns.Count - 1
            If sGrid.Columns(i2).Visible = True Then
                Tempstr = sGrid.Columns(i2).HeaderText
                If GakkiType = 0 Then   ' 表示が学期毎の欠時数
                    Select Case i2
                        Case 0, 1, 2
                            ' The three subject-name headers are raised half a row so they span
                            ' both header rows.
                            e.Graphics.DrawString(Tempstr, PrtFont, Brushes.Black, maePosX + w8, ColPosY - CInt(Hanetemp / 2))
                        Case 3, 6
                            e.Graphics.DrawString(Hstr, PrtFont, Brushes.Black, maePosX + w8, ColPosY)
                        Case 9
                            ' When iniData(20) is "1", the last term column of the group is
                            ' labelled 評定 instead of the current Hstr.
                            If iniData(20) = "1" Then
                                e.Graphics.DrawString("評定", PrtFont, Brushes.Black, maePosX + w8, ColPosY)
                            Else
                                e.Graphics.DrawString(Hstr, PrtFont, Brushes.Black, maePosX + w8, ColPosY)
                            End If
                        Case 12
                            e.Graphics.DrawString("評定", PrtFont, Brushes.Black, maePosX + w8, ColPosY)
                        Case 4, 7, 10
                            e.Graphics.DrawString("欠", PrtFont, Brushes.Black, maePosX + w8, ColPosY)
                        Case 5, 8, 11
                            e.Graphics.DrawString("遅", PrtFont, Brushes.Black, maePosX + w8, ColPosY)
                    End Select
                Else
                    Select Case i2
                        Case 0, 1, 2
                            e.Graphics.DrawString(Tempstr, PrtFont, Brushes.Black, maePosX + w8, ColPosY - CInt(Hanetemp / 2))
                        Case 3
                            e.Graphics.DrawString(Hstr, PrtFont, Brushes.Black, maePosX + w8, ColPosY)
                        Case 6
                            If iniData(20) = "1" Then
                                e.Graphics.DrawString("評定", PrtFont, Brushes.Black, maePosX + w8, ColPosY)
                            Else
                                e.Graphics.DrawString(Hstr, PrtFont, Brushes.Black, maePosX + w8, ColPosY)
                            End If
                        Case 9
                            e.Graphics.DrawString("評定", PrtFont, Brushes.Black, maePosX + w8, ColPosY)
                        Case 4, 7
                            e.Graphics.DrawString("欠", PrtFont, Brushes.Black, maePosX + w8, ColPosY)
                        Case 5, 8
                            e.Graphics.DrawString("遅", PrtFont, Brushes.Black, maePosX + w8, ColPosY)
                    End Select
                End If
                maePosX += sGrid.Columns(i2).Width
            End If
        Next
        ' 成績項目 横線

        e.Graphics.DrawLine(P(0), SumColPosX, ColPosY - w8, ygokei, ColPosY - w8)
        ' Rule under the second header row, across the full table width.
        e.Graphics.DrawLine(P(1), ColPosX, ColPosY + Hanetemp - w8, ygokei, ColPosY + Hanetemp - w8)


        ' The sentinel differs from real subject names, so the first row always prints its subject
        ' and draws a solid separator.
        Dim mkamoku As String = "*****"
        ' Printing resumes at PrintPropIndex. It is zero on the first page and set to the first
        ' unprinted row when a page overflows.
        For rr = PrintPropIndex To sGrid.Rows.Count - 1
            If sGrid.Rows(rr).Visible = True Then
                ColPosY += Hanetemp
                ' A break is taken only after at least one row is on the page (rr >
                ' PrintPropIndex). This stops a too-tall row from producing endless empty pages.
                If ColPosY > e.MarginBounds.Y + e.MarginBounds.Height And rr > PrintPropIndex Then
                    e.HasMorePages = True
                    PrintPropIndex = rr
                    Exit For
                End If
                Dim kariHantei As Integer
                maePosX = Leftmerge - lm
                For cc = 0 To sGrid.Columns.Count - 1
                    If sGrid.Columns(cc).Visible Then
                        ' Red or Magenta cell text selects the red brush through kariHantei; any
                        ' other colour prints in black.
                        Select Case sGrid(cc, rr).Style.ForeColor
                            Case Color.Red, Color.Magenta
                                kariHantei = 1
                            Case Else
                                kariHantei = 0
                        End Select
                        ' baseFont keeps the font in use before this cell. It is passed back to
                        ' SetPrtFont once the cell is drawn, so italic or underline applies to one
                        ' cell only.
                        Dim baseFont As Font = PrtFont
                        PrtFont = New Font(PrtFont.FontFamily.Name, PrtFont.Size, FontStyle.Regular)
                        Select Case cc
                            ' Absence columns show flagged values in italic, with Magenta also
                            ' underlined.
                            Case 4, 7, 10
                                Select Case sGrid(cc, rr).Style.ForeColor
                                    Case Color.Magenta
                                        SetPrtFont(New Font(baseFont.FontFamily.Name, baseFont.Size, FontStyle.Italic Or FontStyle.Underline))
                                    Case Color.Red
                                        SetPrtFont(New Font(baseFont.FontFamily.Name, baseFont.Size, FontStyle.Italic))
                                End Select
                        End Select
                        Select Case cc
                            Case 0
                                Tempstr = sGrid(cc, rr).Value
                                ' The subject name prints only when it changes from the previous
                                ' row, and then a solid rule spans the whole row. A repeated name
                                ' gets a dotted rule starting after column 0, so grouped rows read
                                ' as one block. The dash style set here stays on the pen for later
                                ' lines.
                                If Tempstr <> mkamoku Then
                                    e.Graphics.DrawString(Tempstr, PrtFont, colorP(kariHantei), maePosX + w8, ColPosY)
                                    mkamoku = Tempstr
                                    P(0).DashStyle = Drawing2D.DashStyle.Solid
                                    e.Graphics.DrawLine(P(0), ColPosX, ColPosY - w8, ygokei, ColPosY - w8)
                                Else
                                    P(0).DashStyle = Drawing2D.DashStyle.Dot
                                    e.Graphics.DrawLine(P(0), ColPosX + sGrid.Columns(0).Width, ColPosY - w8, ygokei, ColPosY - w8)
                                End If
                            Case Is > 0
                                x2pos = sGrid.Columns(cc).Width
                                Tempstr = sGrid(cc, rr).Value
                                Select Case sGrid.Columns(cc).DefaultCellStyle.Alignment
                                    Case DataGridViewContentAlignment.MiddleCenter
                                        SF.Alignment = StringAlignment.Center
                                        ' Centred text is anchored at the column midpoint. A width
                                        ' of 40 gives maePosX + 40 − 20.
                                        e.Graphics.DrawString(Tempstr, PrtFont, colorP(kariHantei), maePosX + x2pos - CInt(x2pos / 2), ColPosY, SF)
                                    Case DataGridViewContentAlignment.MiddleRight
                                        SF.Alignment = StringAlignment.Far
                                        e.Graphics.DrawString(Tempstr, PrtFont, colorP(kariHantei), maePosX + x2pos, ColPosY, SF)
                                    Case Else
                                        SF.Alignment = StringAlignment.Near
                                        e.Graphics.DrawString(Tempstr, PrtFont, colorP(kariHantei), maePosX + w8, ColPosY, SF)
                                End Select
                        End Select
                        maePosX += sGrid.Columns(cc).Width
                        SetPrtFont(baseFont)
                    End If
                Next
            End If
        Next

        ' End   ' 科目・教科の点数 欠・遅出力
        e.Graphics.DrawLine(P(1), ColPosX, ColPosY - w8, ygokei, ColPosY - w8)
        ' Adds one more empty row-height band, closed by a second rule.
        ColPosY += Hanetemp
        e.Graphics.DrawLine(P(1), ColPosX, ColPosY - w8, ygokei, ColPosY - w8)

        ' 縦罫線表示

        maePosX = ColPosX
        ' kettei sets how many rows above the bottom the inner vertical rules stop: one normally,
        ' two when CkJun is checked.
        kettei = 1
        If CkJun.Checked Then
            kettei = 2
        End If
        For cc = 0 To sGrid.Columns.Count - 1
            If sGrid.Columns(cc).Visible Then
                Select Case cc
                    ' Group boundaries use the second pen from the top header row to the bottom.
                    ' The lighter inner rules start one row lower, below the term header, except
                    ' at columns 1 and 2.
                    Case 0, 3, 6, 9, 12
                        e.Graphics.DrawLine(P(1), maePosX, TenPosY - w8, maePosX, ColPosY - w8)
                    Case 4, 7, 10
                        If CheckBox2.Checked = False Then
                            e.Graphics.DrawLine(P(1), maePosX, TenPosY - w8, maePosX, ColPosY - w8)
                        Else
                            e.Graphics.DrawLine(P(0), maePosX, TenPosY + Hanetemp + (0 - w8), maePosX, ColPosY - kettei * Hanetemp - w8)
                        End If
                    Case 1, 2
                        e.Graphics.DrawLine(P(0), maePosX, TenPosY - w8, maePosX, ColPosY - kettei * Hanetemp - w8)
                    Case Else
                        e.Graphics.DrawLine(P(0), maePosX, TenPosY + Hanetemp + (0 - w8), maePosX, ColPosY - kettei * Hanetemp - w8)
                End Select
                maePosX += sGrid.Columns(cc).Width
            End If
        Next
        ' Closing right border at the last visible column's right edge.
        e.Graphics.DrawLine(P(1), maePosX, TenPosY + (0 - w8), maePosX, ColPosY - w8)
        ' After a page break, rr still points at an unprinted row, so the footer is skipped until
        ' the final page. A completed loop leaves rr equal to the row count.
        If rr < sGrid.Rows.Count Then Exit Sub

        ColPosX = Leftmerge - lm
        ' Footer notes print at 80% of NewSize.
        PrtFont = New Font(PrtFont.Name, NewSize * 0.8, FontStyle.Regular)

        ' 通知書下段　賞罰表示  担任以下の表示
        Tempstr = ""
        ' The rating note is printed only when CheckBox2 is checked. CheckBox4 appends TextBox9's
        ' text to it.
        If CheckBox2.Checked = kariKetu Then
            If CheckBox4.Checked = True Then
                Tempstr = "※ " & Hstr & "は" & ToolRank.Text & "です。" & TextBox9.Text
            Else
                Tempstr = "※ " & Hstr & "は" & ToolRank.Text & "です。"
            End If
        End If
        Dim kettei2 As String = ""
        ' For the first term the absence-count note is just TuuchiOver. Later terms prefix it with
        ' the CmbSUM choice.
        If GakkiList.SelectedIndex = 0 Then
            kettei2 = TuuchiOver
        Else
            kettei2 = "欠時数は" & CmbSUM.Text & "です。" & TuuchiOver
        End If

        ' TuuchiSize 2 joins both notes on one line. Other sizes put the absence note on a second
        ' line, 0.8 rows lower.
        Select Case TuuchiSize
            Case 2
                Tempstr += kettei2
                e.Graphics.DrawString(Tempstr, PrtFont, Brushes.Black, ColPosX, ColPosY)
            Case Else    ' 6 7
                e.Graphics.DrawString(Tempstr, PrtFont, Brushes.Black, ColPosX, ColPosY)
                ColPosY += 0.8 * Hanetemp
                e.Graphics.DrawString("※ " & kettei2, PrtFont, Brushes.Black, ColPosX, ColPosY - w8)
        End Select

        PrtFont = New Font(PrtFont.Name, NewSize, FontStyle.Regular)
        ColPosX = Leftmerge - lm

        ' iniData(21) to iniData(25) switch the optional footer sections on or off.
        If iniData(21) = "1" Then
            Dim son As Integer = 0
            ColPosY += Hanetemp
            e.Graphics.DrawString("〔特別活動の記録〕", PrtFont, Brushes.Black, ColPosX, ColPosY)
            Tempstr = ""
            If iniData(22) = "1" Then
                Tempstr += Lbl部活.Text
            End If
            If iniData(23) = "1" Then
                Tempstr += Lbl役員.Text
                ' Longer activity text is shrunk to fit. Under 35 characters stays full size,
                ' 35–50 uses 0.8, and 51 or more uses 0.65, each nudged down by son points. For
                ' example, 40 characters prints at 0.8 with a 1-point offset.
                Select Case Len(Tempstr)
                    Case Is < 35
                    Case Is < 51
                        son = 1
                        PrtFont = New Font(PrtFont.Name, NewSize * 0.8, FontStyle.Regular)
                    Case Else
                        son = 2
                        PrtFont = New Font(PrtFont.Name, NewSize * 0.65, FontStyle.Regular)
                End Select
            End If
            ' The 132-point offset starts the text to the right of the section label on the same
            ' line.
            e.Graphics.DrawString(Tempstr, PrtFont, Brushes.Black, ColPosX + 132, ColPosY + son)

            PrtFont = New Font(PrtFont.Name, NewSize, FontStyle.Regular)
        End If

        If iniData(24) = "1" And CheckBox2.Checked = kariKetu Then ' 所見
            Tempstr = Lbl総合.Text
            ' The rectangle lets the comment wrap across the margin width within 60 points of
            ' height.
            e.Graphics.DrawString(Tempstr, PrtFont, Brushes.Black, New RectangleF(ColPosX, ColPosY + Hanetemp, e.MarginBounds.Width, 60))
            ColPosY += 2.5 * Hanetemp
        End If

        If CheckBox2.Checked Then
            If CheckBox3.Checked Then
                ' Typed homeroom comments print in a box. An empty comment instead gets two blank
                ' ruled lines for handwriting.
                If TextUp(TextBox1.Text) <> "" Then
                    ColPosY += Hanetemp
                    e.Graphics.DrawString("〔担任所見〕", PrtFont, Brushes.Black, ColPosX, ColPosY)
                    ' GyoSu lines of 14 points each set the box height: 5×14 = 70, or 3×14 = 42
                    ' with the smaller font on size 2.
                    Dim GyoSu As Integer = 5
                    Select Case TuuchiSize
                        Case 2
                            GyoSu = 3
                            PrtFont = New Font(PrtFont.Name, NewSize * 0.8, FontStyle.Regular)
                    End Select
                    Dim Fukusyo As New RectangleF(ColPosX + w8, ColPosY + Hanetemp / 2 + w8, e.MarginBounds.Width, 14 * GyoSu)
                    e.Graphics.DrawString(TextBox1.Text, PrtFont, Brushes.Black, Fukusyo)
                    ' CheckBox5 adds three light ruled lines, 0.7 rows apart, under the comment.
                    If CheckBox5.Checked Then
                        ColPosY += 0.63 * Hanetemp
                        Dim mPen As New Pen(Color.Black, 0.05)
                        For i = 1 To 3
                            ColPosY += Hanetemp * 0.7
                            e.Graphics.DrawLine(mPen, ColPosX, ColPosY, e.MarginBounds.Right - lm, ColPosY)
                        Next
                        mPen.Dispose()
                    Else
                        ColPosY += 2.5 * Hanetemp
                    End If
                Else
                    ColPosY += Hanetemp
                    e.Graphics.DrawString("〔担任所見〕", PrtFont, Brushes.Black, ColPosX, ColPosY)
                    For i = 1 To 2
                        ColPosY += Hanetemp * 1.2
                        e.Graphics.DrawLine(P(0), ColPosX, ColPosY + Hanetemp - w8, e.MarginBounds.Right - lm, ColPosY + Hanetemp - w8)
                    Next
                    ColPosY += Hanetemp
                End If
            Else
                ' When the 所見 block printed above, it already advanced 2.5 rows, so no extra gap
                ' is added here.
                If iniData(24) = "1" And CheckBox2.Checked = kariKetu Then
                Else
                    ColPosY += Hanetemp
                End If
            End If
            ' Restores full size, which the size-2 comment box may have reduced.
            PrtFont = New Font(PrtFont.Name, NewSize, FontStyle.Regular)
            Select Case TuuchiSize
                Case 2
                    ColPosY += 0.5 * Hanetemp
                Case Else
                    ColPosY += 1.5 * Hanetemp
            End Select

            ' The teacher's signature line starts 200 points in from the right margin, and the 印
            ' mark sits one row-pitch from the right end.
            ColPosX = e.MarginBounds.Right - 200
            e.Graphics.DrawLine(P(0), ColPosX, ColPosY + Hanetemp - w8, e.MarginBounds.Right - lm, ColPosY + Hanetemp - w8)

            ' Tannin is indexed by zero-based grade and class index.
            e.Graphics.DrawString("担任　" & Tannin(Gakunen - 1, Mbango), PrtFont, Brushes.Black, ColPosX, ColPosY)
            ColPosX = e.MarginBounds.Right - Hanetemp - lm
            e.Graphics.DrawString("印", PrtFont, Brushes.Black, ColPosX, ColPosY)
            ' iniData(25) adds a guardian signature line, 1.5 rows lower and 240 points wide.
            If iniData(25) = "1" Then
                ColPosY += 1.5 * Hanetemp
                ColPosX = e.MarginBounds.Right - 240
                e.Graphics.DrawLine(P(0), ColPosX, ColPosY + Hanetemp - w8, e.MarginBounds.Right - lm, ColPosY + Hanetemp - w8)
                e.Graphics.DrawString("保護者氏名", PrtFont, Brushes.Black, ColPosX, ColPosY)
                ColPosX = e.MarginBounds.Right - Hanetemp - lm
                e.Graphics.DrawString("印", PrtFont, Brushes.Black, ColPosX, ColPosY)
            End If
        End If
        ' Reached only on the last page. Resetting PrintPropIndex makes the next print job start
        ' again from the first row.
        e.HasMorePages = False
        PrintPropIndex = 0
        PageCount = 0           ' 新規　2012/10/12

    End Sub

    ''' <summary>
    ''' TestC is swapped for TC only while the modal Replace dialog is open, and then restored.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Dim sv As Integer = TestC
        TestC = TC
        Replace.ShowDialog()
        TestC = sv
        ' When Flag is 1, the subject slots were reordered, so the lists are read again.
        If Flag = 1 Then
            WakuAllKamoku()
            DispSet()
        End If
    End Sub

    Private Sub BanTxt_TextChanged(sender As Object, e As EventArgs) Handles BanTxt.TextChanged, ComboBox1.SelectedIndexChanged
        ' The student number is rebuilt as class×100 + seat, with a one-based class. Class index 1
        ' and seat "12" give 212.
        Dim no As Integer = (ComboBox1.SelectedIndex + 1) * 100 + ikInt(BanTxt.Text)
        ' Numbers outside the class range are ignored without a message. In-range numbers must
        ' also lie within minNo..maxNo.
        If (no > 100) And (no < ClassMax * 100 + 100) Then
            If (no >= minNo) And (no <= maxNo) Then
                TuuchiDisp()
            Else
                MessageBox.Show("この生徒を指定する権限がありません", Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Resetting the text to the lowest allowed seat raises TextChanged again, which
                ' redisplays that student.
                BanTxt.Text = CStr(minNo Mod 100)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The selected index becomes RankType and sets the Hstr label used in headers and notes.
    ''' Indexes other than 0 and 1 keep the previous label.
    ''' </summary>
    Private Sub ToolRank_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ToolRank.SelectedIndexChanged
        RankType = ToolRank.SelectedIndex
        Select Case RankType
            Case 0
                Hstr = "評価"
            Case 1
                Hstr = "評定"
        End Select
        ' The data is reloaded and the frame rebuilt before TuuchiDisp, so the display uses the
        ' new rank type.
        DataGet()      ' シート データ 取得部
        trsConvGet()
        WakuTuuchi()
        TuuchiDisp()
    End Sub

End Class
