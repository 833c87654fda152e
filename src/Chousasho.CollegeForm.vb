' Prints the two A4 pages of a 調査書 for the student record Rec inside a frame 640 wide and 73.5 row
' units tall, where the row unit i is 14. A4Left draws the front page: personal data, the subject
' grades copied from Grid1, the subject averages, the 概評 and the counts per rank. A4Right draws
' the back page: attendance, special activities, guidance notes, integrated study, remarks and the
' certification block. Each reads its record parts with FileGet into shared fields, increments
' PageCount and places its origin at L and 60, less lm and tm. PrintDocument2_BeginPrint sets lm
' and tm before any page is drawn.
Imports System.Drawing.Printing
Partial Public Class Chousasho
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws the back page for record Rec with its left edge at L. When Rec is 0 or less nothing is
    ''' drawn and only the drawing objects are disposed. Every vertical position is a multiple of i
    ''' = 14 below y1. For example, cc = 6 * i is 84 units below the top of the frame, and the frame
    ''' ends at 73.5 * i = 1029.
    ''' </summary>
    Private Sub A4Right(L As Integer, sender As Object, e As PrintPageEventArgs)
        ' kd is the gap between a ruled line and the text written just below or beside it.
        Const kd As Integer = 7
        Dim i As Integer

        Dim k As Integer
        Dim s As String
        Dim s1 As String
        Dim fLarge As New Font("ＭＳ 明朝", 12, FontStyle.Regular)
        Dim f8 As New Font("ＭＳ 明朝", 10, FontStyle.Regular)
        Dim f As Font
        Dim yline As Integer
        Dim p1 As New Pen(Color.Black, 0.5)
        ' With LineLimit, DrawString into a rectangle lays out only whole lines, so text that is
        ' too long is cut at the last line that fits.
        Dim sf As New StringFormat(StringFormatFlags.LineLimit)
        Dim fz As Single
        Dim cc As Integer
        Dim mergeY As Single
        Dim x1 As Single
        Dim y1 As Single
        Dim x2 As Single
        Dim y2 As Single
        Dim w As Single
        Dim h As Single

        Dim r As RectangleF

        Dim x As Integer
        Dim y As Integer
        Dim vy As Single
        Dim tt As Integer
        Dim dPageW As Single

        ' fz is the small size used for the 備考 cells of the attendance table, whose text boxes are
        ' 48 by 52.
        fz = 6.2
        If Rec > 0 Then
            ' Each open file number holds one part of the student's data at the same record
            ' number. The parts are copied into shared fields that the drawing below reads: years
            ' 1 to 3 in dd1 to dd3, remarks in dd4 and integrated study in Sogo.
            FileGet(1, f1, Rec)
            FileGet(11, f11, Rec)
            FileGet(12, f12, Rec)
            FileGet(13, f13, Rec)
            FileGet(14, f14, Rec)
            FileGet(4, f4, Rec)

            SeitoData = f1
            dd1 = f11
            dd2 = f12
            dd3 = f13
            dd4 = f14
            Sogo = f4

            PageCount = PageCount + 1

            i = 14
            Leftmerge = L
            UpMerge = 60

            ' On a printer the lm and tm set in BeginPrint shift the frame back by the hard
            ' margins, so the printed page lines up with the preview.
            x1 = Leftmerge - lm
            y1 = UpMerge - tm

            x2 = Leftmerge - lm
            y2 = UpMerge - tm

            cc = 0
            dPageW = 640

            h = 73.5 * i

            ' The number and name are printed 14 units above the frame only when CheckBox1 and
            ' RadioButton2 are both checked.
            If CheckBox1.Checked And RadioButton2.Checked Then
                e.Graphics.DrawString(Bangou(Rec) & Namae(Rec), f8, Brushes.Black, x1, y2 - i)
            End If

            e.Graphics.DrawRectangle(p1, x1, y1 + cc, 640, h)
            For y = 1 To 4
                e.Graphics.DrawRectangle(p1, x2 + (y - 1) * 160, y1, 160, 2 * i)
                e.Graphics.DrawString("※", f8, Brushes.Black, x1 + (y - 1) * 160, y1 + kd)
            Next
