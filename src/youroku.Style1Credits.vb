' Draws two alternative layouts of a table of earned credits per subject area and subject onto a
' print page, each as a PrintPageEventArgs handler: NO1_2A builds boxed columns with vertical
' labels, and NO1_2 draws a plain horizontal list. Both increment the shared PageCount and place
' everything relative to Leftmerge - lm and UpMerge - tm. Both read the same form state:
' KyoukaName and KamokuCount give the subject areas in order, ChousaKamoku gives their subjects,
' Grid1 column 9 holds per-subject credits, and Grid1 columns 4, 6 and 8 at rows KM_SU to KM_SU+2
' feed the footer totals. Kamoku_i walks ChousaKamoku from 1 while Grid1 rows start at 0, so a
' subject's credits sit at row Kamoku_i-1. In NO1_2A, check boxes on the form decide whether the
' name and the credit figures are printed.
Option Strict Off
Imports VB = Microsoft.VisualBasic
Partial Public Class youroku
    Inherits System.Windows.Forms.Form

    Private Sub NO1_2A(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' HyoujiColor is used only as a 4-unit offset for text positions and for the wrapping
        ' rectangle of long subject names.
        Dim HyoujiColor As Integer = 4
        Dim i, j, k, l, m As Integer
        Dim Page2_TateSpace, Page2_KamokuY As Single
        Dim RectX, RectY As Single
        Dim Temp1 As String

        PageCount = PageCount + 1

        ' Every coordinate below is relative to these two origins.
        Page2_TateSpace = (Leftmerge - lm)
        Page2_KamokuY = (UpMerge - tm)

        ' 項目とカウントのセルを描画 （6行すべて描画）
        PrtFont = New System.Drawing.Font("ＭＳ 明朝", 8, System.Drawing.FontStyle.Regular)

        ' 描画処理
        '生徒氏名
        e.Graphics.DrawRectangle(P(2), Page2_TateSpace + 508, Page2_KamokuY, 192, 36)
        ' Divides the 192-wide name box 60 units in: the label is centred at +30 in the left cell,
        ' and the student name goes in the right cell.
        e.Graphics.DrawLine(P(0), Page2_TateSpace + 508 + 60, Page2_KamokuY, Page2_TateSpace + 508 + 60, Page2_KamokuY + 36)
        RectX = Page2_TateSpace + 508 + 30
        RectY = Page2_KamokuY
        e.Graphics.DrawString("生徒氏名", PrtFont, Brushes.Black, RectX, RectY + 12, drawFormat)

        PrtFont = New System.Drawing.Font("ＭＳ 明朝", 10, System.Drawing.FontStyle.Regular)

        '各教科・科目等の修得単位数の記録
        RectX = Page2_TateSpace + 350
        RectY = Page2_KamokuY + 44
        e.Graphics.DrawString("各教科・科目等の修得単位数の記録", PrtFont, Brushes.Black, RectX, RectY, drawFormat)

        ' Top of the table frames; the header row is 30 high, so data rows start at +106.
        RectY = Page2_KamokuY + 76 '枠の開始位置

        '専門・指定科目（左側）
        PrtFont = New System.Drawing.Font("ＭＳ 明朝", 8, System.Drawing.FontStyle.Regular)

        ' Two identical left frames, 254 apart, each 192 wide and 32*30 = 960 high, giving one
        ' header row plus 31 data rows; the row placement below depends on 31 rows per column.
        ' Inner verticals at 28, 56 and 132 make four columns: group label, subject area, subject,
        ' credits.
        For k = 0 To 1
            '  基本枠
            e.Graphics.DrawRectangle(P(2), Page2_TateSpace + k * 254, Page2_KamokuY + 76, 192, 32 * 30)
            e.Graphics.DrawLine(P(0), Page2_TateSpace + 28 + k * 254, Page2_KamokuY + 76, Page2_TateSpace + 28 + k * 254, Page2_KamokuY + 76 + 32 * 30)

            e.Graphics.DrawLine(P(0), Page2_TateSpace + 56 + k * 254, Page2_KamokuY + 76, Page2_TateSpace + 56 + k * 254, Page2_KamokuY + 76 + 32 * 30)

            e.Graphics.DrawLine(P(0), Page2_TateSpace + 132 + k * 254, Page2_KamokuY + 76, Page2_TateSpace + 132 + k * 254, Page2_KamokuY + 76 + 32 * 30)

            ' Only the area column gets a header underline, because the 0–28 column holds one tall
            ' label for the whole group.
            e.Graphics.DrawLine(P(0), Page2_TateSpace + 28 + k * 254, RectY + 30, Page2_TateSpace + 56 + k * 254, RectY + 30)

            '  区分
            e.Graphics.DrawString(TateGaki("教科"), PrtFont, Brushes.Black, Page2_TateSpace + 28 + 14 + k * 254, RectY + HyoujiColor, drawFormat)

            '科目
            e.Graphics.DrawString("科　目", PrtFont, Brushes.Black, Page2_TateSpace + 56 + 38 + k * 254, RectY + 9, drawFormat)

            '修得単位数の計
            PrtFont = New System.Drawing.Font("ＭＳ 明朝", 7, System.Drawing.FontStyle.Regular)
            e.Graphics.DrawString("修得単位数" + vbCrLf + "の計", PrtFont, Brushes.Black, Page2_TateSpace + 132 + 30 + k * 254, RectY + HyoujiColor + 2, drawFormat)
            PrtFont = New System.Drawing.Font("ＭＳ 明朝", 8, System.Drawing.FontStyle.Regular)

            ' Row lines span only the subject and credit columns; the area columns get their lines
            ' per group at the end of each group.
            For m = 1 To 32
                e.Graphics.DrawLine(P(0), Page2_TateSpace + 56 + k * 254, RectY + 30 * m, Page2_TateSpace + 56 + 136 + k * 254, RectY + 30 * m)
            Next m

        Next k

        '一般科目（右側）
        e.Graphics.DrawRectangle(P(2), Page2_TateSpace + 508, Page2_KamokuY + 76, 192, 30 * 30)
        ' This frame is 30 rows high, but the 28 and 56 verticals stop at 28*30 = 840, so the two
        ' rows from 840 to 900 span those columns as merged label cells; only the 132 line runs
        ' the full height.
        e.Graphics.DrawLine(P(0), Page2_TateSpace + 28 + 508, Page2_KamokuY + 76, Page2_TateSpace + 28 + 508, Page2_KamokuY + 76 + 28 * 30)
        e.Graphics.DrawLine(P(0), Page2_TateSpace + 56 + 508, Page2_KamokuY + 76, Page2_TateSpace + 56 + 508, Page2_KamokuY + 76 + 28 * 30)
        e.Graphics.DrawLine(P(0), Page2_TateSpace + 132 + 508, Page2_KamokuY + 76, Page2_TateSpace + 132 + 508, Page2_KamokuY + 76 + 30 * 30)
        e.Graphics.DrawLine(P(0), Page2_TateSpace + 28 + 508, RectY + 30, Page2_TateSpace + 56 + 508, RectY + 30)
        ' 28 lines give a header plus 27 data rows in this third column before the footer rows.
        For m = 1 To 28
            e.Graphics.DrawLine(P(0), Page2_TateSpace + 56 + 508, RectY + 30 * m, Page2_TateSpace + 56 + 136 + 508, RectY + 30 * m)
        Next m

        e.Graphics.DrawString(TateGaki("教科"), PrtFont, Brushes.Black, Page2_TateSpace + 536 + 14, RectY + HyoujiColor, drawFormat)
        e.Graphics.DrawString("科　目", PrtFont, Brushes.Black, Page2_TateSpace + 564 + 38, RectY + 9, drawFormat)
        PrtFont = New System.Drawing.Font("ＭＳ 明朝", 7, System.Drawing.FontStyle.Regular)
        e.Graphics.DrawString("修得単位数" + vbCrLf + "の計", PrtFont, Brushes.Black, Page2_TateSpace + 640 + 30, RectY + HyoujiColor + 2, drawFormat)
        PrtFont = New System.Drawing.Font("ＭＳ 明朝", 8, System.Drawing.FontStyle.Regular)

        e.Graphics.DrawLine(P(0), Page2_TateSpace + 508, RectY + 840, Page2_TateSpace + 192 + 508, RectY + 840)
        e.Graphics.DrawLine(P(0), Page2_TateSpace + 508, RectY + 870, Page2_TateSpace + 192 + 508, RectY + 870)
        e.Graphics.DrawString("総合的な学習の時間", PrtFont, Brushes.Black, Page2_TateSpace + 508 + 66, RectY + 840 + 9, drawFormat)
        e.Graphics.DrawString("留学により認定した" + vbCrLf + "単位数", PrtFont, Brushes.Black, Page2_TateSpace + 508 + 66, RectY + 870 + HyoujiColor, drawFormat)

        '各学科に共通する各教科・科目
        Temp1 = "各　学　科　に　共　通　す　る　各　教　科　・　科　目"
        e.Graphics.DrawString(TateGaki(Temp1), PrtFont, Brushes.Black, Page2_TateSpace + 14, RectY + 300, drawFormat)

        ' The grand-total box sits 30 below the frame's bottom (930 against 900), as a separate
        ' box.
        e.Graphics.DrawRectangle(P(2), Page2_TateSpace + 508, RectY + 930, 192, 30)
        e.Graphics.DrawLine(P(0), Page2_TateSpace + 508 + 132, RectY + 930, Page2_TateSpace + 508 + 132, RectY + 960)

        e.Graphics.DrawString("修得単位数の合計", PrtFont, Brushes.Black, Page2_TateSpace + 508 + 66, RectY + 930 + 9, drawFormat)

        PrtFont = New System.Drawing.Font("ＭＳ 明朝", yFontSize(2), System.Drawing.FontStyle.Regular)

        ' 生徒氏名
        If CheckBox10.Checked Then
            ' Names over 10 characters wrap inside a 120x40 rectangle; shorter names are drawn on
            ' one line.
            If PrtSeitoName.Length > 10 Then ' 10文字超は２行に
                Dim rect As RectangleF = New RectangleF(Page2_TateSpace + 568 + 6, Page2_KamokuY + 8, 120, 40)
                e.Graphics.DrawString(PrtSeitoName, PrtFont, Brushes.Black, rect, drawFormat)
            Else
                e.Graphics.DrawString(PrtSeitoName, PrtFont, Brushes.Black, Page2_TateSpace + 568 + 66, Page2_KamokuY + 12, drawFormat)
            End If
        End If


        Dim Kamoku_i As Integer, KamokuX As Integer, KamokuY As Integer
        Dim MOJI_GYO As Integer
        Dim MaxMOJI_Retu As Integer
        Dim MoziCount As Integer

        RectY = Page2_KamokuY + 106
        ' m counts printed rows across all columns and is not reset between passes, so the second
        ' group continues where the first ended.
        m = 0
        Kamoku_i = 0
        ' Each pass prints only the records whose SenmonKyouka equals l: value 0 first, then 1.
        For l = 0 To 1	'専門指定と一般科目のループ（２回）
            For MoziCount = 1 To Ky_SU	'科目のループ

                If SenmonKyouka(MoziCount) = l Then '専門指定、一般が該当レコードであれば処理

                    ' Column is Int(m/31), row is m Mod 31; for example m = 33 lands in column 1
                    ' (x + 254 + 28) at row 2 (RectY + 60).
                    KamokuX = Page2_TateSpace + Int(m / 31) * 254 + 28
                    KamokuY = RectY + (m Mod 31) * 30
                    ' Rows left from this row to the frame bottom (Page2_KamokuY + 1036), times
                    ' two vertical characters per row; at KamokuY = Page2_KamokuY + 976 that gives
                    ' 60/30 = 2 rows, so 4 characters.
                    MOJI_GYO = Int((Page2_KamokuY + 1036 - KamokuY) / 30) * 2

                    '教科
                    Temp1 = KyoukaName(MoziCount)
                    If l = 1 Then Temp1 = Temp1.Replace("専門", "") '専門科目の場合、"専門"を削除
                    ' If the area name does not fit, the first MOJI_GYO characters go here and up
                    ' to 10 more go at the first data row of the next column.
                    If MOJI_GYO < Len(Temp1) Then
                        e.Graphics.DrawString(TateGaki(VB.Left(Temp1, MOJI_GYO)), PrtFont, Brushes.Black, KamokuX + 14, KamokuY + HyoujiColor, drawFormat)
                        e.Graphics.DrawString(TateGaki(Mid(Temp1, MOJI_GYO + 1, 10)), PrtFont, Brushes.Black, KamokuX + 14 + 254, Page2_KamokuY + 76 + 30 + HyoujiColor, drawFormat)
                    Else
                        e.Graphics.DrawString(TateGaki(Temp1), PrtFont, Brushes.Black, KamokuX + 14, KamokuY + HyoujiColor, drawFormat)
                    End If


                    '科目
                    For i = 1 To KamokuCount(MoziCount)
                        ' Each subject takes one row and advances m and Kamoku_i together.
                        KamokuX = Page2_TateSpace + Int(m / 31) * 254 + 56
                        KamokuY = RectY + (m Mod 31) * 30
                        m = m + 1
                        Kamoku_i = Kamoku_i + 1
                        Temp1 = ChousaKamoku(Kamoku_i)
                        MaxMOJI_Retu = Len(Temp1)
                        ' The current font is disposed before each case creates its own, and again
                        ' after drawing, before the standard size is restored.
                        PrtFont.Dispose()
                        ' Chosen by length: up to 5 characters at full size on one line; 6–7 one
                        ' point smaller; 8–10 as two lines (5, then the rest) at full size; longer
                        ' names two points smaller, wrapped in a 72x28 box whose LineLimit flag
                        ' shows only whole lines.
                        Select Case MaxMOJI_Retu

                            Case Is <= 5
                                PrtFont = New System.Drawing.Font("ＭＳ 明朝", yFontSize(2), System.Drawing.FontStyle.Regular)
                                e.Graphics.DrawString(ChousaKamoku(Kamoku_i), PrtFont, Brushes.Black, KamokuX + 38, KamokuY + 9, drawFormat)

                            Case 6, 7
                                PrtFont = New System.Drawing.Font("ＭＳ 明朝", yFontSize(2) - 1, System.Drawing.FontStyle.Regular)
                                e.Graphics.DrawString(ChousaKamoku(Kamoku_i), PrtFont, Brushes.Black, KamokuX + 38, KamokuY + 9, drawFormat)

                            Case 8, 9, 10
                                PrtFont = New System.Drawing.Font("ＭＳ 明朝", yFontSize(2), System.Drawing.FontStyle.Regular)
                                e.Graphics.DrawString(VB.Left(Temp1, 5) + vbCrLf + Mid(Temp1, 6, 10), PrtFont, Brushes.Black, KamokuX + 38, KamokuY + HyoujiColor, drawFormat)
                            Case Else
                                PrtFont = New System.Drawing.Font("ＭＳ 明朝", yFontSize(2) - 2, System.Drawing.FontStyle.Regular)
                                Dim flm As RectangleF = New RectangleF(KamokuX + HyoujiColor, KamokuY + HyoujiColor, 72, 28)
                                Dim fsf As StringFormat = New StringFormat(StringFormatFlags.LineLimit)
                                e.Graphics.DrawString(Temp1, PrtFont, Brushes.Black, flm, fsf)
                                fsf.Dispose()
                        End Select

                        PrtFont.Dispose()
                        PrtFont = New System.Drawing.Font("ＭＳ 明朝", yFontSize(2), System.Drawing.FontStyle.Regular)

                        ' 単位数非表示とならない場合
                        If CheckBox6.Checked = False Then
                            ' Grid1 rows are zero-based while Kamoku_i starts at 1.
                            e.Graphics.DrawString(Grid1.Item(9, Kamoku_i - 1).Value, PrtFont, Brushes.Black, KamokuX + 76 + 30, KamokuY + 9, drawFormat)
                        End If

                    Next i
                    ' Closes the subject-area cell with a line across the 28–56 column under the
                    ' group's last row; KamokuX still holds that column's 56 offset here.
                    e.Graphics.DrawLine(P(0), KamokuX - 28, KamokuY + 30, KamokuX, KamokuY + 30)
                Else
                    ' Records skipped in this pass still advance Kamoku_i by their subject count,
                    ' so ChousaKamoku and Grid1 stay aligned with KyoukaName order.
                    Kamoku_i = Kamoku_i + KamokuCount(MoziCount)
                End If
            Next MoziCount

            ' Resetting lets the next pass count through every subject again from the first.
            Kamoku_i = 0
            If l = 0 Then
                ' After the first group, a line across both area columns (0–56) marks where the
                ' second group's tall label begins.
                e.Graphics.DrawLine(P(0), KamokuX - 56, KamokuY + 30, KamokuX, KamokuY + 30)

                ' Same character budget as above, measured from the row below the last printed
                ' one.
                MOJI_GYO = Int((Page2_KamokuY + 1036 - KamokuY - 30) / 30) * 2
                Temp1 = "主として専門学科において開設される　各　教　科　・　科　目"

                If MOJI_GYO < Len(Temp1) Then
                    e.Graphics.DrawString(TateGaki(VB.Left(Temp1, MOJI_GYO)), PrtFont, Brushes.Black, KamokuX - 56 + 14, KamokuY + 30 + HyoujiColor, drawFormat)

                    ' The rest of the label continues in the next column from the frame top, up to
                    ' 46 more characters.
                    e.Graphics.DrawString(TateGaki(Mid(Temp1, MOJI_GYO + 1, 46)), PrtFont, Brushes.Black, KamokuX - 56 + 14 + 254, Page2_KamokuY + 76 + HyoujiColor, drawFormat)
                Else
                    e.Graphics.DrawString(TateGaki(Temp1), PrtFont, Brushes.Black, KamokuX - 56 + 14, KamokuY + 30 + HyoujiColor, drawFormat)
                End If
            End If

        Next l

        ' 修得単位数（総合的な学習の時間）
        m = 0
        ' Adds Grid1 columns 4, 6 and 8 (2*l+2) in row KM_SU+1, skipping non-positive values; for
        ' example 2, 0 and 3 print 5.
        For l = 1 To 3 '一般の３列
            i = ikInt(Grid1(2 * l + 2, KM_SU + 1).Value)
            If i > 0 Then
                m = m + i
            End If
        Next l

        ' Str puts a leading space on positive numbers; CheckBox6 hides the figure.
        If m > 0 And CheckBox6.Checked = False Then
            e.Graphics.DrawString(Str(m), PrtFont, Brushes.Black, Page2_TateSpace + 640 + 30, Page2_KamokuY + 76 + 840 + 9, drawFormat)
        End If


        ' 修得単位数（留学）
        m = 0
        For l = 1 To 3 '一般の３列
            i = ikInt(Grid1(2 * l + 2, KM_SU + 2).Value)
            If i > 0 Then
                m = m + i
            End If
        Next l
        ' A diagonal through the value cell is drawn only when no figure is printed (zero total,
        ' or CheckBox6 checked) and CheckBox5 is checked.
        If m > 0 And CheckBox6.Checked = False Then
            e.Graphics.DrawString(Str(m), PrtFont, Brushes.Black, Page2_TateSpace + 640 + 30, Page2_KamokuY + 76 + 870 + 9, drawFormat)

        ElseIf CheckBox5.Checked Then   ' 単位数非表示とする場合、留学の欄に斜線
            e.Graphics.DrawLine(P(0), Page2_TateSpace + 640, Page2_KamokuY + 76 + 870, Page2_TateSpace + 700, Page2_KamokuY + 76 + 900)

        End If


        ' 修得単位数（合計）
        m = 0
        ' The grand total adds rows KM_SU, KM_SU+1 and KM_SU+2 for each column, counting a column
        ' only when its three-row sum is positive.
        For l = 1 To 3 '一般の３列
            i = ikInt(Grid1.Item(2 * l + 2, KM_SU).Value)
            j = ikInt(Grid1(2 * l + 2, KM_SU + 1).Value)
            k = ikInt(Grid1(2 * l + 2, KM_SU + 2).Value)
            If i + j + k > 0 Then
                m = m + i + j + k
            End If
        Next l
        If m > 0 And CheckBox6.Checked = False Then
            e.Graphics.DrawString(Str(m), PrtFont, Brushes.Black, Page2_TateSpace + 640 + 30, Page2_KamokuY + 76 + 930 + 9, drawFormat)
        End If

    End Sub

    ''' <summary>
    ''' Lays out one row per subject, 4*Magn high, under a title and name box, then three footer
    ''' rows: integrated study, study abroad and total.
    ''' </summary>
    Private Sub NO1_2(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        Dim i, j, k, l As Integer
        Dim Page2_TateSpace, Page2_KamokuY As Single
        Dim RectY As Single



        Dim SL As Integer = 4
        ' Magn is 3 only for the title position; it becomes 4.2 below and serves as the table's
        ' unit.
        Dim Magn As Single = 3

        PageCount = PageCount + 1

        Page2_TateSpace = (Leftmerge - lm)
        Page2_KamokuY = (UpMerge - tm)

        'タイトル
        PrtFont = New System.Drawing.Font("ＭＳ 明朝", 16, System.Drawing.FontStyle.Regular)

        e.Graphics.DrawString("各教科・科目の修得単位数の記録", PrtFont, Brushes.Black, Page2_TateSpace + Magn * 30 + SL, Page2_KamokuY)
        ' The name box is 260 wide, with the label cell 92 wide.
        e.Graphics.DrawRectangle(P(0), Page2_TateSpace + 620, Page2_KamokuY, 260, 36)
        e.Graphics.DrawLine(P(0), Page2_TateSpace + 620 + 92, Page2_KamokuY, Page2_TateSpace + 620 + 92, Page2_KamokuY + 36)

        ' 描画処理

        PrtFont = New System.Drawing.Font("ＭＳ 明朝", 10, System.Drawing.FontStyle.Regular)

        ' 生徒氏名
        e.Graphics.DrawString("生 徒 氏 名", PrtFont, Brushes.Black, Page2_TateSpace + 620 + 46, Page2_KamokuY + 2 * Magn + SL, drawFormat)
        e.Graphics.DrawString(PrtSeitoName, PrtFont, Brushes.Black, Page2_TateSpace + 620 + 92 + 84, Page2_KamokuY + 2 * Magn + SL, drawFormat)

        ' 教科、科目
        Magn = 4.2
        ' The header row runs from 10*Magn to 14*Magn; each later row is 4*Magn = 16.8 high.
        RectY = Page2_KamokuY + 10 * Magn
        e.Graphics.DrawString("教科", PrtFont, Brushes.Black, Page2_TateSpace + SL, RectY + 2)
        e.Graphics.DrawString("科目", PrtFont, Brushes.Black, Page2_TateSpace + 20 * Magn + SL, RectY + 2)
        e.Graphics.DrawString(" 修得単位数の計", PrtFont, Brushes.Black, Page2_TateSpace + 50 * Magn + SL, RectY + 2)
        e.Graphics.DrawLine(P(2), Page2_TateSpace, Page2_KamokuY + Magn * 14, Page2_TateSpace + Magn * 80, Page2_KamokuY + 14 * Magn)

        '専門科目
        RectY = Page2_KamokuY + 14 * Magn
        Dim Kamoku_i As Integer

        Kamoku_i = 0
        For i = 1 To Ky_SU
            Temp1 = KyoukaName(i)
            ' Area names over 5 characters become two lines of 5; characters past the tenth are
            ' not shown.
            If Len(Temp1) > 5 Then
                If Len(Temp1) > 5 Then
                    Temp1 = VB.Left(Temp1, 5) + vbCrLf + Mid(Temp1, 6, 5)
                End If
            End If

            e.Graphics.DrawString(Temp1, PrtFont, Brushes.Black, Page2_TateSpace + SL, RectY + 2)

            For j = 1 To KamokuCount(i)
                Kamoku_i = Kamoku_i + 1
                e.Graphics.DrawString(ChousaKamoku(Kamoku_i), PrtFont, Brushes.Black, Page2_TateSpace + 20 * Magn + SL, RectY + 2)
                ' Pads the credit value to two characters so single digits line up; 3 prints as "
                ' 3".
                e.Graphics.DrawString(VB.Right("  " & CStr(Grid1(9, Kamoku_i - 1).Value), 2), PrtFont, Brushes.Black, Page2_TateSpace + Magn * 63, RectY + 2)

                RectY = RectY + Magn * 4
                e.Graphics.DrawLine(P(0), Page2_TateSpace + 20 * Magn, RectY, Page2_TateSpace + 80 * Magn, RectY)
            Next j

            e.Graphics.DrawLine(P(2), Page2_TateSpace, RectY, Page2_TateSpace + 80 * Magn, RectY)
        Next i

        e.Graphics.DrawLine(P(2), Page2_TateSpace + Magn * 20, Page2_KamokuY + Magn * 10, Page2_TateSpace + Magn * 20, RectY)
        ' This vertical runs 12*Magn further than the subject divider to cover the three footer
        ' rows.
        e.Graphics.DrawLine(P(2), Page2_TateSpace + Magn * 50, Page2_KamokuY + Magn * 10, Page2_TateSpace + Magn * 50, RectY + 12 * Magn)
        ' Height is (Kamoku_i + 4) rows of 4*Magn: the subject rows plus one header and three
        ' footer rows. For 10 subjects this is 14*16.8 = 235.2.
        e.Graphics.DrawRectangle(P(2), Page2_TateSpace, Page2_KamokuY + 10 * Magn, Magn * 80, Magn * (Kamoku_i + 4) * 4)


        ' 総合的な学習の時間
        e.Graphics.DrawString("　　総合的な学習の時間", PrtFont, Brushes.Black, Page2_TateSpace, RectY + 2)

        ' 留学
        e.Graphics.DrawString("　　　留　　　　　学", PrtFont, Brushes.Black, Page2_TateSpace, RectY + 4 * Magn + 2)

        ' 合計
        e.Graphics.DrawString("　　　合　　　　　計", PrtFont, Brushes.Black, Page2_TateSpace, RectY + 8 * Magn + 2)
        e.Graphics.DrawLine(P(2), Page2_TateSpace, RectY + 4 * Magn, Page2_TateSpace + Magn * 80, RectY + 4 * Magn)
        e.Graphics.DrawLine(P(2), Page2_TateSpace, RectY + 8 * Magn, Page2_TateSpace + Magn * 80, RectY + 8 * Magn)

        ' 修得単位数（総合的な学習の時間）
        Kamoku_i = 0
        For l = 1 To 3 '一般の３列
            i = ikInt(Grid1(2 * l + 2, KM_SU + 1).Value)
            If i > 0 Then
                Kamoku_i = Kamoku_i + i
            End If
        Next l

        If Kamoku_i > 0 Then
            ' Right-aligns to three characters: Str(5) is " 5", padded to "    5", and the
            ' rightmost three are "  5".
            e.Graphics.DrawString(VB.Right("   " & Str(Kamoku_i), 3), PrtFont, Brushes.Black, Page2_TateSpace + Magn * 62, RectY + 2)
        End If


        ' 修得単位数（留学）
        Kamoku_i = 0
        For l = 1 To 3 '一般の３列
            i = ikInt(Grid1(2 * l + 2, KM_SU + 2).Value)
            If i > 0 Then
                Kamoku_i = Kamoku_i + i
            End If
        Next l
        If Kamoku_i > 0 Then
            e.Graphics.DrawString(VB.Right("   " & Str(Kamoku_i), 3), PrtFont, Brushes.Black, Page2_TateSpace + Magn * 62, RectY + 4 * Magn + 2)
        Else
            ' A zero study-abroad total gets a diagonal across its credit cell; no check box
            ' affects this.
            e.Graphics.DrawLine(Pens.Black, Page2_TateSpace + 50 * Magn, RectY + 4 * Magn, Page2_TateSpace + 80 * Magn, RectY + 8 * Magn)

        End If

        ' 修得単位数（合計）
        Kamoku_i = 0
        For l = 1 To 3 '一般の３列
            i = ikInt(Grid1.Item(2 * l + 2, KM_SU).Value)
            j = ikInt(Grid1(2 * l + 2, KM_SU + 1).Value)
            k = ikInt(Grid1(2 * l + 2, KM_SU + 2).Value)
            If i + j + k > 0 Then
                Kamoku_i = Kamoku_i + i + j + k
            End If
        Next l
        ' No check box gates the totals in this layout.
        If Kamoku_i > 0 Then
            e.Graphics.DrawString(VB.Right("   " & Str(Kamoku_i), 3), PrtFont, Brushes.Black, Page2_TateSpace + Magn * 62, RectY + 8 * Magn + 2)
        End If

    End Sub

End Class
