' Draws the back page of a three-year student record and runs the toolbar that prints it,
' including page-setup margins per tab (saved to the INI file), preview, print, printer and paper
' choice, duplex, font size per tab and student selection. The drawing routine works in layout
' units multiplied by scale and offset by the stored margins less lm. Preview sets lm to 0 and
' printing sets it to the printer's hard margin before the document renders, and both reset
' PageCount, which the drawing routine increments once per page. After preview or print, and
' whenever the grid's current cell moves, SeitoNo is reloaded from the selected row and TanninGet
' runs.
Imports System.Drawing.Printing

Partial Public Class youroku
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Renders one page: a fixed grid of ruled sections first, then each block of student data only
    ''' when its checkbox is ticked. Every layout coordinate below is in units multiplied by scale,
    ''' so changing scale stretches the whole form.
    ''' </summary>
    Private Sub NO2_2(sender As Object, e As PrintPageEventArgs)

        Dim i, j As Integer
        Dim x, y As Single

        ' A raw pixel nudge that is never multiplied by scale, so its effect does not grow with
        ' the layout.
        Dim yoffset As Integer = 4 ' なんだか変なので調整
        Dim scale As Single = 3.93

        ' Counts pages within one job; the duplex handler reads its parity to choose the next
        ' tab's margins.
        PageCount += 1

        ' lm and tm are 0 for preview and the hard margins for a real print. Subtracting them puts
        ' the whole layout at the stored margins in preview and on paper.
        x = Leftmerge - lm
        y = UpMerge - tm

        PrtFont = New Font("ＭＳ 明朝", 10, FontStyle.Regular)

        '--------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
        '生徒氏名
        e.Graphics.DrawRectangle(P(2), x, y, 76 * scale, 12 * scale)
        ' The body box starts under the name box and is 310 units tall, so it ends at 322, which
        ' is where the attendance columns' vertical lines stop.
        e.Graphics.DrawRectangle(P(2), x, y + 12 * scale, 224 * scale, 310 * scale)
        e.Graphics.DrawLine(P(0), x + 25 * scale, y, x + 25 * scale, y + 12 * scale)
        ' 12.5 and 50.5 are the midpoints of the two name cells, which span 0–25 and 25–76.
        e.Graphics.DrawString("生 徒 氏 名", PrtFont, Brushes.Black, x + 12.5 * scale, y + 4 * scale, drawFormat)
        If CheckName.Checked Then
            e.Graphics.DrawString(PrtSeitoName, PrtFont, Brushes.Black, x + 50.5 * scale, y + 4 * scale, drawFormat)
        End If

        ' These three lines mark the section boundaries at 83, 145 and 276; each section's heading
        ' band and rows are placed between them.
        e.Graphics.DrawLine(P(1), x, y + 83 * scale, x + 224 * scale, y + 83 * scale)
        e.Graphics.DrawLine(P(1), x, y + 145 * scale, x + 224 * scale, y + 145 * scale)
        e.Graphics.DrawLine(P(1), x, y + 276 * scale, x + 224 * scale, y + 276 * scale)

        '総合的な学習
        e.Graphics.DrawLine(P(0), x, y + 23 * scale, x + 224 * scale, y + 23 * scale)
        e.Graphics.DrawString("総　合　的　な　学　習　の　時　間　の　記　録",
                              PrtFont, Brushes.Black, x + 70 * scale, y + 16 * scale)
        e.Graphics.DrawLine(P(0), x, y + 43 * scale, x + 224 * scale, y + 43 * scale)
        e.Graphics.DrawLine(P(0), x + 10 * scale, y + 23 * scale, x + 10 * scale, y + 83 * scale)

        Dim Scnd As String
        Scnd = "学習活動"
        For i = 1 To 4
            ' Writes the label vertically, one character per row at 25, 29, 33 and 37, inside the
            ' band between 23 and 43.
            e.Graphics.DrawString(Mid(Scnd, i, 1), PrtFont, Brushes.Black, x + 3 * scale, y + (i * 4 + 21) * scale)
        Next
        e.Graphics.DrawString("評", PrtFont, Brushes.Black, x + 3 * scale, y + 52 * scale)
        e.Graphics.DrawString("価", PrtFont, Brushes.Black, x + 3 * scale, y + 67 * scale)

        '特別活動の記録
        e.Graphics.DrawLine(P(0), x, y + 94 * scale, x + 224 * scale, y + 94 * scale)
        e.Graphics.DrawString("特　　　別　　　活　　　動　　　の　　記　　録",
                      PrtFont, Brushes.Black, x + 70 * scale, y + 87 * scale)
        e.Graphics.DrawLine(P(0), x, y + 102 * scale, x + 224 * scale, y + 102 * scale)
        For i = 1 To 3
            ' Headings sit at 25, 100 and 175, one in each of the three columns split at 75 and
            ' 150.
            e.Graphics.DrawString("第" & StrConv(Str(i), VbStrConv.Wide, 0) & "　学　年",
                              PrtFont, Brushes.Black, x + (75 * i - 50) * scale, y + 96 * scale)
        Next
        e.Graphics.DrawLine(P(0), x + 75 * scale, y + 94 * scale, x + 75 * scale, y + 145 * scale)
        e.Graphics.DrawLine(P(0), x + 150 * scale, y + 94 * scale, x + 150 * scale, y + 145 * scale)

        '総合所見
        e.Graphics.DrawLine(P(0), x, y + 156 * scale, x + 224 * scale, y + 156 * scale)
        e.Graphics.DrawString("総 合 所 見 及 び 指 導 上 参 考 と な る 諸 事 項",
                              PrtFont, Brushes.Black, x + 66 * scale, y + 149 * scale)

        For i = 1 To 3
            ' Row lines fall at 156, 196 and 236, giving three 40-unit bands that end at the 276
            ' section line. The year label is stacked down each band at +10, +16, +22 and +28.
            e.Graphics.DrawLine(P(0), x, y + (40 * i + 116) * scale, x + 224 * scale, y + (40 * i + 116) * scale)
            e.Graphics.DrawString("第", PrtFont, Brushes.Black, x + 3 * scale, y + (40 * i + 126) * scale)
            e.Graphics.DrawString(StrConv(Trim(Str(i)), VbStrConv.Wide, 0), PrtFont, Brushes.Black, x + 3 * scale, y + (40 * i + 132) * scale)
            e.Graphics.DrawString("学", PrtFont, Brushes.Black, x + 3 * scale, y + (40 * i + 138) * scale)
            e.Graphics.DrawString("年", PrtFont, Brushes.Black, x + 3 * scale, y + (40 * i + 144) * scale)
        Next
        e.Graphics.DrawLine(P(0), x + 10 * scale, y + 156 * scale, x + 10 * scale, y + 276 * scale)

        '出欠の記録
        e.Graphics.DrawLine(P(0), x, y + 286 * scale, x + 224 * scale, y + 286 * scale)
        e.Graphics.DrawString("出　　 　　欠　 　　　の 　　　　記 　　　録",
                              PrtFont, Brushes.Black, x + 70 * scale, y + 279 * scale)
        For i = 1 To 3
            ' Row lines at 298, 306 and 314 under the header band that starts at 286. Year numbers
            ' sit at 300, 308 and 316, the same y2 that is used for the figures later.
            e.Graphics.DrawLine(P(0), x, y + (8 * i + 290) * scale, x + 224 * scale, y + (8 * i + 290) * scale)
            e.Graphics.DrawString(Str(i), PrtFont, Brushes.Black, x + 5 * scale, y + (8 * i + 292) * scale)
        Next
        For i = 1 To 7
            ' Column lines at 15, 37, 59, 81, 103, 125 and 147. The figures are drawn from 25 in
            ' steps of 22, and remarks from 148.
            e.Graphics.DrawLine(P(0), x + (22 * i - 7) * scale, y + 286 * scale, x + (22 * i - 7) * scale, y + 322 * scale)
        Next
        PrtFont = New Font("ＭＳ 明朝", 9, FontStyle.Regular)
        e.Graphics.DrawString("授 業 日 数", PrtFont, Brushes.Black, x + (17 * scale) - yoffset, y + 290 * scale)
        e.Graphics.DrawString("出席停止・", PrtFont, Brushes.Black, x + 38 * scale, y + 286 * scale + 2)
        e.Graphics.DrawString("忌引き等の", PrtFont, Brushes.Black, x + 38 * scale, y + 290 * scale + 2)
        e.Graphics.DrawString("日 　　　数", PrtFont, Brushes.Black, x + 38 * scale, y + 294 * scale + 2)
        e.Graphics.DrawString("留 学 中 の", PrtFont, Brushes.Black, x + (61 * scale) - yoffset, y + 288 * scale)
        e.Graphics.DrawString("日       数", PrtFont, Brushes.Black, x + (61 * scale) - yoffset, y + 292 * scale)
        e.Graphics.DrawString("出席しなけれ", PrtFont, Brushes.Black, x + 82 * scale, y + 286 * scale + 2)
        e.Graphics.DrawString("ばならない", PrtFont, Brushes.Black, x + 82 * scale, y + 290 * scale + 2)
        e.Graphics.DrawString("日　　　 数", PrtFont, Brushes.Black, x + 82 * scale, y + 294 * scale + 2)
        e.Graphics.DrawString("欠 席 日 数", PrtFont, Brushes.Black, x + (105 * scale) - yoffset, y + 290 * scale)
        e.Graphics.DrawString("出 席 日 数", PrtFont, Brushes.Black, x + (127 * scale) - yoffset, y + 290 * scale)
        e.Graphics.DrawString("区分", PrtFont, Brushes.Black, x + 6 * scale, y + 286 * scale + 2)
        e.Graphics.DrawString("学年", PrtFont, Brushes.Black, x + 2 * scale, y + 294 * scale + 2)
        ' Draws a diagonal across the corner cell from (0,286) to (15,298), splitting it between
        ' the 区分 and 学年 labels.
        e.Graphics.DrawLine(P(0), x, y + 286 * scale, x + scale * 15, y + 298 * scale)
        e.Graphics.DrawString("備　　　　　　考",
                          PrtFont, Brushes.Black, x + 170 * scale, y + 290 * scale)

        '----------------------------------------------------------------------------------------------------------------------------------------
        '項目タイトル
        PrtFont = New Font("ＭＳ 明朝", 12, FontStyle.Regular)

        '総合的な学習(欄外,数値データ)
        If Checksogo.Checked = True Then
            '総合的な学習
            Temp1 = Sogo.contents
            ' When no combined text is stored, builds it from the per-year titles, each prefixed
            ' by the last three characters of GakuStr. Years with an empty title are skipped, so
            ' all three empty leaves an empty string.
            If Temp1 = "" Then
                For i = 1 To 3
                    If SogoTitle(i) <> "" Then
                        Temp1 = Temp1 & "(" & Microsoft.VisualBasic.Right(GakuStr(i), 3) & ")" & SogoTitle(i)
                    End If
                Next
            End If
            ' The width is a fixed 800 and is not multiplied by scale. LineLimit makes the
            ' rectangle show only lines that fit whole, so overflow is dropped rather than
            ' clipped.
            Dim Aria1 As New RectangleF(x + 14 * scale, y + 25 * scale, 800, 10 * scale)
            Dim sf As New StringFormat(StringFormatFlags.LineLimit)
            e.Graphics.DrawString(Temp1, PrtFont, Brushes.Black, Aria1, sf)

            Temp1 = Sogo.hyouka
            If Temp1 = "" Then
                For i = 1 To 3
                    If SogoHyouka(i) <> "" Then
                        ' Same fallback as the activity text, but each year's heading and
                        ' evaluation go on their own lines.
                        Temp1 = Temp1 & "(" & Microsoft.VisualBasic.Right(GakuStr(i), 3) & ")" & vbCrLf & SogoHyouka(i) & vbCrLf
                    End If
                Next
            End If

            Dim Aria2 As New RectangleF(x + 14 * scale, y + 45 * scale, 800, 25 * scale)

            e.Graphics.DrawString(Temp1, PrtFont, Brushes.Black, Aria2)
        End If

        '特別活動の記録
        If Checktoku.Checked = True Then
            PrtFont = New Font("ＭＳ 明朝", 9, FontStyle.Regular)
            For i = 1 To 3
                For j = 1 To 3
                    Scnd = Yakuin(i, j)
                    ' Three lines per year column at 102, 106 and 110 units plus yoffset pixels,
                    ' with x at 1, 76 and 151, one unit inside each column.
                    e.Graphics.DrawString(Scnd, PrtFont, Brushes.Black, x + (75 * i - 74) * scale, y + scale * (4 * j + 98) + yoffset)
                Next
            Next

            PrtFont = New Font("ＭＳ 明朝", 12, FontStyle.Regular)
            For i = 1 To 3
                Select Case i
                    Case 1
                        Temp1 = TextUp(dd1.Toku) & TextUp(dd1.toku2)
                    Case 2
                        Temp1 = TextUp(dd2.Toku) & TextUp(dd2.toku2)
                    Case 3
                        Temp1 = TextUp(dd3.Toku) & TextUp(dd3.toku2)
                End Select
                ' Text boxes start at x 4, 79 and 154, inside the three columns, each 70 wide.
                Dim Aria3 As New RectangleF(x + (75 * (i - 1) + 4) * scale, y + 120 * scale, 70 * scale, 30 * scale)
                e.Graphics.DrawString(Temp1, PrtFont, Brushes.Black, Aria3)
            Next
        End If

        '----------------------------------------------------------------------------------------------------------------------------------------
        '項目以外のデータ表示(部活動等)

        PrtFont = New Font("ＭＳ 明朝", 12, FontStyle.Regular)

        If Checksidou.Checked = True Then
            For i = 1 To 3
                Select Case i
                    Case 1
                        Temp1 = TextUp((dd1.study)) & vbCrLf & TextUp(dd1.bukatus) & vbCrLf & TextUp((dd1.extra))
                    Case 2
                        Temp1 = TextUp(dd2.study) & vbCrLf & TextUp(dd2.bukatus) & vbCrLf & TextUp(dd2.extra)
                    Case 3
                        Temp1 = TextUp(dd3.study) & vbCrLf & TextUp(dd3.bukatus) & vbCrLf & TextUp(dd3.extra)
                End Select
                ' Boxes start at 160, 200 and 240, four units into each 40-unit band drawn above,
                ' and are 38 tall.
                Dim Aria4 As New RectangleF(x + 14 * scale, y + scale * (160 + (i - 1) * 40), 200 * scale, 38 * scale)
                e.Graphics.DrawString(Temp1, PrtFont, Brushes.Black, Aria4)
            Next

        End If

        '----------------------------------------------------------------------------------------------------------------------------------------

        PrtFont = New Font("ＭＳ 明朝", 9, FontStyle.Regular)
        '出欠記録などを表示
        Dim x2, y2 As Single

        For i = 1 To 3

            ' Gives 300, 308 and 316, matching the year numbers drawn in the grid.
            y2 = y + scale * (i * 8 + 300 - 8)
            Select Case i
                Case 1
                    If Checkab1.Checked Then
                        For j = 0 To 5
                            x2 = x + scale * (22 * j + 25)
                            ' Pads to three characters so the values line up on the right. For
                            ' example, "7" becomes "  7", while "1234" keeps only "234".
                            e.Graphics.DrawString(Microsoft.VisualBasic.Right("   " & AB(i, j), 3),
                                                             PrtFont, Brushes.Black, x2, y2)
                        Next
                        ' Remarks are indexed from 0, so row i reads Bikou_AB(i - 1).
                        e.Graphics.DrawString(TextUp(dd4.Bikou_AB(i - 1)),
                                                             PrtFont, Brushes.Black, x + 148 * scale, y2)
                    End If
                Case 2
                    If Checkab2.Checked Then
                        For j = 0 To 5
                            x2 = x + scale * (22 * j + 25)
                            e.Graphics.DrawString(Microsoft.VisualBasic.Right("   " & AB(i, j), 3),
                                                                 PrtFont, Brushes.Black, x2, y2)
                        Next
                        e.Graphics.DrawString(TextUp(dd4.Bikou_AB(i - 1)),
                                                     PrtFont, Brushes.Black, x + 148 * scale, y2)
                    End If
                Case 3
                    If Checkab3.Checked Then
                        For j = 0 To 5
                            x2 = x + scale * (22 * j + 25)
                            e.Graphics.DrawString(Microsoft.VisualBasic.Right("   " & AB(i, j), 3),
                                                 PrtFont, Brushes.Black, x2, y2)
                        Next
                        e.Graphics.DrawString(TextUp(dd4.Bikou_AB(i - 1)),
                                             PrtFont, Brushes.Black, x + 148 * scale, y2)
                    End If

            End Select
        Next

        '----------------------------------------------------------------------------------------------------------------------------------------

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged

        Dim i As Integer
        Dim yStartIdx As Integer

        yStartIdx = ComboBox1.SelectedIndex

        ' Str pads positive numbers with a leading space. For example, index 4 gives the values 5,
        ' 6 and 7, and Right(" 5", 2) keeps the space; two-digit years keep both digits.
        For i = 1 To 3
            ' The three year rows take the selected year and the two after it, written as the items are.
            yGrid.Item(0, i - 1).Value = wareki & If(yStartIdx + i = 1, "元", Microsoft.VisualBasic.Right(Str(yStartIdx + i), 2)) & "年度"
        Next

    End Sub

    Private Sub ToolBarPrintSet_Click(sender As Object, e As System.EventArgs) Handles ToolBarPrintSet.Click

        ' The margin arrays are indexed 1 to 4, one entry per tab, hence SelectedIndex + 1.
        Leftmerge = yLeftMerge(TabControl1.SelectedIndex + 1)
        UpMerge = yUpMerge(TabControl1.SelectedIndex + 1)
        RightMerge = yRightMerge(TabControl1.SelectedIndex + 1)
        BtmMerge = yBtmMerge(TabControl1.SelectedIndex + 1)

        PageSetupDialog1.Document = PrintDocument1

        Dim PMS As Printing.Margins = PageSetupDialog1.PageSettings.Margins

        ' Rounds the converted value to a whole multiple of 10. For example, Leftmerge 100 gives
        ' 25.4, which rounds to 25 and becomes 250.
        PMS.Left = CType(Leftmerge * 2.54 / 10, Integer) * 10
        PMS.Top = CType(UpMerge * 2.54 / 10, Integer) * 10
        PMS.Right = CType(RightMerge * 2.54 / 10, Integer) * 10
        PMS.Bottom = CType(BtmMerge * 2.54 / 10, Integer) * 10
        If PageSetupDialog1.ShowDialog() = DialogResult.OK Then
            ' The values the dialog returns are stored as they are, without the conversion above,
            ' and all four tabs are then written to the INI file under keys such as "1left".
            yLeftMerge(TabControl1.SelectedIndex + 1) = PageSetupDialog1.PageSettings.Margins.Left
            yUpMerge(TabControl1.SelectedIndex + 1) = PageSetupDialog1.PageSettings.Margins.Top
            yRightMerge(TabControl1.SelectedIndex + 1) = PageSetupDialog1.PageSettings.Margins.Right
            yBtmMerge(TabControl1.SelectedIndex + 1) = PageSetupDialog1.PageSettings.Margins.Bottom
            PrintDocument1 = PageSetupDialog1.Document
            Dim i As Integer
            For i = 1 To 4
                IniFileWrite("要録", i & "left", yLeftMerge(i), yiniFile)
                IniFileWrite("要録", i & "up", yUpMerge(i), yiniFile)
                IniFileWrite("要録", i & "right", yRightMerge(i), yiniFile)
                IniFileWrite("要録", i & "btm", yBtmMerge(i), yiniFile)
            Next

        End If

    End Sub

    Private Sub ToolBarPreview_Click(sender As Object, e As System.EventArgs) Handles ToolBarPreview.Click

        ' Card is disposed before the preview so it does not stay open alongside it.
        Card.Dispose()
        ' Preview draws with no hard-margin offset. tm is not set here, so it keeps whatever value
        ' it already has.
        lm = 0
        PageCount = 0

        ' Nothing is previewed when the grid has at most one row.
        If DataGridView1.Rows.Count <= 1 Then
            Exit Sub
        End If

        yPage = 1
        ' Mono's preview leaves its own PrintController on PrintDocument1: put back the one before it, as PrtOption does
        Dim pc As Printing.PrintController = PrintDocument1.PrintController
        PrintPreviewDialog1.Document = PrintDocument1
        PrintPreviewDialog1.ShowDialog()
        PrintDocument1.PrintController = pc
        ' Re-reads the selected student after the dialog closes so the form's state follows the
        ' grid again.
        SeitoNo = trsClassOrg(DataGridView1.Item(0, DataGridView1.CurrentCell.RowIndex).Value)
        TanninGet()
    End Sub

    ' 印刷指示
    Private Sub ToolBarPrint_Click(sender As Object, e As System.EventArgs) Handles ToolBarPrint.Click

        PageCount = 0

        If DataGridView1.Rows.Count <= 1 Then
            Exit Sub
        End If
        ' The default button is No, so pressing Enter cancels the print.
        If MessageBox.Show("指定された生徒の指導要録(" & TabControl1.SelectedTab.Text & ")を、印刷します",
                               "指導要録", MessageBoxButtons.YesNo,
                               MessageBoxIcon.Information,
                               MessageBoxDefaultButton.Button2) = DialogResult.No Then
            Exit Sub
        End If

        ' On paper the layout is shifted left by the printer's hard margin, so the stored margin
        ' is measured from the paper's edge.
        lm = (PrintDocument1.DefaultPageSettings.HardMarginX)  '左の余白

        yPage = 1

        PrintDocument1.Print()

        ' 印刷プレビューを消す
        Card.Close()

        SeitoNo = trsClassOrg(DataGridView1.Item(0, DataGridView1.CurrentCell.RowIndex).Value)

        TanninGet()

    End Sub

    ' プリンタが変更されたとき
    Private Sub ToolBarCombo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ToolBarCombo.SelectedIndexChanged
        ' Re-applies the printer name and paper size so a newly chosen printer is checked for B4.
        ABselect()
    End Sub

    ' 生徒選択
    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolBarSelect.Click
        SelectOnly = True
        FixClassOnly = True    ' このクラスから選ぶ
        ' ShowDialog is modal, so SelectDisp runs only after the list closes, with the flags above
        ' already set for it.
        seitoList.ShowDialog()
        SelectDisp()
    End Sub

    Private Sub ToolComboBoxAB_Click(sender As Object, e As EventArgs) Handles ToolComboBoxAB.Click
    End Sub

    Private Sub ToolComboBoxAB_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ToolComboBoxAB.SelectedIndexChanged

        ' The font-size box and its label appear only for A4 (index 0).
        CmbFont.Visible = (ToolComboBoxAB.SelectedIndex = 0)
        ToolStripLabel1.Visible = (ToolComboBoxAB.SelectedIndex = 0)

        ABselect()

    End Sub

    ''' <summary>
    ''' Points the document at the chosen printer, then applies the paper size. If the printer lacks
    ''' B4, this warns and switches the box back to A4; that change raises SelectedIndexChanged,
    ''' which re-enters this method with A4.
    ''' </summary>
    Private Sub ABselect()

        PrintDocument1.PrinterSettings.PrinterName = ToolBarCombo.Text

        ToolBarPrint.Enabled = True
        ToolBarPreview.Enabled = True

        Select Case ToolComboBoxAB.SelectedIndex
            Case 0
                PaperSizeSet(PrintDocument1, PaperKind.A4)
            Case 1
                If PaperSizeSet(PrintDocument1, PaperKind.B4) = False Then
                    MessageBox.Show("このプリンタは、「B4」用紙をサポートしていません", "指導要録印刷")

                    ToolComboBoxAB.SelectedIndex = 0

                End If
        End Select

    End Sub

    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged

        Dim yCurrent As Integer

        yCurrent = TabControl1.SelectedIndex + 1

        CmbFont.Text = yFontSize(yCurrent)

        ' Tabs that give 0 or 2 are forced back to simplex, which raises the duplex handler below.
        ' Only tabs 1 and 3 leave the duplex box enabled; tab 4 disables it without resetting it.
        If yCurrent = 0 OrElse yCurrent = 2 Then
            ToolStripComboBox1.SelectedIndex = 0
        End If

        ToolStripComboBox1.Enabled = yCurrent = 1 Or yCurrent = 3

    End Sub

    Private Sub ToolStripButton1_Click_1(sender As Object, e As EventArgs) Handles ToolStripButton1.Click

        Dim yCurrent As Integer

        yCurrent = TabControl1.SelectedIndex + 1

        ' Restores the default size for the current tab: 8 for tabs 1 and 2, 7 for tab 3 and 10
        ' for tab 4. Setting CmbFont.Text then raises its TextChanged handler, which stores the
        ' value again.
        Select Case yCurrent
            Case 1
                yFontSize(1) = 8.0
            Case 2
                yFontSize(2) = 8.0
            Case 3
                yFontSize(3) = 7.0
            Case 4
                yFontSize(4) = 10.0
        End Select

        CmbFont.Text = yFontSize(yCurrent)
    End Sub

    Private Sub CmbFont_TextChanged(sender As Object, e As EventArgs) Handles CmbFont.TextChanged

        ' An empty box is ignored, so clearing the text keeps the last size.
        If CmbFont.Text = "" Then
            Exit Sub
        End If

        Dim yCurrent As Integer

        yCurrent = TabControl1.SelectedIndex + 1

        Dim narrowText As String

        ' Converts full-width input to narrow, so "１０" is stored as "10".
        narrowText = StrConv(CmbFont.Text, VbStrConv.Narrow)

        yFontSize(yCurrent) = narrowText

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        CheckBox5.Checked = True
        CheckBox6.Checked = False
        CheckBox10.Checked = False
    End Sub

    Private Sub DataGridView1_CurrentCellChanged(sender As Object, e As EventArgs) Handles DataGridView1.CurrentCellChanged

        ' CurrentCell is Nothing while the grid is empty or being rebuilt, and the first column's
        ' value cannot be read then.
        If DataGridView1.CurrentCell Is Nothing Then
            Exit Sub
        End If

        SeitoNo = trsClassOrg(DataGridView1.Item(0, DataGridView1.CurrentCell.RowIndex).Value)

        TanninGet()

    End Sub

    Private Sub ToolStripComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ToolStripComboBox1.SelectedIndexChanged

        Select Case ToolStripComboBox1.SelectedIndex
            Case 0
                PrintDocument1.PrinterSettings.Duplex = Duplex.Simplex
            Case 1
                PrintDocument1.PrinterSettings.Duplex = Duplex.Vertical
                ' With vertical duplex and an odd PageCount left from the last job, the margins
                ' come from the next tab's slot (SelectedIndex + 2). For example, the first tab
                ' then uses slot 2.
                If PageCount Mod 2 = 1 Then
                    Leftmerge = yLeftMerge(TabControl1.SelectedIndex + 2)
                    UpMerge = yUpMerge(TabControl1.SelectedIndex + 2)
                    RightMerge = yRightMerge(TabControl1.SelectedIndex + 2)
                    BtmMerge = yBtmMerge(TabControl1.SelectedIndex + 2)
                End If
        End Select

    End Sub

End Class
