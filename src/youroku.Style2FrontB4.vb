' Prints one page of a student record sheet: a header block with the student's and school's names,
' plus per-grade numbers for three grades; a titled table of subject results; and a four-row
' footer of credit sums. Everything is drawn through the PrintPageEventArgs graphics, with
' positions given in grid units multiplied by a fixed scale. The subject rows come from the form's
' KyoukaName, KamokuCount and ChousaKamoku arrays and from Grid1 cells. A single running row
' counter ties each printed row to its Grid1 row. The footer reads three Grid1 rows starting at
' KM_SU. PageCount and PrtFont are class-level state that this handler changes.
Option Explicit On

Imports System.Drawing.Printing

Partial Public Class youroku
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Page handler that draws the whole sheet in one pass and never sets HasMorePages, so all
    ''' subject rows must fit on this page.
    ''' </summary>
    Private Sub NO2_1(sender As Object, e As PrintPageEventArgs)
        Dim iWks As Integer
        Dim wk1 As Integer
        Dim wk2 As Integer
        Dim i As Integer
        Dim j As Integer
        Dim Md As Single
        Dim Yk As Single
        Dim SpcY As Single
        Dim KY As Single
        Dim K1 As Integer
        Dim sKamoku As String
        Dim LFM_SU As Integer
        Dim M As Integer
        ' Mgn is a small offset added without scaling, unlike the SpcY-based coordinates.
        Dim Mgn As Integer = 4

        ' Every x and y below is a grid count times SpcY; for example, the divider at 25 units
        ' sits 25 × 3.93 = 98.25 from Md.
        SpcY = 3.93
        ' PageCount is shared state and goes up once per printed page.
        PageCount = PageCount + 1
        ' Leftmerge and UpMerge are reduced by lm and tm; every later coordinate is an offset from
        ' Md and Yk.
        Md = Leftmerge - lm
        Yk = UpMerge - tm
        ' PrtFont is a class field that is reassigned each time the label size changes, so the
        ' order of the later draws decides which size each string gets.
        PrtFont = New Font("ＭＳ 明朝", 9, FontStyle.Regular)
        ' Header frame, 224 × 12 units; P(2) is used for outer frames and group borders, and P(0)
        ' for inner dividers.
        e.Graphics.DrawRectangle(P(2), Md, Yk, 224 * SpcY, 12 * SpcY)
        e.Graphics.DrawLine(P(0), Md + SpcY * 25, Yk, Md + SpcY * 25, Yk + 12 * SpcY)
        e.Graphics.DrawLine(P(0), Md + SpcY * 84, Yk, Md + SpcY * 84, Yk + 12 * SpcY)
        e.Graphics.DrawLine(P(0), Md + SpcY * 105, Yk, Md + SpcY * 105, Yk + 12 * SpcY)
        e.Graphics.DrawLine(P(0), Md + SpcY * 152, Yk, Md + SpcY * 152, Yk + 12 * SpcY)
        ' Three grade columns start at x = 176, 192 and 208 units, each 16 wide; row 0 shows the
        ' grade number.
        For i = 1 To 3
            e.Graphics.DrawLine(P(0), Md + SpcY * (176 + 16 * (i - 1)), Yk, Md + SpcY * (176 + 16 * (i - 1)), Yk + 12 * SpcY)
            e.Graphics.DrawString(Str(i), PrtFont, Brushes.Black, Md + SpcY * (176 + 16 * (i - 1) + 6), Yk + 2)
            ' GakuNo is split into hundreds and remainder: 1207 gives 12 on the upper row and 7 on
            ' the lower row, and a part equal to zero is left blank.
            iWks = Int(SeitoData.GakuNo(i - 1) / 100)
            If iWks > 0 Then
                ' Str adds a leading space for the sign, so Right(…, 2) turns 12 into "12" and 3
                ' into " 3", and keeps only the last two digits of longer values.
                e.Graphics.DrawString(Microsoft.VisualBasic.Right(Str(iWks), 2), PrtFont, Brushes.Black, Md + SpcY * (176 + 16 * (i - 1) + 6), Yk + 4 * SpcY + 2)
            End If
            iWks = SeitoData.GakuNo(i - 1) Mod 100
            If iWks > 0 Then
                e.Graphics.DrawString(Microsoft.VisualBasic.Right(Str(iWks), 2), PrtFont, Brushes.Black, Md + SpcY * (176 + 16 * (i - 1) + 6), Yk + 8 * SpcY + 2)
            End If
        Next
        e.Graphics.DrawString("生" & ChrW(&H3000) & "徒" & ChrW(&H3000) & "氏" & ChrW(&H3000) & "名", PrtFont, Brushes.Black, Md + Mgn, Yk + 4 * SpcY)
        e.Graphics.DrawString(PrtSeitoName, PrtFont, Brushes.Black, Md + 55 * SpcY, Yk + 4 * SpcY, drawFormat)
        e.Graphics.DrawString("学" & ChrW(&H3000) & "校" & ChrW(&H3000) & "名", PrtFont, Brushes.Black, Md + 84 * SpcY + 2 * Mgn, Yk + 4 * SpcY)
        e.Graphics.DrawString(SchoolName, PrtFont, Brushes.Black, Md + CSng(128.5 * SpcY), Yk + 4 * SpcY, drawFormat)
        e.Graphics.DrawLine(P(0), Md + SpcY * 152, Yk + SpcY * 4, Md + SpcY * 224, Yk + SpcY * 4)
        e.Graphics.DrawLine(P(0), Md + SpcY * 152, Yk + SpcY * 8, Md + SpcY * 224, Yk + SpcY * 8)
        e.Graphics.DrawString("ホームルーム", PrtFont, Brushes.Black, Md + 152 * SpcY + Mgn, Yk + 4 * SpcY + 2)
        e.Graphics.DrawString("整 理  番 号", PrtFont, Brushes.Black, Md + 152 * SpcY + Mgn, Yk + 8 * SpcY + 2)
        ' Diagonal from (152, 0) to (176, 4) splits the corner cell, which is why its two small
        ' labels sit at opposite corners.
        e.Graphics.DrawLine(P(0), Md + SpcY * 152, Yk, Md + SpcY * 176, Yk + SpcY * 4)
        PrtFont = New Font("ＭＳ 明朝", 6, FontStyle.Regular)
        e.Graphics.DrawString("区分", PrtFont, Brushes.Black, Md + 152 * SpcY + 2, Yk + Mgn)
        e.Graphics.DrawString("学年", PrtFont, Brushes.Black, Md + 170 * SpcY + 2, Yk + Mgn)

        PrtFont = New Font("ＭＳ 明朝", 12, FontStyle.Regular)
        ' Title block spans y = 14 to 36 units; the line at 20 separates the title from the column
        ' headings.
        e.Graphics.DrawRectangle(P(2), Md, Yk + SpcY * 14, 224 * SpcY, 22 * SpcY)
        e.Graphics.DrawLine(P(2), Md, Yk + SpcY * 20, Md + SpcY * 224, Yk + 20 * SpcY)
        TitleStr = "各" & ChrW(&H3000) & ChrW(&H3000) & "教" & ChrW(&H3000) & ChrW(&H3000) & "科・科" & ChrW(&H3000) & ChrW(&H3000) & "目" & ChrW(&H3000) & ChrW(&H3000) & "等" & ChrW(&H3000) & ChrW(&H3000) & "の" & ChrW(&H3000) & ChrW(&H3000) & "学" & ChrW(&H3000) & ChrW(&H3000) & "習" & ChrW(&H3000) & ChrW(&H3000) & "の" & ChrW(&H3000) & ChrW(&H3000) & "記" & ChrW(&H3000) & ChrW(&H3000) & "録"
        e.Graphics.DrawString(TitleStr, PrtFont, Brushes.Black, Md + SpcY * 40, Yk + SpcY * 14 + 4)

        PrtFont = New Font("ＭＳ 明朝", 9, FontStyle.Regular)
        e.Graphics.DrawLine(P(2), Md, Yk + 32 * SpcY, Md + 42 * SpcY, Yk + 32 * SpcY)
        e.Graphics.DrawLine(P(2), Md + 42 * SpcY, Yk + 24 * SpcY, Md + 102 * SpcY, Yk + 24 * SpcY)
        e.Graphics.DrawLine(P(2), Md + 8 * SpcY, Yk + 32 * SpcY, Md + 8 * SpcY, Yk + 36 * SpcY)
        ' For grade j, the heavy line at 42+20j starts the grade and the thin line at 52+20j
        ' splits the rating column from the credits column, giving grades at 42, 62 and 82.
        For j = 0 To 2

            e.Graphics.DrawLine(P(2), Md + (42 + 20 * j) * SpcY, Yk + 20 * SpcY, Md + (42 + 20 * j) * SpcY, Yk + 36 * SpcY)
            e.Graphics.DrawLine(P(0), Md + (52 + 20 * j) * SpcY, Yk + 24 * SpcY, Md + (52 + 20 * j) * SpcY, Yk + 36 * SpcY)
            ' Trim(Str(1)) is "1", and StrConv Wide turns it into the full-width digit, so labels
            ' match the rest of the full-width text.
            e.Graphics.DrawString("第" & StrConv(Trim(Str(j + 1)), VbStrConv.Wide) & "学年", PrtFont, Brushes.Black, Md + SpcY * (44 + 20 * j), Yk + 20 * SpcY + 2)
            e.Graphics.DrawString("評", PrtFont, Brushes.Black, Md + SpcY * (45 + 20 * j), Yk + 24 * SpcY + 2)
            e.Graphics.DrawString("定", PrtFont, Brushes.Black, Md + SpcY * (45 + 20 * j), Yk + 32 * SpcY + 2)
            e.Graphics.DrawString("修単", PrtFont, Brushes.Black, Md + SpcY * (53 + 20 * j), Yk + 24 * SpcY + 2)
            e.Graphics.DrawString(ChrW(&H3000) & "位", PrtFont, Brushes.Black, Md + SpcY * (53 + 20 * j), Yk + 28 * SpcY + 2)
            e.Graphics.DrawString("得数", PrtFont, Brushes.Black, Md + SpcY * (53 + 20 * j), Yk + 32 * SpcY + 2)
        Next
        ' The column from 102 to 112 holds the credit totals; the remarks area runs from 112 to
        ' the right edge at 224.
        e.Graphics.DrawLine(P(2), Md + 102 * SpcY, Yk + 20 * SpcY, Md + 102 * SpcY, Yk + 36 * SpcY)
        e.Graphics.DrawLine(P(2), Md + 112 * SpcY, Yk + 20 * SpcY, Md + 112 * SpcY, Yk + 36 * SpcY)
        PrtFont = New Font("ＭＳ 明朝", 8, FontStyle.Regular)
        e.Graphics.DrawString("修単", PrtFont, Brushes.Black, Md + SpcY * 104, Yk + 20 * SpcY + 2)
        e.Graphics.DrawString(ChrW(&H3000) & "位", PrtFont, Brushes.Black, Md + SpcY * 104, Yk + 23 * SpcY + 2)
        e.Graphics.DrawString(ChrW(&H3000) & "数", PrtFont, Brushes.Black, Md + SpcY * 104, Yk + 26 * SpcY + 2)
        e.Graphics.DrawString(ChrW(&H3000) & "の", PrtFont, Brushes.Black, Md + SpcY * 104, Yk + 29 * SpcY + 2)
        e.Graphics.DrawString("得計", PrtFont, Brushes.Black, Md + SpcY * 104, Yk + 32 * SpcY + 2)
        PrtFont = New Font("ＭＳ 明朝", 9, FontStyle.Regular)
        e.Graphics.DrawString("各教科・科目等", PrtFont, Brushes.Black, Md + SpcY * 12, Yk + 24 * SpcY + 2)
        e.Graphics.DrawString("教科", PrtFont, Brushes.Black, Md + 2, Yk + 32 * SpcY + 2)
        e.Graphics.DrawString("科" & ChrW(&H3000) & ChrW(&H3000) & "目" & ChrW(&H3000) & ChrW(&H3000) & "等", PrtFont, Brushes.Black, Md + SpcY * 12, Yk + 32 * SpcY + 2)
        e.Graphics.DrawString("備" & ChrW(&H3000) & ChrW(&H3000) & ChrW(&H3000) & ChrW(&H3000) & ChrW(&H3000) & ChrW(&H3000) & ChrW(&H3000) & ChrW(&H3000) & ChrW(&H3000) & ChrW(&H3000) & ChrW(&H3000) & ChrW(&H3000) & ChrW(&H3000) & ChrW(&H3000) & ChrW(&H3000) & ChrW(&H3000) & "考", PrtFont, Brushes.Black, Md + SpcY * 140, Yk + 26 * SpcY + 2)

        ' KY is the top of the next subject row; rows begin under the heading at 36 units and each
        ' row is 4 units tall.
        KY = Yk + 36 * SpcY
        ' LFM_SU counts subject rows across all groups: it is 1-based for ChousaKamoku and minus
        ' one gives the 0-based Grid1 row.
        LFM_SU = 0
        For i = 1 To Ky_SU
            sKamoku = KyoukaName(i)
            iWks = Len(sKamoku)
            ' KamokuCount(i) is how many rows group i spans, and the name layout is chosen to fit
            ' that height.
            Select Case KamokuCount(i)
                Case 1
                    e.Graphics.DrawString(sKamoku, PrtFont, Brushes.Black, Md, KY + 2)
                Case 2
                    ' For a two-row group the name is split over two lines by length; a
                    ' one-character name matches no case and is not drawn.
                    Select Case iWks
                        Case 2
                            e.Graphics.DrawString(Mid(sKamoku, 1, 1), PrtFont, Brushes.Black, Md + 2 * SpcY, KY + 2)
                            e.Graphics.DrawString(Mid(sKamoku, 2, 1), PrtFont, Brushes.Black, Md + 2 * SpcY, KY + 4 * SpcY + 2)
                        Case 3
                            e.Graphics.DrawString(Mid(sKamoku, 1, 2), PrtFont, Brushes.Black, Md + 1, KY + 2)
                            e.Graphics.DrawString(Mid(sKamoku, 3, 1), PrtFont, Brushes.Black, Md + 1, KY + 4 * SpcY + 2)
                        Case 4
                            e.Graphics.DrawString(Mid(sKamoku, 1, 2), PrtFont, Brushes.Black, Md + 1, KY + 2)
                            e.Graphics.DrawString(Mid(sKamoku, 3, 2), PrtFont, Brushes.Black, Md + 1, KY + 4 * SpcY + 2)
                        Case Is > 4
                            e.Graphics.DrawString(Mid(sKamoku, 1, 3), PrtFont, Brushes.Black, Md + 1, KY + 2)
                            e.Graphics.DrawString(Mid(sKamoku, 4, 3), PrtFont, Brushes.Black, Md + 1, KY + 4 * SpcY + 2)
                    End Select
                Case 3
                    ' Three-row groups use the same splits but move the text down to centre it in
                    ' the 12-unit height.
                    Select Case iWks
                        Case 2
                            e.Graphics.DrawString(Mid(sKamoku, 1, 1), PrtFont, Brushes.Black, Md + 2 * SpcY, KY + 2 * SpcY)
                            e.Graphics.DrawString(Mid(sKamoku, 2, 1), PrtFont, Brushes.Black, Md + 2 * SpcY, KY + 6 * SpcY + 2)
                        Case 3
                            e.Graphics.DrawString(Mid(sKamoku, 1, 1), PrtFont, Brushes.Black, Md + 2 * SpcY, KY + 2)
                            e.Graphics.DrawString(Mid(sKamoku, 2, 1), PrtFont, Brushes.Black, Md + 2 * SpcY, KY + 4 * SpcY + 2)
                            e.Graphics.DrawString(Mid(sKamoku, 3, 1), PrtFont, Brushes.Black, Md + 2 * SpcY, KY + 8 * SpcY + 2)
                        Case 4
                            e.Graphics.DrawString(Mid(sKamoku, 1, 2), PrtFont, Brushes.Black, Md + 1, KY + 2 * SpcY)
                            e.Graphics.DrawString(Mid(sKamoku, 3, 2), PrtFont, Brushes.Black, Md + 1, KY + 6 * SpcY + 2)
                        Case Is > 4
                            e.Graphics.DrawString(Mid(sKamoku, 1, 3), PrtFont, Brushes.Black, Md + 1, KY + 2 * SpcY)
                            e.Graphics.DrawString(Mid(sKamoku, 4, 3), PrtFont, Brushes.Black, Md + 1, KY + 6 * SpcY + 2)
                    End Select
                ' Groups of four or more rows stack one character per line with step
                ' 4·count/(length+2) units; with 5 rows and a 3-character name the step is 4, so
                ' the characters fall at 4, 8 and 12 units.
                Case Is >= 4
                    For K1 = 1 To iWks
                        e.Graphics.DrawString(Mid(sKamoku, K1, 1), PrtFont, Brushes.Black, Md + 2 * SpcY, KY + KamokuCount(i) * SpcY * 4 / (iWks + 2) * K1)
                    Next
            End Select
            ' KY still marks the top of the group while the name is drawn above, and only moves
            ' down inside this loop.
            For j = 1 To KamokuCount(i)
                LFM_SU = LFM_SU + 1
                e.Graphics.DrawString(ChousaKamoku(LFM_SU), PrtFont, Brushes.Black, Md + 12 * SpcY, KY + 2)
                For K1 = 1 To 7
                    ' Grid columns 3 to 9 go to x = 46, 56, … 106: odd columns land in rating
                    ' cells, even columns in credit cells, and column 9 in the totals column.
                    e.Graphics.DrawString(Grid1.Item(K1 + 2, LFM_SU - 1).Value, PrtFont, Brushes.Black, Md + SpcY * (10 * K1 + 36), KY + 2)
                Next
                ' After the loop K1 is 8, so this draws Grid1 column 10 at x = 116, inside the
                ' remarks area.
                e.Graphics.DrawString(Grid1.Item(K1 + 2, LFM_SU - 1).Value, PrtFont, Brushes.Black, Md + SpcY * (10 * K1 + 36), KY + 2)
                ' Each subject advances one 4-unit row; the thin line below starts at 8 units so
                ' the group-name cell stays open.
                KY = KY + SpcY * 4

                e.Graphics.DrawLine(P(0), Md + 8 * SpcY, KY, Md + 224 * SpcY, KY)

            Next
            ' A heavy line closes each group under its last row.
            e.Graphics.DrawLine(P(2), Md, KY, Md + 224 * SpcY, KY)
        Next
        ' Four footer rows follow the subjects, and the grade verticals are extended down to KY +
        ' 16 so they cover the footer too.
        For j = 1 To 4
            e.Graphics.DrawLine(P(2), Md, KY + SpcY * 4 * j, Md + 224 * SpcY, KY + SpcY * 4 * j)
            e.Graphics.DrawLine(P(2), Md + SpcY * (20 * j + 22), Yk + SpcY * 36, Md + SpcY * (20 * j + 22), KY + 16 * SpcY)
            e.Graphics.DrawLine(P(0), Md + SpcY * (20 * j + 32), Yk + SpcY * 36, Md + SpcY * (20 * j + 32), KY + 16 * SpcY)
            ' Each footer row gets a diagonal through the rating cell of every grade, since the
            ' footer shows only credits.
            e.Graphics.DrawLine(P(0), Md + SpcY * 42, KY + SpcY * 4 * j, Md + SpcY * 52, KY + SpcY * 4 * (j - 1))
            e.Graphics.DrawLine(P(0), Md + SpcY * 62, KY + SpcY * 4 * j, Md + SpcY * 72, KY + SpcY * 4 * (j - 1))
            e.Graphics.DrawLine(P(0), Md + SpcY * 82, KY + SpcY * 4 * j, Md + SpcY * 92, KY + SpcY * 4 * (j - 1))
        Next
        e.Graphics.DrawLine(P(2), Md + SpcY * 112, Yk + SpcY * 36, Md + SpcY * 112, KY + 16 * SpcY)
        e.Graphics.DrawLine(P(2), Md + SpcY * 224, Yk + SpcY * 36, Md + SpcY * 224, KY + 16 * SpcY)
        e.Graphics.DrawLine(P(2), Md, Yk + SpcY * 36, Md, KY + 16 * SpcY)
        ' The divider at 8 units stops at KY, so the footer labels can use the full left column.
        e.Graphics.DrawLine(P(2), Md + 8 * SpcY, Yk + SpcY * 36, Md + 8 * SpcY, KY)
        e.Graphics.DrawString(ChrW(&H3000) & ChrW(&H3000) & "総合的な学習の時間", PrtFont, Brushes.Black, Md, KY + 2)
        e.Graphics.DrawString(ChrW(&H3000) & ChrW(&H3000) & ChrW(&H3000) & "小" & ChrW(&H3000) & ChrW(&H3000) & ChrW(&H3000) & ChrW(&H3000) & ChrW(&H3000) & "計", PrtFont, Brushes.Black, Md, KY + 4 * SpcY + 2)
        e.Graphics.DrawString(ChrW(&H3000) & ChrW(&H3000) & ChrW(&H3000) & "留" & ChrW(&H3000) & ChrW(&H3000) & ChrW(&H3000) & ChrW(&H3000) & ChrW(&H3000) & "学", PrtFont, Brushes.Black, Md, KY + 8 * SpcY + 2)
        e.Graphics.DrawString(ChrW(&H3000) & ChrW(&H3000) & ChrW(&H3000) & "合" & ChrW(&H3000) & ChrW(&H3000) & ChrW(&H3000) & ChrW(&H3000) & ChrW(&H3000) & "計", PrtFont, Brushes.Black, Md, KY + 12 * SpcY + 2)

        ' Footer row 1 prints Grid1 row KM_SU + 1 for each grade, and the sum of the three grades
        ' goes in the totals column; zeros are left blank.
        LFM_SU = 0
        For j = 1 To 3
            ' Column 2j + 2 gives 4, 6 and 8, the same credit columns the subject rows print at x
            ' = 56, 76 and 96.
            M = ikInt(Grid1.Item(2 * j + 2, KM_SU + 1).Value)
            If M > 0 Then
                LFM_SU = LFM_SU + M
                e.Graphics.DrawString(Str(M), PrtFont, Brushes.Black, Md + SpcY * (20 * j + 36), KY + 2)
            End If
        Next
        If LFM_SU > 0 Then
            e.Graphics.DrawString(Str(LFM_SU), PrtFont, Brushes.Black, Md + SpcY * 106, KY + 2)
        End If
        ' The subtotal for each grade adds rows KM_SU and KM_SU + 1: for example, 30 + 2, 31 + 2
        ' and 29 + 1 print 32, 33 and 30, with 95 in the totals column.
        LFM_SU = 0
        For j = 1 To 3
            M = ikInt(Grid1.Item(2 * j + 2, KM_SU + 1).Value)
            wk1 = ikInt(Grid1.Item(2 * j + 2, KM_SU).Value)
            If M + wk1 > 0 Then
                LFM_SU = LFM_SU + M + wk1
                e.Graphics.DrawString(Str(M + wk1), PrtFont, Brushes.Black, Md + SpcY * (20 * j + 35), KY + 4 * SpcY + 2)
            End If
        Next
        If LFM_SU > 0 Then
            e.Graphics.DrawString(Str(LFM_SU), PrtFont, Brushes.Black, Md + SpcY * 105, KY + 4 * SpcY + 2)
        End If
        ' Row 3 prints Grid1 row KM_SU + 2 by itself.
        LFM_SU = 0
        For j = 1 To 3
            M = ikInt(Grid1.Item(2 * j + 2, KM_SU + 2).Value)
            If M > 0 Then
                LFM_SU = LFM_SU + M
                e.Graphics.DrawString(Str(M), PrtFont, Brushes.Black, Md + SpcY * (20 * j + 35), KY + 8 * SpcY + 2)
            End If
        Next
        If LFM_SU > 0 Then
            e.Graphics.DrawString(Str(LFM_SU), PrtFont, Brushes.Black, Md + SpcY * 105, KY + 8 * SpcY + 2)
        End If
        ' The grand total adds all three footer source rows for each grade, then sums the grades.
        LFM_SU = 0
        For j = 1 To 3
            M = ikInt(Grid1.Item(2 * j + 2, KM_SU).Value)
            wk1 = ikInt(Grid1.Item(2 * j + 2, KM_SU + 1).Value)
            wk2 = ikInt(Grid1.Item(2 * j + 2, KM_SU + 2).Value)
            If M + wk1 + wk2 > 0 Then
                LFM_SU = LFM_SU + M + wk1 + wk2
                e.Graphics.DrawString(Str(M + wk1 + wk2), PrtFont, Brushes.Black, Md + SpcY * (20 * j + 35), KY + 12 * SpcY + 2)
            End If
        Next
        If LFM_SU > 0 Then
            e.Graphics.DrawString(Str(LFM_SU), PrtFont, Brushes.Black, Md + SpcY * 105, KY + 12 * SpcY + 2)
        End If
    End Sub

End Class