#Region "出欠の記録"
            cc = 2 * i
            e.Graphics.DrawString("５．出欠の記録", f8, Brushes.Black, x1, y1 + cc + kd)

            ' The attendance table runs from 4i to 14i in rows of 2i, with a left half and a right
            ' half of 320 each.
            cc = 4 * i
            e.Graphics.DrawLine(p1, x1, y1 + cc, x1 + 320 * 2, y1 + cc)
            For y = 1 To 5
                ' The 12i line is drawn in the left half only, because in the right half the 備考
                ' cells run unbroken from 10i to 14i.
                If y = 4 Then
                    e.Graphics.DrawLine(p1, x1, y1 + cc + 2 * i * y, x1 + 320, y1 + cc + 2 * i * y)
                Else
                    e.Graphics.DrawLine(p1, x1, y1 + cc + 2 * i * y, x1 + 320 * 2, y1 + cc + 2 * i * y)
                End If
            Next

            For x = 1 To 2
                e.Graphics.DrawString(" 区分　　　　　　 " & Microsoft.VisualBasic.Right(gakuStr(1), 2), f8, Brushes.Black, x1 + (x - 1) * 320, y1 + cc + kd)
                For y = 1 To 3
                    ' Here x2 is an offset from x1. (28 + 13y) * 4 gives columns at 164, 216 and
                    ' 268 in each half, and each year's header character sits 26 to the right of
                    ' its column line.
                    x2 = (x - 1) * 320 + (28 + 13 * y) * 4
                    e.Graphics.DrawLine(p1, x1 + x2, y1 + cc, x1 + x2, y1 + cc + 10 * i)
                    e.Graphics.DrawString(Mid(gakuStr(y), 2, 1), f8, Brushes.Black, x1 + x2 + i + 12, y1 + cc + kd)
                Next
            Next
            e.Graphics.DrawLine(p1, x1 + 320, y1 + cc, x1 + 320, y1 + cc + 10 * i)

            ' AB(0, r) holds a row label and AB(y, r) the value for year y. The left half shows
            ' rows r = 0 to 3 at 6i to 12i, and the right half shows rows 4 and 5 at 6i and 8i.
            cc = 6 * i
            e.Graphics.DrawString(AB(0, 0), f8, Brushes.Black, x1 + kd, y1 + cc + kd)
            For y = 1 To 3
                ' x2 is 45, 58 and 71 for the three years, so x2 * 4 places the values at 180, 232
                ' and 284, each 16 right of its column line.
                x2 = 41 + 13 * (y - 1) + 4
                '1－－－－－－
                s = Microsoft.VisualBasic.Right("   " & AB(y, 0), 3)
                e.Graphics.DrawString(s, f8, Brushes.Black, x1 + x2 * 4, y1 + cc + kd)
            Next

            e.Graphics.DrawString(AB(0, 4), f8, Brushes.Black, x1 + 320 + kd, y1 + cc + kd)
            For y = 1 To 3
                x2 = 41 + 13 * (y - 1) + 4
                '1－－－－－－
                s = Microsoft.VisualBasic.Right("   " & AB(y, 4), 3)
                e.Graphics.DrawString(s, f8, Brushes.Black, x1 + 320 + x2 * 4, y1 + cc + kd)
            Next

            cc = 8 * i
            ' This label is drawn at 8.5, and the row 3 label further down at 8, before the size
            ' returns to 10 for the numbers.
            f8.Dispose()
            f8 = New Font("ＭＳ 明朝", 8.5, FontStyle.Regular)
            e.Graphics.DrawString(AB(0, 1), f8, Brushes.Black, x1 + kd - 2, y1 + cc + kd)
            f8.Dispose()
            f8 = New Font("ＭＳ 明朝", 10, FontStyle.Regular)
            For y = 1 To 3
                x2 = 41 + 13 * (y - 1) + 4
                '2－－－－－－
                s = Microsoft.VisualBasic.Right("   " & AB(y, 1), 3)
                e.Graphics.DrawString(s, f8, Brushes.Black, x1 + x2 * 4, y1 + cc + kd)
            Next

            e.Graphics.DrawString(AB(0, 5), f8, Brushes.Black, x1 + 320 + kd, y1 + cc + kd)
            For y = 1 To 3
                x2 = 41 + 13 * (y - 1) + 4
                '2－－－－－－
                s = Microsoft.VisualBasic.Right("   " & AB(y, 5), 3)
                e.Graphics.DrawString(s, f8, Brushes.Black, x1 + 320 + x2 * 4, y1 + cc + kd)
            Next

            cc = 10 * i
            e.Graphics.DrawString(AB(0, 2), f8, Brushes.Black, x1 + kd - 2, y1 + cc + kd)
            For y = 1 To 3
                x2 = 41 + 13 * (y - 1) + 4
                '3－－－－－－
                s = Microsoft.VisualBasic.Right("   " & AB(y, 2), 3)
                e.Graphics.DrawString(s, f8, Brushes.Black, x1 + x2 * 4, y1 + cc + kd)
            Next

            cc = 12 * i
            f8.Dispose()
            f8 = New Font("ＭＳ 明朝", 8, FontStyle.Regular)
            e.Graphics.DrawString(AB(0, 3), f8, Brushes.Black, x1 + kd - 2, y1 + cc + kd)
            f8.Dispose()
            f8 = New Font("ＭＳ 明朝", 10, FontStyle.Regular)
            For y = 1 To 3
                x2 = 41 + 13 * (y - 1) + 4
                '4－－－－－－
                s = Microsoft.VisualBasic.Right("   " & AB(y, 3), 3)
                e.Graphics.DrawString(s, f8, Brushes.Black, x1 + x2 * 4, y1 + cc + kd)
            Next
            '－－－－－－ Bikou   （出欠の記録欄）
            '－－－－－－ Bikou     ＡＢ
            cc = 11 * i
            ' This label sits in the first 164 of the right half and labels the 10i to 14i row
            ' that holds the per-year remarks.
            e.Graphics.DrawString("備　　　　　　　　考", f8, Brushes.Black, x1 + kd + 320, y1 + cc + kd)
            cc = 4 * i

            ' Each half's corner header cell (0 to 164, 4i to 6i) gets a diagonal line.
            e.Graphics.DrawLine(p1, x1, y1 + cc, x1 + 164, y1 + cc + 2 * i)
            e.Graphics.DrawLine(p1, x1 + 320, y1 + cc, x1 + 320 + 164, y1 + cc + 2 * i)
            cc = 10 * i
            ' This covers the year 1 and year 2 remark cells at 164 to 216 and 216 to 268 of the
            ' right half. An empty text, or CheckBox2 unchecked, strikes the cell with a diagonal;
            ' otherwise the text is printed at fz. The year 3 cell is handled near the end of the
            ' method. tempstr is a shared field.
            For y = 1 To 2
                tempstr = TextUp(dd4.Bikou_AB(y - 1))
                If tempstr = "" Or CheckBox2.Checked = False Then
                    e.Graphics.DrawLine(p1, x1 + 320 + (13 * y + 28) * 4, y1 + cc, x1 + 320 + (13 * y + 41) * 4, y1 + cc + 4 * i)

                Else
                    f8.Dispose()
                    f8 = New Font("ＭＳ 明朝", fz, FontStyle.Regular)
                    r = New RectangleF(x1 + 320 + (13 * y + 28) * 4 + 3, y1 + cc + 2, 48, 52)
                    e.Graphics.DrawString(tempstr, f8, Brushes.Black, r, sf)

                End If
            Next

            ' The size goes back to 10 because the loop may have left f8 at fz.
            f8.Dispose()
            f8 = New Font("ＭＳ 明朝", 10, FontStyle.Regular)
