' Renders one printed page of a student record form from a PrintPage-style handler. It draws a
' header table with the student's name, the school, and each grade's homeroom and number, then a
' learning-record table listing every subject with grades and earned credits for three grades,
' followed by integrated-study, subtotal, study-abroad and total rows. Every position is a fixed
' offset from Leftmerge - lm and UpMerge - tm. Values come from form state: SeitoData, the
' per-entry arrays indexed by Kamoku, and Grid1, whose rows follow subject order and whose rows
' KM_SU to KM_SU + 2 hold the summary figures. Subjects are drawn in two passes, entries with
' SenmonKyouka 0 first and then those with 1, and a shared row counter keeps grid rows aligned
' across both passes.
Imports System.Drawing.Printing
Imports Microsoft

Partial Public Class youroku
    Inherits System.Windows.Forms.Form

#Region "２号　様式１-Ａ(表)　指導要録"

    ''' <summary>
    ''' Draws the whole page in one call and increments PageCount. It relies on form fields P (pens:
    ''' P(2) for borders, P(0) for inner divisions), PrtFont and drawFormat, and CheckBox1, 8 and 9
    ''' switch parts of the output.
    ''' </summary>
    Private Sub NO2_1A(sender As System.Object, e As System.Drawing.Printing.PrintPageEventArgs)

        ' One-unit downward nudge added to most text y positions, so strings sit just below the
        ' rule above them.
        Dim mj As Integer = 1
        Dim SenmonFLG As Boolean = False
        Dim JM As Single, xxx As Single, yyy As Single
        Dim Buff1 As Integer = 0
        Dim Buff2 As Integer = 0
        Dim yyyline As Single
        Dim totalA As Integer
        Dim Buff As Integer
        Dim lp2 As Integer

        PageCount += 1

        ' Page origin: every coordinate below is an offset from this point, so changing Leftmerge,
        ' UpMerge, lm or tm moves the whole form.
        xxx = Leftmerge - lm
        yyy = UpMerge - tm

        'フォント
        PrtFont = New Font("ＭＳ 明朝", 7.5, FontStyle.Regular)

        ' Header box 700 wide and 36 tall, made of three 12-unit rows. It is split at x 168 and
        ' 428 into name, school and homeroom blocks, and the line at row 24 spans only the
        ' homeroom block.
        e.Graphics.DrawRectangle(P(2), xxx, yyy, 700, 36)
        e.Graphics.DrawLine(P(0), xxx, yyy + 12, xxx + 700, yyy + 12)
        e.Graphics.DrawLine(P(0), xxx + 428, yyy + 24, xxx + 700, yyy + 24)

        e.Graphics.DrawLine(P(0), xxx + 168, yyy, xxx + 168, yyy + 36)
        e.Graphics.DrawLine(P(0), xxx + 428, yyy, xxx + 428, yyy + 36)

        JM = xxx + 84
        yyyline = yyy + 0
        e.Graphics.DrawString("生　徒　氏　名", PrtFont, Brushes.Black, JM, yyyline + mj, drawFormat)

        JM = xxx + 168 + 130
        yyyline = yyy + 0
        e.Graphics.DrawString("学　　校　　名", PrtFont, Brushes.Black, JM, yyyline + mj, drawFormat)

        ' Three grade columns start at x offsets 520, 580 and 640, each 60 wide, and the label is
        ' the second character of GakuStr(i). Homeroom and number are filled only for grades up to
        ' Gakunen.
        For i = 1 To 3
            JM = xxx + 60 * i + 460
            yyyline = yyy
            e.Graphics.DrawLine(P(0), JM, yyyline, JM, yyyline + 36)
            e.Graphics.DrawString(Mid(GakuStr(i), 2, 1), PrtFont, Brushes.Black, JM + 30, yyyline + mj, drawFormat)

            If i <= Gakunen Then

                ' GakuNo packs class and number together, e.g. 305 prints Classname(3) in the
                ' homeroom row and 5 in the number row. A zero part leaves its cell blank.
                Buff = SeitoData.GakuNo(i - 1) \ 100
                If Buff > 0 Then
                    e.Graphics.DrawString(Classname(Buff), PrtFont, Brushes.Black, JM + 30, yyyline + 12 + mj, drawFormat)
                End If

                Buff = SeitoData.GakuNo(i - 1) Mod 100
                If Buff > 0 Then
                    e.Graphics.DrawString(Buff, PrtFont, Brushes.Black, JM + 30, yyyline + 24 + mj, drawFormat)
                End If
            End If
        Next

        JM = xxx + 428 + 46
        yyyline = yyy + 0
        e.Graphics.DrawString("区分　＼ 学年", PrtFont, Brushes.Black, JM, yyyline + mj, drawFormat)

        JM = xxx + 428 + 46
        yyyline = yyy + 12
        e.Graphics.DrawString("ホームルーム", PrtFont, Brushes.Black, JM, yyyline + mj, drawFormat)

        JM = xxx + 428 + 46
        yyyline = yyy + 24
        e.Graphics.DrawString("整理番号", PrtFont, Brushes.Black, JM, yyyline + mj, drawFormat)

        PrtFont = New Font("ＭＳ 明朝", 10, FontStyle.Regular)

        ' Names over 11 characters drop to 8 pt and go into a 140 by 40 rectangle so they can
        ' wrap. Shorter names print at 10 pt at x 84, half the 168-wide name cell.
        If PrtSeitoName.Length > 11 Then
            PrtFont = New Font("ＭＳ 明朝", 8, FontStyle.Regular)
            Dim rctangle As RectangleF = New RectangleF(xxx + 16, yyy + 12, 140, 40)
            e.Graphics.DrawString(PrtSeitoName, PrtFont, Brushes.Black, rctangle, drawFormat)
        Else
            e.Graphics.DrawString(PrtSeitoName, PrtFont, Brushes.Black, xxx + 84, yyy + 12 + 4, drawFormat)
        End If

        ' The school name uses whatever PrtFont the name branch left, so a long student name also
        ' prints it at 8 pt.
        JM = xxx + 168 + 121
        yyyline = yyy + 12 + 4
        e.Graphics.DrawString(SchoolName, PrtFont, Brushes.Black, JM, yyyline + mj, drawFormat)

        'テーブル②
        xxx = Leftmerge - lm
        PrtFont = New Font("ＭＳ 明朝", 8, FontStyle.Regular)

        ' Table two is a 700 by 78 box from yyy + 42 to yyy + 120, holding the title band (down to
        ' + 56) and the column headings.
        e.Graphics.DrawRectangle(P(2), xxx, yyy + 42, 700, 78)
        e.Graphics.DrawLine(P(2), xxx, yyy + 56, xxx + 700, yyy + 56)

        TitleStr = "各　教　科　・　科　目　等　の　学　習　の　記　録"
        e.Graphics.DrawString(TitleStr, PrtFont, Brushes.Black, xxx + 350, yyy + 43 + mj, drawFormat)

        PrtFont = New Font("ＭＳ 明朝", 7, FontStyle.Regular)

        e.Graphics.DrawLine(P(2), xxx + 168, yyy + 68, xxx + 168 + 180, yyy + 68)
        e.Graphics.DrawLine(P(2), xxx, yyy + 104, xxx + 168, yyy + 104)

        '１．２．３学年
        e.Graphics.DrawLine(P(2), xxx + 48, yyy + 104, xxx + 48, yyy + 120)

        ' Each grade gets a 60-wide column at x 168, 228 and 288, split at + 30 into grade and
        ' earned-credit halves. The two lines after the loop bound the credit-total column from
        ' 348 to 378, leaving 378 to 700 for remarks.
        JM = xxx + 168
        yyyline = yyy + 56
        For lp = 0 To 2
            e.Graphics.DrawLine(P(2), JM + 60 * lp, yyyline + 0, JM + 60 * lp, yyyline + 64)
            e.Graphics.DrawLine(P(0), JM + 60 * lp + 30, yyyline + 12, JM + 60 * lp + 30, yyyline + 64)

            e.Graphics.DrawString(GakuStr(lp + 1), PrtFont, Brushes.Black, JM + 60 * lp + 30, yyyline + mj, drawFormat)

            e.Graphics.DrawString(TateGaki("　評　定　"), PrtFont, Brushes.Black, JM + 60 * lp + 15, yyyline + 12 + mj, drawFormat)
            e.Graphics.DrawString(TateGaki("修得単位数"), PrtFont, Brushes.Black, JM + 30 + 60 * lp + 15, yyyline + 12 + mj, drawFormat)

        Next
        e.Graphics.DrawLine(P(2), JM + 180, yyyline + 0, JM + 180, yyyline + 64)
        e.Graphics.DrawLine(P(2), JM + 210, yyyline + 0, JM + 210, yyyline + 64)

        ' A 6 pt font lets the seven-character heading fit the 30-wide total column.
        PrtFont = New Font("ＭＳ 明朝", 6, FontStyle.Regular)
        e.Graphics.DrawString(TateGaki("修得単位数の計"), PrtFont, Brushes.Black, JM + 180 + 15, yyyline + 2 + mj, drawFormat)
        PrtFont = New Font("ＭＳ 明朝", 7, FontStyle.Regular)
        e.Graphics.DrawString("各 教 科 ・ 科 目 等", PrtFont, Brushes.Black, xxx + 84, yyyline + 20, drawFormat)

        '２．科目等
        e.Graphics.DrawString("教科等", PrtFont, Brushes.Black, xxx + 24, yyy + 108, drawFormat)
        e.Graphics.DrawString("科　　目　　等", PrtFont, Brushes.Black, xxx + 48 + 60, yyy + 108, drawFormat)
        e.Graphics.DrawString("備　　　　　　　　　考", PrtFont, Brushes.Black, xxx + 378 + 161, yyyline + 26, drawFormat)

        '3.各学科に共通する各教科・科目
        Dim KyoukaStr As String = "各学科に共通する各教科・科目"
        ' The band from x 0 to 16 carries the vertical group label, 16 to 48 the KyoukaName text,
        ' and 48 to 168 the subject name centred near x 108.
        e.Graphics.DrawString(TateGaki(KyoukaStr), PrtFont, Brushes.Black, xxx + 8, yyy + 120 + 12, drawFormat)

        '各教科 Y方向について
        PrtFont = New Font("ＭＳ 明朝", yFontSize(3), FontStyle.Regular)

        ' Haba is a quarter of a subject row, so every row is 4 * Haba tall. It is computed once
        ' from the base yFontSize(3) font, so rows keep their height when a label font is shrunk.
        ' Example: font height 14 gives Haba 4 and rows 16 tall.
        Dim Haba As Single = (PrtFont.Height + 2) / 4

        xxx = Leftmerge - lm
        ' From here JM is the running y cursor, starting under the headings at yyy + 120. yyyline
        ' becomes yyy + 12, so yyyline + 108 later refers to the same top edge.
        JM = yyy + 120
        yyyline = yyy + 12
        Dim KCount As Integer
        Buff2 = 0

        ' Pass 0 draws entries whose SenmonKyouka is 0 and pass 1 those whose flag is 1. Entries
        ' with any other flag value are skipped in both passes.
        For Gmode = 0 To 1

            KCount = 0

            For Kamoku = 1 To Ky_SU

                If SenmonKyouka(Kamoku) = Gmode Then

                    KyoukaStr = KyoukaName(Kamoku)

                    ' In the second pass "専門" is removed from the name before its length picks the
                    ' layout.
                    If InStr(KyoukaStr, "専門") > 0 And SenmonKyouka(Kamoku) = 1 Then
                        KyoukaStr = KyoukaStr.Replace("専門", "")
                    End If

                    Buff1 = Len(KyoukaStr)

                    ' The label is fitted to its block of rows by row count and name length. With
                    ' one row, 2 characters print at base size, 3 at one point smaller and longer
                    ' names two points smaller. A name of 0 or 1 character matches no case and
                    ' prints nothing.
                    Select Case KamokuCount(Kamoku)

                        Case 1
                            Select Case Buff1

                                Case 2
                                    e.Graphics.DrawString(KyoukaStr, PrtFont, Brushes.Black, xxx + 32, JM + mj + 0 * Haba, drawFormat)

                                Case 3
                                    PrtFont.Dispose()
                                    PrtFont = New Font("ＭＳ 明朝", yFontSize(3) - 1, FontStyle.Regular)
                                    e.Graphics.DrawString(KyoukaStr, PrtFont, Brushes.Black, xxx + 32, CSng(JM + 1.5 + 0 * Haba), drawFormat)

                                Case Is > 3
                                    PrtFont.Dispose()
                                    PrtFont = New Font("ＭＳ 明朝", yFontSize(3) - 2, FontStyle.Regular)
                                    e.Graphics.DrawString(KyoukaStr, PrtFont, Brushes.Black, xxx + 32, CSng(JM + 2.5 + 0 * Haba), drawFormat)
                            End Select

                        ' With two rows the name splits over two lines one row (4 * Haba) apart,
                        ' e.g. 4 characters as 2 + 2. Names of 5 to 8 characters use a font two
                        ' points smaller with 3 or 4 characters per line, and other lengths print
                        ' nothing.
                        Case 2
                            Select Case Buff1

                                Case 2
                                    e.Graphics.DrawString(Mid(KyoukaStr, 1, 1), PrtFont, Brushes.Black, xxx + 32, JM + mj + 0 * Haba, drawFormat)
                                    e.Graphics.DrawString(Mid(KyoukaStr, 2, 1), PrtFont, Brushes.Black, xxx + 32, JM + mj + 4 * Haba, drawFormat)

                                Case 3
                                    e.Graphics.DrawString(Mid(KyoukaStr, 1, 2), PrtFont, Brushes.Black, xxx + 32, JM + mj + 0 * Haba, drawFormat)
                                    e.Graphics.DrawString(Mid(KyoukaStr, 3, 1), PrtFont, Brushes.Black, xxx + 32, JM + mj + 4 * Haba, drawFormat)

                                Case 4
                                    e.Graphics.DrawString(Mid(KyoukaStr, 1, 2), PrtFont, Brushes.Black, xxx + 32, JM + mj + 0 * Haba, drawFormat)
                                    e.Graphics.DrawString(Mid(KyoukaStr, 3, 2), PrtFont, Brushes.Black, xxx + 32, JM + mj + 4 * Haba, drawFormat)

                                Case 5, 6
                                    PrtFont.Dispose()
                                    PrtFont = New Font("ＭＳ 明朝", yFontSize(3) - 2, FontStyle.Regular)
                                    e.Graphics.DrawString(Mid(KyoukaStr, 1, 3), PrtFont, Brushes.Black, xxx + 32, JM + mj + 0 * Haba, drawFormat)
                                    e.Graphics.DrawString(Mid(KyoukaStr, 4, 3), PrtFont, Brushes.Black, xxx + 32, JM + mj + 4 * Haba, drawFormat)

                                Case 7, 8
                                    PrtFont.Dispose()
                                    PrtFont = New Font("ＭＳ 明朝", yFontSize(3) - 2, FontStyle.Regular)
                                    e.Graphics.DrawString(Mid(KyoukaStr, 1, 4), PrtFont, Brushes.Black, xxx + 32, JM + mj + 0 * Haba, drawFormat)
                                    e.Graphics.DrawString(Mid(KyoukaStr, 5, 4), PrtFont, Brushes.Black, xxx + 32, JM + mj + 4 * Haba, drawFormat)

                            End Select

                        ' With three rows the lines are shifted down 2 * Haba to sit centred in
                        ' the 12 * Haba block. A 3-character name instead takes one character per
                        ' row.
                        Case 3
                            Select Case Buff1

                                Case 2
                                    e.Graphics.DrawString(Mid(KyoukaStr, 1, 1), PrtFont, Brushes.Black, xxx + 32, JM + mj + 2 * Haba, drawFormat)
                                    e.Graphics.DrawString(Mid(KyoukaStr, 2, 1), PrtFont, Brushes.Black, xxx + 32, JM + mj + 6 * Haba, drawFormat)

                                Case 3
                                    e.Graphics.DrawString(Mid(KyoukaStr, 1, 1), PrtFont, Brushes.Black, xxx + 32, JM + mj + 0 * Haba, drawFormat)
                                    e.Graphics.DrawString(Mid(KyoukaStr, 2, 1), PrtFont, Brushes.Black, xxx + 32, JM + mj + 4 * Haba, drawFormat)
                                    e.Graphics.DrawString(Mid(KyoukaStr, 3, 1), PrtFont, Brushes.Black, xxx + 32, JM + mj + 8 * Haba, drawFormat)

                                Case 4
                                    e.Graphics.DrawString(Mid(KyoukaStr, 1, 2), PrtFont, Brushes.Black, xxx + 32, JM + mj + 2 * Haba, drawFormat)
                                    e.Graphics.DrawString(Mid(KyoukaStr, 3, 2), PrtFont, Brushes.Black, xxx + 32, JM + mj + 6 * Haba, drawFormat)

                                Case 5, 6
                                    PrtFont.Dispose()
                                    PrtFont = New Font("ＭＳ 明朝", yFontSize(3) - 2, FontStyle.Regular)
                                    e.Graphics.DrawString(Mid(KyoukaStr, 1, 3), PrtFont, Brushes.Black, xxx + 32, JM + mj + 2 * Haba, drawFormat)
                                    e.Graphics.DrawString(Mid(KyoukaStr, 4, 3), PrtFont, Brushes.Black, xxx + 32, JM + mj + 6 * Haba, drawFormat)

                                Case 7, 8
                                    PrtFont.Dispose()
                                    PrtFont = New Font("ＭＳ 明朝", yFontSize(3) - 2, FontStyle.Regular)
                                    e.Graphics.DrawString(Mid(KyoukaStr, 1, 4), PrtFont, Brushes.Black, xxx + 32, JM + mj + 2 * Haba, drawFormat)
                                    e.Graphics.DrawString(Mid(KyoukaStr, 5, 4), PrtFont, Brushes.Black, xxx + 32, JM + mj + 6 * Haba, drawFormat)

                            End Select
                        ' With four or more rows each character gets its own line, evenly spaced.
                        ' Example: 5 rows and 4 characters give a 20 * Haba block and a step of
                        ' 20/6 ≈ 3.33 Haba, placing characters near 3.3, 6.7, 10 and 13.3 Haba
                        ' below the block top.
                        Case Is > 3
                            For Iki = 1 To Buff1
                                e.Graphics.DrawString(Mid(KyoukaStr, Iki, 1), PrtFont, Brushes.Black, xxx + 32, CSng(JM + KamokuCount(Kamoku) * Haba * 4 / (Buff1 + 2) * Iki + mj), drawFormat)
                            Next Iki
                    End Select

                    ' Restores the base font, which any of the shrink cases above may have
                    ' replaced.
                    PrtFont.Dispose()
                    PrtFont = New Font("ＭＳ 明朝", yFontSize(3), FontStyle.Regular)
                    ' Buff2 counts subject rows across all entries, so ChousaKamoku(Buff2) and
                    ' zero-based grid row Buff2 - 1 stay in step with subject order.
                    For Gaku = 1 To KamokuCount(Kamoku)
                        Buff2 += 1
                        e.Graphics.DrawString(ChousaKamoku(Buff2), PrtFont, Brushes.Black, xxx + 48 + 60, JM + mj, drawFormat)
                        '各教科の成績
                        For lp2 = 1 To 7
                            Select Case lp2
                                Case 1 To 6
                                    e.Graphics.DrawString(Grid1.Item(lp2 + 2, Buff2 - 1).Value, PrtFont, Brushes.Black, xxx + 168 + 30 * (lp2 - 1) + 15, JM + mj, drawFormat)
                                Case 7
                                    If CheckBox8.Checked = False Then
                                        e.Graphics.DrawString(Grid1.Item(lp2 + 2, Buff2 - 1).Value, PrtFont, Brushes.Black, xxx + 168 + 30 * (lp2 - 1) + 15, JM + mj, drawFormat)
                                    End If
                            End Select
                        Next
                        ' After the For loop lp2 is 8, so this draws grid column 10 (the remark)
                        ' at x 383 inside the remarks area, positioned without drawFormat.
                        e.Graphics.DrawString(Grid1.Item(lp2 + 2, Buff2 - 1).Value, PrtFont, Brushes.Black, xxx + 168 + 30 * (lp2 - 1) + 5, JM + mj)

                        ' Advances one row and rules it off from x 48. After an entry's last row,
                        ' a border from x 16 closes its name cell.
                        JM += Haba * 4

                        e.Graphics.DrawLine(P(0), xxx + 48, JM, xxx + 700, JM)
                    Next

                    e.Graphics.DrawLine(P(2), xxx + 16, JM, xxx + 700, JM)

                Else
                    ' Entries belonging to the other pass still advance Buff2 by their row count,
                    ' so later entries read the right grid rows.
                    Buff2 += KamokuCount(Kamoku)

                End If

            Next Kamoku

            ' Resets the counter so the next pass starts again from the first grid row.
            Buff2 = 0

            ' After the first pass, this counts rows flagged for the second pass. If there are
            ' any, it closes the left band and labels the next block "※" or "専門教科" according to
            ' CheckBox1, and SenmonFLG remembers the result for the footnote.
            If Gmode = 0 Then

                Dim tmp As Integer = 0

                For lp = 1 To Ky_SU
                    If SenmonKyouka(lp) = 1 Then tmp += KamokuCount(lp)
                Next

                If tmp > 0 Then

                    e.Graphics.DrawLine(P(2), xxx, JM, xxx + 16, JM)

                    If CheckBox1.Checked = True Then
                        e.Graphics.DrawString(TateGaki("※"), PrtFont, Brushes.Black, xxx + 8, JM + mj, drawFormat)
                    Else
                        e.Graphics.DrawString(TateGaki("専門教科"), PrtFont, Brushes.Black, xxx + 8, JM + mj, drawFormat)
                    End If
                End If

                SenmonFLG = (tmp > 0)

            End If

        Next Gmode

        '総合的な学習の時間
        For lp = 1 To 4
            ' Four summary rows, each 4 * Haba tall, follow the subjects. Grade-column dividers
            ' run from the subject area's top down through them, and each row gets a diagonal
            ' across the three grade cells, which receive no values here.
            e.Graphics.DrawLine(P(2), xxx, JM + Haba * 4 * lp, xxx + 700, JM + Haba * 4 * lp)
            e.Graphics.DrawLine(P(2), xxx + 108 + 60 * lp, yyyline + 108, xxx + 108 + 60 * lp, JM + 16 * Haba)
            e.Graphics.DrawLine(P(0), xxx + 138 + 60 * lp, yyyline + 108, xxx + 138 + 60 * lp, JM + 16 * Haba)
            e.Graphics.DrawLine(P(0), xxx + 168, JM + Haba * 4 * lp, xxx + 198, JM + Haba * 4 * (lp - 1))
            e.Graphics.DrawLine(P(0), xxx + 228, JM + Haba * 4 * lp, xxx + 258, JM + Haba * 4 * (lp - 1))
            e.Graphics.DrawLine(P(0), xxx + 288, JM + Haba * 4 * lp, xxx + 318, JM + Haba * 4 * (lp - 1))
        Next
        ' The credit-total and outer borders run the full height. The left-band lines at 16 and 48
        ' stop at JM because the summary labels span from 0 to 168.
        e.Graphics.DrawLine(P(2), xxx + 378, yyyline + 108, xxx + 378, JM + 16 * Haba)
        e.Graphics.DrawLine(P(2), xxx + 700, yyyline + 108, xxx + 700, JM + 16 * Haba)

        e.Graphics.DrawLine(P(2), xxx, yyyline + 108, xxx, JM + 16 * Haba)
        e.Graphics.DrawLine(P(2), xxx + 16, yyyline + 108, xxx + 16, JM)
        e.Graphics.DrawLine(P(2), xxx, JM, xxx + 16, JM)
        e.Graphics.DrawLine(P(2), xxx + 48, yyyline + 108, xxx + 48, JM)

        e.Graphics.DrawString("総合的な学習の時間", PrtFont, Brushes.Black, xxx + 84, JM + mj, drawFormat)
        e.Graphics.DrawString("小　　　　　　計", PrtFont, Brushes.Black, xxx + 84, JM + 4 * Haba + mj, drawFormat)
        e.Graphics.DrawString("留　　　　　　学", PrtFont, Brushes.Black, xxx + 84, JM + 8 * Haba + mj, drawFormat)
        e.Graphics.DrawString("合　　　　　　計", PrtFont, Brushes.Black, xxx + 84, JM + 12 * Haba + mj, drawFormat)

        Buff2 = 0
        ' The integrated-study row reads grid row KM_SU + 1, taking credits from columns 4, 6 and
        ' 8 (2 * lp + 2) and the remark from column 10.
        Dim BikouStr As String = Grid1.Item(10, KM_SU + 1).Value

        For lp = 1 To 3

            ' Only positive credit counts are printed and summed, and Str puts a leading space
            ' before a positive number.
            Buff = ikInt(Grid1.Item(2 * lp + 2, KM_SU + 1).Value)

            If Buff > 0 Then
                Buff2 += Buff
                e.Graphics.DrawString(Str(Buff), PrtFont, Brushes.Black, xxx + 60 * lp + 138 + 15, JM + mj, drawFormat)

                ' With CheckBox9 checked, each grade with credits adds " (n)" and SogoText(n, 0)
                ' to the remark, e.g. grade 2 appends " (2)" and its text.
                If CheckBox9.Checked = True Then
                    BikouStr += " (" & lp & ")" & SogoText(lp, 0)
                End If
            End If
        Next
        ' The row total at x 363 prints only when it is positive and CheckBox8 is unchecked; the
        ' three rows below follow the same rule.
        If Buff2 > 0 And CheckBox8.Checked = False Then
            e.Graphics.DrawString(Str(Buff2), PrtFont, Brushes.Black, xxx + 348 + 15, JM + mj, drawFormat)
        End If
        e.Graphics.DrawString(BikouStr, PrtFont, Brushes.Black, xxx + 378 + 5, JM + mj)

        Buff2 = 0
        ' The subtotal row adds grid row KM_SU to the integrated-study row for each grade, e.g. 30
        ' and 3 credits print 33.
        For lp = 1 To 3
            Buff = ikInt(Grid1.Item(2 * lp + 2, KM_SU + 1).Value)
            Buff1 = ikInt(Grid1.Item(2 * lp + 2, KM_SU).Value)
            If Buff + Buff1 > 0 Then
                Buff2 += Buff + Buff1
                e.Graphics.DrawString(Str(Buff + Buff1), PrtFont, Brushes.Black, xxx + 138 + 60 * lp + 15, JM + 4 * Haba + mj, drawFormat)
            End If
        Next
        If Buff2 > 0 And CheckBox8.Checked = False Then
            e.Graphics.DrawString(Str(Buff2), PrtFont, Brushes.Black, xxx + 348 + 15, JM + 4 * Haba + mj, drawFormat)
        End If

        Buff2 = 0
        ' The study-abroad row reads grid row KM_SU + 2 and takes its remark from column 10 of
        ' that row.
        For lp = 1 To 3
            Buff = ikInt(Grid1.Item(2 * lp + 2, KM_SU + 2).Value)
            If Buff > 0 Then
                Buff2 += Buff
                e.Graphics.DrawString(Str(Buff), PrtFont, Brushes.Black, xxx + 138 + 60 * lp + 15, JM + 8 * Haba + mj, drawFormat)
            End If
        Next
        If Buff2 > 0 And CheckBox8.Checked = False Then
            e.Graphics.DrawString(Str(Buff2), PrtFont, Brushes.Black, xxx + 348 + 15, JM + 8 * Haba + mj, drawFormat)
        End If
        e.Graphics.DrawString(Grid1.Item(10, KM_SU + 2).Value, PrtFont, Brushes.Black, xxx + 378 + 5, JM + 8 * Haba + mj)

        ' The total row sums rows KM_SU, KM_SU + 1 and KM_SU + 2 per grade, so it equals the
        ' subtotal plus study abroad.
        Buff2 = 0
        For lp = 1 To 3
            Buff = ikInt(Grid1.Item(2 * lp + 2, KM_SU).Value)
            Buff1 = ikInt(Grid1.Item(2 * lp + 2, KM_SU + 1).Value)
            totalA = ikInt(Grid1.Item(2 * lp + 2, KM_SU + 2).Value)
            If Buff + Buff1 + totalA > 0 Then
                Buff2 += Buff + Buff1 + totalA
                e.Graphics.DrawString(Str(Buff + Buff1 + totalA), PrtFont, Brushes.Black, xxx + 138 + 60 * lp + 15, JM + 12 * Haba + mj, drawFormat)
            End If
        Next
        If Buff2 > 0 And CheckBox8.Checked = False Then
            e.Graphics.DrawString(Str(Buff2), PrtFont, Brushes.Black, xxx + 348 + 15, JM + 12 * Haba + mj, drawFormat)
        End If

        ' The footnote explaining "※" appears under the table only when CheckBox1 chose that label
        ' and second-pass subjects exist.
        If CheckBox1.Checked = True And SenmonFLG = True Then
            e.Graphics.DrawString("※主として専門学科において開設される各教科・科目", PrtFont, Brushes.Black, xxx, JM + 16 * Haba + 2 * mj)
        End If

    End Sub
#End Region

End Class
