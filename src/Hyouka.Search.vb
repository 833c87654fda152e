' Searches the student records for a chosen condition and lays out the matches in fGrid as
' material for a grading meeting. FindIT walks classes 1 to ClassMax and seats 1 to 99 and applies
' the rule picked in fComb. It collects each hit's Bangou in ListBox1, then calls findOK once per
' list entry to append a three-row block. findOK raises FindResult and sets ckdisp and cell
' colours through RedDisp, and FindWakuRedisp reads FindResult and ckdisp to hide columns and
' rows. FCK, filled by Button5 or by a choice in CmbData, feeds the rule at fComb index 6.
Partial Public Class Hyouka
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works in two passes: the first decides which students match and stores their numbers in
    ''' ListBox1, the second turns each listed number back into a record index and draws it, so grid
    ''' order follows list order.
    ''' </summary>
    Private Sub FindIT()
        Dim cls, Gkno, i, j, fRowIdx As Integer
        Dim hcnt, hsum, tn, tsum, gk As Integer
        Dim ss, ds, ds1, ds2 As Short
        Dim sv1, sv2, sv3 As Double
        Dim ave As Double
        ' Row 0 is the header added below, so the first student block starts at row 1 and each
        ' later block three rows further on (1, 4, 7, ...).
        fRowIdx = 1
        ' Cleared for each search; findOK marks a subject here when any found student has a value
        ' in it, and FindWakuRedisp shows only marked subject columns.
        ReDim ckdisp(K_su)
        ' Cleared for each search; findOK reads entry FindResult, so entry n belongs to the n-th
        ' student added to the grid.
        ReDim Hyoutei1(MaxNinzu)
        ListBox1.Items.Clear()
        fGrid.Rows.Clear()
        ' Header row: the third column is the row caption, and each subject's unit count goes in
        ' column i + 2 for subject i.
        fGrid.Rows.Add("NO", "番号", "　　　＼単位数")
        fGrid.Rows(0).DefaultCellStyle.BackColor = Color.WhiteSmoke
        fGrid.Rows(0).Frozen = True
        ' findOK adds one per student block, and FindWakuRedisp and the print buttons rely on this
        ' count matching the blocks in fGrid.
        FindResult = 0
        For i = 1 To K_su
            fGrid(i + 2, 0).Value = Tani(KKC(i))
        Next
        ' Text that is not a number reads as 0. All three boxes are read whatever rule is
        ' chosen.
        If Not Double.TryParse(TextBox3.Text, sv1) Then sv1 = 0
        If Not Double.TryParse(TextBox4.Text, sv2) Then sv2 = 0
        If Not Double.TryParse(TextBox2.Text, sv3) Then sv3 = 0

        ProgressBar2.Visible = True
        Cursor = Cursors.WaitCursor
        For cls = 1 To ClassMax
            For j = 1 To 99
                ' Class and seat are packed as class * 100 + seat, e.g. class 3 seat 7 gives 307,
                ' before RecConv turns the result into a record index for the grade.
                Gkno = cls * 100 + j
                Gkno = RecConv(Gkno, Gakunen - 1)
                ' Progress moves only per class, e.g. class 2 of 8 shows 25, and the same value is
                ' set again on each of the 99 seat passes.
                ProgressBar2.Value = CInt((cls / ClassMax) * 100)
                ProgressBar2.PerformStep()
                If Bangou(Gkno) > 0 Then
                    If cck(Gkno) > 0 Then
                        If ExitSeito(Gkno) >= 0 Then
                            ' The record is read for every student that passes the three checks
                            ' above, whichever rule is chosen.
                            FileGet(2, f2, Gkno)
                            ChousaData = CType(f2, chousa)
                            ' Each branch appends the student's Bangou to ListBox1 when its rule
                            ' holds; most branches then call Find12, but rules 5 and 8 do not.
                            Select Case fComb.SelectedIndex
                                Case 0
                                    ' Rule 0: the student is listed once any active subject has a
                                    ' thousands part from 1 to RankOut, e.g. 2015 gives 2; Exit
                                    ' For keeps a second hit from adding the student twice.
                                    For i = 1 To K_su
                                        ss = seisekiGet(TC, KC(i), Gkno)
                                        ' Negative values stay out: Int rounds down, so -5 / 1000
                                        ' gives -1, which fails the ss > 0 test.
                                        ss = Int(ss / 1000)
                                        If ExeK(i) = 1 And ss > 0 And ss <= RankOut Then
                                            ListBox1.Items.Add(Bangou(Gkno))
                                            Find12()
                                            Exit For
                                        End If
                                    Next i
                                Case 1
                                    ' Rule 1 averages the ranks of active subjects whose rank is 1
                                    ' to RankMax and whose HdispOK flag is not "1", converting
                                    ' each through TrsH when RankType is 1. Ranks 3, 4 and 5 give
                                    ' 4.0, listed when sv1 <= 4.0 <= sv2. With no counted subject
                                    ' the student is never listed.
                                    hcnt = 0
                                    hsum = 0
                                    For i = 1 To K_su
                                        ss = seisekiGet(TC, KC(i), Gkno)
                                        If ss < 0 Then ss = 0
                                        ds = CShort(Int(ss / 1000))
                                        If ExeK(i) = 1 And ds > 0 And ds <= RankMax And HdispOK(KKC(i)) <> "1" Then
                                            hcnt = hcnt + 1
                                            If RankType = 1 Then ds = TrsH(i, ds)
                                            hsum = hsum + ds
                                        End If
                                    Next
                                    If hcnt > 0 Then
                                        ave = CDbl(hsum) / CDbl(hcnt)
                                        If ave >= sv1 And ave <= sv2 Then
                                            ListBox1.Items.Add(Bangou(Gkno))
                                            Find12()
                                        End If
                                    End If
                                Case 2
                                    ' Rule 2: pData fills pDat for this student. A subject's count
                                    ' is pDat(i, 1) plus pDat(i, 2) divided by ABck(0) and rounded
                                    ' down, e.g. 10 + Int(7 / 3) = 12.
                                    pData(Gkno)
                                    For i = 1 To K_su
                                        ss = pDat(i, 1)
                                        If CInt(ABck(0)) > 0 Then
                                            ss = ss + CShort(Int(pDat(i, 2) / CInt(ABck(0))))
                                        End If
                                        tn = Tani(KKC(i))
                                        ' ABtype 0 to 4 sets the limit to AB(1, gakki) * units /
                                        ' (ABtype + 3), e.g. 35 * 2 / 3 = 23.3 for ABtype 0, so 24
                                        ' is over; ABtype 5 uses abPer percent instead. GoTo n10
                                        ' lists the student once and skips the remaining checks.
                                        Select Case ABtype
                                            Case 0 To 4
                                                If ExeK(i) = 1 And ss > (AB(1, gakki) * tn) / (ABtype + 3) Then
                                                    ListBox1.Items.Add(Bangou(Gkno))
                                                    Find12()
                                                    GoTo n10
                                                End If
                                            Case 5
                                                If ExeK(i) = 1 And ss > (AB(1, gakki) * tn) * (abPer / 100) Then
                                                    ListBox1.Items.Add(Bangou(Gkno))
                                                    Find12()
                                                    GoTo n10
                                                End If
                                        End Select
                                    Next
                                    ' pDat rows 83 and 86 to 89 are then compared with AB(i,
                                    ' gakki) using the same ABtype limits; rows 84 and 85 are
                                    ' never tested.
                                    For i = 2 To 8
                                        ss = seisekiGet(TC, i + 81, Gkno)
                                        ss = pDat(i + 81, 1)
                                        If i = 2 Or (i >= 5 AndAlso i <= 8) Then
                                            Select Case ABtype
                                                Case 0 To 4
                                                    If ss > AB(i, gakki) / (ABtype + 3) Then
                                                        ListBox1.Items.Add(Bangou(Gkno))
                                                        Find12()
                                                        GoTo n10
                                                    End If
                                                Case 5
                                                    If ss > AB(i, gakki) * (abPer / 100) Then
                                                        ListBox1.Items.Add(Bangou(Gkno))
                                                        Find12()
                                                        GoTo n10
                                                    End If
                                            End Select
                                        End If
                                    Next
                                Case 3
                                    ' Rule 3: the student is listed when an active subject has no
                                    ' positive thousands part but a positive remainder, e.g. 15
                                    ' gives 0 and 15. VB's Mod keeps the sign, so -5 gives a
                                    ' remainder of -5 and is not listed.
                                    For i = 1 To K_su
                                        ss = seisekiGet(TC, KC(i), Gkno)
                                        ds = CShort(Int(ss / 1000))
                                        ds1 = CShort(ss Mod 1000)
                                        If ExeK(i) = 1 And ds <= 0 And ds1 > 0 Then
                                            ListBox1.Items.Add(Bangou(Gkno))
                                            Find12()
                                            Exit For
                                        End If
                                    Next
                                Case 4
                                    ' Rule 4 adds the units of active subjects ranked 1 to RankMax
                                    ' and lists the student when the total differs from TextBox2,
                                    ' e.g. 2 + 3 + 2 = 7 against 7 is not listed.
                                    tsum = 0
                                    For i = 1 To K_su
                                        ss = seisekiGet(TC, KC(i), Gkno)
                                        If ss < 0 Then ss = 0
                                        ds1 = CShort(Int(ss / 1000))
                                        If ExeK(i) = 1 And ds1 > 0 And ds1 <= RankMax Then tsum = tsum + Tani(KKC(i))
                                    Next
                                    If tsum <> sv3 Then
                                        ListBox1.Items.Add(Bangou(Gkno))
                                        Find12()
                                    End If
                                Case 5
                                    ' Rule 5: the student reaches the Add below only if no subject
                                    ' has a positive remainder or a positive chikokuGet value and
                                    ' rows 83 to 89 are not positive; the first failure jumps to
                                    ' n10. When CmbSUM index 1 is chosen and TC equals
                                    ' GakkiList.SelectedIndex + 20, the same checks also run for
                                    ' each term 20 to 20 + gakki - 1.
                                    For i = 1 To K_su
                                        ss = seisekiGet(TC, KC(i), Gkno)
                                        ds2 = CShort(ss Mod 1000)
                                        If ds2 > 0 Then GoTo n10
                                        If chikokuGet(TC, KC(i), Gkno) > 0 Then GoTo n10
                                        Select Case CmbSUM.SelectedIndex
                                            Case 1 '今年度
                                                If TC = GakkiList.SelectedIndex + 20 Then
                                                    For gk = 1 To gakki
                                                        ds = CShort(seisekiGet(20 + gk - 1, KC(i), Gkno) Mod 1000)
                                                        If ds > 0 Then GoTo n10
                                                        If chikokuGet(20 + gk - 1, KC(i), Gkno) > 0 Then GoTo n10
                                                    Next
                                                End If
                                        End Select
                                    Next
                                    For i = 1 To 7
                                        ' i runs from 1 to 7, so the rows read are 83 to 89.
                                        ss = seisekiGet(TC, 82 + i, Gkno)
                                        If ss > 0 Then GoTo n10
                                        Select Case CmbSUM.SelectedIndex
                                            Case 1 '今年度
                                                If TC = GakkiList.SelectedIndex + 20 Then
                                                    For gk = 1 To gakki
                                                        ds = seisekiGet(20 + gk - 1, 82 + i, Gkno)
                                                        If ds > 0 Then GoTo n10
                                                    Next
                                                End If
                                        End Select
                                    Next
                                    ListBox1.Items.Add(Bangou(Gkno))
                                Case 6
                                    ' Rule 6 lists the students marked in FCK, which Button5 and
                                    ' CmbData_SelectedIndexChanged fill.
                                    If FCK(Gkno) > 0 Then
                                        ListBox1.Items.Add(Bangou(Gkno))
                                        Find12()
                                    End If
                                Case 7
                                    ' Rule 7: combo item n matches code n + 1. sv1 is reused here;
                                    ' the TextBox3 value it held is read only by rule 1.
                                    FileGet(1, f1, Gkno)
                                    SeitoData = CType(f1, seito)
                                    sv1 = SeitoData.ChugakuCode
                                    If sv1 = CmbData.SelectedIndex + 1 Then
                                        ListBox1.Items.Add(Bangou(Gkno))
                                        Find12()
                                    End If
                                Case 8
                                    ' Rule 8 checks three fields for grade index Gakunen - 1; each
                                    ' matching field adds the student again, so a student matching
                                    ' two fields gets two list entries and two grid blocks.
                                    FileGet(2, f2, Gkno)
                                    ChousaData = CType(f2, chousa)
                                    sv1 = ChousaData.Bukatudou(Gakunen - 1)
                                    If sv1 = CmbData.SelectedIndex + 1 Then
                                        ListBox1.Items.Add(Bangou(Gkno))
                                    End If
                                    sv1 = ChousaData.Bukatudou2(Gakunen - 1)
                                    If sv1 = CmbData.SelectedIndex + 1 Then
                                        ListBox1.Items.Add(Bangou(Gkno))
                                    End If
                                    sv1 = ChousaData.Bukatudou3(Gakunen - 1)
                                    If sv1 = CmbData.SelectedIndex + 1 Then
                                        ListBox1.Items.Add(Bangou(Gkno))
                                    End If
                            End Select
                        End If
                    End If
                End If
' Target of every GoTo above; it sits before Next so that a jump goes on with the next seat.
n10:
            Next
        Next cls

        ' List index i - 1 holds the i-th match; its text is parsed back with ikInt and RecConv,
        ' the same conversion as in the scan, and each block is drawn three rows below the last.
        For i = 1 To ListBox1.Items.Count
            Gkno = ikInt(ListBox1.Items(i - 1).ToString)
            Gkno = RecConv(Gkno, Gakunen - 1)
            findOK(fRowIdx, Gkno, fGrid)
            fRowIdx = fRowIdx + 3
        Next
        ' Rows.Count is used here so the rule 2 summary rows start right after the last block;
        ' each Add below is followed by fRowIdx + 1 to keep the index aligned with the new row.
        fRowIdx = fGrid.Rows.Count
        Select Case fComb.SelectedIndex
            Case 2
                ' Rule 2 only: a row of class hours per subject, units * AB(1, gakki), with AB(i,
                ' gakki) in the statistic columns for i = 2 and 5 to 8.
                fGrid.Rows.Add("", "", "授業時数")
                For i = 1 To K_su
                    sv1 = Tani(KKC(i))
                    fGrid(i + 2, fRowIdx).Value = sv1 * AB(1, gakki)
                Next
                For i = 2 To 8
                    ' And binds tighter than Or, so this means i = 2 Or (5 <= i <= 8), the same
                    ' set as in the scan.
                    If i = 2 Or i >= 5 AndAlso i <= 8 Then
                        fGrid(i + K_su + 5, fRowIdx).Value = AB(i, gakki)
                    End If
                Next
                fRowIdx = fRowIdx + 1
                Select Case ABtype
                    Case 0 To 4
                        fGrid.Rows.Add("", "", ToolStripComboBox1.Text & "時数")
                    Case 5
                        fGrid.Rows.Add("", "", ToolStripTextBox1.Text & "%を超す時数")
                End Select
                For i = 1 To K_su
                    sv1 = Tani(KKC(i))
                    Select Case ABtype
                        Case 0 To 4
                            ' Int(limit) + 1 is the smallest whole count strictly over the limit
                            ' that the scan tests with >, e.g. 23.3 gives 24 and an exact 14 gives
                            ' 15.
                            fGrid(i + 2, fRowIdx).Value = Int(sv1 * AB(1, gakki) / (ABtype + 3)) + 1
                        Case 5
                            fGrid(i + 2, fRowIdx).Value = Int(sv1 * AB(1, gakki) * (abPer / 100)) + 1
                    End Select
                Next
                For i = 2 To 8
                    If i = 2 Or i >= 5 AndAlso i <= 8 Then
                        Select Case ABtype
                            Case 0 To 4
                                fGrid(i + K_su + 5, fRowIdx).Value = Int(AB(i, gakki) / (ABtype + 3)) + 1
                            Case 5
                                fGrid(i + K_su + 5, fRowIdx).Value = Int(AB(i, gakki) * (abPer / 100)) + 1
                        End Select
                    End If
                Next
                fRowIdx = fRowIdx + 1
                ' The one-third row appears whatever ABtype is and matches the Magenta test in
                ' RedDisp.
                fGrid.Rows.Add("", "", "1/3を越す時数")
                For i = 1 To K_su
                    sv1 = Tani(KKC(i))
                    fGrid(i + 2, fRowIdx).Value = Int(sv1 * AB(1, gakki) / 3) + 1
                Next
                For i = 2 To 8
                    If i = 2 Or i >= 5 AndAlso i <= 8 Then
                        fGrid(i + K_su + 5, fRowIdx).Value = Int(AB(i, gakki) / 3) + 1
                    End If
                Next
                fRowIdx = fRowIdx + 1
                Select Case ABtype
                    Case 0 To 4
                        ' The yearly row uses TotalWeek in place of AB(1, gakki) and fills only
                        ' the subject columns.
                        fGrid.Rows.Add("", "", "年間" & ToolStripComboBox1.Text)
                    Case 5
                        fGrid.Rows.Add("", "", "年間" & ToolStripTextBox1.Text & "%を超す時数")
                End Select
                For i = 1 To K_su
                    sv1 = Tani(KKC(i))
                    Select Case ABtype
                        Case 0 To 4
                            fGrid(i + 2, fRowIdx).Value = Int(sv1 * TotalWeek / (ABtype + 3)) + 1
                        Case 5
                            fGrid(i + 2, fRowIdx).Value = Int(sv1 * TotalWeek * (abPer / 100)) + 1
                    End Select
                Next
        End Select

        LblNinzu.Text = "該当者：" + CStr(FindResult)
        FindWakuRedisp()
        ' Printing and ToolStripButton2 are enabled only when at least one block was drawn.
        ToolBarPrint.Enabled = FindResult > 0
        ToolStripButton2.Enabled = ToolBarPrint.Enabled
        ProgressBar2.Visible = False
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Applies the check boxes to fGrid's layout. Columns 0 to 2 hold the block number, the
    ''' converted Bangou and Namae, and subject i is column i + 2. After the subjects come the
    ''' average at K_su + 3 and findOK's two counts at K_su + 4 and K_su + 5. Statistics fill K_su +
    ''' 6 to K_su + 13, and K_su + 14 to K_su + 16 hold BikouGet, JyugyouGet and Hyoutei1.
    ''' </summary>
    Private Sub FindWakuRedisp()
        If Not LoadOK Then Exit Sub
        Dim i As Integer

        fGrid.Columns(K_su + 3).Visible = CkAve.Checked
        fGrid.Columns(K_su + 4).Visible = CkKaokusu.Checked
        fGrid.Columns(K_su + 5).Visible = CkTani.Checked
        fGrid.Columns(K_su + 14).Visible = CkTokki.Checked
        fGrid.Columns(K_su + 15).Visible = CkDays.Checked
        fGrid.Columns(K_su + 16).Visible = Ck1.Checked
        If fGrid.Rows.Count = 0 Then Exit Sub
        For i = 1 To 8
            ' Statistic column i + K_su + 5 is shown only when CkToukei is checked and ABck(i) is
            ' "1".
            fGrid.Columns(i + K_su + 5).Visible = CkToukei.Checked And ABck(i) = "1"
        Next
        ' Subject columns and block rows are changed only after a search has found someone, and
        ' the rule 2 summary rows past FindResult * 3 are never hidden here.
        If FindResult > 0 Then
            For i = 1 To K_su
                ' Only subjects that findOK marked in ckdisp and that are active in ExeK stay
                ' visible.
                fGrid.Columns(i + 2).Visible = ckdisp(i) > 0 And ExeK(i) = 1
            Next
            For i = 1 To FindResult * 3
                ' Gives the position within a block, e.g. row 4 gives (3 Mod 3) + 1 = 1, the first
                ' row of the second block, which follows CkHyouka; the second and third rows
                ' follow CkKetsuji and CkChikoku.
                Select Case (i - 1) Mod 3 + 1
                    Case 1
                        fGrid.Rows(i).Visible = CkHyouka.Checked
                    Case 2
                        fGrid.Rows(i).Visible = CkKetsuji.Checked
                    Case 3
                        fGrid.Rows(i).Visible = CkChikoku.Checked
                End Select

            Next
        End If
    End Sub

    ''' <summary>
    ''' Appends one three-row block for record r starting at row ct. ct must be the index where the
    ''' first Add lands, which holds when FindIT passes 1, 4, 7 and so on. Cell values go to G,
    ''' while rows are added to fGrid itself.
    ''' </summary>
    Private Sub findOK(ct As Integer, r As Integer, G As DataGridView)
        Dim j, i, zc1 As Integer
        Dim ds As Short
        Dim Z1(1) As Integer
        Dim Z10 As String = ""
        ' Str((ct + 2) / 3) gives the block number, e.g. ct 4 gives 2, with Str's leading space.
        fGrid.Rows.Add(Str((ct + 2) / 3), trsStrClass(Bangou(r)), Namae(r))

        fGrid.Rows(ct).DefaultCellStyle.BackColor = Color.LightCyan
        fGrid.Rows.Add("", "", "")
        fGrid.Rows.Add("", "", "")

        FindResult = FindResult + 1

        ' Fills pDat for r; columns 0, 1 and 2 of each subject go to the block's first, second and
        ' third rows.
        pData(r)
        For i = 1 To K_su
            For j = 0 To 2
                ds = pDat(i, j)
                If ds > 0 Then
                    Select Case j
                        Case 0
                            ' The evaluation comes from column 3 * RankType, so column 0 or 3 of
                            ' pDat.
                            ds = pDat(i, 3 * RankType)
                            ' HdispOK "1" shows pass or fail text, with fail when the value is at
                            ' most RankOut.
                            Select Case HdispOK(KKC(i))
                                Case "1"
                                    If ds <= RankOut Then
                                        Z10 = "不認定"
                                    Else
                                        Z10 = "認定"
                                    End If
                                Case Else

                                    Select Case RankType
                                        Case 0
                                            ' With Rank100 set, the value is scaled to 100, e.g. 4
                                            ' with RankMax 5 gives 80, right-aligned in three
                                            ' characters.
                                            If Rank100 > 0 Then
                                                Z10 = Strings.Right("   " & Str(ds * (100 / RankMax)), 3)
                                            Else
                                                ' Without Rank100, 1 becomes a circled digit, values
                                                ' 2 to 4 within RankOut also become circled digits,
                                                ' 10 or more become two half-width characters, and
                                                ' the rest become full-width digits.
                                                Select Case ds
                                                    Case 1
                                                        Z10 = "①"
                                                    Case Is <= RankOut
                                                        If RankType = 1 Then
                                                            Z10 = Trim(StrConv(Str(ds), VbStrConv.Wide, 0))
                                                        Else
                                                            If ds = 1 Then Z10 = "①"
                                                            If ds = 2 Then Z10 = "②"
                                                            If ds = 3 Then Z10 = "③"
                                                            If ds = 4 Then Z10 = "④"
                                                        End If
                                                    Case Is >= 10
                                                        Z10 = Strings.Right("  " & Str(ds), 2)
                                                    Case Else
                                                        Z10 = Trim(StrConv(Str(ds), VbStrConv.Wide, 0))
                                                End Select
                                            End If
                                        Case 1
                                            If ds = 1 Then
                                                Z10 = "①"
                                            Else
                                                Z10 = Trim(StrConv(Str(ds), VbStrConv.Wide, 0))
                                            End If
                                    End Select
                            End Select
                            G(i + 2, ct + j).Value = Z10
                        Case Is > 0
                            G(i + 2, ct + j).Value = Trim(Str(ds))
                    End Select
                    ' Marks subject i as having data; FindWakuRedisp reads this mark.
                    ckdisp(i) = 1
                End If
                ' The absence row is coloured by pDat(i, 1) plus Int(pDat(i, 2) / ABck(0)), the
                ' same count the rule 2 scan uses, while the cell itself shows only pDat(i, 1).
                If j = 1 And CInt(ABck(0)) > 0 Then
                    ds = ds + CShort(Int(pDat(i, 2) / CInt(ABck(0))))
                End If
                ' Called for every cell, empty or not, so each cell starts black and is recoloured
                ' from ds.
                RedDisp(i + 2, ct + j, i, j, ds, G)
            Next
        Next

        '平均点表示処理
        If pDat(92, 3 * RankType) > 0 Then
            If Rank100 > 0 Then
                G(K_su + 3, ct).Value = Format(pDat(93, 0 + 3 * RankType) / pDat(92, 0 + 3 * RankType) * (100 / RankMax), "0.0")
            Else
                G(K_su + 3, ct).Value = Format(pDat(93, 0 + 3 * RankType) / pDat(92, 0 + 3 * RankType), "0.0")
            End If
        End If

        ' Z1(0) counts subjects and Z1(1) sums their units. Rule 0 counts failing subjects and
        ' rule 2 counts subjects over the absence limit. Rules 4 to 8 set only Z1(1), to pDat(94,
        ' 0), and rules 1 and 3 leave both at zero.
        Select Case fComb.SelectedIndex
            Case 0 '成績
                For j = 1 To K_su
                    ds = pDat(j, 0)
                    If ds > 0 And ds <= RankOut Then
                        Z1(0) = Z1(0) + 1
                        Z1(1) = Z1(1) + Tani(KKC(j))
                    End If
                Next
            Case 2 '欠時
                For j = 1 To K_su
                    zc1 = Tani(KKC(j))
                    ds = pDat(j, 1)
                    If CInt(ABck(0)) > 0 Then ds = ds + CShort(Int(pDat(j, 2) / CInt(ABck(0))))
                    Select Case ABtype
                        Case 0 To 4
                            If ds > (AB(1, gakki) * zc1) / (ABtype + 3) Then
                                Z1(0) = Z1(0) + 1
                                Z1(1) = Z1(1) + zc1
                            End If
                        Case 5
                            If ds > (AB(1, gakki) * zc1) * (abPer / 100) Then
                                Z1(0) = Z1(0) + 1
                                Z1(1) = Z1(1) + zc1
                            End If
                    End Select
                Next
            Case 4, 5, 6, 7, 8            '出席日数
                Z1(1) = pDat(94, 0)
        End Select

        For i = 0 To 1
            G(K_su + 4 + i, ct).Value = Z1(i)
        Next

        ' Statistic rows 82 to 89 go on the block's second row in columns K_su + 6 to K_su + 13;
        ' only rows 83 and 86 to 89, the ones the rule 2 scan tests, are coloured.
        For j = 1 To 8
            ds = pDat(j + 81, 1)
            If ds > 0 Then G(K_su + j + 5, ct + 1).Value = ds
            Select Case j + 81
                Case 83, 86 To 89
                    RedDisp(K_su + j + 5, ct + 1, j + 81, 1, ds, G)
            End Select
        Next
        G(K_su + 5 + 9, ct + 1).Value = TextUp(BikouGet(TC, r))
        G(K_su + 5 + 10, ct + 1).Value = JyugyouGet(r)
        ' FindResult * 3 - 2 equals ct when blocks are consecutive, e.g. the second block starts
        ' at row 4.
        G(K_su + 5 + 11, FindResult * 3 - 2).Value = Hyoutei1(FindResult)
    End Sub

    ''' <summary>
    ''' Adjusts the tool buttons for the chosen tab and refreshes its content; ToolStripButton2
    ''' always ends in the same state as ToolBarPrint.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        If Not LoadOK Then Exit Sub
        Select Case TabControl1.SelectedTab.Text
            Case "検索および成績会議資料作成"
                ToolBarCopy.Visible = True
            Case Else
                ToolBarCopy.Visible = False
        End Select
        ToolStripButton1.Visible = TabControl1.SelectedTab.Text = "通知票" Or TabControl1.SelectedTab.Text = TuuchiTitle
        If TabControl1.SelectedTab.Text = "成績一覧表" And ComboBox3.SelectedIndex < 0 Then ComboBox3.SelectedIndex = 0
        Select Case TabControl1.SelectedTab.Text
            Case "成績一覧表"
                ToolBarPrint.Enabled = True
                DataGet()
            Case "通知票", TuuchiTitle
                ' The report tabs allow printing only when BanTxt holds a number above 100.
                ToolBarPrint.Enabled = ikInt(BanTxt.Text) > 100
                TuuchiDisp()
            Case "検索および成績会議資料作成"
                ToolBarPrint.Enabled = (FindResult > 0)
            Case "出席統計"
                ToolBarPrint.Enabled = True
            Case "科目名一覧"
                ToolBarPrint.Enabled = True
        End Select
        ToolStripButton2.Enabled = ToolBarPrint.Enabled
    End Sub

    ''' <summary>
    ''' Colours cell (zx, zy) from value x. When b is 0, x is an evaluation and turns red from 1 to
    ''' RankOut. When b is 1, x is an absence count for a subject if K is up to 81, or for a
    ''' statistic row with limit AB(K - 81, gakki) if K is above 81. Any other b leaves the cell
    ''' black.
    ''' </summary>
    Private Sub RedDisp(zx As Integer, zy As Integer, K As Integer, b As Integer, x As Integer, G As DataGridView)
        Dim zk As Integer
        G(zx, zy).Style.ForeColor = Color.Black
        Select Case b
            Case 0
                If x > 0 And x <= RankOut Then
                    G(zx, zy).Style.ForeColor = Color.Red
                End If
            Case 1
                Select Case K
                    Case Is <= 81
                        zk = Tani(KKC(K))
                        Select Case ABtype
                            Case 0 To 4
                                ' Red when over the ABtype limit, e.g. 2 units with AB 35 and
                                ' ABtype 2 give a limit of 14, so 15 is red.
                                If x > (AB(1, gakki) * zk) / (ABtype + 3) Then G(zx, zy).Style.ForeColor = Color.Red
                            Case 5
                                If x > (AB(1, gakki) * zk) * (abPer / 100) Then G(zx, zy).Style.ForeColor = Color.Red
                        End Select
                        ' Tested after red, so a count over one third, e.g. over 23.3, ends up
                        ' Magenta.
                        If x > (AB(1, gakki) * zk) / 3 Then G(zx, zy).Style.ForeColor = Color.Magenta
                    Case Is > 81
                        Select Case ABtype
                            Case 0 To 4
                                If x > (AB(K - 81, gakki)) / (ABtype + 3) Then G(zx, zy).Style.ForeColor = Color.Red
                            Case 5
                                If x > AB(K - 81, gakki) * (abPer / 100) Then G(zx, zy).Style.ForeColor = Color.Red
                        End Select
                        If x > AB(K - 81, gakki) / 3 Then G(zx, zy).Style.ForeColor = Color.Magenta
                End Select
        End Select
    End Sub
    ''' <summary>
    ''' The check box handlers only re-run FindWakuRedisp, which changes visibility without a new
    ''' search.
    ''' </summary>
    Private Sub Ckhyouka_CheckedChanged(sender As Object, e As EventArgs) Handles CkHyouka.CheckedChanged
        FindWakuRedisp()
    End Sub

    Private Sub CkKetsuji_CheckedChanged(sender As Object, e As EventArgs) Handles CkKetsuji.CheckedChanged
        FindWakuRedisp()
    End Sub

    Private Sub Ckchikoku_CheckedChanged(sender As Object, e As EventArgs) Handles CkChikoku.CheckedChanged
        FindWakuRedisp()
    End Sub

    Private Sub CkToukei_CheckedChanged(sender As Object, e As EventArgs) Handles CkToukei.CheckedChanged
        FindWakuRedisp()
    End Sub

    Private Sub CkAve_CheckedChanged(sender As Object, e As EventArgs) Handles CkAve.CheckedChanged
        FindWakuRedisp()
    End Sub

    Private Sub CkTokki_CheckedChanged(sender As Object, e As EventArgs) Handles CkTokki.CheckedChanged
        FindWakuRedisp()
    End Sub

    Private Sub CkKaokusu_CheckedChanged(sender As Object, e As EventArgs) Handles CkKaokusu.CheckedChanged
        FindWakuRedisp()
    End Sub

    Private Sub CkTani_CheckedChanged(sender As Object, e As EventArgs) Handles CkTani.CheckedChanged
        FindWakuRedisp()
    End Sub

    Private Sub CkDays_CheckedChanged(sender As Object, e As EventArgs) Handles CkDays.CheckedChanged
        FindWakuRedisp()
    End Sub

    ''' <summary>
    ''' Marks in FCK every student now in fGrid: column 1 of each block's first row is turned back
    ''' into a record index by trsClassOrg and RecConv, then seitoList is shown. Rule 6 of FindIT
    ''' lists the marked students.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Dim cls, Gkno, i As Integer
        ' ReDim clears all earlier marks, and every index must stay within 500.
        ReDim FCK(500)
        For i = 1 To FindResult
            cls = trsClassOrg(fGrid(1, i * 3 - 2).Value)
            Gkno = RecConv(cls, Gakunen - 1)
            FCK(Gkno) = 1
        Next
        SelectOnly = False
        seitoList.Show()
    End Sub

    ''' <summary>
    ''' Handles ToolBarCopy and copies fGrid only when the search tab is selected.
    ''' </summary>
    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolBarCopy.Click
        Select Case TabControl1.SelectedTab.Text
            Case "検索および成績会議資料作成"
                CopySheet(fGrid)
        End Select
    End Sub

    ''' <summary>
    ''' On rule 6 this also calls CkFileOpen with SeisekiDrv joined to the chosen text. For any
    ''' rule, FCK is then rebuilt from CK for 1 to MaxNinzu, replacing the marks set by Button5.
    ''' </summary>
    Private Sub CmbData_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbData.SelectedIndexChanged
        Dim i As Integer
        If fComb.SelectedIndex = 6 Then CkFileOpen(SeisekiDrv + CmbData.Text)
        ReDim FCK(500)
        For i = 1 To MaxNinzu
            FCK(i) = CK(i)
        Next
    End Sub
End Class