#End Region

#Region "６．特別活動の記録"
            ' Section 6 runs from 14i to 25i, with one 200-wide column per year starting at 40,
            ' 240 and 440.
            cc = 14 * i

            e.Graphics.DrawLine(p1, x1, y1 + cc - 1, x1 + 640, y1 + cc - 1)

            e.Graphics.DrawString("６．", f8, Brushes.Black, x1 + kd, y1 + cc + kd)
            For y = 1 To 3
                ' The year header goes at (50(y - 1) + 26) * 4 + kd, which is 111, 311 and 511.
                e.Graphics.DrawString(gakuStr(y), f8, Brushes.Black, x1 + (50 * (y - 1) + 26) * 4 + kd, y1 + cc + kd)
                x2 = (10 + (y - 1) * 50) * 4
                e.Graphics.DrawLine(p1, x1 + x2, y1 + cc, x1 + x2, y1 + cc + 11 * i)
            Next
            s = "特別活動の記録"
            ' The section title is written vertically, one character every 17 (i + 3), in the
            ' first 40-wide column.
            For y = 1 To 7
                e.Graphics.DrawString(Mid(s, y, 1), f8, Brushes.Black, x1 + kd + 3, y1 + cc + (i + 3) * y + kd)

            Next
            cc = 16 * i
            e.Graphics.DrawLine(p1, x1 + (1 * 40), y1 + cc, x1 + 640, y1 + cc)

            ' Section 7 runs from 25i to 45.5i. Its vertical lines at 40, 80, 300 and 520 are
            ' yline = 20.5i long and separate the label, the year, items (1)(2), items (3)(4) and
            ' item (5).
            cc = 25 * i
            yline = 20.5 * i
            e.Graphics.DrawLine(p1, x1, y1 + cc, x1 + dPageW, y1 + cc)

            e.Graphics.DrawLine(p1, x1 + 40, y1 + cc, x1 + 40, y1 + cc + yline)
            e.Graphics.DrawLine(p1, x1 + 80, y1 + cc, x1 + 80, y1 + cc + yline)
            e.Graphics.DrawLine(p1, x1 + 300, y1 + cc, x1 + 300, y1 + cc + yline)
            e.Graphics.DrawLine(p1, x1 + 520, y1 + cc, x1 + 520, y1 + cc + yline)

            e.Graphics.DrawString("(1)学習における特徴等", f8, Brushes.Black, x1 + 80 + kd, y1 + cc + 3)
            e.Graphics.DrawString("(3)部活動、ボランティア活動等", f8, Brushes.Black, x1 + 300 + kd, y1 + cc + 3)
            e.Graphics.DrawString("(5)その他", f8, Brushes.Black, x1 + 520 + kd, y1 + cc + kd + 3)

            e.Graphics.DrawString("(2)行動の特徴、特技等", f8, Brushes.Black, x1 + 80 + kd, y1 + cc + 3 + i)
            e.Graphics.DrawString("(4)取得資格、検定等", f8, Brushes.Black, x1 + 300 + kd, y1 + cc + 3 + i)

            cc = 27.5 * i
            e.Graphics.DrawLine(p1, x1 + 40, y1 + cc, x1 + dPageW, y1 + cc)
            For x = 1 To 3
                s = gakuStr(x)
                cc = ((x * 6) + 22.5) * i
                e.Graphics.DrawLine(p1, x1 + (1 * 40), y1 + cc + 6 * i - i, x1 + dPageW, y1 + cc + 6 * i - i)
                For y = 1 To 4
                    e.Graphics.DrawString(Mid(s, y, 1), f8, Brushes.Black, x1 + (40) + kd + 3, y1 + cc + (i * (y - 1)))
                Next
            Next
#End Region

#Region "７．指導上参考となる諸事項"
            cc = 27 * i
            e.Graphics.DrawString("７．", f8, Brushes.Black, x1 + kd, y1 + cc + kd)
            s = "指導上参考となる諸事項"
            For y = 1 To 11
                e.Graphics.DrawString(Mid(s, y, 1), f8, Brushes.Black, x1 + (40 * 0) + kd + 3, y1 + cc + (i + 3) * y + kd)
            Next
#End Region

