' Computes weighted test results and grade boundaries for a class form. pData turns each student's
' scores into a weighted percentage and a weighted deviation score, stores them in HtDAT, and adds
' to the per-column totals in cData. ClassDisp lists one class or all classes. DataRead, HgridMake
' and HgridDisp work over every student to build the boundary table in hGrid and count the grade
' distribution. EQ grades a student against Hrank, which is filled from hGrid, loaded by BaseOpen
' and saved by BaseSave. loadOK and DispOk stop the grid event handlers from recalculating while
' the code itself is writing cells.
Imports System.IO

Partial Public Class kyoukaTest
    Inherits System.Windows.Forms.Form

    Private Sub kyoukaTest_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' These three boxes decide which students EQ leaves out of grading; each starts checked
        ' when its iniData entry, 33 to 35, is "1".
        Ck退学.Checked = iniData(33) = "1"
        Ck休学.Checked = iniData(34) = "1"
        Ck留学.Checked = iniData(35) = "1"
        ClassBoxSet(ComboBox4, 1, ClassMax)
        ToolBarSave.Image = ikMAIN.ImageList1.Images(10)
        ToolBarPrint.Image = ikMAIN.ImageList1.Images(0)
        ToolBarBunpu.Image = ikMAIN.ImageList1.Images(4)
        ToolBarCopy.Image = ikMAIN.ImageList1.Images(2)
        ' Closing channel 2 first lets the form reopen it on a later load; EQ then reads one
        ' ChousaData record per student from it by record number.
        FileClose(2)
        FileOpen(2, SeitoDrv & "ﾁﾖｳｻｼﾖ", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(ChousaData))

        ClassSetings(GroupBox4, 10, 0, ClassMax)

        For i = 0 To ClassMax
            AddHandler DispCL(i).CheckedChanged, AddressOf DispCL_CheckedChanged
        Next
        FileListToolCombo(ToolStripComboBox1, DataDrv, "*.chk")

        ComboBox2.Items.Clear()
        ' The target-average list runs from RankMax*0.5 to RankMax*0.7 in steps of 0.1; with
        ' RankMax 5 that gives the eleven values 2.5 to 3.5.
        For j = RankMax * 5 To RankMax * 7
            ComboBox2.Items.Add(Format(j / 10, "0.0"))
        Next

        TableLayoutPanel2.Dock = DockStyle.Fill

        kGrid.Columns.Clear()
        kGrid.Rows.Clear()

        kGrid.Columns.Add("0", "考査名")
        For i = 1 To 30
            kGrid.Columns.Add(Str(i), Str(i))
            kGrid.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        kGrid.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
        ComboBox1.Items.Clear()
        For i = 1 To Ky_SU
            ComboBox1.Items.Add(KyoukaName(i))
        Next

        ' minNo is split with integer division and Mod 100, so 305 selects item index 2 and shows
        ' 5.
        ComboBox4.SelectedIndex = minNo \ 100 - 1
        ComboBox1.SelectedIndex = kyc - 1

        CmbGakki.Items.Clear()
        ' The item count is 3 - GakkiType, so GakkiType 0 lists three entries and 1 lists two.
        For i = 1 To 3 - GakkiType
            CmbGakki.Items.Add(GakkiStr(i))
        Next

        For i = 1 To ClassMax
            DispCL(i).Checked = False
            DispCL(i).Enabled = CLck(i) > 0
        Next

        ComboBox1.Enabled = IkAccess
        BanTxt.Text = CStr(minNo Mod 100)

        hGrid.Columns(0).Visible = Rank100 > 0

        CmbGR.SelectedIndex = 1

    End Sub
    Private Sub DispCL_CheckedChanged(sender As Object, e As EventArgs)

        Dim wc As New RadioButton
        Dim myClasses As Integer

        wc = sender
        myClasses = CInt(wc.Tag)

        ' Both the button being unchecked and the one being checked raise this event; comparing
        ' Tag with SelectClass redraws the class only once per switch.
        If myClasses <> SelectClass Then
            SelectClass = myClasses
            ClassDisp(SelectClass)
        End If
    End Sub
    ''' <summary>
    ''' Fills Dat for student r. Dat(1..K_su) holds raw scores, Dat(0) the sum of weight fractions
    ''' of valid scores, and Dat(K_su+1) the weighted percentage total. From these come Dat(K_su+2),
    ''' the weighted average percentage, and Dat(K_su+3), the weighted deviation score; both are
    ''' mirrored in HtDAT(1, r) and HtDAT(0, r). It also adds to the running cData counts and sums,
    ''' which ClassDisp resets before each pass.
    ''' </summary>
    Private Sub pData(r As Integer)

        '個人データを保存
        Dim p As Single = 0
        Dim dwk As Short

        ReDim Dat(60)
        ABchk = False
        ' -1 means no result; it stays when no score is valid, and EQ and the HtDAT scans treat
        ' negative values as absent.
        HtDAT(0, r) = -1
        HtDAT(1, r) = -1
        Dat(K_su + 2) = -1
        Dat(K_su + 3) = -1

        For i As Integer = 1 To K_su
            dwk = seisekiGet(TC(i), KC(i), r)
            Dat(i) = dwk
            ' Values of -2 and below set ABchk; values below -2 still carry a score offset by
            ' 9000, so -9075 is counted as 75.
            If dwk <= -2 Then
                ABchk = True
            End If
            If dwk < -2 Then
                dwk = CShort(Math.Abs(dwk) - 9000)
            End If

            ' Only scores within 0..Hai(i) count. Example: weights 60 and 40, maxima 100 and 50,
            ' scores 80 and 30 give Dat(0) = 1.0 and Dat(K_su+1) = 48 + 24 = 72.
            If dwk >= 0 And dwk <= Hai(i) Then
                cData(i, 1) += 1
                cData(i, 2) += dwk
                Dat(0) += CSng(WK(i) / 100)
                Dat(K_su + 1) += CSng(100 * dwk / Hai(i) * (WK(i) / 100))
                ' The weighted deviation score is 50 + 10*(score - mean)/SD; when SD is zero every
                ' taker gets 50.
                If SD(i) > 0 Then
                    p += CSng((50 + 10 * (dwk - Ave(i)) / SD(i)) * (WK(i) / 100))
                Else
                    p += CSng(50 * (WK(i) / 100))
                End If
            End If
        Next i

        ' Dividing by Dat(0) rescales when tests are missing: with only the 60-weight test taken
        ' at 80, Dat(0) = 0.6 and the average is 48/0.6 = 80.
        If Dat(0) > 0 Then
            Dat(K_su + 2) = Dat(K_su + 1) / Dat(0)
            Dat(K_su + 3) = p / Dat(0)
            HtDAT(0, r) = Dat(K_su + 3)
            HtDAT(1, r) = Dat(K_su + 2)

            cData(K_su + 2, 1) += 1
            cData(K_su + 2, 2) += Dat(K_su + 2)

            cData(K_su + 3, 1) += 1
            cData(K_su + 3, 2) += Dat(K_su + 3)

            ' EQ reads HtDAT(1, r), so this call must come after that value is set above; only a
            ' positive grade enters the grade average.
            If EQ(r) > 0 Then
                cData(K_su + 4, 1) += 1
                cData(K_su + 4, 2) += EQ(r)
            End If
        End If


    End Sub
    Private Sub ClassDisp(c As Integer)

        Dim r As Integer

        Dim sR As Integer
        Dim eR As Integer

        If c < 0 OrElse loadOK = False Then
            Exit Sub
        End If

        BackClear(DataGridView1, xMove)

        cData = New Double(61, 3) {}
        DataGridView1.Rows.Clear()

        ' Class 0 covers numbers 101 to 1199; class c covers c*100+1 to c*100+99, so class 3 is
        ' 301 to 399. A number is shown only when RecConv gives a positive record and its cck
        ' entry is positive.
        Select Case c
            Case 0
                sR = 101
                eR = 1199
            Case > 0
                sR = c * 100 + 1
                eR = (c + 1) * 100 - 1
        End Select

        For i = sR To eR
            r = RecConv(i, Gakunen - 1)
            If r > 0 And cck(r) > 0 Then
                pData(r)
                pDisp(r, DataGridView1)
            End If
        Next
        cDataDisp()
        If DataGridView1.Rows.Count > 0 Then
            DataGridView1.CurrentCell = DataGridView1(1, 0)

            yMove = 0
            xMove = 1
            BackPaint(DataGridView1, xMove, yMove)

            DataGridView1.Focus()
        End If
        AveGrid.CurrentCell = Nothing
        AveGrid.Columns(0).Width = DataGridView1.Columns(0).Width


    End Sub
    ''' <summary>
    ''' Each average is cData(i,2)/cData(i,1), written one column right of its index i; a column
    ''' with no valid entry stays blank.
    ''' </summary>
    Private Sub cDataDisp()

        For i = 1 To K_su + 5
            If CShort(cData(i, 1)) > 0 Then
                AveGrid(i + 1, 0).Value = Format(cData(i, 2) / cData(i, 1), "0.0")
            Else
                AveGrid(i + 1, 0).Value = ""
            End If
        Next

        ' Row 1 holds figures from the last HgridDisp pass: the mean weighted percentage and the
        ' mean grade read from hGrid.
        If ssNin > 0 Then
            AveGrid(K_su + 3, 1).Value = Format(SStotal / ssNin, "0.0")
        Else
            AveGrid(K_su + 3, 1).Value = ""
        End If

        AveGrid(K_su + 5, 1).Value = hGrid(3, RankMax + 2).Value

        AveGrid.Rows(0).Visible = SelectClass > 0


    End Sub
    ''' <summary>
    ''' Returns the form to its start state; SelectClass -1 and loadOK False make ClassDisp,
    ''' DataRead and HgridDisp do nothing until data is loaded again.
    ''' </summary>
    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click

        'クリア
        For i = 0 To ClassMax
            DispCL(i).Checked = False
        Next
        ListBox1.Items.Clear()
        ListBox2.Items.Clear()
        ListBox5.Items.Clear()

        SelectClass = -1

        TableLayoutPanel2.Visible = True
        TableLayoutPanel1.Visible = False

        BaseFileList.SelectedIndex = -1
        hGrid.Rows.Clear()
        ComboBox2.SelectedIndex = -1
        ComboBox3.SelectedIndex = -1
        sGrid.Rows.Clear()

        ToolStripComboBox1.SelectedIndex = -1

        TabControl1.SelectedIndex = 0
        loadOK = False


    End Sub
    Private Sub Grid1_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles Grid1.CellValueChanged

        If loadOK = False OrElse DispOk = False Then
            Exit Sub
        End If
        Dim dt As Single
        Dim j As Integer
        ' Grid row rr belongs to test rr+1.
        Dim nr As Integer = e.RowIndex + 1

        ' Clearing loadOK makes this handler exit when the cell is reverted after a No answer.
        loadOK = False

        j = e.ColumnIndex

        Dim rr = e.RowIndex
        If Single.TryParse(Grid1(j, rr).Value, dt) = False Then
            dt = 0
        End If

        If MessageBox.Show(Grid1(0, rr).Value & "の重みが変更されました。適用しますか", Text, MessageBoxButtons.YesNo) = DialogResult.Yes Then

            ' Weights are kept as integer hundredths, so an entry of 0.6 is stored as 60 in both
            ' WK and the record.
            SeisekiWrite(TC(nr), KC(nr), 669, dt * 100)
            WK(nr) = dt * 100
        Else
            Grid1(j, rr).Value = WK(nr) / 100
        End If

        ' loadOK must be True before these three calls, since each exits at once when it is False.
        ' DataRead refreshes HtDAT first because HgridDisp and ClassDisp read it.
        loadOK = True
        DataRead()
        HgridDisp()
        ClassDisp(SelectClass)

        loadOK = True

    End Sub

    Private Sub FileDisp()

        FileListCombo(ComboBox3, SeisekiDrv, "*.ptn")

        ' Drops the last character of SeisekiDrv, which elsewhere is joined directly to file
        ' names; a result of one character or less skips the listing.
        Dim dp As String = Microsoft.VisualBasic.Left(SeisekiDrv, Len(SeisekiDrv) - 1)

        Dim i As Integer
        Dim s As String

        BaseFileList.Items.Clear()

        If dp.Length <= 1 Then Exit Sub

        Dim files As String() = Directory.GetFiles(dp, "*.ptn")
        For Each sfile As String In files
            ' Only the part after the last slash or backslash is listed, and BaseOpen puts
            ' SeisekiDrv in front of it again.
            i = sfile.LastIndexOfAny({"\"c, "/"c})
            s = Microsoft.VisualBasic.Right(sfile, sfile.Length - i - 1)
            BaseFileList.Items.Add(s)
        Next


    End Sub

    Private Sub BaseFileList_SelectedIndexChanged(sender As Object, e As EventArgs) Handles BaseFileList.SelectedIndexChanged

        If BaseFileList.SelectedIndex < 0 Then
            Exit Sub
        End If
        BaseOpen(BaseFileList.Text)

        TabControl1.SelectedIndex = 1

    End Sub
    ''' <summary>
    ''' Reads a file in BaseSave's layout: 20 boundaries, the target average, then one more value
    ''' that is read and dropped. The boundaries go into hGrid column 2 in reverse order, so row 0
    ''' holds the top grade, and GetRank copies them into Hrank.
    ''' </summary>
    Private Sub BaseOpen(f As String)

        Dim i As Integer
        Dim fn As Integer = FreeFile()
        Dim bunbo(20) As Double

        DispOk = False

        If File.Exists(SeisekiDrv & f) Then
            FileOpen(fn, SeisekiDrv & f, OpenMode.Input)
            For i = 1 To 20
                Input(fn, bunbo(i))
            Next

            Input(fn, Tempstr)
            ' A blank target becomes 6; any value outside (0, 20] falls back to RankMax/2 + 1,
            ' which is 3.5 for RankMax 5.
            If TextUp(Tempstr) = "" Then
                Have = 6
            Else
                Have = CSng(Tempstr)
            End If
            Input(fn, Tempstr)
            FileClose(fn)
        End If
        If Have <= 0 Or Have > 20 Then
            Have = RankMax / 2 + 1
        End If
        ' Selecting the matching item raises ComboBox2_SelectedIndexChanged, which rebuilds hGrid
        ' from the data; the file's boundaries written below replace that result.
        For i = 1 To ComboBox2.Items.Count
            If CSng(ComboBox2.Items(i - 1).ToString) = Have Then
                ComboBox2.SelectedIndex = i - 1
            End If
        Next
        ' HgridMake, run through that selection change, leaves DispOk True, so it is cleared
        ' again; otherwise hGrid_CellValueChanged would rerun HgridDisp for each cell written.
        DispOk = False
        For i = 1 To RankMax
            hGrid(2, i - 1).Value = bunbo(RankMax - i + 1)
        Next
        GetRank()
        DispOk = True
        HgridDisp()

    End Sub

    ''' <summary>
    ''' Writes Hrank(1..20), the target average and the toolbar file name. Then come ClassMax, the
    ''' numbers 1 to 15, K_su, and each test's TC and KKC*100+KC. BaseOpen reads back only the first
    ''' 22 values.
    ''' </summary>
    Private Sub BaseSave()

        Dim i As Integer
        If ComboBox2.SelectedIndex < 0 Then
            MessageBox.Show("基準となる評定平均値を指定して下さい", "評価の作成")
            Exit Sub
        End If

        If IkFilename <> "" Then fileIO.TextBox1.Text = IkFilename

        fileIO.Text = "評価設定基準ファイルを保存"
        fileIO.TextBox1.ReadOnly = False
        FileExt = "ptn"
        fileIO.Button1.Text = "保存"
        fileIO.ShowDialog()

        Dim s As String

        ' The save runs only when IkFilename is non-empty after the modal fileIO dialog closes.
        If IkFilename <> "" Then
            s = SeisekiDrv & IkFilename & "." & FileExt
            Dim fn As Integer = FreeFile()
            FileOpen(fn, s, OpenMode.Output)

            For i = 1 To 20
                Write(fn, Hrank(i))
            Next
            Write(fn, ComboBox2.Text)

            Write(fn, ToolStripComboBox1.Text)

            Write(fn, ClassMax)
            For i = 1 To 15
                Write(fn, i)
            Next
            Write(fn, K_su)

            For i = 1 To K_su
                Write(fn, TC(i))
                Write(fn, KKC(i) * 100 + KC(i))
            Next
            FileClose(fn)
        End If

    End Sub
    ''' <summary>
    ''' Resets the per-test statistics and runs pData for every numbered student. For valid scores
    ''' it gathers count, sum, sum of squares, maximum and minimum. Ave and SD then become the mean
    ''' and the population standard deviation sqrt(E[x²] - mean²); scores 60 and 80 give mean 70 and
    ''' SD sqrt(5000 - 4900) = 10.
    ''' </summary>
    Private Sub DataLoad()

        ReDim Tensuu(K_su + 2, MaxNinzu)

        ReDim Nin(61)
        ReDim Ave(61)
        ReDim SD(61)
        ReDim Max(61)
        ReDim Min(61)

        SplashScreen1.Show()
        SplashScreen1.ProgressBar1.Visible = True
        Application.DoEvents()

        For i = 1 To K_su
            ' Max starts at -1 and Min at 999, so the first valid score replaces both.
            Max(i) = -1
            Min(i) = 999
        Next

        For i = 1 To MaxNinzu

            For k = 1 To K_su + 2
                Tensuu(k, i) = -1
            Next
            SplashScreen1.ProgressBar1.Value = CInt(i / MaxNinzu * 100)
            SplashScreen1.ProgressBar1.PerformStep()

            If Bangou(i) > 0 Then

                pData(i)

                For k = 1 To K_su + 2
                    If 0 <= Dat(k) And Dat(k) <= Hai(k) Then
                        Tensuu(k, i) = Dat(k)
                        Nin(k) += 1
                        Ave(k) += Dat(k)
                        SD(k) += Dat(k) * Dat(k)
                        If Max(k) < Dat(k) Then
                            Max(k) = Dat(k)
                        End If
                        If Min(k) > Dat(k) Then
                            Min(k) = Dat(k)
                        End If
                    End If
                Next k
            End If
        Next i
        For k = 1 To K_su
            If Nin(k) > 0 Then
                Ave(k) /= Nin(k)
                SD(k) = CSng(Math.Sqrt((SD(k) / Nin(k)) - Ave(k) * Ave(k)))
            End If
        Next
        ' Dispose, not Close: Mono ignores Close of another form while this modal form is active.
        SplashScreen1.Dispose()

    End Sub
    ''' <summary>
    ''' Recomputes HtDAT and Tokuten for each selected student, then finds minTS and maxTS, the
    ''' lowest and highest positive deviation scores. HgridMake uses maxTS to decide when to stop
    ''' raising an empty band's lower bound.
    ''' </summary>
    Private Sub DataRead()

        If loadOK = False Then
            Exit Sub
        End If

        For i = 1 To MaxNinzu

            Tokuten(i) = -1
            HtDAT(0, i) = -1
            HtDAT(1, i) = -1
            If Bangou(i) > 0 And cck(i) > 0 Then
                pData(i)
                Tokuten(i) = Dat(K_su + 2)
            End If
        Next

        minTS = 999.0
        maxTS = 0

        For i = 1 To MaxNinzu
            If HtDAT(0, i) > 0 And HtDAT(0, i) < minTS Then
                minTS = HtDAT(0, i)
            End If
            If HtDAT(0, i) > 0 And HtDAT(0, i) > maxTS Then
                maxTS = HtDAT(0, i)
            End If
        Next

    End Sub
    ''' <summary>
    ''' Counts each graded student's EQ result into HBunpu and shows the distribution with the
    ''' highest grade in row 0. Rows RankMax to RankMax+2 hold the count, the total and the mean
    ''' grade.
    ''' </summary>
    Private Sub HgridDisp()

        If loadOK = False Then
            Exit Sub
        End If

        Dim m As Integer = 0
        Dim r As Integer
        Dim ts As Single = 0

        Dim tp As Single

        ReDim HBunpu(20)

        ssNin = 0
        SStotal = 0

        SplashScreen1.Show()
        SplashScreen1.ProgressBar1.Visible = True
        Application.DoEvents()

        For r = 1 To MaxNinzu

            SplashScreen1.ProgressBar1.Value = CInt(r / MaxNinzu * 100)
            SplashScreen1.ProgressBar1.PerformStep()

            If Bangou(r) > 0 And cck(r) > 0 Then
                pData(r)
                tp = HtDAT(1, r)

                ' ssNin and SStotal cover everyone with a weighted percentage, including students
                ' EQ leaves ungraded.
                If tp >= 0 Then
                    ssNin += 1
                    SStotal += tp
                End If

                If HtDAT(1, r) >= 0 Then

                    If EQ(r) > 0 Then
                        m += 1
                        HBunpu(EQ(r)) = HBunpu(EQ(r)) + 1
                        ts += EQ(r)
                    End If
                End If
            End If
        Next r

        ' With up to 100 graded students each 'o' is one student; above that each is one percent,
        ' so 3 of 150 gives 2% and "oo".
        If m <= 100 Then
            hGrid(5, 0).Value = "o＝１人"
        Else
            hGrid(5, 0).Value = "o＝1％"
        End If

        For r = 1 To RankMax
            hGrid(3, r - 1).Value = HBunpu(RankMax + 1 - r)
            hGrid(4, r - 1).Value = If(m > 0, Format(HBunpu(RankMax + 1 - r) / m * 100, "0.0"), "")

            If m <= 100 Then
                Dim s As String = New String("o"c, CInt(HBunpu(RankMax + 1 - r)))
                hGrid(5, r - 1).Value = s
            Else
                Dim s As String = New String("o"c, CInt(HBunpu(RankMax + 1 - r) / m * 100))
                hGrid(5, r - 1).Value = s
            End If
        Next

        hGrid(3, RankMax).Value = m
        hGrid(3, RankMax + 1).Value = ts

        If m > 0 Then
            hGrid(3, RankMax + 2).Value = Format(ts / m, "0.00")
            ' The mean grade rescaled to 100: 3.6 with RankMax 5 shows 72.00.
            hGrid(0, RankMax + 2).Value = Format(ts / m * (100 / RankMax), "0.00")
        Else
            hGrid(3, RankMax + 2).Value = ""
        End If

        hGrid(5, RankMax + 2).Value = "平均得点の平均＝" & If(ssNin > 0, Format(SStotal / ssNin, "0.0"), "") & "%"

        ' Dispose, not Close: Mono ignores Close of another form while this modal form is active.
        SplashScreen1.Dispose()


    End Sub

    ''' <summary>
    ''' From the target average Have, sets deviation-score bands in TsX. Each band's mean weighted
    ''' percentage becomes that grade's boundary in hGrid column 2. Blank rows are filled by
    ''' interpolation, and the result is copied into Hrank.
    ''' </summary>
    Private Sub HgridMake()

        DispOk = False

        Dim e As Integer
        Dim r As Integer
        Dim n As Integer = 0
        Dim i As Single
        Dim j As Integer
        Dim at As Integer
        Dim t As Integer

        Have = Val(ComboBox2.Text)
        ReDim TsX(21)
        For i = 100 To 1 Step -1
            ' Example, RankMax 5 and Have 3.0: t = Int(i/10 - 1.5 + 3 - 2 + 0.5) = Int(i/10).
            ' Scanning down from 100, the first i giving each t sets TsX(5) = 60, TsX(4) = 50,
            ' down to TsX(1) = 20. A higher Have lowers every band.
            t = CInt(Int(i / (50 / RankMax) - (RankMax / 2 - 1) + Have - (RankMax - 1) / 2 + 0.5))
            If (t <> n) And t > 0 And t <= RankMax Then
                TsX(t) = i + 1
                n = t

            End If
        Next i
        TsX(RankMax + 1) = 100
        ReDim HX(20)
        ReDim HC(20)

        j = 1
        ' The scan leaves a band once it holds students or its lower bound passes maxTS; until
        ' then the lower bound rises by one and the band is scanned again.
        While j <= RankMax
            For r = 1 To MaxNinzu
                i = HtDAT(0, r)
                If i >= TsX(j) And i < TsX(j + 1) Then
                    HX(j) += HtDAT(1, r)
                    HC(j) = HC(j) + 1
                End If
            Next
            If HC(j) = 0 And TsX(j) <= maxTS Then
                TsX(j) += 1
            Else
                j += 1
            End If
        End While
        For r = 1 To RankMax
            If HC(r) > 0 Then
                ' The mean is rounded half up; grade r is shown in row RankMax - r.
                HX(r) = CInt(Int(HX(r) / HC(r) + 0.5))
                hGrid(2, RankMax - r).Value = HX(r)
            Else
                hGrid(2, RankMax - r).Value = ""
            End If

        Next

        ' Fixing the top row at 100 and the bottom row at 0 gives the interpolation fixed ends.
        If CStr(hGrid(2, 0).Value) = "" Then
            hGrid(2, 0).Value = "100"
        End If
        hGrid(2, RankMax - 1).Value = "0"

        at = 100

