' Searches a grade's students against one of the criteria 0 to 8 chosen in fComb, lays the matches
' out in fGrid, and fills shared averages and distribution data. FindIT walks every record with a
' nonzero Bangou, calls pData and tests pDat, and lists matching numbers in ListBox4. It then maps
' each number back to a record and calls findOK, which appends a three-row block per student and
' counts it in FindResult. FindWakuRedisp hides columns and rows from ckdisp, FindResult and the
' check boxes, so it must run after findOK has filled them. DataRead and HAverageGet fill the
' average arrays without touching the grid.
Partial Public Class kHyoutei2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Averages columns 20 to 22 of the subject picked in ComboBox5 over every student whose value,
    ''' divided by 1000 and truncated, lies in 1..RankMax; for example a stored 7042 gives 7.
    ''' Have(c, 0) gets the mean of that value and Have(c, 1) the mean of its TrsH value. A column
    ''' with no valid values stays 0.
    ''' </summary>
    Private Sub HAverageGet()
        Have = New Single(22, 1) {}
        Dim i, c As Integer
        Dim P, Q As Short
        Dim Ba(22, 1) As Single
        Dim sel As Integer
        ' Shifts the zero-based combo index up by one before it is used with KC and TrsH; with
        ' nothing selected it becomes 0.
        sel = ComboBox5.SelectedIndex + 1
        Haiten = RankMax
        For i = 1 To MaxNinzu
            If Bangou(i) > 0 Then
                For c = 20 To 22
                    P = Int(seisekiGet(c, KC(sel), i) / 1000)
                    If P > 0 And P <= Haiten Then
                        Ba(c, 0) = Ba(c, 0) + 1
                        Have(c, 0) = Have(c, 0) + P
                        Q = TrsH(sel, P)
                        ' Ba(c, 1) always equals Ba(c, 0), since both are counted under the same
                        ' test.
                        Ba(c, 1) = Ba(c, 1) + 1
                        Have(c, 1) = Have(c, 1) + Q
                    End If
                Next
            End If
        Next
        For c = 20 To 22
            If Ba(c, 0) > 0 Then
                Have(c, 0) = Have(c, 0) / Ba(c, 0)
                Have(c, 1) = Have(c, 1) / Ba(c, 1)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Fills nin, Ave and Tensuu for subjects 1..K_su. Ave(1, c) is the mean raw value and Ave(2,
    ''' c) the mean TrsH value over students whose value lies in 1..RankMax. Tensuu(c, i) holds the
    ''' raw value, or the TrsH value when RankType is 1.
    ''' </summary>
    Private Sub DataRead()
        Dim i, c As Integer
        Dim P As Short
        Dim R As Short '5段階得点
        Dim Q As Short '現行の省力化得点
        nin = New Single(81) {}
        Ave = New Single(2, 81) {}
        Tensuu = New Single(K_su, MaxNinzu) {}
        Haiten = RankMax

        For i = 1 To MaxNinzu
            ' Every slot is set to -1 first, also for records with Bangou 0, so a missing or
            ' out-of-range value is left as -1 rather than 0.
            For c = 1 To K_su : Tensuu(c, i) = -1 : Next
            If Bangou(i) > 0 Then
                For c = 1 To K_su

                    P = Int(seisekiGet(T(c), KC(c), i) / 1000)
                    If P > 0 And P <= Haiten Then
                        nin(c) = nin(c) + 1
                        Ave(1, c) = Ave(1, c) + P
                        Q = TrsH(c, P)
                        Ave(2, c) = Ave(2, c) + Q
                        ' RankType 0 keeps the raw value; RankType 1 stores the TrsH value, the
                        ' same one summed into Ave(2, c).
                        R = P
                        If RankType = 1 Then
                            R = TrsH(c, P)
                        End If
                        Tensuu(c, i) = R
                    End If

                Next c
            End If
        Next i
        ' A subject with no valid values keeps a zero average instead of dividing by zero.
        For c = 1 To K_su
            If nin(c) > 0 Then
                Ave(1, c) = Ave(1, c) / nin(c)
                Ave(2, c) = Ave(2, c) / nin(c)
            End If
        Next c
    End Sub

    ''' <summary>
    ''' Refreshes DataRead's arrays, then sets Haiten, Dumy, trstani, Flag, CL(0) and TitleStr
    ''' before showing allBunpu.
    ''' </summary>
    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs) Handles ToolBarAllBunpu.Click
        Dim c, D As Integer

        DataRead()

        Haiten = RankMax
        ' With RankType 1, Tensuu holds TrsH values, so the top of the scale becomes 5.
        If RankType = 1 Then Haiten = 5

        For D = 1 To K_su
            Dumy(D) = BunKamoku(D)
            trstani(D) = Tani(KKC(D))
        Next D
        Flag = K_su

        CL(0) = 0
        ' 10 - RankType * 5 puts 10 in the title for RankType 0 and 5 for RankType 1.
        TitleStr = Me.Text + "/" + CStr(10 - RankType * 5) + "段階の全科目分布表"
        allBunpu.Show()
    End Sub


    ''' <summary>
    ''' Prepares the controls for criterion S. Panel1 is shown only for criterion 1, whose bounds
    ''' FindIT reads from TextBox3 and TextBox4, and Panel4 only for criterion 4, which uses
    ''' TextBox2.
    ''' </summary>
    Private Sub fComb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles fComb.SelectedIndexChanged
        Dim S, c, D As Integer
        S = fComb.SelectedIndex
        ToolFind.Text = ""

        If S = 1 Then
            Panel1.Visible = True
        Else
            Panel1.Visible = False
        End If
        If S = 4 Then
            Panel4.Visible = True
        Else
            Panel4.Visible = False
        End If

        ' The grid is cleared before the check boxes change, so their CheckedChanged handlers
        ' reach FindWakuRedisp with no rows and return at once.
        fGrid.Rows.Clear()

        ' Default columns per criterion: for example S = 2 turns CkAve off and CkKaokusu and
        ' CkTani on.
        CkAve.Checked = (S = 0) Or (S = 1) Or (S > 5)
        CkKaokusu.Checked = (S = 0) Or (S = 2)
        CkTani.Checked = (S = 0) Or (S = 2) Or (S >= 4)

        CmbData.Visible = S > 5
        If S > 5 Then
            CmbData.Items.Clear()
            Select Case S
                Case 6
                    FileListCombo(CmbData, SeisekiDrv, "*.chk")
                Case 7
                    ' List index k holds code k + 1, which FindIT's criteria 7 and 8 rely on when
                    ' comparing against SelectedIndex + 1.
                    For D = 1 To CodeMax(2)
                        CmbData.Items.Add(ChugakuName(D))
                    Next D
                Case 8
                    For c = 1 To CodeMax(1)
                        CmbData.Items.Add(BukatsuName(c))
                    Next c
            End Select
            ' Selecting the first entry raises CmbData_SelectedIndexChanged, which rebuilds FCK.
            If CmbData.Items.Count > 0 Then CmbData.SelectedIndex = 0
        End If

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        FindIT()
    End Sub

    ''' <summary>
    ''' Runs the chosen search and builds fGrid. Row 0 is a frozen header whose columns 2..K_su+1
    ''' show each subject's Tani value; each match takes three rows from GX onward, and criterion 2
    ''' adds four limit rows at the end. Columns K_su+2 to K_su+4 hold the average and the two
    ''' counts written by findOK.
    ''' </summary>
    Private Sub FindIT()
        Dim c, i, GX As Integer
        Dim P As Short
        Dim A, B, Q, sa As Double
        GX = 1
        ' ReDim without Preserve zeroes ckdisp, so only subjects marked during this run are shown
        ' afterwards.
        ReDim ckdisp(K_su)
        ListBox4.Items.Clear()
        fGrid.Rows.Clear()
        fGrid.Rows.Add("番号", "　　　＼単位数")
        fGrid.Rows(0).DefaultCellStyle.BackColor = Color.WhiteSmoke
        fGrid.Rows(0).Frozen = True
        ' findOK adds one to FindResult per listed student.
        FindResult = 0

        For c = 1 To K_su
            fGrid(c + 1, 0).Value = Tani(KKC(c))
        Next c
        ' CDbl throws on text that is not a number, so the boxes a search type uses must
        ' hold numbers before that search.
        If fComb.SelectedIndex = 1 Then
            A = CDbl(TextBox3.Text)
            B = CDbl(TextBox4.Text)
        End If
        If fComb.SelectedIndex = 4 Then sa = CDbl(TextBox2.Text)

        ProgressBar1.Visible = True
        Cursor = Cursors.WaitCursor

        For i = 1 To MaxNinzu
            ' i / MaxNinzu * 100 runs up to 100; for example record 50 of 200 gives 25.
            ProgressBar1.Value = i / MaxNinzu * 100
            ProgressBar1.PerformStep()
            If Bangou(i) > 0 Then
                pData(i)
                ' Each case jumps to ok_3 or ng_0, or falls out of the Select and so reaches ok_3;
                ' criteria 1, 4 and 5 accept that way.
                Select Case fComb.SelectedIndex
                    Case 0
                        For c = 1 To K_su
                            P = pDat(c, 0)
                            ' Criterion 0 accepts a student with any subject whose pDat column 0
                            ' lies in 1..RankOut, the same test RedDisp paints red.
                            If P > 0 And P <= RankOut Then GoTo ok_3
                        Next c
                        GoTo ng_0
                    Case 1
                        P = pDat(92, 0)
                        Q = 0
                        ' Criterion 1 uses pDat(93, 0) / pDat(92, 0): 35 / 10 = 3.5 passes for
                        ' bounds 3 and 4. When pDat(92, 0) is 0 the ratio is 0.
                        If P > 0 Then Q = pDat(93, 0) / P
                        If Q < A Or Q > B Then GoTo ng_0
                    Case 2
                        For c = 1 To K_su
                            P = pDat(c, 1)
                            gakki = T(c) - 19
                            ' When ABck(0) is positive, each whole ABck(0) in pDat(c, 2) adds one
                            ' to the count: 7 with ABck(0) = 3 adds 2.
                            If CInt(ABck(0)) > 0 Then P = P + CShort(Int(pDat(c, 2) / CInt(ABck(0))))
                            ' ABtype 0 to 4 divides by 3 to 7: AB 35, Tani 2 and ABtype 0 give 70
                            ' / 3 = 23.3, so 24 or more matches. ABtype 5 uses abPer percent
                            ' instead.
                            Select Case ABtype
                                Case 0 To 4
                                    If P > AB(1, gakki) * Tani(KKC(c)) / (ABtype + 3) Then GoTo ok_3
                                Case 5
                                    If P > AB(1, gakki) * Tani(KKC(c)) * (abPer / 100) Then GoTo ok_3
                            End Select
                        Next c
                        GoTo ng_0
                    Case 3
                        For c = 1 To K_su
                            P = pDat(c, 0)
                            ' And binds tighter than Or, so this reads (P <= 0 And pDat(c, 1) > 0)
                            ' Or (P <= 0 And pDat(c, 3) > 0).
                            If P <= 0 And pDat(c, 1) > 0 Or P <= 0 And pDat(c, 3) > 0 Then GoTo ok_3
                        Next c
                        GoTo ng_0
                    Case 4
                        P = pDat(94, 0)
                        ' Criterion 4 keeps students whose pDat(94, 0) differs from the entered
                        ' value.
                        If P = sa Then GoTo ng_0
                    Case 5
                        P = pDat(0, 1)
                        If P <> 0 Then GoTo ng_0
                    Case 6
                        ' FCK is copied from CK by CmbData_SelectedIndexChanged after the chosen
                        ' file is opened.
                        If FCK(i) > 0 Then GoTo ok_3
                        GoTo ng_0
                    Case 7
                        ' FileGet reads record i of file number 1, which must already be open.
                        FileGet(1, f1, i)
                        SeitoData = f1
                        A = SeitoData.ChugakuCode
                        If A = CmbData.SelectedIndex + 1 Then GoTo ok_3
                        GoTo ng_0
                    Case 8
                        FileGet(2, f2, i)
                        ChousaData = f2
                        With ChousaData
                            A = .Bukatudou(Gakunen - 1)
                        End With
                        If A = CmbData.SelectedIndex + 1 Then GoTo ok_3
                        GoTo ng_0
                    Case Else
                        GoTo ng_0
                End Select
ok_3:
                ListBox4.Items.Add(Bangou(i))
ng_0:
            End If
        Next i

        ' Matches are kept as numbers in ListBox4 and turned back into record indexes with
        ' RecConv. Each block takes three rows, so GX steps by 3 from row 1.
        For c = 1 To ListBox4.Items.Count
            i = RecConv(ikInt(ListBox4.Items(c - 1).ToString), Gakunen - 1)
            findOK(GX, i, fGrid)
            GX = GX + 3
        Next c

        ' Footer rows for criterion 2 start right after the last student block.
        GX = fGrid.Rows.Count
        Dim S As Integer
        S = fComb.SelectedIndex
        If S = 2 Then
            fGrid.Rows.Add("", "授業時数")
            For c = 1 To K_su
                A = Tani(KKC(c))
                fGrid(c + 1, GX).Value = A * AB(1, T(c) - 19)
            Next c
            GX = GX + 1
            Select Case ABtype
                Case 0 To 4
                    fGrid.Rows.Add("", ToolStripComboBox1.Text + "時数")
                Case 5
                    fGrid.Rows.Add("", ToolStripTextBox1.Text + "%を超す時数")
            End Select
            For c = 1 To K_su
                A = Tani(KKC(c))
                Select Case ABtype
                    Case 0 To 4
                        ' Int(x) + 1 is the smallest whole count above x, matching the strict >
                        ' test: 70 / 3 = 23.3 gives 24, and 70 / 5 = 14 gives 15.
                        fGrid(c + 1, GX).Value = Int(A * AB(1, T(c) - 19) / (ABtype + 3)) + 1
                    Case 5
                        fGrid(c + 1, GX).Value = Int(A * AB(1, T(c) - 19) * (abPer / 100)) + 1
                End Select
            Next c
            GX = GX + 1
            fGrid.Rows.Add("", "1/3を越す時数")
            For c = 1 To K_su
                A = Tani(KKC(c))
                ' This one-third row is RedDisp's magenta limit and does not depend on ABtype.
                fGrid(c + 1, GX).Value = Int(A * AB(1, T(c) - 19) / 3) + 1
            Next c
            GX = GX + 1
            Select Case ABtype
                Case 0 To 4
                    fGrid.Rows.Add("", "年間" + ToolStripComboBox1.Text)
                Case 5
                    fGrid.Rows.Add("", "年間" + ToolStripTextBox1.Text + "%を超す時数")
            End Select
            For c = 1 To K_su
                A = Tani(KKC(c))
                Select Case ABtype
                    Case 0 To 4
                        ' Same limits as above, but taken over TotalWeek instead of AB(1, …).
                        fGrid(c + 1, GX).Value = Int(A * TotalWeek / (ABtype + 3)) + 1
                    Case 5
                        fGrid(c + 1, GX).Value = Int(A * TotalWeek * (abPer / 100)) + 1
                End Select

            Next c
        End If

        ToolFind.Text = "検索結果人数：" & FindResult
        FindWakuRedisp()
        ' Printing stays off when nothing matched.
        ToolBarPrint.Enabled = FindResult > 0
        ProgressBar1.Visible = False
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Applies the check boxes to fGrid. It returns at once before LoadOK is set or while the grid
    ''' is empty, so the CheckedChanged handlers can call it at any time.
    ''' </summary>
    Private Sub FindWakuRedisp()
        Dim c, S As Integer
        If LoadOK = False Then Exit Sub
        If fGrid.Rows.Count = 0 Then Exit Sub
        fGrid.Columns(K_su + 2).Visible = CkAve.Checked
        fGrid.Columns(K_su + 3).Visible = CkKaokusu.Checked
        fGrid.Columns(K_su + 4).Visible = CkTani.Checked
        If FindResult > 0 Then
            For c = 1 To K_su
                ' A subject column shows only when findOK set ckdisp for it, meaning some listed
                ' student had a positive value there.
                fGrid.Columns(c + 1).Visible = ckdisp(c) > 0
            Next c
            For c = 1 To FindResult * 3
                ' Rows 1..FindResult*3 cycle through the CkHyouka, CkKetsuji and CkChikoku rows:
                ' row 5 gives (4 Mod 3) + 1 = 2, the second row of the second block. Footer rows
                ' below are left alone.
                S = ((c - 1) Mod 3) + 1
                Select Case S
                    Case 1
                        fGrid.Rows(c).Visible = CkHyouka.Checked
                    Case 2
                        fGrid.Rows(c).Visible = CkKetsuji.Checked
                    Case 3
                        fGrid.Rows(c).Visible = CkChikoku.Checked
                End Select
            Next c
        End If
    End Sub

    ''' <summary>
    ''' Appends a three-row block for record r starting at row ct. Row ct gets the class string, the
    ''' name, the pDat column 0 values and the summary columns; rows ct + 1 and ct + 2 get columns 1
    ''' and 2. RedDisp colours every subject cell, and ckdisp marks subjects with a positive value.
    ''' </summary>
    Private Sub findOK(ByVal ct As Integer, ByVal r As Integer, ByVal G As DataGridView)
        Dim i, c, GX, p1 As Integer
        Dim P As Short
        Dim val() As Integer
        ReDim val(1)
        fGrid.Rows.Add(trsStrClass(Bangou(r)), Namae(r))
        fGrid.Rows(ct).DefaultCellStyle.BackColor = Color.LightCyan
        fGrid.Rows.Add("", "")
        fGrid.Rows.Add("", "")

        FindResult = FindResult + 1
        pData(r)

        For i = 1 To K_su
            For c = 0 To 2
                P = pDat(i, c)
                If P > 0 Then
                    GX = c
                    If GX = 0 Then
                        ' The test above used column 0, but with RankType 1 the value shown comes
                        ' from column 3.
                        P = pDat(i, 3 * RankType)
                        ' When HdispOK for the subject is "1", a word replaces the number: with
                        ' RankType 0 a value above RankOut stays 認定, and with RankType 1 only a 1
                        ' becomes 不認定.
                        Select Case HdispOK(KKC(i))
                            Case "1"
                                Tempstr = "認定"
                                Select Case RankType
                                    Case 0
                                        If P > RankOut Then GoTo seted
                                        Tempstr = "不認定"
                                    Case 1
                                        If P = 1 Then Tempstr = "不認定"
                                End Select
                                GoTo seted
                        End Select
                        Select Case RankType
                            Case 0
                                ' Rank100 rescales to 100: with RankMax 10, a 7 shows as 70,
                                ' right-aligned in three characters.
                                If Rank100 > 0 Then
                                    Tempstr = Strings.Right("   " & Str(P * (100 / RankMax)), 3)
                                Else
                                    ' Case order matters: values in 1..RankOut are caught first
                                    ' and shown circled for 1 to 4. Other values of 10 or more
                                    ' stay half-width, and values from 1 to 9 become full-width
                                    ' digits.
                                    Select Case P
                                        Case Is <= 0 : Tempstr = ""
                                        Case 1 To RankOut
                                            If P = 1 Then Tempstr = "①"
                                            If P = 2 Then Tempstr = "②"
                                            If P = 3 Then Tempstr = "③"
                                            If P = 4 Then Tempstr = "④"
                                        Case Is >= 10
                                            Tempstr = Trim(Str(P))
                                        Case 1 To 9
                                            Tempstr = Trim(StrConv(Str(P), vbWide))
                                        Case Else
                                            Tempstr = ""
                                    End Select
                                End If
                            Case 1 : Tempstr = Trim(StrConv(Str(P), vbWide))
                        End Select
seted:
                        G(i + 1, ct + GX).Value = Tempstr
                    ElseIf GX > 0 Then
                        G(i + 1, ct + GX).Value = Trim(Str(P))
                    End If
                    ckdisp(i) = 1
                End If
                ' The second row is coloured using the same adjusted count as FindIT's criterion
                ' 2, while its cell shows the raw count.
                If c = 1 AndAlso CInt(ABck(0)) > 0 Then P = P + CShort(Int(pDat(i, 2) / CInt(ABck(0))))
                RedDisp(i + 1, ct + c, i, c, P, G)
            Next c
        Next i

        ' The average is pDat(93, k) / pDat(92, k) with k = 3 * RankType, skipped when the divisor
        ' is 0. For example 35 / 10 shows 3.5, or 35.0 with Rank100 and RankMax 10.
        If pDat(92, 3 * RankType) > 0 Then
            If Rank100 > 0 Then
                G(K_su + 2, ct).Value = Format(pDat(93, 0 + 3 * RankType) / pDat(92, 0 + 3 * RankType) * (100 / RankMax), "0.0")
            Else
                G(K_su + 2, ct).Value = Format(pDat(93, 0 + 3 * RankType) / pDat(92, 0 + 3 * RankType), "0.0")
            End If
        End If

        ' val(0) counts subjects and val(1) sums their Tani values under the criterion's own test.
        ' Criteria 4 to 8 put pDat(94, 0) in the second column and 0 in the first; criteria 1 and
        ' 3 leave both at 0.
        Select Case fComb.SelectedIndex
            Case 0
                For i = 1 To K_su
                    P = pDat(i, 0)
                    If P > 0 And P <= RankOut Then
                        val(0) = val(0) + 1
                        val(1) = val(1) + Tani(KKC(i))
                    End If
                Next i
            Case 2
                For i = 1 To K_su
                    c = Tani(KKC(i))
                    P = pDat(i, 1)
                    If CInt(ABck(0)) > 0 Then P = P + CShort(Int(pDat(i, 2) / CInt(ABck(0))))
                    Select Case ABtype
                        Case 0 To 4
                            If P > AB(1, T(i) - 19) * c / (ABtype + 3) Then
                                val(0) = val(0) + 1
                                val(1) = val(1) + c
                            End If
                        Case 5
                            If P > AB(1, T(i) - 19) * c * (abPer / 100) Then
                                val(0) = val(0) + 1
                                val(1) = val(1) + c
                            End If
                    End Select
                Next i
            Case 4, 5, 6, 7, 8
                val(1) = pDat(94, 0)
        End Select

        For c = 0 To 1
            G(K_su + 3 + c, ct).Value = val(c)
        Next c
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged

        Select Case TabControl1.SelectedTab.Text
            Case "検索および教科会議資料作成"
                ToolBarPrint.Enabled = True
                ToolBarCopy.Enabled = True
                If ComboBox3.SelectedIndex < 0 Then ComboBox3.SelectedIndex = 0
                ' On the search tab printing depends on FindResult, overriding the True set just
                ' before.
                ToolBarPrint.Enabled = FindResult > 0
            Case "クラス別一覧"
                ToolBarPrint.Enabled = True
                ToolBarCopy.Enabled = True
            Case "成績伝票"
                ToolBarPrint.Enabled = True
            Case "オプション"
                ToolBarPrint.Enabled = False
                ToolBarCopy.Enabled = False
        End Select
    End Sub

    ''' <summary>
    ''' Colours cell (zx, zy) for subject K, row kind b and value x. Black is set first so a reused
    ''' cell loses an earlier colour. Row 0 turns red for 1..RankOut; row 1 turns red over the
    ''' ABtype limit and magenta over one third, and the later test wins. Row 2 stays black.
    ''' </summary>
    Private Sub RedDisp(ByVal zx As Integer, ByVal zy As Integer, ByVal K As Integer, ByVal b As Integer, ByVal x As Integer, ByVal G As DataGridView)

        G(zx, zy).Style.ForeColor = Color.Black
        Select Case b
            Case 0
                If x > 0 And x <= RankOut Then G(zx, zy).Style.ForeColor = Color.Red : Exit Sub
            Case 1
                If K > 81 Then GoTo L10
                Dim v1 As Integer
                v1 = Tani(KKC(K))
                Select Case ABtype
                    Case 0 To 4
                        If x > AB(1, T(K) - 19) * v1 / (ABtype + 3) Then G(zx, zy).Style.ForeColor = Color.Red
                    Case 5
                        If x > AB(1, T(K) - 19) * v1 * (abPer / 100) Then G(zx, zy).Style.ForeColor = Color.Red
                End Select
                ' Example: AB 35, Tani 2 and ABtype 2 give a limit of 14 and a third of 23.3, so
                ' 16 is red and 24 magenta.
                If x > AB(1, T(K) - 19) * v1 / 3 Then G(zx, zy).Style.ForeColor = Color.Magenta
        End Select
L10:
    End Sub

    ''' <summary>
    ''' This and the five handlers after it only reapply visibility through FindWakuRedisp.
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

    Private Sub CkAve_CheckedChanged(sender As Object, e As EventArgs) Handles CkAve.CheckedChanged
        FindWakuRedisp()
    End Sub

    Private Sub CkKaokusu_CheckedChanged(sender As Object, e As EventArgs) Handles CkKaokusu.CheckedChanged
        FindWakuRedisp()
    End Sub

    Private Sub CkTani_CheckedChanged(sender As Object, e As EventArgs) Handles CkTani.CheckedChanged
        FindWakuRedisp()
    End Sub

    ''' <summary>
    ''' Marks every listed student in FCK and opens seitoList. Each block starts at row i * 3 - 2
    ''' (1, 4, 7, …), whose column 0 holds the class string from findOK. trsClassOrg and RecConv
    ''' turn that string back into a record index.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Dim i, c, x As Integer
        ' ReDim clears all earlier marks and gives indexes 0 to 500.
        ReDim FCK(500)
        For i = 1 To FindResult
            Tempstr = fGrid(0, i * 3 - 2).Value
            c = trsClassOrg(Tempstr)
            x = RecConv(c, Gakunen - 1)
            FCK(x) = 1
        Next i
        SelectOnly = False
        seitoList.Show()
    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolBarCopy.Click
        Select Case TabControl1.SelectedTab.Text
            Case "クラス別一覧"
                CopySheet(DataGridView1)
            Case "検索および教科会議資料作成"
                CopySheet(fGrid)
        End Select
    End Sub

    Private Sub CmbData_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbData.SelectedIndexChanged
        Dim i As Integer
        ' For criterion 6 the chosen .chk file is opened first. FCK is then copied from CK for
        ' records 1..MaxNinzu, and FindIT reads it for criterion 6.
        If fComb.SelectedIndex = 6 Then CkFileOpen(SeisekiDrv + CmbData.Text)
        ReDim FCK(500)
        For i = 1 To MaxNinzu
            FCK(i) = CK(i)
        Next
    End Sub


    Private Sub ToolRank_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ToolRank.SelectedIndexChanged
        RankType = ToolRank.SelectedIndex

        WakuClass()
        DataDisp()

        ' Setting -1 and then 0 makes SelectedIndexChanged fire even when 0 was already selected,
        ' which clears the search grid for the new scale.
        fComb.SelectedIndex = -1
        fComb.SelectedIndex = 0

    End Sub

    Private Sub PrintDocument4_BeginPrint(sender As Object, e As Printing.PrintEventArgs) Handles PrintDocument4.BeginPrint
        ' Printer output stores the hard margins in lm and tm, and preview uses 0 for both.
        If e.PrintAction = Printing.PrintAction.PrintToPrinter Then 'プリンタに向かって印刷する場合
            lm = PrintDocument4.DefaultPageSettings.HardMarginX
            tm = PrintDocument4.DefaultPageSettings.HardMarginY
        Else 'プレビューの場合
            lm = 0 : tm = 0
        End If
    End Sub
End Class