#Region "８．総合的な学習の時間の内容・評価"
            ' Section 8 runs from 45.5i to 54.5i. Only the first 40 needs a line here, because the
            ' year loop above already ruled 45.5i from 40 to the right edge.
            cc = 45.5 * i
            e.Graphics.DrawLine(p1, x1, y1 + cc, x1 + 1 * 40, y1 + cc)
            e.Graphics.DrawString("８．", f8, Brushes.Black, x1 + (0) + kd, y1 + cc + kd)
            s = "総合的な学習の時間の内容・評価"
            f8.Dispose()
            f8 = New Font("ＭＳ 明朝", 7, FontStyle.Regular)
            ' The 15-character title is split into five lines of three: Mid(s, 3y - 2, 3) takes
            ' characters 1 to 3 for y = 1 and 13 to 15 for y = 5.
            For y = 1 To 5
                e.Graphics.DrawString(Mid(s, 3 * y - 2, 3), f8, Brushes.Black, x1 + (40 * 0) + 3, y1 + cc + i * y + kd)
            Next

            f8.Dispose()
            f8 = New Font("ＭＳ 明朝", 10, FontStyle.Regular)
            e.Graphics.DrawString("学", f8, Brushes.Black, x1 + (1 * 40) + 4 + kd, y1 + cc + 4)
            e.Graphics.DrawString("習", f8, Brushes.Black, x1 + (1 * 40) + 4 + kd, y1 + cc + 4 + i)
            e.Graphics.DrawString("活", f8, Brushes.Black, x1 + (1 * 40) + 4 + kd, y1 + cc + 4 + i * 2)
            e.Graphics.DrawString("動", f8, Brushes.Black, x1 + (1 * 40) + 4 + kd, y1 + cc + 4 + i * 3)

            yline = 9 * i
            e.Graphics.DrawLine(p1, x1 + 40, y1 + cc, x1 + 40, y1 + cc + yline)
            e.Graphics.DrawLine(p1, x1 + 80, y1 + cc, x1 + 80, y1 + cc + yline)

            ' The 50i line splits the 学習活動 part (45.5i to 50i) from the 評価 part (50i to 54.5i).
            cc = 50 * i
            e.Graphics.DrawLine(p1, x1 + 40, y1 + cc, x1 + dPageW, y1 + cc)

            cc = 50.5 * i
            e.Graphics.DrawString("評", f8, Brushes.Black, x1 + (1 * 40) + kd + 4, y1 + cc)
            e.Graphics.DrawString("価", f8, Brushes.Black, x1 + (1 * 40) + kd + 4, y1 + cc + 2 * i)

            ' Section 9 (備考) runs from 54.5i to 60i, and the certification block from 60i to the
            ' frame bottom at 73.5i.
            cc = 54.5 * i
            yline = 5.5 * i
            e.Graphics.DrawLine(p1, x1, y1 + cc, x1 + dPageW, y1 + cc)
            e.Graphics.DrawLine(p1, x1 + (1 * 40), y1 + cc, x1 + (1 * 40), y1 + cc + yline)

            e.Graphics.DrawString("９．", f8, Brushes.Black, x1 + kd, y1 + cc + kd)
            e.Graphics.DrawString("備", f8, Brushes.Black, x1 + kd + 3, y1 + cc + i + kd)
            e.Graphics.DrawString("考", f8, Brushes.Black, x1 + kd + 3, y1 + cc + 3 * i + kd)

            cc = 60 * i
            e.Graphics.DrawLine(p1, x1, y1 + cc, x1 + dPageW, y1 + cc)
            cc = 61 * i

            e.Graphics.DrawString("この調査書の記載事項に誤りがないことを証明する", f8, Brushes.Black, x1 + 32, y1 + cc)
            e.Graphics.DrawString(ToolBarText.Text, f8, Brushes.Black, x1 + 32 + 40, y1 + cc + 2 * i)

            e.Graphics.DrawString("学　校　名　　" & SchoolName, f8, Brushes.Black, x1 + 16, y1 + cc + 5 * i)
            cc = 68.5 * i
            e.Graphics.DrawString("所　在　地　　" & SchoolAdd, f8, Brushes.Black, x1 + 16, y1 + cc)
            s = ""
            ' The principal's name is printed only when CheckBox3 is checked; otherwise the label
            ' stands alone.
            If CheckBox3.Checked Then
                s = SchoolMaster
            End If
            cc = 71 * i
            e.Graphics.DrawString("校　長　名　　" & s, f8, Brushes.Black, x1 + 16, y1 + cc)
            e.Graphics.DrawString("記載責任者職氏名　" & ComboBox1.Text & " " & TextBox2.Text, f8, Brushes.Black, x1 + 320 + 20, y1 + cc)
            e.Graphics.DrawString("印", f8, Brushes.Black, x1 + 120 + 136, y1 + cc)
            e.Graphics.DrawString("印", f8, Brushes.Black, x1 + 320 + 292, y1 + cc)
