' Draws one printed page of a student's enrolment record (学籍の記録) in a partial part of the youroku
' form. NO1_1 is a PrintPage handler that lays out fixed ruled boxes. It fills them from form
' controls, the yGrid rows, the shared SeitoData, ChousaData and dd4 records, and Card's text
' boxes. Letters in ChousaData.TokkiData ("u", "t", "w", "y", "z") switch which source or row is
' used. NO1_1A reuses NO1_1 unchanged by scaling the Graphics before calling it and resetting it
' afterwards.
Partial Public Class youroku
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Class-level scratch string that each section of NO1_1 overwrites in turn, so its value only
    ''' means something right after the line that sets it.
    ''' </summary>
    Dim Temp1 As String

#Region "通常法簿"

    ''' <summary>
    ''' Draws the whole page with absolute coordinates measured from the margin origin (m, y),
    ''' switching PrtFont between 9, 10 and 16 point as each field needs.
    ''' </summary>
    Private Sub NO1_1(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        Dim Upper As Single
        Dim x As Integer
        Dim y As Single

        Dim m As Single
        Dim k As Integer
        Dim Ktext As String
        Dim ms As Single
        Dim mt As Single
        Dim mb As Single
        Dim ShoukanDate As String
        Dim shinaText As String
        Dim box1rec As RectangleF

        Dim DanC As Single
        Dim HcStr As Integer

        ' Counts every page drawn, whether NO1_1 runs directly or through NO1_1A.
        PageCount = PageCount + 1 '印刷中のページナンバー

        ' Most coordinates are grid units times 4 * DanC, so one unit is 15.72; the main box is 56
        ' units wide, 56 * 15.72 = 880.32, which is the 880 that NO1_1A scales down from. HcStr is
        ' a small fixed nudge that keeps text off the ruled lines.
        DanC = 3.93
        HcStr = 3

        '********************************************************************************************************
        m = Leftmerge - lm  '期間左位置　
        ' Origin of the layout; changing Leftmerge, lm, UpMerge or tm shifts every item on the
        ' page together.
        y = UpMerge - tm

        'ここから、学籍の記録
        PrtFont = New System.Drawing.Font("ＭＳ 明朝", 16, System.Drawing.FontStyle.Regular)
        ' 28 * 4 * DanC is the midpoint of the 56-unit main box, and drawFormat decides how the
        ' heading sits on that point.
        ms = m + (28 * 4 * DanC)
        e.Graphics.DrawString(TextBox3.Text, PrtFont, Brushes.Black, ms, y, drawFormat)

        ' Each font change disposes the old PrtFont before replacing it; the last font created is
        ' left in PrtFont when the method ends.
        PrtFont.Dispose()
        PrtFont = New System.Drawing.Font("ＭＳ 明朝", 10, System.Drawing.FontStyle.Regular)
        ' The homeroom box is measured in plain 4× units without DanC, so it does not scale with
        ' the rest of the layout: 360 by 120 at m + 480, y + 60.
        Upper = y + (15 * 4)
        ms = m + (120 * 4)

        e.Graphics.DrawRectangle(P(3), ms, Upper, 360, 120)
        Upper = Upper + (8 * 4)
        ' Draws two horizontal lines, 32 and 76 below the box top, dividing the header, homeroom
        ' and seat-number rows.
        For x = 1 To 2
            e.Graphics.DrawLine(P(1), ms, Upper + ((x - 1) * 11 * 4), ms + (360), Upper + ((x - 1) * 11 * 4))
        Next

        '学年表示
        ms = m + (147 * 4)
        Upper = y + (15 * 4)
        For x = 1 To 3
            e.Graphics.DrawLine(P(1), ms + ((x - 1) * 21 * 4), Upper, ms + ((x - 1) * 21 * 4), Upper + 120)
            Temp1 = yGrid.Item(1, x - 1).Value
            e.Graphics.DrawString(Temp1, PrtFont, Brushes.Black, ms + (9 * 4) + ((x - 1) * 21 * 4), Upper + (2 * 4))
        Next

        '区分
        ms = m + (120 * 4)
        Upper = y + (15 * 4)
        ' Diagonal across the corner cell, with 区分 below it and 学年 above it.
        e.Graphics.DrawLine(P(1), ms, Upper, ms + (27 * 4), Upper + (8 * 4))
        e.Graphics.DrawString("区分", PrtFont, Brushes.Black, ms + HcStr, Upper + (4 * 4))
        e.Graphics.DrawString("学年", PrtFont, Brushes.Black, ms + (19 * 4), Upper + (HcStr))
        Upper = Upper + (12 * 4)
        e.Graphics.DrawString("ホームルーム", PrtFont, Brushes.Black, ms + (HcStr * 2), Upper)
        Upper = Upper + (11 * 4)
        e.Graphics.DrawString("整 理 番 号", PrtFont, Brushes.Black, ms + (HcStr * 2), Upper)

        ' GakuNo packs homeroom and number as homeroom * 100 + number, so 305 prints 3 and 5; a
        ' zero part is left blank. Its x, m + (136.5 + 21x) * 4, is the middle of column x, e.g.
        ' 630 for x = 1, between the lines at 588 and 672.
        For x = 1 To Gakunen
            ms = m + ((136.5 + 21 * x) * 4)
            Upper = y + (27 * 4)
            k = Int(SeitoData.GakuNo(x - 1) / 100)
            If k > 0 Then
                Ktext = Trim(Str(k))
                e.Graphics.DrawString(Ktext, PrtFont, Brushes.Black, ms, Upper, drawFormat)
            End If
            Upper = y + (27 * 4) + (11 * 4)
            k = SeitoData.GakuNo(x - 1) Mod 100
            If k > 0 Then
                Ktext = Trim(Str(k))
                e.Graphics.DrawString(Ktext, PrtFont, Brushes.Black, ms, Upper, drawFormat)
            End If
        Next

        '入学まで
        mt = m + (56 * 4 * DanC)
        mb = y + (80 * 4 * DanC)
        Upper = y + (15 * 4 * DanC)
        ms = m
        e.Graphics.DrawRectangle(P(3), ms, Upper, 56 * 4 * DanC, 65 * 4 * DanC)
        Upper = y + (63 * 4 * DanC)
        e.Graphics.DrawLine(P(3), ms, Upper, mt, Upper)
        Upper = y + (18 * 4 * DanC)
        e.Graphics.DrawLine(P(3), ms, Upper, mt, Upper) '証明したまで
        PrtFont.Dispose()
        PrtFont = New System.Drawing.Font("ＭＳ 明朝", 16, System.Drawing.FontStyle.Regular)
        e.Graphics.DrawString("学  籍  の  記  録", PrtFont, Brushes.Black, ms + (28 * 4 * DanC), y + (15.75 * 4 * DanC), drawFormat)
        PrtFont.Dispose()
        PrtFont = New System.Drawing.Font("ＭＳ 明朝", 10, System.Drawing.FontStyle.Regular)

        ' The vertical line at 28 units splits the box into the personal half on the left and the
        ' year-by-year half on the right; the lines at 7.25 and 35.5 are label-column edges.
        ms = m + (28 * 4 * DanC)
        e.Graphics.DrawLine(P(3), ms, Upper, ms, mb)
        ms = m + (7.25 * 4 * DanC)
        e.Graphics.DrawLine(P(1), ms, Upper, ms, mb)
        ms = m + (35.5 * 4 * DanC) '氏名の縦線
        e.Graphics.DrawLine(P(1), ms, Upper, ms, mb)

        '学籍の記録　ここから　ここから
        ms = m + (28 * 4 * DanC)
        ' Five rules 7.5 units apart (25.5 to 55.5) make the right-half event rows, matching the
        ' label positions drawn later.
        For x = 1 To 5
            Upper = y + ((x - 1) * 30 * DanC) + (25.5 * 4 * DanC)
            e.Graphics.DrawLine(P(1), ms, Upper, mt, Upper)
        Next

        ' Rules at 27 and 45 start after the 1.5-unit label column, while those at 36 and 54 cross
        ' the whole half, separating the student, guardian and school blocks.
        For x = 1 To 4
            Select Case x
                Case 1, 3
                    ms = m + (1.5 * 4 * DanC)
                Case 2, 4
                    ms = m
            End Select
            Upper = y + ((x - 1) * 36 * DanC) + (27 * 4 * DanC)
            e.Graphics.DrawLine(P(1), ms, Upper, m + (28 * 4 * DanC), Upper)
        Next

        ' The 1.5-unit column holds the vertical 生徒 and 保護者 labels; the short rules between 23.5
        ' and 25.5 wall off the sex cell beside the name.
        ms = m + (1.5 * 4 * DanC)
        Upper = y + (18 * 4 * DanC)
        e.Graphics.DrawLine(P(1), ms, Upper, ms, y + (54 * 4 * DanC))
        ms = m + (7.25 * 4 * DanC)
        Upper = y + (24.25 * 4 * DanC)
        e.Graphics.DrawLine(P(1), ms, Upper, ms + (16.25F * 4 * DanC), Upper)
        ms = m + (23.5 * 4 * DanC)
        Upper = y + (18 * 4 * DanC)
        e.Graphics.DrawLine(P(1), ms, Upper, ms, Upper + (9 * 4 * DanC))
        ms = m + (25.5 * 4 * DanC)
        Upper = y + (18 * 4 * DanC)
        e.Graphics.DrawLine(P(1), ms, Upper, ms, Upper + (9 * 4 * DanC))

        '年度等（個人情報・年度別）
        ms = m + (28 * 4 * DanC)
        ' Year rows start at 263 * DanC, i.e. 65.75 units, and are 4.75 units apart; fonts are
        ' switched inside the loop because column 0 prints at 9 point and the others at 10.
        For x = 1 To 3
            Upper = y + ((x - 1) * 19 + 263) * DanC
            e.Graphics.DrawLine(P(1), ms, Upper, ms + (28 * 4 * DanC), Upper)
            Temp1 = yGrid.Item(0, x - 1).Value
            PrtFont.Dispose()
            PrtFont = New System.Drawing.Font("ＭＳ 明朝", 9, System.Drawing.FontStyle.Regular)
            e.Graphics.DrawString(Temp1, PrtFont, Brushes.Black, ms + HcStr, Upper + (2 * 4 * DanC))
            Temp1 = yGrid.Item(1, x - 1).Value
            PrtFont.Dispose()
            PrtFont = New System.Drawing.Font("ＭＳ 明朝", 10, System.Drawing.FontStyle.Regular)
            e.Graphics.DrawString(Temp1, PrtFont, Brushes.Black, ms + HcStr + (5.5 * 4 * DanC), Upper + (2 * 4 * DanC))
            Temp1 = yGrid.Item(2, x - 1).Value
            e.Graphics.DrawString(Temp1, PrtFont, Brushes.Black, ms + HcStr + (8.25 * 4 * DanC), Upper + (2 * 4 * DanC))
            ' Column 3 is printed only for grades up to Gakunen, so rows for grades not yet
            ' reached keep their year and grade but stay blank here.
            If x <= Gakunen Then
                e.Graphics.DrawString(yGrid.Item(3, x - 1).Value, PrtFont, Brushes.Black, ms + HcStr + (18.25 * 4 * DanC), Upper + (2 * 4 * DanC))
            End If

        Next

        ' Header line for the year table; U+3000 ideographic spaces pad the labels to the column
        ' widths.
        Upper = y + (64 * 4 * DanC)
        ms = m + (28 * 4 * DanC) + (1 * 4 * DanC)
        e.Graphics.DrawString("年" & ChrW(&H3000) & "度", PrtFont, Brushes.Black, ms, Upper)
        ms = m + (32.75 * 4 * DanC) + HcStr
        e.Graphics.DrawString("学年", PrtFont, Brushes.Black, ms, Upper)
        ms = m + (36.25 * 4 * DanC)
        e.Graphics.DrawString("校 長 氏 名" & ChrW(&H3000) & ChrW(&H3000) & "  印", PrtFont, Brushes.Black, ms, Upper)
        ms = m + (46.25 * 4 * DanC)
        e.Graphics.DrawString("ﾎｰﾑﾙｰﾑ担任者氏名  印", PrtFont, Brushes.Black, ms, Upper)

        'ここは縦線を描くための記録行の高さ
        ms = m + (32.75 * 4 * DanC)
        Upper = y + (63 * 4 * DanC)
        e.Graphics.DrawLine(P(1), ms, Upper, ms, Upper + (17 * 4 * DanC))
        ms = m + (45.25 * 4 * DanC)
        e.Graphics.DrawLine(P(1), ms, Upper, ms, Upper + (17 * 4 * DanC))

        '左端列の表示
        ms = m + (29 * 4 * DanC)
        Temp1 = ""
        ' Row labels sit 7.5 units apart from 21 units, one per right-half row.
        For x = 1 To 6
            Upper = y + ((x - 1) * 30 + 84) * DanC
            Select Case x
                Case 1
                    Temp1 = "入学・編入学"
                Case 2
                    Temp1 = "転 " & ChrW(&H3000) & "入 " & ChrW(&H3000) & "学"
                Case 3
                    Temp1 = "転 学・退 学"
                Case 4
                    Temp1 = "留学・休学等"
                Case 5
                    Temp1 = "卒        業"
                Case 6
                    Temp1 = "進学先・"
                    ' The last label is two lines, so it starts 1.5 units higher and 就職先等 is drawn
                    ' under it after the loop, using the Upper left by this case.
                    Upper = y + ((x - 1) * 30 + 78) * DanC
            End Select
            e.Graphics.DrawString(Temp1, PrtFont, Brushes.Black, ms, Upper)
        Next
        e.Graphics.DrawString("就職先等", PrtFont, Brushes.Black, ms + (1.5 * 4 * DanC), Upper + (1.5 * 4 * DanC))

        ms = m + (36 * 4 * DanC)
        ShoukanDate = SeitoData.IntoDate
        ' Temp1 becomes the first two characters of txtGrad.Text and serves as the prefix of the
        ' blank date template; shinaText defaults to 第1学年 when dumy is empty.
        Temp1 = Strings.Left(txtGrad.Text, 2)
        shinaText = TextUp(ChousaData.dumy)
        If shinaText = "" Then shinaText = "第1学年"
        ms = m + (36 * 4 * DanC)
        Upper = y + (19 * 4 * DanC)
        ' With "u" the entry date moves to the second row (26.5 units, the 転入学 row) and the first
        ' row gets the blank template; that branch uses dumy as is, without the 第1学年 default.
        If InStr(ChousaData.TokkiData, "u") > 0 Then
            e.Graphics.DrawString(Temp1 & "    年    月    日", PrtFont, Brushes.Black, ms, Upper)
            Upper = y + (26.5 * 4 * DanC)
            e.Graphics.DrawString(ShoukanDate & ChrW(&H3000) & TextUp(ChousaData.dumy) & ChrW(&H3000) & TextUp(SeitoData.Into), PrtFont, Brushes.Black, ms, Upper)
        Else
            e.Graphics.DrawString(ShoukanDate & ChrW(&H3000) & shinaText & ChrW(&H3000) & SeitoData.Into, PrtFont, Brushes.Black, ms, Upper)
            Upper = y + (26.5 * 4 * DanC)
            e.Graphics.DrawString(Temp1 & "    年    月    日", PrtFont, Brushes.Black, ms, Upper)
        End If

        Upper = y + (34 * 4 * DanC)
        ' "t" prints the graduation date and type in the third row; otherwise it gets the blank
        ' template.
        If InStr(ChousaData.TokkiData, "t") > 0 Then
            e.Graphics.DrawString(SeitoData.GradDate & SeitoData.GradType, PrtFont, Brushes.Black, ms, Upper)
        Else
            e.Graphics.DrawString(Temp1 & "    年    月    日", PrtFont, Brushes.Black, ms, Upper)
        End If

        Upper = y + (41.5 * 4 * DanC)
        ' From here Temp1 is a template built from the first two characters of IntoDate, printed
        ' at 41.5 and again after ～ at 43.25.
        Temp1 = Strings.Left(SeitoData.IntoDate, 2) & "    年    月    日"
        e.Graphics.DrawString(Temp1, PrtFont, Brushes.Black, ms, Upper)

        Upper = y + (43.25 * 4 * DanC)
        ms = m + (38 * 4 * DanC)
        e.Graphics.DrawString("～" & ChrW(&H3000) & Temp1, PrtFont, Brushes.Black, ms, Upper)

        ms = m + (36 * 4 * DanC)
        Upper = y + (51 * 4 * DanC)
        ' Row 5 shows Card.TextBox16.Text only when TextBox17 reads 卒業, otherwise the IntoDate
        ' template from row 4.
        Tempstr = TextUp(Card.TextBox17.Text)
        If Tempstr = "卒業" Then
            e.Graphics.DrawString(Card.TextBox16.Text, PrtFont, Brushes.Black, ms, Upper)
        Else
            e.Graphics.DrawString(Temp1, PrtFont, Brushes.Black, ms, Upper)
        End If

        '個人が特定できる記録　ここから
        PrtFont.Dispose()
        PrtFont = New System.Drawing.Font("ＭＳ 明朝", 9, System.Drawing.FontStyle.Regular)
        Upper = y + (19 * 4 * DanC)
        ms = m + (1.75 * 4 * DanC)
        e.Graphics.DrawString("ふ り が な", PrtFont, Brushes.Black, ms, Upper + (1.25 * 4 * DanC))
        ms = m + (15.375 * 4 * DanC) '個人が特定できる記録　ここまで　ふりがな
        ' "w" takes the kana from dd4 instead of SeitoData.
        If ChousaData.TokkiData.IndexOf("w") >= 0 Then
            Temp1 = TextUp(dd4.kana)
        Else
            Temp1 = TextUp(SeitoData.kana) '生徒ふりがな
        End If
        ' When no name has been set, the kana itself is stored as PrtSeitoName and the furigana
        ' line is left empty; once set, a later call takes the other branch. The kana is made
        ' full-width and, unless "y" is present, hiragana.
        If PrtSeitoName = "" Then
            PrtSeitoName = Temp1
            Temp1 = ""
        Else
            Temp1 = StrConv(Temp1, VbStrConv.Wide)
            If ChousaData.TokkiData.IndexOf("y") < 0 Then
                Temp1 = StrConv(Temp1, VbStrConv.Hiragana)
            End If
        End If
        e.Graphics.DrawString(Temp1, PrtFont, Brushes.Black, ms, Upper, drawFormat)

        Upper = y + (20.5 * 4 * DanC)
        ms = m + (1.75 * 4 * DanC)
        PrtFont.Dispose()
        PrtFont = New System.Drawing.Font("ＭＳ 明朝", 10, System.Drawing.FontStyle.Regular)
        e.Graphics.DrawString("氏" & ChrW(&H3000) & ChrW(&H3000) & ChrW(&H3000) & "名", PrtFont, Brushes.Black, ms, Upper + (1.25 * 4 * DanC))
        ms = m + (15.375 * 4 * DanC)
        PrtFont.Dispose()
        PrtFont = New System.Drawing.Font("ＭＳ 明朝", 16, System.Drawing.FontStyle.Regular)
        ' The name is drawn inside a 248 by 80 rectangle in plain 4× units so drawFormat can place
        ' it within that cell.
        box1rec = New RectangleF(m + (30 * 4), Upper, 62 * 4, 20 * 4)
        e.Graphics.DrawString(PrtSeitoName, PrtFont, Brushes.Black, box1rec, drawFormat)
        ' This value is overwritten below, since both branches assign Temp1 from NengouTrs.
        Temp1 = dd4.Birth

#Region "誕生日年号変換"

        Upper = y + (25 * 4 * DanC)
        ms = m + (15.375 * 4 * DanC)
        PrtFont.Dispose()
        PrtFont = New System.Drawing.Font("ＭＳ 明朝", 10, System.Drawing.FontStyle.Regular)
        ' And evaluates both sides; era mode 2 is used only when CheckBox2 is ticked and TokkiData
        ' contains "z".
        If CheckBox2.Checked = True And ChousaData.TokkiData.IndexOf("z") >= 0 Then
            Temp1 = NengouTrs(dd4.Birth, 2)
        Else
            Temp1 = NengouTrs(dd4.Birth, 1) '和暦を返す
        End If

#End Region

        e.Graphics.DrawString(Temp1, PrtFont, Brushes.Black, ms, Upper, drawFormat)
        Upper = y + (22 * 4 * DanC)
        ms = m + (26.25 * 4 * DanC)
        Temp1 = GetSex(SeitoData.sex, 1)
        e.Graphics.DrawString(Temp1, PrtFont, Brushes.Black, ms, Upper)
        Upper = y + (21 * 4 * DanC)
        ms = m + (24 * 4 * DanC)
        e.Graphics.DrawString("性", PrtFont, Brushes.Black, ms, Upper)
        Upper = y + (23 * 4 * DanC)
        e.Graphics.DrawString("別", PrtFont, Brushes.Black, ms, Upper)

        Upper = y + (30.75 * 4 * DanC)
        ms = m + (1.75 * 4 * DanC)
        e.Graphics.DrawString("現" & ChrW(&H3000) & "住" & ChrW(&H3000) & "所", PrtFont, Brushes.Black, ms, Upper)

        ms = m + (7.5 * 4 * DanC)
        Upper = y + (28 * 4 * DanC)
        ' SchoolKobe is printed above the student's address unless kitei is 999.
        If SeitoData.kitei <> 999 Then
            e.Graphics.DrawString(SchoolKobe, PrtFont, Brushes.Black, ms, Upper)
        End If
        Upper = y + (29.5 * 4 * DanC)
        e.Graphics.DrawString(SeitoData.Address, PrtFont, Brushes.Black, ms, Upper)

        Upper = y + (38.75 * 4 * DanC)
        ms = m + (1.75 * 4 * DanC)
        PrtFont.Dispose()
        PrtFont = New System.Drawing.Font("ＭＳ 明朝", 9, System.Drawing.FontStyle.Regular)
        e.Graphics.DrawString("ふ り が な", PrtFont, Brushes.Black, ms, Upper)

        ms = m + (15.375 * 4 * DanC)
        ' Guardian kana is always made full-width hiragana, without the "y" exception applied to
        ' the student's kana.
        Temp1 = TextUp(ChousaData.parentkana)
        Temp1 = StrConv(Temp1, VbStrConv.Wide)
        Temp1 = StrConv(Temp1, VbStrConv.Hiragana)
        e.Graphics.DrawString(Temp1, PrtFont, Brushes.Black, ms, Upper, drawFormat) '保護者ふりがな部分

        Upper = y + (40 * 4 * DanC)
        ms = m + (1.75 * 4 * DanC)
        PrtFont.Dispose()
        PrtFont = New System.Drawing.Font("ＭＳ 明朝", 10, System.Drawing.FontStyle.Regular)
        e.Graphics.DrawString("氏" & ChrW(&H3000) & ChrW(&H3000) & ChrW(&H3000) & "名", PrtFont, Brushes.Black, ms, Upper)

        ms = m + (15.375 * 4 * DanC)
        PrtFont.Dispose()
        PrtFont = New System.Drawing.Font("ＭＳ 明朝", 16, System.Drawing.FontStyle.Regular)
        e.Graphics.DrawString(TextUp(ChousaData.parentmei), PrtFont, Brushes.Black, ms, Upper, drawFormat)
        PrtFont.Dispose()
        PrtFont = New System.Drawing.Font("ＭＳ 明朝", 10, System.Drawing.FontStyle.Regular)

        Upper = y + (48.75 * 4 * DanC)
        ms = m + (1.75 * 4 * DanC)
        e.Graphics.DrawString("現" & ChrW(&H3000) & "住" & ChrW(&H3000) & "所", PrtFont, Brushes.Black, ms, Upper)

        ms = m + (11.25 * 4 * DanC)
        e.Graphics.DrawString(TextBox7.Text, PrtFont, Brushes.Black, ms, Upper)

        Upper = y + (57.75 * 4 * DanC)
        ms = m + (0.5 * 4 * DanC)
        e.Graphics.DrawString("入学前の経歴", PrtFont, Brushes.Black, ms, Upper)

        Upper = y + (56 * 4 * DanC)
        ms = m + (7.5 * 4 * DanC)
        e.Graphics.DrawString(txtGrad.Text, PrtFont, Brushes.Black, ms, Upper)
        Upper = y + (57.75 * 4 * DanC)
        ms = m + (7.5 * 4 * DanC)
        Temp1 = TextUp(dd4.chugakumei)
        e.Graphics.DrawString(Temp1 & TextBox1.Text, PrtFont, Brushes.Black, ms, Upper)

        Upper = y + (67 * 4 * DanC)
        ms = m + (0.25 * 4 * DanC)
        e.Graphics.DrawString("学" & ChrW(&H3000) & ChrW(&H3000) & "校" & ChrW(&H3000) & ChrW(&H3000) & "名", PrtFont, Brushes.Black, ms, Upper)

        ms = m + (17.625 * 4 * DanC)

        PrtFont.Dispose()
        PrtFont = New System.Drawing.Font("ＭＳ 明朝", 16, System.Drawing.FontStyle.Regular)
        e.Graphics.DrawString(SchoolName, PrtFont, Brushes.Black, ms, Upper, drawFormat)

        PrtFont.Dispose()
        PrtFont = New System.Drawing.Font("ＭＳ 明朝", 10, System.Drawing.FontStyle.Regular)
        Upper = y + (72 * 4 * DanC)
        ms = m + (0.25 * 4 * DanC)
        e.Graphics.DrawString("所" & ChrW(&H3000) & ChrW(&H3000) & "在" & ChrW(&H3000) & ChrW(&H3000) & "地", PrtFont, Brushes.Black, ms, Upper)
        ms = m + (17.625 * 4 * DanC)
        e.Graphics.DrawString(SchoolAdd, PrtFont, Brushes.Black, ms, Upper, drawFormat)
        Upper = y + (75 * 4 * DanC)
        ms = m + (0.25 * 4 * DanC)
        e.Graphics.DrawString("課程名・学科名", PrtFont, Brushes.Black, ms, Upper)
        ms = m + (17.625 * 4 * DanC)
        ' Course and department fall back separately to the school defaults when dd4's value is
        ' empty.
        Dim tmpkatei As String = TextUp(dd4.katei)
        If tmpkatei = "" Then tmpkatei = SchoolKatei
        Dim tmpgakka As String = TextUp(dd4.gakka)
        If tmpgakka = "" Then tmpgakka = SchoolGakka
        e.Graphics.DrawString(tmpkatei & "・" & tmpgakka, PrtFont, Brushes.Black, ms, Upper, drawFormat)
        ' Single characters stacked down the 1.5-unit column spell the vertical block labels 生徒
        ' and 保護者.
        Upper = y + (24.5 * 4 * DanC)
        ms = m + HcStr
        e.Graphics.DrawString("生", PrtFont, Brushes.Black, ms, Upper)
        Upper = y + (28.5 * 4 * DanC)
        e.Graphics.DrawString("徒", PrtFont, Brushes.Black, ms, Upper)

        Upper = y + (42.5 * 4 * DanC)
        e.Graphics.DrawString("保", PrtFont, Brushes.Black, ms, Upper)
        Upper = y + (44.5 * 4 * DanC)
        e.Graphics.DrawString("護", PrtFont, Brushes.Black, ms, Upper)
        Upper = y + (46 * 4 * DanC)
        e.Graphics.DrawString("者", PrtFont, Brushes.Black, ms, Upper)
    End Sub

    ''' <summary>
    ''' The same page on A4: NO1_1's B4 layout drawn 700/880 the size, 700 units wide like the other
    ''' A4 pages, with the page's top-left margin kept where it is.
    ''' </summary>
    Private Sub NO1_1A(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim s As Single = 700 / 880
        ' Drawing maps a point p to p * s + t, so t = origin * (1 - s) keeps (m, y) fixed. For
        ' example, with m = 100 and s = 0.795, t = 20.45 and 100 * 0.795 + 20.45 = 100.
        e.Graphics.TranslateTransform((Leftmerge - lm) * (1 - s), (UpMerge - tm) * (1 - s))
        e.Graphics.ScaleTransform(s, s)
        ' NO1_1 draws the full layout unchanged; only the transform shrinks it, so the 880.32-wide
        ' box comes out about 700 wide.
        NO1_1(sender, e)
        ' Clears the scale and offset so anything drawn on this Graphics afterwards is not shrunk.
        e.Graphics.ResetTransform()
    End Sub

#End Region

End Class