' Each blank row gets an even step between the last filled value at and the next filled value e,
' so 100, blank, blank, 40 becomes 100, 80, 60, 40. The scan restarts after each fill.
CDI:
        For ik = 1 To RankMax
            If CStr(hGrid(2, ik - 1).Value) = "" Then
                For n = ik + 1 To RankMax
                    If CStr(hGrid(2, n - 1).Value) <> "" Then
                        e = ikInt(hGrid(2, n - 1).Value)
                        hGrid(2, ik - 1).Value = Int(at - (at - e) / (n - ik + 1))
                        GoTo CDI
                    End If
                Next
            End If
            at = ikInt(hGrid(2, ik - 1).Value)
        Next

        For r = 1 To RankMax
            ' Column 0 shows each grade's share of 100: 100, 80, 60, 40, 20 for RankMax 5.
            hGrid(0, r - 1).Value = (RankMax - r + 1) * (100 / RankMax)
            Hrank(r) = hGrid(2, RankMax - r).Value
        Next

        DispOk = True

    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox2.SelectedIndexChanged

        Button4.Enabled = Not (ComboBox2.SelectedIndex < 0)
        If ComboBox2.SelectedIndex < 0 Then
            Exit Sub
        End If

        ' Any new target average rebuilds the boundaries first, then recounts the distribution
        ' against them.
        HgridMake()
        HgridDisp()

    End Sub

    Private Sub hGrid_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles hGrid.CellValueChanged

        If DispOk = False OrElse e.ColumnIndex <> 2 Then
            Exit Sub
        End If


        ' Row n maps to Hrank(RankMax - n); only user edits in column 2 count, since DispOk is
        ' False during the code's own writes.
        Hrank(RankMax - e.RowIndex) = Val(CStr(hGrid(2, e.RowIndex).Value))
        HgridDisp()

    End Sub

    ''' <summary>
    ''' Reads record r from channel 2. Returns -1 when a checked box matches t, q or r in TokkiData,
    ''' when Hrank(RankMax) is 0, or when the student has no weighted percentage. Otherwise it scans
    ''' down from the top grade and returns the first i whose boundary p reaches, or else 1. With
    ''' Hrank(5..2) = 80, 60, 40, 20, p = 65 gives 4 and p = 10 gives 1.
    ''' </summary>
    Private Function EQ(r As Integer) As Integer
        Dim e As Integer = 1

        FileGet(2, f2, r)
        ChousaData = f2

        EQ_NO(r) = 0
        If Ck退学.Checked And InStr(ChousaData.TokkiData, "t") > 0 Then
            EQ_NO(r) = -1
        End If
        If Ck休学.Checked And InStr(ChousaData.TokkiData, "q") > 0 Then
            EQ_NO(r) = -1
        End If
        If Ck留学.Checked And InStr(ChousaData.TokkiData, "r") > 0 Then
            EQ_NO(r) = -1
        End If

        If EQ_NO(r) < 0 Then
            Return -1
        End If
        If Hrank(RankMax) = 0 Then
            Return -1
        End If

        Dim p As Single = HtDAT(1, r)
        If p < 0 Then
            Return -1
        End If

        For i = RankMax To 2 Step -1
            If p >= Hrank(i) Then
                e = i
                Return e
            End If
        Next

        Return e

    End Function

    ''' <summary>
    ''' Row 0 of column 2 becomes Hrank(RankMax), the same layout HgridMake and BaseOpen use.
    ''' </summary>
    Private Sub GetRank()
        For r = 1 To RankMax
            Hrank(r) = hGrid(2, RankMax - r).Value
        Next
    End Sub
End Class