#End Region

            ' This fills section 6 for each year: first the non-empty Yakuin entries one per row
            ' from 16i, then the Toku text in the space left below them.
            tt = 0
            cc = 16 * i
            For y = 1 To 3
                f8.Dispose()
                f8 = New Font("ＭＳ 明朝", 9, FontStyle.Regular)
                yline = 0
                x2 = 50 * (y - 1) + 10
                For x = 1 To 3
                    s = Yakuin(y, x)
                    If s <> "" Then
                        e.Graphics.DrawString(s, f8, Brushes.Black, x1 + x2 * 4, y1 + cc + yline * i + kd)
                        yline = yline + 1
                    End If
                Next

                Select Case y
                    Case 1
                        s1 = TextUp(dd1.Toku) & TextUp(dd1.toku2)
                    Case 2
                        s1 = TextUp(dd2.Toku) & TextUp(dd2.toku2)
                    Case 3
                        s1 = TextUp(dd3.Toku) & TextUp(dd3.toku2)
                End Select
                ' When CheckBox5 is checked, tt from GetLineCount(s1, 14) plus the Yakuin rows is
                ' compared with 9 to choose the 7.2 size.
                tt = GetLineCount(s1, 14)
                vy = 0
                If yline > 0 Then
                    vy = i / 2
                End If
                ' For example, with two Yakuin entries, yline is 2 and vy is 7. The box then
                ' starts 16i + 28 + 7 + 1 = 260 below y1, and its height is 128 - 32 - 7 + 7 = 96,
                ' with a width of 197.
                r = New RectangleF(x1 + x2 * 4 + kd, y1 + cc + yline * i + vy + 1, 204 - kd, (8 * 16) - yline * 16 - vy + kd)
                If CheckBox5.Checked And tt + yline > 9 Then
                    f8.Dispose()
                    f8 = New Font("ＭＳ 明朝", 7.2, FontStyle.Regular)
                End If
                e.Graphics.DrawString(s1, f8, Brushes.Black, r, sf)

            Next

            ' xx holds the text box widths in quarters: 54, 54 and 29 give 216, 216 and 116 for
            ' the columns at 80, 300 and 520. Index 0 is not used, since y starts at 1. lw insets
            ' each box by 4.
            Dim xx(3) As Integer
            Dim lw As Integer
            Dim s2 As Integer
            Dim ss As Integer

            xx(0) = 0
            xx(1) = 49 + 5
            xx(2) = 49 + 5
            xx(3) = 29
            lw = 4
            s1 = ""

            ' Year 1's texts start at 27.5i, in boxes 84 (6i) tall, one year row each.
            cc = 27.5 * i
            For y = 1 To 3
                f8.Dispose()
                f8 = New Font("ＭＳ 明朝", 7.8, FontStyle.Regular)
                Select Case y
                    Case 1
                        x2 = 80
                        s = TextUp(dd1.study)
                        tt = GetLineCount(s, 19)
                        s1 = s
                    Case 2
                        x2 = 300
                        s = TextUp(dd1.bukatus)
                        tt = GetLineCount(s, 19)
                    Case 3
                        x2 = 520
                        s = TextUp(dd1.extra)

                        ' "特記事項なし" fills item (5) only when it is empty while that year's item (1)
                        ' has text. s1 holds that year's item (1) and is cleared before each year.
                        If s = "" And s1 <> "" Then
                            s = "特記事項なし"
                        End If
                        tt = GetLineCount(s, 10)
                End Select
                ' With CheckBox5 checked, more than 7 lines from GetLineCount switches that box to
                ' 6.2. Columns 1 and 2 are counted at 19 and column 3 at 10.
                If CheckBox5.Checked And tt > 7 Then
                    f8.Dispose()
                    f8 = New Font("ＭＳ 明朝", 6.2, FontStyle.Regular)
                End If

                r = New RectangleF(x1 + x2 + lw, y1 + cc + lw, xx(y) * 4, 84)
                e.Graphics.DrawString(TextUp(s), f8, Brushes.Black, r, sf)
            Next

            s1 = ""
            cc = 33.5 * i
            For y = 1 To 3
                f8.Dispose()
                f8 = New Font("ＭＳ 明朝", 7.8, FontStyle.Regular)
                Select Case y
                    Case 1
                        x2 = 80
                        s = TextUp(dd2.study)
                        tt = GetLineCount(s, 19)
                        s1 = s

                    Case 2
                        x2 = 300
                        s = TextUp(dd2.bukatus)
                        tt = GetLineCount(s, 19)
                    Case 3
                        x2 = 520
                        s = TextUp(dd2.extra)

                        If s = "" And s1 <> "" Then
                            s = "特記事項なし"
                        End If
                        tt = GetLineCount(s, 10)
                End Select
                If CheckBox5.Checked And tt > 7 Then
                    f8.Dispose()
                    f8 = New Font("ＭＳ 明朝", 6.2, FontStyle.Regular)
                End If
                r = New RectangleF(x1 + x2 + lw, y1 + cc + lw, xx(y) * 4, 84)
                e.Graphics.DrawString(s, f8, Brushes.Black, r, sf)
            Next

            s1 = ""

            cc = 39.5 * i
            For y = 1 To 3
                f8.Dispose()
                f8 = New Font("ＭＳ 明朝", 7.8, FontStyle.Regular)
                Select Case y
                    Case 1
                        x2 = 80
                        s = TextUp(dd3.study)
                        tt = GetLineCount(s, 19)
                        s1 = s

                    Case 2
                        x2 = 300
                        s = TextUp(dd3.bukatus)
                        tt = GetLineCount(s, 19)
                    Case 3
                        x2 = 520
                        s = TextUp(dd3.extra)
                        If s = "" And s1 <> "" Then
                            s = "特記事項なし"
                        End If
                        tt = GetLineCount(s, 10)
                End Select
                If CheckBox5.Checked And tt > 7 Then
                    f8.Dispose()
                    f8 = New Font("ＭＳ 明朝", 6.2, FontStyle.Regular)
                End If
                r = New RectangleF(x1 + x2 + lw, y1 + cc + lw, xx(y) * 4, 84)

                e.Graphics.DrawString(s, f8, Brushes.Black, r, sf)
            Next

            ' ss adds up only those of the three SeitoData.total values that are between 1 and 49.
            ' It serves as a flag for whether section 8 has anything to show.
            ss = 0
            For y = 1 To 3
                s2 = SeitoData.total(y - 1)

                If s2 > 0 And s2 < 50 Then
                    ss = ss + s2
                End If
            Next

            f8.Dispose()
            f8 = New Font("ＭＳ 明朝", 7.2, FontStyle.Regular)
            cc = 45.5 * i

            ' When the combined content is blank, it is built from the non-empty per-year
            ' SogoTitle entries, each prefixed by "(第" and the last three characters of gakuStr(y)
            ' and ")".
            s = Trim(TextUp(Sogo.contents))
            If s = "" Then
                For y = 1 To 3
                    If SogoTitle(y) <> "" Then
                        s = s & "(第" & Microsoft.VisualBasic.Right(gakuStr(y), 3) & ")" & SogoTitle(y) & vbCrLf
                    End If
                Next
            End If

            s1 = Trim(TextUp(Sogo.hyouka))
            If s1 = "" Then
                For y = 1 To 3
                    If SogoHyouka(y) <> "" Then
                        ' Unlike the titles, each evaluation heading gets a line of its own, with
                        ' the text below it.
                        s1 = s1 & "(第" & Microsoft.VisualBasic.Right(gakuStr(y), 3) & ")" & vbCrLf & SogoHyouka(y) & vbCrLf
                    End If
                Next
            End If
            ' The text box is 552 wide and 64 tall, starting 4 right of the 80 column line.
            r = New RectangleF(x1 + 80 + 4, y1 + cc + 3, 692 - 140, 8 * 8)
            ' When content, evaluation and ss are all empty or zero, the cell is struck with a
            ' diagonal from (80, 45.5i) to (640, 45.5i + 63). The same test below strikes the 評価
            ' cell too, so the two cells are always both struck or both filled.
            If s = "" And s1 = "" And ss = 0 Then
                e.Graphics.DrawLine(p1, x1 + 80, y1 + cc, x1 + 80 + 690 - 130, y1 + cc + 64 - 1)
            Else
                e.Graphics.DrawString(s, f8, Brushes.Black, r, sf)

            End If


            cc = 50 * i

            r = New RectangleF(x1 + 80 + 2, y1 + cc + 2, 692 - 140, 8 * 8)
            If s = "" And s1 = "" And ss = 0 Then

                e.Graphics.DrawLine(p1, x1 + 80, y1 + cc, x1 + 80 + 690 - 130, y1 + cc + 64 - 1)
            Else
                e.Graphics.DrawString(s1, f8, Brushes.Black, r, sf)

            End If


            ' The year 3 remark cell (268 to 320 of the right half) and section 9 are filled
            ' differently depending on whether GradType is 卒業.
            s = TextUp(dd4.Bikou_AB(2))
            If TextUp(SeitoData.GradType) = "卒業" Then
                cc = 10 * i
                If s = "" Or CheckBox2.Checked = False Then
                    e.Graphics.DrawLine(p1, x1 + 320 + 268, y1 + cc, x1 + 320 + 268 + 52, y1 + cc + 4 * i)
                Else
                    f8.Dispose()
                    f8 = New Font("ＭＳ 明朝", fz, FontStyle.Regular)

                    r = New RectangleF(x1 + 320 + 268 + 3, y1 + cc + 2, 48, 52)
                    e.Graphics.DrawString(s, f8, Brushes.Black, r, sf)
                End If
                f8.Dispose()
                f8 = New Font("ＭＳ 明朝", 10, FontStyle.Regular)

                cc = 54.5 * i
                ' If BikouBun is empty, the third item of ComboBox2 is printed on one line;
                ' otherwise BikouBun is wrapped in a 580 by 76 box.
                If BikouBun = "" Then
                    e.Graphics.DrawString(ComboBox2.Items(2), f8, Brushes.Black, x1 + 10 * kd, y1 + cc + kd)
                Else

                    r = New RectangleF(x1 + 40 + kd, y1 + cc + kd, 580, 76)
                    e.Graphics.DrawString(BikouBun, f8, Brushes.Black, r, sf)
                End If
            Else
                cc = 10 * i

                ' Here the year 3 cell is never struck. It shows BikouMoji, placed after the
                ' Bikou_AB(2) text only when that text exists and CheckBox2 is checked.
                If s = "" Then
                    s = BikouMoji
                Else
                    If CheckBox2.Checked Then
                        s = s & vbCrLf & BikouMoji
                    Else
                        s = BikouMoji
                    End If
                End If

                f8.Dispose()
                f8 = New Font("ＭＳ 明朝", fz, FontStyle.Regular)

                r = New RectangleF(x1 + 320 + 268 + 3, y1 + cc + 2, 48, 52)
                e.Graphics.DrawString(s, f8, Brushes.Black, r, sf)

                f8.Dispose()
                f8 = New Font("ＭＳ 明朝", 10, FontStyle.Regular)
                cc = 54.5 * i

                s = TextBox1.Text
                If BikouBun = "" Then
                    e.Graphics.DrawString(s, f8, Brushes.Black, x1 + 10 * kd, y1 + cc + kd)
                Else
                    ' OptABindex 0 or 1 puts BikouBun on the line after TextBox1's text. 2 drops
                    ' TextBox1's text and leaves a blank first line. Any other value prints
                    ' TextBox1's text alone, inside the 580 by 72 box.
                    Select Case OptABindex
                        Case 0, 1
                            s = s & vbCrLf & BikouBun
                        Case 2
                            s = vbCrLf & BikouBun
                    End Select

                    r = New RectangleF(x1 + 40 + kd, y1 + cc + kd, 580, 72)
                    e.Graphics.DrawString(s, f8, Brushes.Black, r, sf)
                End If

            End If
        End If

        ' This cleanup also runs when Rec is 0 or less.
        f8.Dispose()
        fLarge.Dispose()
        p1.Dispose()
        sf.Dispose()
    End Sub

    ''' <summary>
    ''' Draws the front page for record Rec in A4Right's frame (left edge L, row unit i): the
    ''' student, １ the subjects of Grid1 (HyouteiDisp) with each year's 評定 and the credits, ２ the
    ''' 評定平均値 of KyoukaAve, ３ its 概評 (A 4.3-, B 3.5-, C 2.7-, D 1.9-, E below, as Card counts)
    ''' and ４ the counts of RANK.
    ''' </summary>
    Private Sub A4Left(L As Integer, sender As Object, e As PrintPageEventArgs)
        Const kd As Integer = 7
        Const i As Integer = 14
        Dim f8 As New Font("ＭＳ 明朝", 10, FontStyle.Regular)
        Dim f7 As New Font("ＭＳ 明朝", 8, FontStyle.Regular)
        Dim p1 As New Pen(Color.Black, 0.5)
        Dim g As Graphics = e.Graphics
        ' Columns 教科, 科目, 1年, 2年, 3年 and 計 of Grid1, at xs within each 320-wide half.
        Dim cs() As Integer = {1, 2, 3, 5, 7, 9}
        Dim xs() As Integer = {0, 48, 200, 230, 260, 290}
        Dim lb() As String = {"ふりがな", "性別", "氏名", "生年月日", "現住所", "", "学校名", "入学", "学科", "卒業"}
        Dim v() As String
        Dim s As String
        Dim k, n, x, y As Integer

        ' Nothing is drawn for a record number of 0 or less. Only record files 1 and 14 are read
        ' for this page.
        If Rec <= 0 Then Exit Sub
        FileGet(1, f1, Rec)
        FileGet(14, f14, Rec)
        SeitoData = f1
        dd4 = f14
        PageCount = PageCount + 1
        Leftmerge = L
        UpMerge = 60
        Dim x1 As Single = Leftmerge - lm
        Dim y1 As Single = UpMerge - tm

        ' This is the same frame as A4Right: 640 wide and 73.5 * 14 = 1029 tall.
        g.DrawRectangle(p1, x1, y1, 640, 73.5F * i)
        Using fT As New Font("ＭＳ 明朝", 12, FontStyle.Regular)
            g.DrawString("調　　　査　　　書", fT, Brushes.Black, x1 + 250, y1 + kd)
        End Using

        s = TextUp(dd4.gakka)
        If s = "" Then s = SchoolGakka
        ' v lines up with lb by index. Index 5 has an empty label, so the right half of the 6i row
        ' gets no box and no value.
        v = {TextUp(SeitoData.kana), GetSex(SeitoData.sex, 1), TextUp(SeitoData.Seito), NengouTrs(dd4.Birth, 1) & "生",
             TextUp(SeitoData.Address) & TextUp(SeitoData.Address2), "", SchoolName, TextUp(SeitoData.IntoDate) & TextUp(SeitoData.Into),
             SchoolKatei & "　" & s, TextUp(SeitoData.GradDate) & TextUp(SeitoData.GradType)}
        ' When kitei is not 999 and SchoolKobe has text, SchoolKobe is placed in front of the
        ' address.
        If (SeitoData.kitei <> 999) And Trim(SchoolKobe) <> "" Then v(4) = SchoolKobe & v(4)
        ' Rows of 2*i from 2*i, a label and its value in each half (the right half from 400).
        For k = 0 To 9
            ' For example, k = 7 (入学) gives x = 400 and y = 8i. The label goes in a 56-wide box
            ' and the value starts at 400 + 56 + kd.
            x = (k Mod 2) * 400
            y = (k \ 2 + 1) * 2 * i
            g.DrawLine(p1, x1, y1 + y, x1 + 640, y1 + y)
            If lb(k) <> "" Then
                g.DrawLine(p1, x1 + x, y1 + y, x1 + x, y1 + y + 2 * i)
                g.DrawLine(p1, x1 + x + 56, y1 + y, x1 + x + 56, y1 + y + 2 * i)
                g.DrawString(lb(k), f7, Brushes.Black, x1 + x + 4, y1 + y + kd)
                g.DrawString(v(k), f8, Brushes.Black, x1 + x + 56 + kd, y1 + y + kd)
            End If
        Next

