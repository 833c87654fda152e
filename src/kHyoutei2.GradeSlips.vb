' Prints one class's grade slip for a chosen subject and runs the screens that pick subjects and
' write combined results. Clicking cells in kGrid fills three list boxes in step and marks DCK, so
' a cell is taken only once. Button4 turns those lists into the 1-based subject arrays and
' ComboBox5. Button7 and PrintDocument4_PrintPage then read those arrays and the print settings to
' preview the slip. OpWrite merges the checked subjects' values for each student into the flagged
' subject. All of these share the form's fields (K_su, KKC, pDat, iniData, the margins), so
' Button4 must run before printing or writing.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Printing

Partial Public Class kHyoutei2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws the whole slip on one page: a header with stamp boxes, one row per enrolled student, a
    ''' 54-row ruled grid, then grade and class averages. Text comes first and the grid lines are
    ''' drawn over it afterwards.
    ''' </summary>
    Private Sub PrintDocument4_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument4.PrintPage
        Dim Kn, i, sType, Mcd, KSet, KmkSet, PrtNo, z As Integer
        Dim LNO, Lc, sHei As Integer
        Dim BoxH, GAY As Single
        Dim KIX, KIY, kax As Single
        Dim xMerge, yMerge As Single
        Dim kStr2 As String
        ' Hairline pen, 1/200*100 = 0.5 wide, for inner rules; bpen (2 wide) draws borders and
        ' every fifth row.
        Dim ipen As New Pen(Color.Black, 1 / 200 * 100)
        Dim bpen As New Pen(Color.Black, 2)
        ' Padding added to the font height to get the row heights below.
        sHei = 4
        ' Index 1..3 is the term column. Column 1 sums the printed grades, column 2 sums the TrsH
        ' values; KSU counts the entries added to each sum.
        Dim AC(3, 2), KSU(3, 2) As Integer               ' 科目別 総点、受験者数
        ' The class index also serves as the hundreds digit of the student number (Kn = KSet*100 +
        ' seat).
        KSet = ComboBox3.SelectedIndex + 1              ' 出力クラスセット
        ' 1-based, to match the subject arrays that Button4 fills from index 1.
        KmkSet = ComboBox5.SelectedIndex + 1

        ' Table width in steps of 4: 125*4 = 500, or 700 when iniData(2)="1" adds the notes column
        ' at x+504.
        xMerge = 125
        If iniData(2) = "1" Then xMerge = 175
        PageCount += 1
        kax = Leftmerge - lm
        yMerge = UpMerge - tm
        KIX = Leftmerge - lm
        KIY = UpMerge - tm
        ' Body row height and header line spacing; e.g. a font height of 16 gives BoxH 20 and GAY
        ' 24.
        BoxH = PrtFont.GetHeight(e.Graphics) + sHei
        GAY = PrtFont.GetHeight(e.Graphics) + (sHei * 2)
        kStr2 = ComboBox5.Text
        If CheckBox1.Checked = True Then kStr2 = KprtName(KKC(KmkSet))
        TitleStr = Nendo & " [" & ComboBox4.Text & "] " & "成績伝票" & ChrW(12288) & Gakunen & "年" & Classname(KSet) & "組"
        ' Rough centring that treats each character as a square of the title font's height; e.g.
        ' width 700, 20 chars, height 20 gives 350 - 200 = 150 past the left edge.
        KIX = (Leftmerge - lm) + (e.MarginBounds.Width / 2) - (Len(TitleStr) * TitleFont.GetHeight(e.Graphics) / 2)
        PrinterPage(e.Graphics)
        e.Graphics.DrawString(TitleStr, TitleFont, Brushes.Black, KIX, KIY)
        PrtFont = New Font(PrtFont.FontFamily.Name, 10, FontStyle.Regular)
        KIX = kax + 600
        ' Stamp box 80 wide and four header lines tall, with a rule under the first line for its
        ' label.
        e.Graphics.DrawRectangle(bpen, KIX, KIY, 80, GAY * 4)
        e.Graphics.DrawLine(bpen, kax + 600, KIY + GAY, kax + 680, KIY + GAY)
        e.Graphics.DrawString("担当者印", PrtFont, Brushes.Black, KIX + sHei + 4, KIY + 4)
        ' iniData(0)="1" adds a second stamp box directly to the left, at +520.
        If iniData(0) = "1" Then
            KIX = kax + 520
            e.Graphics.DrawRectangle(bpen, KIX, KIY, 80, GAY * 4)
            e.Graphics.DrawLine(bpen, kax + 520, KIY + GAY, kax + 600, KIY + GAY)
            e.Graphics.DrawString("教科主任印", PrtFont, Brushes.Black, KIX + 4, KIY + 4)
        End If

        ' The subject lines start two header lines down, so they sit beside the stamp boxes.
        KIX = kax : KIY = KIY + (GAY * 2)
        e.Graphics.DrawString("科目名", PrtFont, Brushes.Black, KIX, KIY)
        KIX = kax + 100
        e.Graphics.DrawString(kStr2, PrtFont, Brushes.Black, KIX, KIY)
        KIX = kax : KIY = KIY + GAY
        e.Graphics.DrawString("単位数", PrtFont, Brushes.Black, KIX, KIY)
        KIX = kax + 100
        e.Graphics.DrawString(Tani(KKC(KmkSet)) & "単位", PrtFont, Brushes.Black, KIX, KIY)
        KIX = kax : KIY = KIY + GAY
        e.Graphics.DrawString("担当者名", PrtFont, Brushes.Black, KIX, KIY)
        ' Blank rule 160 wide, where the teacher's name is handwritten.
        e.Graphics.DrawLine(ipen, kax + 100, KIY + GAY - sHei, kax + 260, KIY + GAY - sHei)

        KIY = KIY + (GAY)
        e.Graphics.DrawString("※欠時数は、" & CmbSUM.Text & "です", PrtFont, Brushes.Black, kax, KIY + GAY / 2 - sHei)

        KIY = KIY + (GAY)
        ' 3 - GakkiType term columns, e.g. 3 when GakkiType is 0. Each is 30 steps of 4 wide from
        ' 5+30z (z=1 starts at x+140), with subcolumns at +10 (converted value), +18 and +24.
        For z = 1 To (3 - GakkiType)
            KIX = kax + ((5 + (30 * z)) * 4)
            e.Graphics.DrawString(GakkiStr(z), PrtFont, Brushes.Black, kax + (15 + (30 * z)) * 4, KIY + 2)

            ' The score header shows 100 when grades are rescaled to 100, otherwise the top grade
            ' RankMax.
            Select Case Rank100
                Case Is > 0
                    e.Graphics.DrawString("100", PrtFont, Brushes.Black, KIX + 10 + sHei, KIY + 2 + BoxH)

                Case Is = 0
                    e.Graphics.DrawString(RankMax, PrtFont, Brushes.Black, KIX + 10 + sHei, KIY + 2 + BoxH)

            End Select
            KIX = kax + ((5 + (30 * z) + 10) * 4)
            e.Graphics.DrawString("５", PrtFont, Brushes.Black, KIX + (2 * 4), KIY + 2 + BoxH)

            ' iniData(1)="1" splits the absence column into 欠 and 遅. Otherwise one 欠席 heading is
            ' printed 2 steps further right.
            Select Case iniData(1)
                Case "1"
                    KIX = kax + ((5 + (30 * z) + 10 + 8) * 4)
                    e.Graphics.DrawString("欠", PrtFont, Brushes.Black, KIX, KIY + 2 + BoxH)
                    KIX = kax + ((5 + (30 * z) + 10 + 8 + 6) * 4)
                    e.Graphics.DrawString("遅", PrtFont, Brushes.Black, KIX, KIY + 2 + BoxH)

                Case Else
                    KIX = kax + ((5 + (30 * z) + 10 + 8 + 2) * 4)
                    e.Graphics.DrawString("欠席", PrtFont, Brushes.Black, KIX, KIY + 2 + BoxH)
            End Select

        Next

        KIX = kax
        ' Headings sit halfway down the two-row header band.
        e.Graphics.DrawString("NO", PrtFont, Brushes.Black, KIX + 2, KIY + 2 + CInt(BoxH / 2))
        e.Graphics.DrawString("生徒氏名", PrtFont, Brushes.Black, KIX + 28, KIY + 2 + CInt(BoxH / 2))
        If iniData(2) = "1" Then
            e.Graphics.DrawString("特記事項", PrtFont, Brushes.Black, KIX + 504, KIY + 2 + CInt(BoxH / 2))
        End If
        PrtFont = New Font(PrtFont.FontFamily.Name, 10, FontStyle.Regular)
        ' The first student row starts two rows below the header band.
        KIY += (BoxH * 2)
        Dim n, cnt As Integer
        n = 0                      ' ［行］カウンタ
        cnt = 0

        ' Scans seats 1..99 of the class; e.g. class 3, seat 7 gives Kn 307.
        For i = 1 To 99
            Kn = KSet * 100 + i

            ' Only numbers that RecConv resolves to a record (> 0) get a row. n advances only
            ' then, so rows are packed with no gaps.
            sType = RecConv(Kn, Gakunen - 1)            ' 番号をセット
            If sType > 0 Then

                ' Seat number right-aligned in two characters: 307 gives " 7".
                e.Graphics.DrawString(VB.Right("  " & CStr(Kn Mod 100), 2), PrtFont, Brushes.Black, KIX + 2, KIY + 2 + (n * BoxH))
                e.Graphics.DrawString(Namae(sType), PrtFont, Brushes.Black, KIX + 28, KIY + 2 + (BoxH * n))


                For z = 1 To 3 - GakkiType

                    ' Loads pDat for this student before each term column is read.
                    Call pData2(sType)
                    Mcd = pDat(z, 0)                   ' 出力時数
                    ' A zero or negative grade leaves both the grade and converted cells blank for
                    ' this term.
                    If Mcd > 0 Then
                        cnt = 0
                        LNO = Mcd
                        Dim kStr As String = ""
                        ' For pass/fail subjects (HdispOK "1"), a grade at or below RankOut prints
                        ' 不認定 and anything higher prints 認定.
                        Select Case HdispOK(KKC(KmkSet))
                            Case "1"
                                If Mcd <= RankOut Then
                                    kStr = "不認定"
                                Else
                                    kStr = "認定"
                                End If
                            Case Else
                                If Rank100 > 0 Then
                                    ' Rescales to 100 and rounds on assignment to Integer; e.g.
                                    ' RankMax 5, grade 4 gives 80, and RankMax 3, grade 2 gives
                                    ' 66.67 → 67.
                                    LNO = Mcd * (100 / RankMax)
                                    kStr = VB.Right("   " & Str(LNO), 3)
                                Else
                                    ' Raw grades at or below RankOut are flagged for red; only 1
                                    ' to 4 have circled forms. Values of 10 or more stay
                                    ' half-width, and the rest become full-width digits.
                                    Select Case Mcd
                                        Case Is <= RankOut
                                            cnt = 1
                                            If Mcd = 1 Then
                                                kStr = ChrW(12288) & "①"
                                            End If
                                            If Mcd = 2 Then
                                                kStr = ChrW(12288) & "②"
                                            End If
                                            If Mcd = 3 Then
                                                kStr = ChrW(12288) & "③"
                                            End If
                                            If Mcd = 4 Then
                                                kStr = ChrW(12288) & "④"
                                            End If

                                        Case Is >= 10
                                            kStr = "  " & VB.Right("  " & Str(LNO), 2)

                                        Case Else
                                            kStr = StrConv(VB.Right("  " & Str(LNO), 2), VbStrConv.Wide)
                                    End Select
                                End If
                        End Select
                        ' "*" (RankMax + 1, as 評価・欠時入力 takes it) is shown as such and left out of the average
                        If Mcd = RankMax + 1 Then kStr = "   *"
                        ' Red marking happens only when iniData(14)="1".
                        If iniData(14) <> "1" Then cnt = 0
                        Select Case cnt
                            Case 0
                                e.Graphics.DrawString(kStr, PrtFont, Brushes.Black, KIX + (2 * 4) + ((5 + (30 * z)) * 4), KIY + 2 + (BoxH * n))
                            Case Else
                                e.Graphics.DrawString(kStr, PrtFont, Brushes.Red, KIX + (2 * 4) + ((5 + (30 * z)) * 4), KIY + 2 + (BoxH * n))
                        End Select

                        ' LNO is summed, so in rescaled mode the class average is on the 100 scale
                        ' too.
                        If Mcd <= RankMax Then
                            AC(z, 1) = AC(z, 1) + LNO
                            KSU(z, 1) = KSU(z, 1) + 1
                        End If

                        cnt = 0
                        ' TrsH turns the subject and grade into the value printed under the ５
                        ' heading. A result of 1 prints circled and flagged red, and blanks are
                        ' used for pass/fail subjects.
                        Mcd = TrsH(KmkSet, pDat(z, 0))
                        Select Case HdispOK(KKC(KmkSet))
                            Case "1"
                                kStr = ""
                            Case Else
                                kStr = Trim(Str(Mcd))
                                Select Case Mcd
                                    Case 1
                                        kStr = "①"
                                        cnt = 1
                                    Case Else
                                End Select
                        End Select
                        If iniData(14) <> "1" Then cnt = 0
                        If Mcd > 0 Then
                            ' With iniData(3)="1" the converted value is printed and summed only
                            ' in the last term column; e.g. z=3 when GakkiType is 0.
                            If iniData(3) = "1" And z <> 3 - GakkiType Then
                            Else
                                Select Case cnt
                                    Case 0
                                        e.Graphics.DrawString(StrConv(kStr, VbStrConv.Wide), PrtFont, Brushes.Black, KIX + (2 * 4) + ((15 + (30 * z)) * 4), KIY + 2 + (BoxH * n))
                                    Case Else
                                        e.Graphics.DrawString(StrConv(kStr, VbStrConv.Wide), PrtFont, Brushes.Red, KIX + (2 * 4) + ((15 + (30 * z)) * 4), KIY + 2 + (BoxH * n))
                                End Select
                                AC(z, 2) += Mcd
                                KSU(z, 2) += 1
                            End If
                        End If
                    End If

                    ' Absence count; Lc shifts it 16 right to sit under the single 欠席 heading.
                    Mcd = pDat(z, 1)
                    Lc = 0
                    If iniData(1) <> "1" Then Lc = 16
                    ' 個人平均点色替え
                    Call GetBorder(z)
                    ' GetBorder has just set Border and Border2 for this term. Absence figures are
                    ' drawn at 8pt.
                    SetPrtFont(New Font(PrtFont.FontFamily.Name, 8, FontStyle.Regular))
                    If Mcd > 0 Then

                        Select Case Mcd
                            ' For ABtype 0–4, Border never exceeds Border2, so testing Border2
                            ' first gives the higher threshold priority. Italic marks a count at
                            ' or over a threshold; underline (iniData(16)) and red (iniData(15))
                            ' are optional.
                            Case Is >= Border2
                                If iniData(16) = "1" Then
                                    SetPrtFont(New Font(PrtFont.FontFamily.Name, 8, FontStyle.Italic Or FontStyle.Underline))
                                Else
                                    SetPrtFont(New Font(PrtFont.FontFamily.Name, 8, FontStyle.Italic))
                                End If

                                Select Case iniData(15)
                                    Case "1"
                                        e.Graphics.DrawString(Str(Mcd), PrtFont, Brushes.Red, KIX + ((23 + (30 * z)) * 4) + Lc, KIY + 2 + (BoxH * n))
                                    Case Else
                                        e.Graphics.DrawString(Str(Mcd), PrtFont, Brushes.Black, KIX + ((23 + (30 * z)) * 4) + Lc, KIY + 2 + (BoxH * n))
                                End Select

                            Case Is >= Border
                                SetPrtFont(New Font(PrtFont.FontFamily.Name, 8, FontStyle.Italic))
                                Select Case iniData(15)
                                    Case "1"
                                        e.Graphics.DrawString(Str(Mcd), PrtFont, Brushes.Red, KIX + ((23 + (30 * z)) * 4) + Lc, KIY + 2 + (BoxH * n))
                                    Case Else
                                        e.Graphics.DrawString(Str(Mcd), PrtFont, Brushes.Black, KIX + ((23 + (30 * z)) * 4) + Lc, KIY + 2 + (BoxH * n))
                                End Select

                            Case Else
                                e.Graphics.DrawString(Str(Mcd), PrtFont, Brushes.Black, KIX + 2 + ((23 + (30 * z)) * 4) + Lc, KIY + 2 + (BoxH * n))

                        End Select
                    End If

                    ' Lateness is printed only in the split-column layout.
                    Mcd = pDat(z, 2)
                    If iniData(1) = "1" Then
                        If Mcd > 0 Then
                            e.Graphics.DrawString(Str(Mcd), PrtFont, Brushes.Black, KIX + 2 + ((29 + (30 * z)) * 4), KIY + 2 + (BoxH * n))
                        End If
                    End If
                    SetPrtFont(New Font(PrtFont.FontFamily.Name, 10, FontStyle.Regular))
                Next

                Dim iFile, kStr3 As String
                ' Per-student notes file, e.g. kyDrv & subject title & "307特記事項.txt". Its
                ' converted text goes at x+504.
                iFile = kyDrv & ComboBox5.Text & (KSet * 100 + i).ToString & "特記事項" & ".txt"
                kStr3 = TextUp((txtFileOpen(iFile)))        ' ファイルを読んでテキスト変換
                e.Graphics.DrawString(kStr3, PrtFont, Brushes.Black, kax + 504, KIY + 2 + (BoxH * n))

                n += 1                                 ' カウンタインクリ
            End If       ' If End : 次の番号セット
        Next i

        '===================================================================
        '後処理

        KIY = yMerge + (6 * GAY)


        ' The grid starts six header lines below the top, where the body began. It always has 54
        ' rows: 2 header, 50 students and 2 average rows, whatever the student count.
        e.Graphics.DrawRectangle(bpen, kax, KIY, xMerge * 4, BoxH * 54)
        e.Graphics.DrawLine(bpen, kax, KIY + (2 * BoxH), kax + (xMerge * 4), KIY + (2 * BoxH))
        For i = 1 To 52
            If i Mod 5 = 0 Then
                e.Graphics.DrawLine(bpen, kax, KIY + (2 * BoxH) + (i * BoxH), kax + (xMerge * 4), KIY + (2 * BoxH) + (i * BoxH))
            Else
                e.Graphics.DrawLine(ipen, kax, KIY + (2 * BoxH) + (i * BoxH), kax + (xMerge * 4), KIY + (2 * BoxH) + (i * BoxH))
            End If
        Next
        For i = 1 To 4
            ' Thick dividers at 5+30i steps of 4 (x+140, 260, 380, 500). Subdividers start one row
            ' down so the term name spans its columns, and the 遅 divider stops before the average
            ' rows.
            e.Graphics.DrawLine(bpen, kax + ((i * 30) + 5) * 4, KIY, kax + ((i * 30) + 5) * 4, KIY + (54 * BoxH))

            Select Case i
                Case 1 To 3

                    e.Graphics.DrawLine(ipen, kax + ((i * 30) + 15) * 4, KIY + (BoxH), kax + ((i * 30) + 15) * 4, KIY + (54 * BoxH))
                    e.Graphics.DrawLine(ipen, kax + ((i * 30) + 23) * 4, KIY + (BoxH), kax + ((i * 30) + 23) * 4, KIY + (54 * BoxH))
                    If iniData(1) = "1" Then
                        e.Graphics.DrawLine(ipen, kax + ((i * 30) + 29) * 4, KIY + (BoxH), kax + ((i * 30) + 29) * 4, KIY + (52 * BoxH))
                    End If
            End Select
        Next
        ' Separates the NO column from the names; the next rule runs under the term headings from
        ' x+140 to x+500.
        e.Graphics.DrawLine(ipen, kax + (24), KIY, kax + (24), KIY + (54 * BoxH))
        e.Graphics.DrawLine(ipen, kax + 140, KIY + (BoxH), kax + 500, KIY + (BoxH))
        ' Averages are left off for pass/fail subjects.
        If HdispOK(KKC(KmkSet)) <> "1" Then
            KIY += (52 * BoxH)
            e.Graphics.DrawString("学年平均", PrtFont, Brushes.Black, kax + 24 + 10, KIY + 2)
            For z = 1 To 3 - GakkiType
                ' The grade average is read as tenths, e.g. 423 prints 42.3. Zero or less prints
                ' nothing.
                Mcd = seisekiGet(19 + z, KC(KmkSet), 661)        ' 科目別クラス平均点取得
                If Mcd > 0 Then
                    KIX = kax + (((30 * z) + 5) * 4) + (2 * 2)
                    e.Graphics.DrawString(Format(Mcd / 10, "0.0"), PrtFont, Brushes.Black, KIX, KIY + 2)
                End If
                ' Same last-term-only rule as the converted values in the body.
                If iniData(3) = "1" And z <> 3 - GakkiType Then
                Else
                    Mcd = seisekiGet(19 + z, KC(KmkSet), 662)        ' 科目別クラス平均点取得
                    If Mcd > 0 Then
                        KIX = kax + (((30 * z) + 5 + 10) * 4) + (2 * 2)
                        e.Graphics.DrawString(Format(Mcd / 10, "0.0"), PrtFont, Brushes.Black, KIX, KIY + 2)
                    End If
                End If
            Next z
            KIY += BoxH
            e.Graphics.DrawString("クラス平均", PrtFont, Brushes.Black, kax + 24 + 10, KIY + 2)
            For z = 1 To 3 - GakkiType
                ' Class average from this page's own sums, e.g. 38 over 10 students gives 3.8.
                ' Columns with no counted entries stay blank.
                Kn = KSU(z, 1)                 ' クラス平均点
                If Kn > 0 Then
                    KIX = kax + (((30 * z) + 5) * 4) + (2 * 2)
                    e.Graphics.DrawString(Format(AC(z, 1) / Kn, "0.0"), PrtFont, Brushes.Black, KIX, KIY + 2)
                End If

                Kn = KSU(z, 2)                 ' クラス平均点
                If Kn > 0 Then
                    KIX = kax + (((30 * z) + 5 + 10) * 4) + (2 * 2)
                    e.Graphics.DrawString(Format(AC(z, 2) / Kn, "0.0"), PrtFont, Brushes.Black, KIX, KIY + 2)
                End If

            Next z
        End If

        ' e.HasMorePages is not set in this handler, so it is False here and the counters reset
        ' after the page.
        PrintPropIndex = PrtNo + 1
        If Not e.HasMorePages Then
            PageCount = 0 : PrintPropIndex = 0
        End If
        ipen.Dispose()
        bpen.Dispose()
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click

        ' A subject must be chosen, because PrintPage indexes KKC by ComboBox5's selection.
        If ComboBox5.SelectedIndex < 0 Then

            MessageBox.Show("科目を選択してください", "成績伝票の作成")

            Exit Sub

        End If

        Call PaperSizeSet(PrintDocument4, PaperKind.A4)

        PrintDocument4.DefaultPageSettings.Landscape = False
        ' Margins use the values kept by the TextBox5–8 handlers; PrintPage offsets its origin
        ' from Leftmerge and UpMerge.
        PrintDocument4.DefaultPageSettings.Margins.Left = Leftmerge
        PrintDocument4.DefaultPageSettings.Margins.Right = RightMerge
        PrintDocument4.DefaultPageSettings.Margins.Top = UpMerge
        PrintDocument4.DefaultPageSettings.Margins.Bottom = BtmMerge

        ReDim CL(ClassMax)                                             ' クラス指定配列再定義

        ' Mono's preview leaves its own PrintController on PrintDocument4: put back the one before it, as PrtOption does
        Dim pc As PrintController = PrintDocument4.PrintController
        PrintPreviewDialog1.Document = PrintDocument4                        ' PrintPreviewDialog1に表示するドキュメントの設定
        PrintPreviewDialog1.Size = New Size(500, 720)
        If PrintPreviewDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            PrintPreviewDialog1.Document = PrintDocument4
            PrintPreviewDialog1.ShowDialog()
        End If
        ' Restores the controller saved before the preview.
        PrintDocument4.PrintController = pc

    End Sub

    Private Sub TextBox5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox5.TextChanged
        ' Stores the entered value times 4, e.g. 10 becomes 40, in the hundredths of an inch that
        ' page margins use. It is recalculated on every edit.
        Leftmerge = (ikInt(TextBox5.Text)) * 4
    End Sub

    Private Sub TextBox6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox6.TextChanged
        RightMerge = (ikInt(TextBox6.Text)) * 4
    End Sub

    Private Sub TextBox7_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox7.TextChanged
        UpMerge = (ikInt(TextBox7.Text)) * 4
    End Sub

    Private Sub TextBox8_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox8.TextChanged
        BtmMerge = (ikInt(TextBox8.Text)) * 4
    End Sub

    ''' <summary>
    ''' Turns the picked subjects in the three parallel list boxes into the 1-based arrays used by
    ''' printing and OpWrite. It exits when nothing has been picked.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim i, clm, kt, kb As Integer

        K_su = ListBox1.Items.Count
        If K_su = 0 Then Exit Sub
        Select Case KyoukaStr
            ' For 全教科, files live in a subfolder named after ComboBox4's text.
            Case "全教科"
                kyDrv = SeisekiDrv & ComboBox4.Text & "\"
            Case Else
                kyDrv = SeisekiDrv
        End Select

        With ComboBox5
            .Items.Clear()                                            '科目コンボ
        End With

        opGrid.Rows.Clear()
        For i = 1 To K_su
            KamokuName(i) = ListBox1.Items(i - 1).ToString
            KamokuTitle(i) = ListBox3.Items(i - 1).ToString
            ' The ListBox2 entry is column then row, two characters each, as
            ' kGrid_CellContentClick builds it; e.g. column 5, row 3 gives kt 5 and kb 3.
            kt = ikInt(Microsoft.VisualBasic.Left(ListBox2.Items(i - 1).ToString, 2))
            kb = ikInt(Microsoft.VisualBasic.Right(ListBox2.Items(i - 1).ToString, 2))
            ' KKC keys Tani, HdispOK and KprtName elsewhere; T and KC are the target arguments
            ' OpWrite passes to SeisekiWrite.
            clm = D(kb + 1, kt) ' Dコード化作業用
            T(i) = kb + 20
            KC(i) = kt
            KKC(i) = clm
            With ComboBox5
                .Items.Add(KamokuTitle(i))                                            '科目コンボ
            End With

            opGrid.Rows.Add(KamokuName(i))  '科目選択グリッド
        Next
        ' Selecting the first subject lets printing start without choosing one.
        ComboBox5.SelectedIndex = 0
        TableLayoutPanel3.Visible = False
        TableLayoutPanel1.Dock = DockStyle.Fill
        TableLayoutPanel1.Visible = True
        DispSet()
        DispCL(1).Checked = True
        If K_su = 1 Then
            If CKF(KKC(1)) <> "" Then
            End If
        End If
        ' These three boxes are checked only when more than one subject was picked.
        CheckBox2.Checked = K_su > 1
        CheckBox3.Checked = K_su > 1
        CheckBox4.Checked = K_su > 1

    End Sub

    ''' <summary>
    ''' Returns to the selection panel and clears the picks and DCK, so every cell can be chosen
    ''' again.
    ''' </summary>
    Private Sub ToolStripButton3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolBarChage.Click
        TableLayoutPanel3.Visible = True
        TableLayoutPanel1.Visible = False
        ListBox1.Items.Clear()
        ListBox2.Items.Clear()
        ListBox3.Items.Clear()
        ReDim DCK(3, 81)
    End Sub

    Private Sub ComboBox4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectedIndexChanged
        WakuKyouka()
        Me.Text = GakuStr(Gakunen) & "(" & ComboBox4.Text & ")"
    End Sub

    ''' <summary>
    ''' Adds a clicked subject cell to all three list boxes at the same index. Column 0, empty and
    ''' "***" cells are ignored. DCK marks the cell so a second click adds nothing.
    ''' </summary>
    Private Sub kGrid_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles kGrid.CellContentClick
        Dim iCol, iRow As Integer
        Dim kStr As String
        iCol = e.ColumnIndex
        iRow = e.RowIndex

        If iCol <> 0 Then   '列番号が0以外の時処理
            kStr = kGrid(iCol, iRow).Value
            Select Case kStr
                Case Is = "", "***"
                Case Else
                    If DCK(iRow, iCol) <= 0 Then
                        ListBox1.Items.Add(kGrid(0, iRow).Value & kStr)
                        ' BunKamoku is 1-based, keyed by the new ListBox1 count.
                        BunKamoku(ListBox1.Items.Count) = kGrid(0, iRow).Value & vbCrLf & kStr
                        ListBox2.Items.Add(VB.Right(Str(iCol), 2) & VB.Right(Str(iRow), 2))
                        ListBox3.Items.Add(kStr)
                        DCK(iRow, iCol) = 1
                    End If
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Clears the picks and DCK without leaving the selection panel.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ListBox1.Items.Clear()
        ListBox2.Items.Clear()
        ListBox3.Items.Clear()
        ReDim DCK(3, 81)
    End Sub

    ''' <summary>
    ''' Copies CK into cck, and enables only the class boxes whose CLck count is positive. Then it
    ''' checks the first such class only, after clearing all of them.
    ''' </summary>
    Private Sub cckOpen()
        Dim i As Integer
        ToolNin.Text = CStr(Flag) & "人"
        For i = 1 To MaxNinzu
            cck(i) = CK(i)
        Next
        For i = 1 To ClassMax
            DispCL(i).Checked = False
            DispCL(i).Enabled = CLck(i) > 0
        Next
        For i = 1 To ClassMax
            If CLck(i) > 0 Then
                DispCL(i).Checked = True
                Exit Sub
            End If
        Next
    End Sub
    ''' <summary>
    ''' Sets the absence thresholds for term g from k = units × AB(1,g). E.g. k 70 with ABtype 1
    ''' gives Border int(70/4)+1 = 18; Border2 = int(70/3)+1 = 24. ABtype 5 uses abPer as a
    ''' percentage, and other ABtype values leave Border as it was.
    ''' </summary>
    Private Sub GetBorder(ByVal g As Integer)
        Dim k As Integer
        k = Tani(KKC(ComboBox5.SelectedIndex + 1)) * AB(1, g)
        Select Case ABtype
            Case 0 To 4
                Border = Int(k / (ABtype + 3)) + 1
            Case 5
                Border = Int(k * (abPer / 100)) + 1
        End Select
        Border2 = Int(k / 3) + 1
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        ' Writes only after confirmation; ComboBox2's index picks the OpWrite mode.
        If MessageBox.Show(ComboBox2.Text & "を行います", "データの書き込み", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then

            Call OpWrite(ComboBox2.SelectedIndex)


        End If

    End Sub

    ''' <summary>
    ''' The target is the first subject checked in opGrid column 2, and the call does nothing
    ''' without one. Sources are the subjects checked in column 1, read from each numbered, selected
    ''' student's pDat.
    ''' </summary>
    Private Sub OpWrite(ByVal a As Integer)
        Dim oflag As Integer
        Dim i2, i As Integer
        Dim ipData As Short
        Dim KAZU As Integer
        For i = 1 To K_su
            If CStr(opGrid(2, i - 1).Value) = "1" Then
                oflag = i
                Exit For
            End If
        Next
        If oflag = 0 Then Exit Sub

        ProgressBar1.Visible = True
        Cursor = Cursors.WaitCursor
        For i2 = 1 To MaxNinzu
            ' Percent done; e.g. student 50 of 200 gives 25.
            ProgressBar1.Value = CInt(CDbl(i2) / MaxNinzu * 100)
            ProgressBar1.PerformStep()                        ' 指定量プログレスバーを進める
            If Bangou(i2) > 0 AndAlso cck(i2) > 0 Then         ' 番号があればセット
                Call pData(i2)
                Select Case a
                    Case 0

                        Dim TOTAL, TA As Integer

                        ' Mode 0: unit-weighted, rounded average of the source grades. E.g. 4 (2
                        ' units) and 3 (1 unit) give 11/3 + 0.5 → 4, written as 4*1000 + the
                        ' target's absences, e.g. 4012.
                        TOTAL = 0
                        KAZU = 0
                        For i = 1 To K_su
                            ipData = pDat(i, 0)
                            TA = Tani(KKC(i))
                            If CStr(opGrid(1, i - 1).Value) = "1" Then

                                If ipData > 0 Then
                                    TOTAL = TOTAL + ipData * TA
                                    KAZU = KAZU + TA
                                Else
                                    ' Any source without a grade abandons the average, so only the
                                    ' target's absence count is written.
                                    KAZU = 0 : Exit For
                                End If
                            End If
                        Next i
                        If KAZU > 0 Then
                            ipData = Int(TOTAL / KAZU + 0.5)
                            Call SeisekiWrite(T(oflag), KC(oflag), i2, (ipData * 1000) + pDat(oflag, 1))
                        Else
                            Call SeisekiWrite(T(oflag), KC(oflag), i2, pDat(oflag, 1))
                        End If


                    Case 1, 2

                        ' Modes 1 and 2 total the source absence or lateness columns. Mode 1 keeps
                        ' the target's grade in the thousands part.
                        KAZU = 0
                        For i = 1 To K_su
                            ipData = pDat(i, a)
                            If CStr(opGrid(1, i - 1).Value) = "1" Then
                                KAZU = KAZU + ipData
                            End If
                        Next i
                        Select Case a
                            Case 1
                                Call SeisekiWrite(T(oflag), KC(oflag), i2, (pDat(oflag, 0) * 1000) + KAZU)
                            Case 2
                                Call chikokuSave(T(oflag), KC(oflag), i2, KAZU)

                        End Select

                End Select

            End If
        Next i2
        ProgressBar1.Visible = False
        Cursor = Cursors.Default

    End Sub

    Private Sub DataGridView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.DoubleClick
        Dim BanNo As Integer
        If DataGridView1.CurrentCell Is Nothing Then Exit Sub
        ' Column K_su+6 holds the student number; e.g. 307 opens sCard at class index 2, seat 7.
        BanNo = ikInt(DataGridView1(K_su + 6, DataGridView1.CurrentCell.RowIndex).Value)
        If BanNo > 0 Then
            sCard.Show()
            sCard.ComboBox1.SelectedIndex = (BanNo \ 100) - 1
            sCard.BanTxt.Text = CStr(BanNo Mod 100)
        End If
    End Sub
End Class
