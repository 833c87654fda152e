' Prints one page of a student record's back side on the youroku form: NO2_2A has the shape of a
' PrintPage handler and draws straight onto the page's Graphics. It first draws the fixed grid,
' section headings and grade labels, then fills the name, integrated-study, special-activity,
' comment and attendance blocks, each only when its checkbox on the form is ticked. Class-level
' state is shared with the rest of the form: PageCount is incremented, and PrtFont and Temp1 are
' overwritten many times. The pens P(0) and P(3), drawFormat and the data arrays are read from the
' class as they stand.
Partial Public Class youroku
    Inherits System.Windows.Forms.Form

#Region "入力画面再提示"
    ''' <summary>
    ''' Every position is an offset from LeftX/TopY, so moving the margins shifts the whole page.
    ''' Rows are laid out top to bottom as follows: name box (0–58), integrated study (78–260),
    ''' special activities (260–396), comments (396–896), attendance (896–1012).
    ''' </summary>
    Private Sub NO2_2A(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs)  '総合的な学習の時間　記録
        Dim i, j As Integer
        Dim LeftX, TopY, TempX, TempY As Single
        ' Drops text 4 units below a rule so it does not touch the line, and also trims the
        ' comment rectangles by the same amount.
        Dim 相対offset As Integer = 4
        ' Counts each call, so the page counter grows once per printed page.
        PageCount += 1
        LeftX = Leftmerge - lm      '上下左右のマージン（mm単位）
        TopY = UpMerge - tm
        PrtFont = New Font("ＭＳ 明朝", 9, FontStyle.Regular)

        Dim drawString As String    '以下、印刷処理
        ' LineLimit makes a bounded DrawString show only whole lines, so text that overflows its
        ' cell is cut at a line boundary.
        Dim sf As StringFormat = New StringFormat(StringFormatFlags.LineLimit)
        ' Name box is 176 wide and 58 high, with a rule 20 below its top that separates the
        ' heading row from the name row.
        e.Graphics.DrawRectangle(P(3), LeftX, TopY, 88 * 2, 29 * 2)        '外枠
        e.Graphics.DrawLine(P(0), LeftX, TopY + 20, LeftX + 88 * 2, TopY + 20)
        TempX = LeftX + 88
        TempY = TopY + 0
        e.Graphics.DrawString("生　徒　氏　名", PrtFont, Brushes.Black, TempX, TempY + 相対offset, drawFormat)

        ' The main frame runs from TopY+78 to TopY+1012 (78 + 934), which is the bottom edge of
        ' the third attendance row.
        e.Graphics.DrawRectangle(P(3), LeftX, TopY + 78, 350 * 2, 467 * 2)       '外枠

        ' P(3) marks the block borders at 260, 396 and 896, and P(0) marks inner rows. The
        ' 452/600/748/896 rules give three 148-high comment rows, one per grade. The 952/972/992
        ' rules give three 20-high attendance rows.
        TempY = TopY + 98
        e.Graphics.DrawLine(P(0), LeftX, TempY, LeftX + 350 * 2, TempY)
        TempY = TopY + 174
        e.Graphics.DrawLine(P(0), LeftX, TempY, LeftX + 350 * 2, TempY)
        TempY = TopY + 260
        e.Graphics.DrawLine(P(3), LeftX, TempY, LeftX + 350 * 2, TempY)
        TempY = TopY + 280
        e.Graphics.DrawLine(P(0), LeftX, TempY, LeftX + 350 * 2, TempY)
        TempY = TopY + 300
        e.Graphics.DrawLine(P(0), LeftX, TempY, LeftX + 350 * 2, TempY)
        TempY = TopY + 396
        e.Graphics.DrawLine(P(3), LeftX, TempY, LeftX + 350 * 2, TempY)
        TempY = TopY + 416
        e.Graphics.DrawLine(P(0), LeftX, TempY, LeftX + 350 * 2, TempY)
        TempY = TopY + 452
        e.Graphics.DrawLine(P(0), LeftX, TempY, LeftX + 350 * 2, TempY)
        TempY = TopY + 600
        e.Graphics.DrawLine(P(0), LeftX, TempY, LeftX + 350 * 2, TempY)
        TempY = TopY + 748
        e.Graphics.DrawLine(P(0), LeftX, TempY, LeftX + 350 * 2, TempY)
        TempY = TopY + 896
        e.Graphics.DrawLine(P(3), LeftX, TempY, LeftX + 350 * 2, TempY)
        TempY = TopY + 916
        e.Graphics.DrawLine(P(0), LeftX, TempY, LeftX + 350 * 2, TempY)
        TempY = TopY + 952
        e.Graphics.DrawLine(P(0), LeftX, TempY, LeftX + 350 * 2, TempY)
        TempY = TopY + 972
        e.Graphics.DrawLine(P(0), LeftX, TempY, LeftX + 350 * 2, TempY)
        TempY = TopY + 992
        e.Graphics.DrawLine(P(0), LeftX, TempY, LeftX + 350 * 2, TempY)
        ' The column at x=24 holds the vertical labels, first for learning activity and evaluation
        ' (98–260) and then for the per-grade comment rows (416–896).
        TempX = LeftX + 24
        TempY = TopY + 98
        e.Graphics.DrawLine(P(0), TempX, TempY, TempX, TempY + 162)
        ' Splits the special-activity block into three grade columns at 233 and 467, about one
        ' third of the 700 width each.
        TempX = LeftX + 233
        TempY = TopY + 280
        e.Graphics.DrawLine(P(0), TempX, TempY, TempX, TempY + 116)
        TempX = LeftX + 467
        TempY = TopY + 280
        e.Graphics.DrawLine(P(0), TempX, TempY, TempX, TempY + 116)
        TempX = LeftX + 24
        TempY = TopY + 416
        e.Graphics.DrawLine(P(0), TempX, TempY, TempX, TempY + 480)
        ' Attendance columns are 46 wide. With i=1..7 the rules fall at x=46…322, and x=322 is
        ' where the remarks column starts.
        For i = 1 To 7
            TempX = LeftX + 23 * 2 * i
            TempY = TopY + 916
            e.Graphics.DrawLine(P(0), TempX, TempY, TempX, TempY + 96)
        Next

        ' Diagonal across the top-left 46×36 header cell. 区分 is drawn above it and 学年 below it.
        TempX = LeftX
        TempY = TopY + 916
        e.Graphics.DrawLine(P(0), TempX, TempY, TempX + 46, TempY + 36)
        TempX = LeftX + 175 * 2
        TempY = TopY + 78
        e.Graphics.DrawString("総　合　的　な　学　習　の　時　間　の　記　録", PrtFont, Brushes.Black, TempX, TempY + 相対offset, drawFormat)

        TempX = LeftX + 12
        TempY = TopY + 98 + 8
        e.Graphics.DrawString("学", PrtFont, Brushes.Black, TempX, TempY, drawFormat)
        TempX = LeftX + 12
        TempY = TopY + 98 + 23
        e.Graphics.DrawString("習", PrtFont, Brushes.Black, TempX, TempY, drawFormat)
        TempX = LeftX + 12
        TempY = TopY + 98 + 38
        e.Graphics.DrawString("活", PrtFont, Brushes.Black, TempX, TempY, drawFormat)
        TempX = LeftX + 12
        TempY = TopY + 98 + 53
        e.Graphics.DrawString("動", PrtFont, Brushes.Black, TempX, TempY, drawFormat)
        TempX = LeftX + 12
        TempY = TopY + 174 + 16
        e.Graphics.DrawString("評", PrtFont, Brushes.Black, TempX, TempY, drawFormat)
        TempX = LeftX + 12
        TempY = TopY + 174 + 50
        e.Graphics.DrawString("価", PrtFont, Brushes.Black, TempX, TempY, drawFormat)

        TempX = LeftX + 175 * 2
        TempY = TopY + 260
        e.Graphics.DrawString("特　別　活　動　の　記　録", PrtFont, Brushes.Black, TempX, TempY + 相対offset, drawFormat)

        TempX = LeftX + 175 * 2
        TempY = TopY + 396
        e.Graphics.DrawString("総　合　所　見　及　び　指　導　上　参　考　と　な　る　諸　事　項", PrtFont, Brushes.Black, TempX, TempY + 相対offset, drawFormat)

        ' The three comment columns start at x=24, 284 and 544 (24 + 260·(i−1)). Their headings
        ' sit 12 to the right of each rule, and each loop pass also draws the rule to the left of
        ' its column.
        For i = 1 To 3
            TempX = LeftX + 130 * 2 * (i - 1) + 24 + 12
            TempY = TopY + 418
            Select Case i
                Case 1
                    Temp1 = "学習における特徴等" & vbCrLf & "行動の特徴、特技等"
                Case 2
                    Temp1 = "部活動、ボランティア活動等" & vbCrLf & "取得資格、検定等"
                Case 3
                    Temp1 = "その他"
            End Select
            e.Graphics.DrawString(Temp1, PrtFont, Brushes.Black, TempX, TempY + 相対offset)
            e.Graphics.DrawLine(P(0), TempX - 12, TopY + 416, TempX - 12, TopY + 896)
        Next

        TempX = LeftX + 175 * 2
        TempY = TopY + 896
        e.Graphics.DrawString("出　　　欠　　　の　　　記　　　録", PrtFont, Brushes.Black, TempX, TempY + 相対offset, drawFormat)

        ' GakuStr(i) supplies each grade's label. The same string is reused as the
        ' special-activity column heading, as a vertical label in the comment rows, and, by its
        ' second character, in the attendance rows.
        For i = 1 To 3      '学年１　２　３年
            Temp1 = GakuStr(i)   '学生の漢字
            ' Column centre for each grade. For example, i=2 gives 116 + 234 = 350, the middle of
            ' the 233–467 column.
            TempX = LeftX + 58 * 2 + (i - 1) * 234
            TempY = TopY + 280
            e.Graphics.DrawString(Temp1, PrtFont, Brushes.Black, TempX, TempY + 相対offset, drawFormat)

            TempX = LeftX + 12
            ' Writes the first four characters one below another, 16 apart, starting 44 into the
            ' grade's 148-high row. Example: grade 3 starts at 452 + 44 + 296 = 792.
            TempY = TopY + 452 + 44 + (i - 1) * 148
            For j = 1 To 4
                e.Graphics.DrawString(Mid(Temp1, j, 1), PrtFont, Brushes.Black, TempX, TempY + (j - 1) * 16, drawFormat)
            Next

            TempX = LeftX + 11 * 2
            ' Only the second character of the grade label is drawn in the narrow 46-wide first
            ' attendance column.
            TempY = TopY + 952 + (i - 1) * 20
            e.Graphics.DrawString(Mid(Temp1, 2, 1), PrtFont, Brushes.Black, TempX, TempY + 相対offset, drawFormat)
        Next

        ' 322 + 189 = 511, which places the 備考 heading inside the remarks column that spans
        ' 322–700.
        TempX = LeftX + 161 * 2 + 189
        TempY = TopY + 916 + 12
        e.Graphics.DrawString("備　　　考", PrtFont, Brushes.Black, TempX, TempY, drawFormat)
        ' The attendance headings shrink in steps (7, 5 and 4 point) so that two-line labels fit
        ' in the 46-wide header cells.
        PrtFont = New Font("ＭＳ 明朝", 7, FontStyle.Regular)
        TempX = LeftX + 23
        TempY = TopY + 916
        e.Graphics.DrawString("区分", PrtFont, Brushes.Black, TempX, TempY + 相対offset)
        TempX = LeftX + 4
        TempY = TopY + 916 + 18
        e.Graphics.DrawString("学年", PrtFont, Brushes.Black, TempX, TempY + 相対offset)

        TempX = LeftX + 23 * 2 + 23
        TempY = TopY + 916 + 12
        e.Graphics.DrawString("授業日数", PrtFont, Brushes.Black, TempX, TempY, drawFormat)
        TempX = LeftX + 115 * 2 + 23
        TempY = TopY + 916 + 12
        e.Graphics.DrawString("欠席日数", PrtFont, Brushes.Black, TempX, TempY, drawFormat)
        TempX = LeftX + 138 * 2 + 23
        TempY = TopY + 916 + 12
        e.Graphics.DrawString("出席日数", PrtFont, Brushes.Black, TempX, TempY, drawFormat)
        PrtFont = New Font("ＭＳ 明朝", 5, FontStyle.Regular)
        TempX = LeftX + 46 * 2 + 23
        TempY = TopY + 916 + 8
        e.Graphics.DrawString("出席停止・", PrtFont, Brushes.Black, TempX, TempY, drawFormat)
        TempX = LeftX + 46 * 2 + 23
        TempY = TopY + 916 + 24
        e.Graphics.DrawString("忌引等の日数", PrtFont, Brushes.Black, TempX, TempY, drawFormat)

        TempX = LeftX + 69 * 2 + 23
        TempY = TopY + 916 + 8
        e.Graphics.DrawString("留学中の", PrtFont, Brushes.Black, TempX, TempY, drawFormat)
        TempX = LeftX + 69 * 2 + 23
        TempY = TopY + 916 + 24
        e.Graphics.DrawString("授業日数", PrtFont, Brushes.Black, TempX, TempY, drawFormat)
        PrtFont = New Font("ＭＳ 明朝", 4, FontStyle.Regular)
        TempX = LeftX + 92 * 2 + 23
        TempY = TopY + 916 + 8
        e.Graphics.DrawString("出席しなければ", PrtFont, Brushes.Black, TempX, TempY, drawFormat)
        TempX = LeftX + 92 * 2 + 23
        TempY = TopY + 916 + 24
        e.Graphics.DrawString("ならない日数", PrtFont, Brushes.Black, TempX, TempY, drawFormat)

#Region "生徒の名前"
        If CheckName.Checked = True Then
            ' Names longer than 11 characters switch to 8 point and wrap inside a 140×40
            ' rectangle. Shorter names use 10 point on one line at the box centre x=88.
            If PrtSeitoName.Length > 11 Then
                PrtFont = New Font("ＭＳ 明朝", 8, FontStyle.Regular)
                Dim rect As New RectangleF(LeftX + 20, TopY + 20 + 8, 280 / 2, 80 / 2)
                e.Graphics.DrawString(PrtSeitoName, PrtFont, Brushes.Black, rect, drawFormat)
            Else
                PrtFont = New Font("ＭＳ 明朝", 10, FontStyle.Regular)                          '生徒名前
                e.Graphics.DrawString(PrtSeitoName, PrtFont, Brushes.Black, LeftX + 44 * 2, TopY + 20 + 12, drawFormat)
            End If
        End If
#End Region

        ' Content sizes are all derived from yFontSize(4): minus 2 for integrated study and
        ' attendance, ×0.8 for special activities, and unchanged for the comments.
        PrtFont = New Font("ＭＳ 明朝", yFontSize(4) - 2, FontStyle.Regular)
#Region "総合的な学習"
        If Checksogo.Checked = True Then
            Temp1 = Sogo.contents   '総合的な学習
            ' When no combined content is stored, the text is built from SogoTitle(i). Each
            ' non-empty grade gets its own line, prefixed with "(第" and the last three characters
            ' of its grade label. Grades with an empty title are skipped.
            If Temp1 = "" Or Temp1 = vbNullString Then
                For i = 1 To 3
                    If SogoTitle(i) <> "" Then Temp1 = Temp1 & "(第" & Strings.Right(GakuStr(i), 3) & ")" & SogoTitle(i) & vbCrLf
                Next
            End If
            TempX = LeftX + 24 + 12
            TempY = TopY + 98 + 4
            ' Cell is 664 wide and 76 (380/5) high, starting just right of the label column. With
            ' sf, lines that do not fit fully are dropped.
            Dim rect As New RectangleF(TempX, TempY, 664, 380 / 5)
            e.Graphics.DrawString(Temp1, PrtFont, Brushes.Black, rect, sf)

            TempY = TopY + 174 + 4
            ' The evaluation row uses the same fallback as the content row, taking its text from
            ' SogoHyouka(i) when hyouka is empty.
            Temp1 = Sogo.hyouka     '総合評価
            PrtFont = New Font("ＭＳ 明朝", yFontSize(4) - 2, FontStyle.Regular)
            If Temp1 = "" Or Temp1 = vbNullString Then
                For i = 1 To 3
                    If SogoHyouka(i) <> "" Then Temp1 = Temp1 & "(第" & Strings.Right(GakuStr(i), 3) & ")" & SogoHyouka(i) & vbCrLf
                Next
            End If
            Dim rect2 As New RectangleF(TempX, TempY, 664, 380 / 5)
            e.Graphics.DrawString(Temp1, PrtFont, Brushes.Black, rect2)
        End If
#End Region
        PrtFont = New Font("ＭＳ 明朝", CSng(yFontSize(4) * 0.8), FontStyle.Regular)
#Region "特別活動"
        If Checktoku.Checked = True Then
            For i = 1 To 3
                ' Each grade's text starts with the non-empty Yakuin entries for that grade, one
                ' per line, followed by the grade's Toku and toku2 text.
                drawString = ""
                For j = 1 To 3
                    If Yakuin(i, j) <> "" Then drawString = drawString & Yakuin(i, j) & vbCrLf
                Next
                Select Case i
                    Case 1
                        Temp1 = TextUp(dd1.Toku) & TextUp(dd1.toku2)
                    Case 2
                        Temp1 = TextUp(dd2.Toku) & TextUp(dd2.toku2)
                    Case 3
                        Temp1 = TextUp(dd3.Toku) & TextUp(dd3.toku2)
                End Select
                ' Columns are 234 apart and each is 230×92, placed 4 below the heading row at 300.
                ' Example: grade 3 starts at LeftX+474.
                Dim rect As New RectangleF(LeftX + 6 + (i - 1) * 234, TopY + 300 + 4, 230, 92)
                e.Graphics.DrawString(drawString & Temp1, PrtFont, Brushes.Black, rect, sf)
            Next
        End If
#End Region
        PrtFont = New Font("ＭＳ 明朝", yFontSize(4), FontStyle.Regular)
#Region "総合所見"
        If Checksidou.Checked = True Then
            ' NokoriH holds column widths. 250, 250 and 140 keep the third column inside the
            ' frame: 556 + 140 − 4 stays below 700.
            Dim NokoriH() As Integer = New Integer() {250, 250, 140}
            ' Indexed by grade 1–3, so element 0 is unused. It remembers each grade's first-column
            ' text so that the third column can react to it.
            Dim SogoSono() As String = New String() {"", "", "", ""}
            For gaku = 1 To 3
                For i = 1 To 3
                    Select Case i
                        Case 1
                            If gaku = 1 Then Temp1 = TextUp(dd1.study)
                            If gaku = 2 Then Temp1 = TextUp(dd2.study)
                            If gaku = 3 Then Temp1 = TextUp(dd3.study)
                            SogoSono(gaku) = Temp1
                        Case 2
                            If gaku = 1 Then Temp1 = TextUp(dd1.bukatus)
                            If gaku = 2 Then Temp1 = TextUp(dd2.bukatus)
                            If gaku = 3 Then Temp1 = TextUp(dd3.bukatus)
                        Case 3
                            If gaku = 1 Then Temp1 = TextUp(dd1.extra)
                            If gaku = 2 Then Temp1 = TextUp(dd2.extra)
                            If gaku = 3 Then Temp1 = TextUp(dd3.extra)
                            ' When a grade has text in the first column but nothing in the third,
                            ' the third column prints 特記事項なし instead of staying blank.
                            If Temp1 = "" And SogoSono(gaku) <> "" Then Temp1 = "特記事項なし"
                    End Select

                    ' Each cell is inset by the offset on the top and right and is 148 − 8 = 140
                    ' high. Example: grade 2, column 3 gives x=LeftX+556, y=TopY+604, width 136.
                    Dim rect As New RectangleF(LeftX + 24 + 12 + (i - 1) * 260, TopY + 452 + 148 * (gaku - 1) + 相対offset, NokoriH(i - 1) - 相対offset, 148 - 相対offset * 2)
                    e.Graphics.DrawString(Temp1, PrtFont, Brushes.Black, rect, sf)
                Next
            Next
        End If
#End Region

#Region "出欠の記録"
        PrtFont = New Font("ＭＳ 明朝", yFontSize(4) - 2, FontStyle.Regular)
        ' Each grade's attendance row is handled separately and only printed when that grade's
        ' Checkab box is ticked.
        For i = 1 To 3
            TempY = TopY + 952 + (i - 1) * 20
            Temp1 = TextUp(TextUp(dd4.Bikou_AB(i - 1)))
            ' Line breaks in the remark are replaced with spaces so it stays on the single 20-high
            ' row.
            drawString = Temp1.Replace(vbCrLf, " ")
            Select Case i
                Case 1
                    If Checkab1.Checked = True Then
                        For j = 0 To 5
                            ' Puts each of the six values midway between its column rules. For
                            ' example, j=0 gives x=69 (between 46 and 92), and j=5 gives x=299
                            ' (between 276 and 322).
                            TempX = LeftX + 23 + 23 * 2 * (j + 1)
                            e.Graphics.DrawString(AB(i, j), PrtFont, Brushes.Black, TempX, TempY + 相対offset, drawFormat)
                        Next
                        ' The remark starts 4 past the x=322 rule and is drawn unbounded on the
                        ' row's baseline offset.
                        e.Graphics.DrawString(drawString, PrtFont, Brushes.Black, LeftX + 161 * 2 + 相対offset, TempY + 相対offset)
                    End If
                Case 2
                    If Checkab2.Checked = True Then
                        For j = 0 To 5
                            TempX = LeftX + 23 + 23 * 2 * (j + 1)
                            e.Graphics.DrawString(AB(i, j), PrtFont, Brushes.Black, TempX, TempY + 相対offset, drawFormat)
                        Next
                        e.Graphics.DrawString(drawString, PrtFont, Brushes.Black, LeftX + 161 * 2 + 相対offset, TempY + 相対offset)
                    End If
                Case 3
                    If Checkab3.Checked = True Then
                        For j = 0 To 5
                            TempX = LeftX + 23 + 23 * 2 * (j + 1)
                            e.Graphics.DrawString(AB(i, j), PrtFont, Brushes.Black, TempX, TempY + 相対offset, drawFormat)
                        Next
                        e.Graphics.DrawString(drawString, PrtFont, Brushes.Black, LeftX + 161 * 2 + 相対offset, TempY + 相対offset)
                    End If
            End Select
        Next
#End Region
    End Sub
#End Region
End Class