#Region "１．各教科・科目等の学習の記録"
        y = 12 * i
        g.DrawLine(p1, x1, y1 + y, x1 + 640, y1 + y)
        g.DrawString("１．各教科・科目等の学習の記録", f8, Brushes.Black, x1 + kd, y1 + y + kd)
        ' Header row at 14*i, then 39 rows of i a half down to 54*i.
        For y = 14 To 54
            g.DrawLine(p1, x1, y1 + y * i, x1 + 640, y1 + y * i)
        Next
        For x = 0 To 320 Step 320
            For k = 0 To 5
                g.DrawLine(p1, x1 + x + xs(k), y1 + 14 * i, x1 + x + xs(k), y1 + 54 * i)
                g.DrawString(Grid1.Columns(cs(k)).HeaderText, f7, Brushes.Black, x1 + x + xs(k) + 3, y1 + 14 * i + 1)
            Next
        Next
        ' The subjects HyouteiDisp copied, then its rows of credits (総合, 留学, 合計).
        For n = 0 To Grid1.Rows.Count - 1
            ' Rows 0 to 38 fill the left half from 15i and rows 39 to 77 the right half. For
            ' example, n = 40 gives x = 320 and y = 16i.
            x = (n \ 39) * 320
            y = (15 + n Mod 39) * i
            For k = 0 To 5
                g.DrawString(CStr(Grid1(cs(k), n).Value), f7, Brushes.Black, x1 + x + xs(k) + 3, y1 + y + 1)
            Next
        Next
