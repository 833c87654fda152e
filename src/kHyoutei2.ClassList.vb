' Builds and fills the grade grids for a class, a subject search grid and a per-term grid, writes
' edits in the class grid back to storage, and prints the grids. DispSet runs the setup in a fixed
' order: week totals, column layout, converted rank tables, then the student rows. DataDisp walks
' the record numbers of the chosen class. For each student, pData loads every subject into the
' shared pDat array, pDisp copies that array into one grid row, and ABcheck colours the cells. The
' LoadOK flag is False while the grid is rebuilt or filled, so CellValueChanged writes nothing
' back during that time.
Imports System.Drawing.Printing

Partial Public Class kHyoutei2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lays out fGrid with a blank column, a name column, one column per subject with a TateGaki
    ''' header, and three summary columns.
    ''' </summary>
    Private Sub WakuFind() '検索用フォーム

        fGrid.Columns.Clear()
        fGrid.Rows.Clear()

        fGrid.Columns.Add("0", "")
        fGrid.Columns.Add("1", "生徒氏名")
        fGrid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None

        fGrid.Columns(0).Width = 40
        fGrid.Columns(1).Width = 115

        fGrid.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells

        ' Subject j goes in column j+1, so subjects take columns 2 to K_su+1. Str gives keys with
        ' a leading space, such as " 2".
        For j As Integer = 1 To K_su
            fGrid.Columns.Add(Str(j + 1), TateGaki(KamokuName(j)))
        Next j
        fGrid.Columns.Add("sum", "平均")
        fGrid.Columns.Add("ave", "科目数")
        fGrid.Columns.Add("t", "単位数")


        fGrid.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
        fGrid.Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable

        ' With K_su = 10, columns 2 to 11 are subjects at 50 pixels wide and columns 12 to 14 are
        ' summaries at 60 pixels wide.
        For js As Integer = 2 To fGrid.Columns.Count - 1
            fGrid.Columns(js).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            fGrid.Columns(js).SortMode = DataGridViewColumnSortMode.NotSortable
            If js <= K_su + 1 Then
                fGrid.Columns(js).Width = 50
            Else
                fGrid.Columns(js).Width = 60
            End If
        Next js

        fGrid.Columns(0).Frozen = True
        fGrid.Columns(1).Frozen = True
        ' The header height is 16 pixels per character of the first subject name only. A longer
        ' name in another subject is cut off.
        fGrid.ColumnHeadersHeight = 16 * Len(KamokuName(1))

    End Sub

    ''' <summary>
    ''' Builds kGrid with 81 slot columns and one row per term, and reloads D and DCK with new
    ''' sizes.
    ''' </summary>
    Private Sub WakuKyouka()

        Dim i, j, k As Integer, kdat As Short, ckk As Integer

        Dim w As Integer = ComboBox4.SelectedIndex + 1

        ReDim D(3, 81)
        ReDim DCK(3, 81)

        kGrid.Columns.Clear()

        kGrid.Columns.Add("0", "学期")
        For i = 1 To 81
            kGrid.Columns.Add(Str(i), Str(i))
        Next i

        kGrid.Columns(0).Frozen = True

        ' GakkiType 0 gives three term rows and GakkiType 1 gives two.
        For j = 1 To 3 - GakkiType
            Dim r As New DataGridViewRow

            i = 665

            r.CreateCells(kGrid)
            r.Cells(0).Value = GakkiStr(j)
            For k = 1 To 81
                ' Term j is read at index j+19, the same mapping that pData2 uses. Record 665 is
                ' read for every slot.
                kdat = seisekiGet(j + 19, k, i)
                ' Codes are grouped in blocks of 20. For example, kdat 21 gives Int(20/20)+1 = 2
                ' and kdat 40 gives 2. A code in the block picked in ComboBox4 shows its Kname, a
                ' code in another block shows "***", and zero shows blank.
                ckk = Int((kdat - 1) / 20) + 1
                If w = ckk Then
                    Tempstr = Kname(kdat)
                Else
                    If kdat > 0 Then
                        Tempstr = "***"
                    Else
                        Tempstr = ""
                    End If
                End If
                r.Cells(k).Value = Tempstr
                ' D keeps the raw code rather than the displayed text.
                D(j, k) = kdat
            Next k
            kGrid.Rows.Add(r)
        Next j

        ListBox1.Items.Clear()
        ListBox2.Items.Clear()
        ListBox3.Items.Clear()

    End Sub

    ''' <summary>
    ''' Lays out the class grid. Column 0 is the number, column 1 is the name, then come the
    ''' subjects, then sum, average and credits at K_su+2 to K_su+4, notes at K_su+5, and a hidden
    ''' record number at K_su+6. DataDisp, pDisp and CellValueChanged all address cells by these
    ''' offsets.
    ''' </summary>
    Private Sub WakuClass()    '成績一覧表
        Dim js As Integer

        ' LoadOK is held False while the columns are replaced, so CellValueChanged ignores any
        ' events this raises.
        LoadOK = False

        DataGridView1.Columns.Clear()

        DataGridView1.Columns.Add("0", "番号")
        DataGridView1.Columns.Add("1", "生徒氏名")

        Select Case DispType
            Case 0, 1, 2
                DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
                DataGridView1.Columns(1).Width = 115
                For j = 1 To K_su
                    ' A subject with at least one credit gets the maru entry at index credits-1
                    ' added to its header.
                    If Tani(KKC(j)) >= 1 Then
                        DataGridView1.Columns.Add(Str(j + 1), TateGaki(KamokuName(j) & maru(Tani(KKC(j)) - 1)))
                    Else
                        DataGridView1.Columns.Add(Str(j + 1), TateGaki(KamokuName(j)))
                    End If
                Next j
                DataGridView1.Columns.Add("sum", "合計")
                DataGridView1.Columns.Add("ave", "平均")
                DataGridView1.Columns.Add("t", "単位計")
                DataGridView1.Columns.Add("tokki", "特記事項" & vbCrLf & "(" & KamokuTitle(1) & ")")
                DataGridView1.Columns.Add("NO", "NO")

                For js = 2 To DataGridView1.Columns.Count - 1
                    DataGridView1.Columns(js).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    Select Case js
                        Case Is <= K_su + 1
                            DataGridView1.Columns(js).Width = 35
                            DataGridView1.Columns(js).ReadOnly = False
                            ' RankType 1 locks the subject cells. Otherwise they can be edited,
                            ' and CellValueChanged writes each edit back.
                            If RankType = 1 Then
                                DataGridView1.Columns(js).ReadOnly = True
                            Else
                                DataGridView1.Columns(js).ReadOnly = False
                            End If
                        Case K_su + 2, K_su + 3, K_su + 4
                            DataGridView1.Columns(js).Width = 60
                            DataGridView1.Columns(js).ReadOnly = True
                        Case K_su + 5
                            DataGridView1.Columns(js).Width = 120
                            DataGridView1.Columns(js).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                        Case K_su + 6
                            DataGridView1.Columns(js).Visible = False
                        Case Else
                    End Select

                Next js
        End Select

        ' Every column is made non-sortable. The display code writes to rows by position, and the
        ' edit code maps a row to a record through its number cell.
        For j = 1 To DataGridView1.Columns.Count
            DataGridView1.Columns(j - 1).SortMode = DataGridViewColumnSortMode.NotSortable
        Next j

        DataGridView1.Columns(0).Frozen = True
        DataGridView1.Columns(1).Frozen = True
        DataGridView1.Columns(0).ReadOnly = True
        DataGridView1.Columns(1).ReadOnly = True
        DataGridView1.Columns(0).DefaultCellStyle.BackColor = Color.WhiteSmoke
        DataGridView1.Columns(1).DefaultCellStyle.BackColor = Color.WhiteSmoke
        DataGridView1.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
        DataGridView1.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells

        ' The header height comes from the longest subject name plus one character. It is skipped
        ' when there are no subjects.
        If K_su > 0 Then
            Dim maxLen As Integer = 0
            For i = 1 To K_su
                If Len(KamokuName(i)) > maxLen Then maxLen = Len(KamokuName(i))
            Next

            DataGridView1.ColumnHeadersHeight = 16 * (maxLen + 1)
        End If

        '特記
        DataGridView1.Columns(K_su + 2).Visible = CheckBox2.Checked
        ' The sum, average, credit and notes columns show or hide with CheckBox2 to CheckBox5.
        DataGridView1.Columns(K_su + 3).Visible = CheckBox3.Checked
        DataGridView1.Columns(K_su + 4).Visible = CheckBox4.Checked
        DataGridView1.Columns(K_su + 5).Visible = CheckBox5.Checked

        ' LoadOK becomes True only after the layout is complete. DataDisp refuses to run until
        ' then.
        LoadOK = True

    End Sub

    ''' <summary>
    ''' Shows the week counts for terms 1 to 3 of the current grade.
    ''' </summary>
    Private Sub WakuToukei() '統計欄

        ToolLabel1.Text = weeks(Gakunen, 1)
        ToolLabel2.Text = weeks(Gakunen, 2)
        ToolLabel3.Text = weeks(Gakunen, 3)

    End Sub

    Private Sub DataDisp()  '成績表示

        Dim cc As Integer, cn As Integer, cn2 As Integer, cn3 As Integer, s As Integer, p As Integer
        Dim nn As String

        ' Nothing is shown when no class is chosen, the layout has not finished, or there are no
        ' subjects.
        If SelectClass < 0 Then Exit Sub
        If LoadOK = False Then Exit Sub
        If K_su <= 0 Then Exit Sub

        ' The highlight is cleared at the old cursor position before the rows are thrown away.
        BackClear(DataGridView1, xMove)

        cc = SelectClass

        ReDim cData(81, 3)

        DataGridView1.Rows.Clear()

        ' LoadOK stays False while rows are added and filled, so the cell writes below do not
        ' reach CellValueChanged.
        LoadOK = False

        ' Marks this class, and index 0, in CL, the array the print handler reads.
        CL(cc) = 1 'クラス指示情報に更新
        CL(0) = 1  'クラス指示情報に更新

        ' Class 0 covers the whole grade, from 101 to ClassMax*100+99. Class cc covers cc*100+1 to
        ' cc*100+99. For example, cc = 3 gives 301 to 399.
        Select Case cc
            Case 0
                cn = 101
                cn2 = ClassMax * 100 + 99
            Case Is > 0
                cn = cc * 100 + 1
                cn2 = (cc + 1) * 100 - 1
        End Select

        cn3 = 0
        ProgressBar1.Visible = True
        For i = cn To cn2
            ' RecConv maps the class number to a storage record for the grade. Numbers that give
            ' no record, or whose cck entry is zero, are skipped without a row.
            s = RecConv(i, Gakunen - 1)
            If s > 0 And cck(s) > 0 Then

                ' pData must fill pDat for this student before pDisp reads it.
                pData(s)

                Select Case cc
                    Case 0
                        ' The whole-grade view shows trsStrClass(i), and a single class shows the
                        ' seat number, such as 305 Mod 100 = 5. CellValueChanged turns these back
                        ' into records.
                        DataGridView1.Rows.Add(trsStrClass(i), Namae(s))
                    Case Is > 0
                        DataGridView1.Rows.Add(i Mod 100, Namae(s))
                End Select

                ' cn3 counts only the accepted students, so it is the index of the row just added.
                pDisp(cn3, s, DataGridView1)


                ' The notes file name uses the class number i, not the converted record. Trim
                ' removes the space that Str adds at the front. CellValueChanged saves to the same
                ' name through the hidden column.
                nn = kyDrv & KamokuTitle(1) & Trim(Str(i)) & "特記事項.txt"
                DataGridView1.Item(K_su + 5, cn3).Value = TextUp(txtFileOpen(nn))

                DataGridView1.Item(K_su + 6, cn3).Value = i

                cn3 = cn3 + 1
            End If
        Next

        ' The cursor returns to the name cell of the first row, and the highlight is repainted
        ' there.
        DataGridView1.CurrentCell = DataGridView1.Item(1, 0)
        yMove = 0
        xMove = 1
        BackPaint(DataGridView1, xMove, yMove)

        ProgressBar1.Visible = False

        LoadOK = True

        DataGridView1.Focus()

    End Sub

    ''' <summary>
    ''' Copies the pDat values of one student into row ct of grid G: one cell per subject, then the
    ''' three summary cells.
    ''' </summary>
    Private Sub pDisp(ct As Integer, r As Integer, G As DataGridView)

        Dim i As Integer, kdat As Short

        For i = 1 To K_su
            Select Case DispType
                Case 0
                    ' For DispType 0, RankType picks pDat column 0 (raw rank) or column 3
                    ' (converted value). DispType 1 and 2 read column 1 (count) and column 2 (the
                    ' chikokuGet value).
                    kdat = pDat(i, DispType + RankType * 3)
                Case Is > 0
                    kdat = pDat(i, DispType)
            End Select
            ' The cell is cleared first, so a zero value shows as blank.
            G(i + 1, ct).Value = ""
            If kdat > 0 Then
                G(i + 1, ct).Value = Trim(Str(kdat))
                G(i + 1, ct).Style.ForeColor = Color.Black
                ' Only in DispType 0, values at or below RankOut are shown in red. For example,
                ' with RankOut 2, a rank of 2 is red and 3 is black.
                If DispType = 0 And kdat <= RankOut Then
                    G(i + 1, ct).Style.ForeColor = Color.Red
                End If
            End If
            ' ABcheck returns at once for DispType 0, so the red set above stays. For other types
            ' it recolours the cell by the absence thresholds.
            ABcheck(i + 1, ct, kdat, G)
        Next i

        '統計欄
        If pDat(92, 3 * RankType) > 0 Then
            ' This is reached only when the counted subjects are above zero, so the average never
            ' divides by zero. Rows 92, 93 and 94 hold count, sum and credits. For example, a
            ' count of 4 and a sum of 14 show an average of 3.5.
            G(K_su + 2, ct).Value = pDat(93, 3 * RankType)
            G(K_su + 3, ct).Value = Format(pDat(93, 0 + 3 * RankType) / pDat(92, 0 + 3 * RankType), "0.0")
            G(K_su + 4, ct).Value = pDat(94, 0 + 3 * RankType)
        Else
            G(K_su + 2, ct).Value = ""
            G(K_su + 3, ct).Value = ""
            G(K_su + 4, ct).Value = ""
        End If

    End Sub

    ''' <summary>
    ''' Like pData, but for the one subject chosen in ComboBox5. Row i of pDat here is term i
    ''' instead of subject i.
    ''' </summary>
    Private Sub pData2(r As Integer) '個人禄、検索用データ取得

        Dim i As Integer, j As Integer
        Dim seiseki As Short, rank As Short, chikoku As Short, s As Short, kcode As Integer, tc As Integer

        kcode = KC(ComboBox5.SelectedIndex + 1)
        tc = KKC(ComboBox5.SelectedIndex + 1)

        ' pDat is reset to zeros on each call, so the totals in rows 0 and 92 to 94 start fresh.
        ReDim pDat(95, 3)

        For i = 1 To 3 - GakkiType

            seiseki = seisekiGet(19 + i, kcode, r)
            If seiseki < 0 Then seiseki = 0
            ' A stored value packs rank*1000 + count. For example, 4012 splits into rank 4 and
            ' count 12. Negative values are first clamped to 0.
            rank = Int(seiseki / 1000)
            chikoku = seiseki Mod 1000
            If rank < 0 Then rank = 0
            If chikoku < 0 Then chikoku = 0

            pDat(i, 0) = rank
            pDat(i, 1) = chikoku

            pDat(0, 1) = pDat(0, 1) + chikoku

            ' Only ranks from 1 to RankMax count. A subject whose HdispOK is "1" is left out of
            ' the count and sum but still adds its credits.
            If rank > 0 And rank <= RankMax Then
                If HdispOK(tc) <> "1" Then
                    pDat(92, 0) = pDat(92, 0) + 1
                    pDat(93, 0) = pDat(93, 0) + rank
                End If
                pDat(94, 0) = pDat(94, 0) + Tani(tc)
                ' The converted value comes from the TrsH table that trsConvGet filled. Its totals
                ' are kept only when the converted value is positive.
                pDat(i, 3) = TrsH(ComboBox5.SelectedIndex + 1, rank)

                If pDat(i, 3) > 0 Then  '傾斜データがある場合
                    If HdispOK(tc) <> "1" Then
                        pDat(92, 3) = pDat(92, 3) + 1
                        pDat(93, 3) = pDat(93, 3) + pDat(i, 3)
                    End If
                    pDat(94, 3) = pDat(94, 3) + Tani(tc)
                End If
            End If

            pDat(i, 2) = chikokuGet(19 + i, kcode, r)
            pDat(0, 1) = pDat(0, 1) + pDat(i, 2)

            ' In mode 1, each term shows the running total of counts (the Mod 1000 part) and of
            ' chikokuGet values over terms 1 to i. For example, counts 2, 3 and 1 show 2, 5 and 6.
            ' Mode 2 replaces only the last term with the full total.
            Select Case CmbSUM.SelectedIndex
                Case 1
                    seiseki = 0 : chikoku = 0
                    For j = 1 To i
                        rank = seisekiGet(20 + (j - 1), kcode, r) Mod 1000
                        If rank < 0 Then rank = 0
                        seiseki = seiseki + rank
                        chikoku = chikoku + chikokuGet(20 + (j - 1), kcode, r)
                    Next j

                    pDat(i, 1) = seiseki
                    pDat(i, 2) = chikoku
                Case 2
                    If i = 3 - GakkiType Then
                        seiseki = 0 : chikoku = 0
                        For j = 1 To 3 - GakkiType
                            rank = seisekiGet(20 + (j - 1), kcode, r) Mod 1000
                            If rank < 0 Then rank = 0
                            seiseki = seiseki + rank
                            chikoku = chikoku + chikokuGet(20 + (j - 1), kcode, r)
                        Next j
                        pDat(i, 1) = seiseki
                        pDat(i, 2) = chikoku
                    End If
                Case Else
            End Select
        Next i

    End Sub

    ''' <summary>
    ''' Fills pDat for record r. Row i holds subject i: column 0 rank, column 1 count, column 2 the
    ''' chikokuGet value, and column 3 the converted rank. Rows 92 to 94 hold the totals and row 0
    ''' column 1 holds the grand count.
    ''' </summary>
    Private Sub pData(r As Integer) '成績データ処理


        Dim rank As Short, chikoku As Short, rank2 As Short, chikoku2 As Short
        Dim j As Integer, kcode As Integer, s As Integer, tc As Integer
        Dim seiseki As Short

        ReDim pDat(96, 3)

        For i = 1 To K_su
            kcode = KC(i)

            ' Each subject is read at its own term index T(i).
            seiseki = seisekiGet(T(i), kcode, r)
            ' A negative stored value is written back as 0, so loading a student can change
            ' storage.
            If seiseki < 0 Then
                seiseki = 0
                SeisekiWrite(T(i), kcode, r, 0)
            End If
            rank = Int(seiseki / 1000)
            chikoku = seiseki Mod 1000

            If rank < 0 Then rank = 0
            If chikoku < 0 Then chikoku = 0

            pDat(i, 0) = rank
            pDat(i, 1) = chikoku

            pDat(0, 1) = pDat(0, 1) + chikoku

            tc = KKC(i)
            If rank > 0 And rank <= RankMax Then
                If HdispOK(tc) <> "1" Then
                    pDat(92, 0) = pDat(92, 0) + 1
                    pDat(93, 0) = pDat(93, 0) + rank
                End If
                pDat(94, 0) = pDat(94, 0) + Tani(tc)
                pDat(i, 3) = TrsH(i, rank)

                If pDat(i, 3) > 0 Then  '傾斜データがある場合
                    If HdispOK(tc) <> "1" Then
                        pDat(92, 3) = pDat(92, 3) + 1
                        pDat(93, 3) = pDat(93, 3) + pDat(i, 3)
                    End If
                    pDat(94, 3) = pDat(94, 3) + Tani(tc)
                End If
            End If

            pDat(i, 2) = chikokuGet(T(i), kcode, r)
            pDat(0, 1) = pDat(0, 1) + pDat(i, 2)


            Select Case CmbSUM.SelectedIndex
                Case 1
                    seiseki = 0 : chikoku = 0
                    ' The loop covers terms 1 up to the subject's term. For example, T(i) = 22
                    ' reads indexes 20, 21 and 22.
                    For j = 1 To T(i) - 19
                        rank2 = seisekiGet(20 + (j - 1), kcode, r) Mod 1000
                        If rank2 < 0 Then rank2 = 0
                        seiseki = seiseki + rank2
                        chikoku2 = chikokuGet(20 + (j - 1), kcode, r)
                        chikoku = chikoku + chikoku2

                    Next j
                    pDat(i, 1) = seiseki
                    pDat(i, 2) = chikoku

                Case 2
                    seiseki = 0 : chikoku = 0
                    For j = 1 To T(i) - 19
                        rank2 = seisekiGet(20 + (j - 1), kcode, r) Mod 1000
                        If rank2 < 0 Then rank2 = 0
                        seiseki = seiseki + rank2
                        chikoku2 = chikokuGet(20 + (j - 1), kcode, r)
                        chikoku = chikoku + chikoku2
                    Next j
                    ' In mode 2, totals replace the single-term figures only for subjects whose
                    ' term is the last one: index 22 when GakkiType is 0 and 21 when it is 1.
                    If T(i) = 19 + 3 - GakkiType Then pDat(i, 1) = seiseki
                    If T(i) = 19 + 3 - GakkiType Then pDat(i, 2) = chikoku
                Case Else

            End Select

        Next i

    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) _
          Handles PrintDocument1.PrintPage

        ' The grid to print is chosen by the exact tab caption. The print button handler compares
        ' the same strings.
        Select Case TabControl1.SelectedTab.Text
            Case "検索および教科会議資料作成"

                ' ColBold, RowBold and StLine are style flags that SheetPrt reads.
                ColBold(2) = 1
                ColBold(K_su + 2) = 1
                ColBold(K_su + 3) = 1
                RowBold(0) = 0
                RowBold(1) = 1
                ' Every third row, starting at 1, is bold. The other rows, except the last four,
                ' get line style 2. For example, with 10 rows, rows 1, 4, 7 and 10 are bold, and
                ' rows 2, 3, 5 and 6 get the line.
                For i = 1 To fGrid.Rows.Count
                    If i Mod 3 = 1 Then RowBold(i) = 1
                    If i Mod 3 <> 1 And i <= fGrid.Rows.Count - 4 Then StLine(i) = 2
                Next i

                SheetPrt(fGrid, sender, e)

            Case "クラス別一覧"

                ' The class list bolds its first subject column and the sum column.
                ColBold(2) = 1
                ColBold(K_su + 2) = 1
                RowBold(0) = 1


                RowBoldSet(0)
                SheetPrt(DataGridView1, sender, e)

            Case Else
        End Select

    End Sub

    Private Sub コピーToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles コピーToolStripMenuItem.Click

        CopyGrid(DataGridView1)

    End Sub

    Private Sub 切り取りToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 切り取りToolStripMenuItem.Click

        Cut(DataGridView1)

    End Sub

    Private Sub 貼り付けToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 貼り付けToolStripMenuItem.Click

        Paste(DataGridView1)

    End Sub

    ''' <summary>
    ''' Writes an edit in the class grid back to the student's record, then recomputes and redraws
    ''' that row.
    ''' </summary>
    Private Sub DataGridView1_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        If LoadOK = False Then Exit Sub
        If e.RowIndex < 0 Then Exit Sub

        Dim cno As String = DataGridView1.Item(0, e.RowIndex).Value(), r As Integer
        Dim seiseki As Short, rank As Short, chikoku As Short

        Select Case SelectClass
            Case 0
                ' The record comes from the number cell in reverse of DataDisp. For example, class
                ' 2 with seat 7 gives 207, which then goes through RecConv like in DataDisp.
                r = trsClassOrg(cno)
            Case Is > 0
                r = SelectClass * 100 + ikInt(cno)
        End Select

        r = RecConv(r, Gakunen - 1)

        If r <= 0 Then Exit Sub
        ' LoadOK stays False until the handler ends, which blocks the writes this handler causes itself.
        LoadOK = False

        zx = e.ColumnIndex
        zy = e.RowIndex
        ' Text that is not a number, and empty cells, are saved as 0.
        If Short.TryParse(DataGridView1.Item(zx, zy).Value(), seiseki) = False Then

            seiseki = 0

        End If

        If seiseki < 0 Then seiseki = 0

        Select Case zx
            ' Grid column zx holds subject zx-1, so subject j sits in column j+1.
            Case 2 To K_su + 1

                ' The stored packed value is read so that the half not being edited is kept.
                Dim stored As Short = seisekiGet(T(zx - 1), KC(zx - 1), r)
                rank = Int(stored / 1000)
                chikoku = stored Mod 1000

                Select Case DispType
                    Case 0  '成績 番号のみ
                        ' For example, with stored 3012, typing 4 saves 4012. A rank above
                        ' RankMax, or above RankMax-5 when RankType is 1, is saved as 0.
                        If seiseki < 0 Or seiseki > RankMax - RankType * 5 Then seiseki = 0
                        SeisekiWrite(T(zx - 1), KC(zx - 1), r, seiseki * 1000 + chikoku)
                    Case 1  '順位
                        ' Replaces the count and keeps the rank. For example, with stored 3012,
                        ' typing 5 saves 3005.
                        SeisekiWrite(T(zx - 1), KC(zx - 1), r, rank * 1000 + seiseki)
                    Case 2  '特記
                        chikokuSave(T(zx - 1), KC(zx - 1), r, seiseki)
                    Case Else
                End Select

            ' The notes cell is saved to the file that DataDisp loads, named by the class number
            ' in the hidden column.
            Case K_su + 5
                Dim p As String = kyDrv & KamokuTitle(1) & CStr(DataGridView1.Item(K_su + 6, e.RowIndex).Value()) & "特記事項.txt"
                Dim T2 As String = DataGridView1.Item(K_su + 5, e.RowIndex).Value()

                txtFileSave(p, T2)

        End Select

        ' Rebuilding pDat and redrawing the row updates the sum, average and credit cells after
        ' the edit.
        pData(r)
        pDisp(zy, r, DataGridView1)

        ' The edited cell is coloured by the value just typed.
        ABcheck(zx, zy, seiseki, DataGridView1)

        LoadOK = True

    End Sub

    Private Sub DataGridView1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGridView1.KeyDown
        ' Delete clears the selection through the same routine as the Cut menu.
        If e.KeyCode = Keys.Delete Then Cut(DataGridView1)
    End Sub

    ''' <summary>
    ''' Loads the week counts per term into AB for ABcheck to use as thresholds.
    ''' </summary>
    Private Sub abDataGet()

        TotalWeek = weeks(Gakunen, 0)
        For i = 1 To 3
            AB(1, i) = weeks(Gakunen, i)
        Next i

        Dim w1 As Short, w2 As Short, w3 As Short

        w1 = AB(1, 1)
        w2 = AB(1, 2)
        w3 = AB(1, 3)

        ' Mode 1 makes the week counts cumulative. For example, 10, 12 and 8 become 10, 22 and 30.
        ' Mode 2 makes only the last term cumulative. This matches the counts that pData adds up
        ' in the same modes.
        Select Case CmbSUM.SelectedIndex
            Case 1
                AB(1, 2) = w1 + w2
                AB(1, 3) = w1 + w2 + w3
            Case 2
                Select Case GakkiType
                    Case 0
                        AB(1, 3) = w1 + w2 + w3
                    Case 1
                        AB(1, 2) = w1 + w2
                    Case Else
                End Select
            Case Else
        End Select

    End Sub

    ''' <summary>
    ''' Colours an absence cell by comparing it with the term's weeks times the subject's credits.
    ''' </summary>
    Private Sub ABcheck(x As Integer, y As Integer, dat As Integer, G As DataGridView)

        If DispType = 0 Then Exit Sub

        Dim tt As Integer

        ' The colour is reset to black for every column, even when it falls outside the subject
        ' range.
        G(x, y).Style.ForeColor = Color.Black

        Select Case x
            Case 2 To K_su + 1
                tt = Tani(KKC(x - 1))

                Select Case ABtype
                    Case 0 To 4
                        ' ABtype 0 to 4 divide by 3 to 7. For example, 30 weeks times 2 credits is
                        ' 60, and ABtype 1 gives a limit of 15, so 16 is red. ABtype 5 uses abPer
                        ' percent instead.
                        If dat > AB(1, T(x - 1) - 19) * tt / (ABtype + 3) Then G(x, y).Style.ForeColor = Color.Red
                    Case 5
                        If dat > AB(1, T(x - 1) - 19) * tt * (abPer / 100) Then G(x, y).Style.ForeColor = Color.Red
                    Case Else
                End Select

                ' Going over one third overrides any red with magenta. In the example above, 21 is
                ' over 20 and becomes magenta.
                If dat > AB(1, T(x - 1) - 19) * tt / 3 Then G(x, y).Style.ForeColor = Color.Magenta

        End Select

    End Sub

    Private Sub ToolStripComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox1.SelectedIndexChanged

        ' The percent box and its label are shown only for ABtype 5. The class grid is redrawn
        ' with the new limits. fGrid rows are cleared because they were made under the old limits.
        ABtype = ToolStripComboBox1.SelectedIndex
        ToolStripTextBox1.Visible = ABtype = 5
        ToolStripLabel3.Visible = ABtype = 5

        DataDisp()
        fGrid.Rows.Clear()

    End Sub

    Private Sub 印刷PToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolBarPrint.Click

        ' Numbering starts at page 0 for each print run.
        PageCount = 0

        Dim tt As String

        Select Case TabControl1.SelectedTab.Text
            Case "クラス別一覧"

                tt = Text & "(" & TabControl1.SelectedTab.Text & ")"
                TitleStr = tt & Classname(SelectClass) & "組"

                ' ReDim clears CL. Only the current class and index 0 are then marked as the
                ' defaults for the options dialog.
                ReDim CL(ClassMax)        'クラス指示情報

                CL(SelectClass) = 1 'クラス指示情報に更新
                CL(0) = 1 'クラス指示情報に更新

                PrtOption.PrintDocument1 = PrintDocument1
                PrtOption.ShowDialog()

                ' Printing goes ahead only when prtOK is True. Then one document is printed for
                ' each class marked in CL, with its checkbox ticked and the title set to that
                ' class.
                If prtOK = False Then Exit Sub
                For i = 1 To ClassMax
                    If CL(i) = 1 Then
                        DispCL(i).Checked = True
                        TitleStr = tt & " " & Classname(i) & "組"
                        PrintDocument1.Print()
                    End If
                Next i

            Case "成績伝票"

                ' A subject must be chosen before grade slips are printed.
                If ComboBox5.SelectedIndex < 0 Then
                    MessageBox.Show("科目を選択してください", "成績伝票の作成")
                    Exit Sub
                End If

                CL(0) = 1

                TitleStr = Nendo & "[" & KyoukaName(kyc) & "]成績伝票"
                NewSize = DataGridView1.Font.Size.ToString()

                PrtOption.PrintDocument1 = PrintDocument4
                PrtOption.ShowDialog()

                If prtOK = False Then Exit Sub
                ' Each marked class is selected in ComboBox3, at index i-1, before its slip is
                ' printed.
                For i = 1 To ClassMax
                    If CL(i) = 1 Then
                        ComboBox3.SelectedIndex = i - 1
                        PrintDocument4.Print()
                    End If
                Next i

            Case "検索および教科会議資料作成"

                TitleStr = "教科会議資料(" & fComb.SelectedItem.ToString & ")"
                ' The third fComb choice adds the absence limit to the title: the combo text, or
                ' the percent for ABtype 5.
                If fComb.SelectedIndex = 2 Then
                    Select Case ABtype
                        Case 0 To 4
                            TitleStr = TitleStr & "[" & ToolStripComboBox1.Text & "]"
                        Case 5
                            TitleStr = TitleStr & "[" & ToolStripTextBox1.Text & "％を超える]"
                    End Select
                End If

                CL(0) = 0

                PrtOption.PrintDocument1 = PrintDocument1
                PrtOption.ShowDialog()

                If prtOK = False Then Exit Sub

                PrintDocument1.Print()

            Case Else

        End Select


    End Sub

    ''' <summary>
    ''' The order matters. AB must hold week totals before ABcheck runs, WakuClass sets the LoadOK
    ''' that DataDisp needs, and trsConvGet fills TrsH before pData reads it.
    ''' </summary>
    Private Sub DispSet()

        '集計部分
        abDataGet()

        'データグリッドから
        WakuClass()
        trsConvGet()
        DataDisp()    '成績表示

        WakuFind()

    End Sub


    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Changing the display type rebuilds the columns. WakuClass ends with LoadOK True, so the
        ' grid is then refilled.
        DispType = ComboBox1.SelectedIndex
        WakuClass()
        If LoadOK = True Then DataDisp()

    End Sub

    ''' <summary>
    ''' For each subject whose record 665 holds a value from 1 to 399, fills TrsH row k from records
    ''' 665+1 to 665+RankMax. A slot that is zero or empty falls back to OrgTrsH. Subjects outside
    ''' that range keep their earlier TrsH row.
    ''' </summary>
    Private Sub trsConvGet()
        Dim j As Integer, k As Integer, i As Short

        j = 665
        For k = 1 To K_su
            i = seisekiGet(T(k), KC(k), j)
            If i > 0 And i < 400 Then
                For y = 1 To RankMax
                    TrsH(k, y) = OrgTrsH(y)
                    i = seisekiGet(T(k), KC(k), (j + y))
                    If i > 0 Then TrsH(k, y) = i
                Next y
            End If
        Next k
    End Sub

    Private Sub CmbSUM_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbSUM.SelectedIndexChanged
        ' Changes made before the first load are ignored.
        If LoadOK = False Then Exit Sub
        ' abDataGet runs before DataDisp, so the thresholds and the counts follow the same
        ' cumulative mode.
        abDataGet()
        DataDisp()
        For i = 2 To K_su + 1
            ' Applies to the subject columns. In mode 1 the cells show running sums, and a
            ' saved edit would store a sum as one term's value.
            DataGridView1.Columns(i).ReadOnly = CmbSUM.SelectedIndex = 1 Or RankType = 1
        Next i

    End Sub

End Class