#End Region

#Region "２．各教科の学習成績の状況"
        y = 54 * i
        g.DrawString("２．各教科の学習成績の状況（評定平均値）", f8, Brushes.Black, x1 + kd, y1 + y + kd)
        ' The averages grid has four bands of 2i between 56i and 64i, and nine vertical lines that
        ' cut it into ten columns of 64.
        For y = 56 To 64 Step 2
            g.DrawLine(p1, x1, y1 + y * i, x1 + 640, y1 + y * i)
        Next
        For x = 64 To 576 Step 64
            g.DrawLine(p1, x1 + x, y1 + 56 * i, x1 + x, y1 + 64 * i)
        Next
        ' Each 教科 with an average: its name over its value, ten to a row.
        n = 0
        ' Only subjects with an average above 0 take a slot, so n counts placed subjects, not k.
        ' For example, the 12th placed subject (n = 11) lands at x = 64 with its name at 60i.
        For k = 1 To Ky_SU
            If KyoukaAve(k) > 0 Then
                x = (n Mod 10) * 64
                y = (56 + (n \ 10) * 4) * i
                g.DrawString(KyoukaName(k), f7, Brushes.Black, x1 + x + 4, y1 + y + kd)
                g.DrawString(Format(KyoukaAve(k), "0.0"), f8, Brushes.Black, x1 + x + 20, y1 + y + 2 * i + kd)
                n += 1
            End If
        Next
#End Region

#Region "３．学習成績概評　４．成績段階別人数"
        y = 64 * i
        ' KyoukaAve(0) is scaled by 10 and rounded by CInt, which rounds halves to even. So 4.25
        ' gives 42 and Ｂ, while 4.26 gives 43 and Ａ. An average of 0 or less leaves the grade
        ' blank.
        Select Case CInt(KyoukaAve(0) * 10)
            Case Is >= 43 : s = "Ａ"
            Case Is >= 35 : s = "Ｂ"
            Case Is >= 27 : s = "Ｃ"
            Case Is >= 19 : s = "Ｄ"
            Case Is > 0 : s = "Ｅ"
            Case Else : s = ""
        End Select
        g.DrawString("３．学習成績概評", f8, Brushes.Black, x1 + kd, y1 + y + kd + i)
        Using fA As New Font("ＭＳ 明朝", 20, FontStyle.Regular)
            g.DrawString(s, fA, Brushes.Black, x1 + 200, y1 + y + kd)
        End Using
        g.DrawString("全体の評定平均値　" & Format(KyoukaAve(0), "0.0"), f8, Brushes.Black, x1 + 320, y1 + y + kd + i)
        y = 68 * i
        g.DrawLine(p1, x1, y1 + y, x1 + 640, y1 + y)
        g.DrawString("４．成績段階別人数", f8, Brushes.Black, x1 + kd, y1 + y + kd + i)
        For k = 1 To 6
            ' k = 1 to 6 pairs each letter of ＡＢＣＤＥ計 with RANK(k), spaced 70 apart from x 200.
            g.DrawString(Mid("ＡＢＣＤＥ計", k, 1) & "　" & RANK(k) & "人", f8, Brushes.Black, x1 + 130 + k * 70, y1 + y + kd + i)
        Next
#End Region
        f8.Dispose() : f7.Dispose() : p1.Dispose()
    End Sub

    ''' <summary>
    ''' When output goes to a real printer, the page Graphics starts at the printable area, so lm
    ''' and tm record the hard margins that A4Left and A4Right subtract. For preview the origin is
    ''' the page corner, so both are 0.
    ''' </summary>
    Private Sub PrintDocument2_BeginPrint(sender As Object, e As Printing.PrintEventArgs) Handles PrintDocument2.BeginPrint

        If e.PrintAction = PrintAction.PrintToPrinter Then
            lm = PrintDocument2.DefaultPageSettings.HardMarginX
            tm = PrintDocument2.DefaultPageSettings.HardMarginY
        Else
            lm = 0
            tm = 0

        End If


    End Sub

End Class 'Chousasho
