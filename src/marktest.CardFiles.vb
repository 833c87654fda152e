' Maintains a mark-sheet test file through VB random-access channel 19, which stays open from
' OpenCard until the form closes. Record 601 holds the header (written-score allotment, title,
' question count), records 661–665 hold the five cards, and the student rows use the record
' numbers that RecConv returns. CardGet loads the header and cards into the form-level variables
' and rebuilds every grid, then ClassDisp lists one class. Grid edits are written straight back by
' MarkSave. ReadFlag and LoadOK stay False while the code fills grids itself, so the
' CellValueChanged handlers write to the file only on user edits.
Partial Public Class marktest
    Inherits System.Windows.Forms.Form

    Private Sub marktest_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' The channel must be closed before the form is disposed, or the random-access file stays
        ' locked for the rest of the program.
        FileClose(19)
        ClSeito.Close()
        MyBase.Dispose()
    End Sub

    Private Sub marktest_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ClassBoxSet(ComboBox10, 1, ClassMax)
        ToolBarCardRead.Image = ikMAIN.ImageList1.Images.Item(11)
        ToolBarNew.Image = ikMAIN.ImageList1.Images.Item(6)
        ToolBarOpen.Image = ikMAIN.ImageList1.Images.Item(5)
        ToolBarPrint.Image = ikMAIN.ImageList1.Images.Item(0)
        ToolBarCopy.Image = ikMAIN.ImageList1.Images.Item(2)

        ComboBox9.Items.Clear()
        ' Offers 1 to 8 people; index 3 selects "4人".
        For i As Integer = 1 To 8 Step 1
            ComboBox9.Items.Add(i & "人")
        Next
        ComboBox9.SelectedIndex = 3
        CardNAME(1) = "配点カード"
        CardNAME(2) = "正解カード"
        CardNAME(3) = "完解カード"
        CardNAME(4) = "順不動カード"
        CardNAME(5) = "分野カード"
        ReadFlag = False
        SelectClass = -1

        ComboBox1.Items.Clear()
        ' A blank item at index 0 makes each SelectedIndex equal its question count, so
        ' ComboBox1_SelectedIndexChanged can read Exsu directly from the index.
        ComboBox1.Items.Add("")
        For i As Integer = 1 To 100 Step 1
            ComboBox1.Items.Add(i & "問")
        Next

        FileListCombo(ComboBox2, DataDrv, "*.chk")
        ClassSetings(GroupBox1, 10, 0, ClassMax)
        For i As Integer = 0 To ClassMax Step 1
            ' All class option buttons share one handler, which uses each button's Tag to tell
            ' which class was picked.
            AddHandler DispCL(i).CheckedChanged, AddressOf DispCL_CheckedChanged
        Next
        ClassBoxSet(ComboBox5, 0, ClassMax)
        ComboBox5.SelectedIndex = 1

        ComboBox3.SelectedIndex = 0
        ComboBox4.SelectedIndex = 0

        sGrid.Rows.Clear()
        sGrid.Rows.Add("")
        ' The loop counts from 1, so each column is reached as x - 1.
        For x As Integer = 1 To sGrid.Columns.Count Step 1
            sGrid.Columns(x - 1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Next

        TestDispCombo(ComboBox6)
        ComboBox6.SelectedIndex = 0
        TabControl1.SelectedIndex = 1
    End Sub

    Private Sub 新規作成NToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolBarNew.Click
        FileExt = "crd"
        fileIO.TextBox1.Text = ""
        fileIO.Button1.Text = "新規作成"
        fileIO.Text = "マークテストファイルを新規作成"
        fileIO.ShowDialog()
        ' IkFilename is set by the dialog, and an empty name means the user cancelled.
        If IkFilename = "" Then Exit Sub

        OpenCard()
        ' CardInit must run on the freshly opened path in MarkFile before CardGet reads the header
        ' and card records from it.
        CardInit(MarkFile)

        TextBox1.Text = IkFilename
        CardGet()

        TableLayoutPanel1.Visible = True
        TableLayoutPanel1.Dock = DockStyle.Fill
    End Sub

    Private Sub 開くOToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolBarOpen.Click
        FileExt = "crd"
        fileIO.TextBox1.Text = ""
        fileIO.TextBox1.ReadOnly = True
        fileIO.Button1.Text = "開く"
        fileIO.Text = "マークテストファイルを開く"
        fileIO.ShowDialog()
        If IkFilename = "" Then Exit Sub

        OpenCard()
        CardGet()

        TableLayoutPanel1.Visible = True
        TableLayoutPanel1.Dock = DockStyle.Fill
    End Sub

    '  カード処理

    Private Sub OpenCard()
        MarkFileTitle = IkFilename

        ' Closing first lets a second file be opened without an "already open" error on channel
        ' 19; every record is 256 bytes.
        FileClose(19)
        MarkFile = DataDrv & IkFilename & "." & FileExt
        FileOpen(19, MarkFile, OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 256)

        ToolBarPrint.Enabled = True
        ToolBarCopy.Enabled = True
        ToolBarCardRead.Enabled = True

        GroupBox3.Visible = False
    End Sub

    ' 共用グリッド作成

    Private Sub SetGrid(ByVal G As DataGridView)

        G.Columns.Clear()

        G.Columns.Add("0", "NO")
        G.Columns.Add("1", "番号")
        G.Columns.Add("2", "氏名")
        G.Columns.Add("3", "マーク")
        G.Columns.Add("4", "記述")
        G.Columns.Add("5", "合計")

        G.Columns(0).Width = 40
        G.Columns(2).Width = 115
        G.Columns(3).Width = 40
        G.Columns(4).Width = 30
        G.Columns(5).Width = 30

        G.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        G.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        ' Adds one 20-pixel column per question and shows its number as two stacked characters.
        ' Str(7) gives " 7", so the header is a blank over "7"; 12 gives "1" over "2".
        For i As Integer = 1 To Exsu Step 1

            Dim s As String = Strings.Right("  " & Str(i), 2)
            G.Columns.Add(Str(i + 5), Strings.Left(s, 1) & vbCrLf & Strings.Right(s, 1))
            G.Columns(i + 5).Width = 20

        Next

        ' Columns 0–5 (row number, student number, name, mark score, written score, total) stay
        ' frozen and read-only. Column 4 is then reopened so that the written score can be typed.
        For i As Integer = 0 To 5 Step 1
            G.Columns(i).ReadOnly = True
            G.Columns(i).Frozen = True
            G.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Next

        G.Columns(4).ReadOnly = False

        G.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

    End Sub

    ' カードの内容をテーブルへ

    Private Sub CardGet()

        ' Both flags stay False until loading ends, so the SelectedIndex and cell changes below do
        ' not trigger saves.
        ReadFlag = False
        LoadOK = False

        FileGet(19, f19, 601)
        MarkData = f19

        W_Haiten = MarkData.writeTen
        ' Out-of-range header values fall back to defaults: 0 written points, and 50 questions
        ' when the count is not 1–100.
        If W_Haiten < 0 Or W_Haiten > 100 Then W_Haiten = 0
        TextBox2.Text = W_Haiten

        TextBox1.Text = TextUp(MarkData.ans)
        If TextBox1.Text = "" Then TextBox1.Text = IkFilename

        Exsu = MarkData.markTen
        If Exsu <= 0 Or Exsu > 100 Then Exsu = 50
        ' Setting this raises ComboBox1_SelectedIndexChanged, but ReadFlag is False here, so that
        ' handler only refills ComboBox7/8 and does not reload.
        ComboBox1.SelectedIndex = Exsu

        ' Records 661–665 hold the points, answer, complete-answer, order-free and field cards,
        ' one character per question.
        FileGet(19, f19, 661)
        MarkData = f19
        HaitenCard = MarkData.ans

        FileGet(19, f19, 662)
        MarkData = f19
        AnsCard = MarkData.ans

        FileGet(19, f19, 663)
        MarkData = f19
        KankaiCard = MarkData.ans

        FileGet(19, f19, 664)
        MarkData = f19
        JunCard = MarkData.ans

        FileGet(19, f19, 665)
        MarkData = f19
        TypeCard = MarkData.ans

        SetGrid(Grid1)
        SetGrid(Grid0)
        SetGrid(Grid2)

        HaitenGet()
        Goukeiten = M_Haiten + W_Haiten

        CardDisp()

        ReadFlag = True
        LoadOK = True

        ' Grid3 gets one 40-pixel row per question. cGrid gets one column per question and five
        ' fixed rows.
        Dim ss As String
        For x As Integer = 1 To Grid3.Columns.Count Step 1
            Grid3.Columns(x - 1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Grid3.Columns(x - 1).DefaultCellStyle.WrapMode = DataGridViewTriState.True
        Next

        Grid3.Rows.Clear()

        cGrid.Columns.Clear()
        cGrid.Columns.Add("0", "問題")

        For i As Integer = 1 To Exsu Step 1
            Grid3.Rows.Add(Str(i))
            Grid3.Rows(i - 1).Height = 40
            ss = Strings.Right("  " & Str(i), 2)
            cGrid.Columns.Add(Str(i), Strings.Left(ss, 1) & vbCrLf & Strings.Right(ss, 1))
            cGrid.Columns(i).Width = 20
            cGrid.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        cGrid.Rows.Clear()
        cGrid.Rows.Add("採点タイプ")
        cGrid.Rows.Add("配点")
        cGrid.Rows.Add("正解")
        cGrid.Rows.Add("答案")
        cGrid.Rows.Add("採点結果")
        cGrid.Columns(0).Frozen = True

        ' Preselects the first listed file whose name contains "在籍".
        For i As Integer = 1 To ComboBox2.Items.Count Step 1
            If ComboBox2.Items(i - 1).ToString.IndexOf("在籍") >= 0 Then
                ComboBox2.SelectedIndex = i - 1
                Exit For
            End If
        Next

        ' If class 1 was already selected, the handler sees no change and does not redraw, so
        ' ClassDisp is called explicitly.
        DispCL(1).Checked = True
        ClassDisp()

        TabControl1.SelectedIndex = 1

        ' Splits minNo into a class index and a seat number. For example, 305 gives index 2 and
        ' number 5.
        ComboBox10.SelectedIndex = minNo \ 100 - 1
        BanTxt.Text = minNo Mod 100

    End Sub

    Private Sub HaitenGet()
        M_Haiten = 0
        Dim t As Integer
        ' Each question's points are one digit of HaitenCard. With Exsu 4 and "5532", M_Haiten is
        ' 15. A card cannot give more than 9 points to one question.
        For i As Integer = 1 To Exsu Step 1
            t = ikInt(Mid(HaitenCard, i, 1))
            M_Haiten += t
        Next
        Label1.Text = M_Haiten & "点"
        Goukeiten = M_Haiten + W_Haiten
    End Sub

    Private Sub DispCL_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim wOpt As New RadioButton
        wOpt = DirectCast(sender, RadioButton)
        Dim sw As Integer = wOpt.Tag
        ' Both the button being cleared and the one being set raise this event. Only the one whose
        ' Tag differs from SelectClass causes a redraw.
        If sw <> SelectClass Then
            SelectClass = sw
            ClassDisp()
        End If
    End Sub

    Private Sub ClassDisp()

        If SelectClass < 0 Then Exit Sub

        Dim y As Integer = 0
        ReadFlag = False

        BackClear(Grid1, xMove)

        Grid1.Columns(0).Visible = False

        Grid1.Rows.Clear()

        Dim rs, re, r As Integer
        ' Class 0 spans every class, 101 to ClassMax*100+99. Class 3 spans 301 to 399. Each
        ' candidate is mapped to a record by RecConv, and only records with a positive cck value
        ' are listed.
        Select Case SelectClass
            Case 0
                rs = 101
                re = ClassMax * 100 + 99
            Case 1 To ClassMax
                rs = SelectClass * 100 + 1
                re = (SelectClass + 1) * 100 - 1
        End Select

        For i As Integer = rs To re Step 1
            r = RecConv(i, Gakunen - 1)
            If r > 0 And cck(r) > 0 Then

                Grid1.Rows.Add("")

                DataDisp(Grid1, r, y)
                TenDisp(Grid1, y)

                y += 1

            End If
        Next


        ' Starts the cursor on the name column, and BackPaint highlights that cell.
        If Grid1.Rows.Count > 0 Then Grid1.CurrentCell = Grid1.Item(2, 0)

        yMove = 0
        xMove = 2
        BackPaint(Grid1, xMove, yMove)

        ReadFlag = True
        Grid1.Focus()

    End Sub

    Private Sub DataDisp(ByVal G As DataGridView, ByVal r As Integer, ByVal y As Integer)
        Dim ss As String = ""

        ' Loads the record into MarkData, which TenDisp then reads for the same row. DataDisp must
        ' therefore be called first.
        FileGet(19, f19, r)
        MarkData = f19
        G.Item(0, y).Value = y + 1

        Select Case TabControl1.SelectedIndex

            Case 1  ' マーク入力
                ' On the mark-entry tab, a single class shows only the seat part (305 → 5), while
                ' the all-class view and tab 2 show the trsStrClass form. MarkSave rebuilds the
                ' key from this column.
                Select Case SelectClass
                    Case 0
                        G.Item(1, y).Value = trsStrClass(Bangou(r))
                    Case Is > 0
                        G.Item(1, y).Value = Bangou(r) Mod 100
                End Select

            Case 2
                G.Item(1, y).Value = trsStrClass(Bangou(r))

        End Select

        G.Item(2, y).Value = Namae(r)

        ' Shows the raw answers (index 0) or the scoring result (index 1), one character per
        ' question column.
        Select Case ComboBox3.SelectedIndex

            Case 0
                ss = MarkData.ans

            Case 1
                ss = MarkData.result

        End Select

        For i As Integer = 1 To Exsu Step 1
            G.Item(5 + i, y).Value = Mid(ss, i, 1)
        Next

    End Sub

    Private Sub TenDisp(ByVal G As DataGridView, ByVal y As Integer)

        ' A negative value means the score has not been entered. With a mark score of 60 and a
        ' written score of -1, the total shows 60. With 60 and 25, it shows 85.
        Dim a As Short = MarkData.markTen
        Dim w As Short = MarkData.writeTen

        If a >= 0 Then
            G.Item(3, y).Value = a
            If w >= 0 Then
                G.Item(5, y).Value = a + w
            Else
                G.Item(5, y).Value = a
            End If
        End If

        If w >= 0 Then G.Item(4, y).Value = w

    End Sub

    ' カードの表示

    Private Sub CardDisp()

        Grid0.Rows.Clear()

        For i As Integer = 1 To 5 Step 1

            Dim p As Integer = 660 + i
            FileGet(19, f19, p)
            MarkData = f19

            Dim R As New DataGridViewRow
            R.CreateCells(Grid0)

            With R

                ' The hidden column 1 keeps the record number 661–665, so MarkSave can write the
                ' card back without RecConv.
                .Cells(1).Value = p
                .Cells(2).Value = CardNAME(i)

                For j As Integer = 1 To Exsu Step 1
                    .Cells(5 + j).Value = Mid(MarkData.ans, j, 1)
                Next

            End With

            Grid0.Rows.Add(R)

        Next

        Grid0.Columns(0).Visible = False
        Grid0.Columns(1).Visible = False
        Grid0.Columns(3).Visible = False
        Grid0.Columns(4).Visible = False
        Grid0.Columns(5).Visible = False
        Grid0.Columns(2).HeaderText = "カード"

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Exsu = ComboBox1.SelectedIndex
        ComboBox7.Items.Clear()
        ComboBox8.Items.Clear()

        ComboBox7.Items.Add("")
        ComboBox8.Items.Add("")

        For i As Integer = 1 To Exsu Step 1
            ComboBox7.Items.Add(i & "問")
            ComboBox8.Items.Add(i & "問")
        Next

        ' With zero questions, Math.Min picks the blank item instead of question 1.
        ComboBox7.SelectedIndex = Math.Min(1, Exsu)
        ComboBox8.SelectedIndex = Exsu

        ' On a user change, the new count is saved to the header and the whole file is reloaded,
        ' rebuilding all grids at the new width.
        If ReadFlag Then

            initSave()

            CardGet()
            ClassDisp()

        End If

    End Sub

    Private Sub MarkSave(ByVal G As DataGridView, ByVal a As Integer, ByVal x As Integer, ByVal y As Integer)

        ' These flags are cleared while saving, so the cell writes below (TenDisp, clearing column
        ' 4) do not re-enter MarkSave.
        ReadFlag = False
        LoadOK = False

        Dim p As Integer
        ' Mode 1 is the student grid: the key is rebuilt from the displayed number and then
        ' converted by RecConv. Mode 0 is the card grid, whose column 1 already holds the record
        ' number.
        If a = 1 Then
            Select Case SelectClass
                Case 0
                    p = trsClassOrg(G.Item(1, y).Value)
                Case Is > 0
                    p = SelectClass * 100 + ikInt(G.Item(1, y).Value)
            End Select
        Else
            p = ikInt(G.Item(1, y).Value)
        End If

        If a = 1 Then p = RecConv(p, Gakunen - 1)

        If p > 0 Then

            Dim ss As String = G.Item(x, y).Value
            FileGet(19, f19, p)
            MarkData = f19

            Select Case x
                Case 4
                    Dim t As Short = ikShort(ss)
                    ' A blank entry, or one outside 0–W_Haiten, is stored as -1 (not entered). The
                    ' invalid value is also cleared from the cell.
                    If ss = "" Then
                        t = -1
                    ElseIf t < 0 Or t > W_Haiten Then
                        t = -1
                        G.Item(4, y).Value = ""
                    End If

                    MarkData.writeTen = t
                    FilePut(19, MarkData, p)

                    ' TenDisp recomputes the total in column 5 from the updated MarkData. That
                    ' total is then stored as goukei in a second write.
                    TenDisp(Grid1, y)

                    MarkData.goukei = G.Item(5, y).Value
                    FilePut(19, MarkData, p)

                Case Is > 5

                    ss = ""
                    Dim c As String
                    For i As Integer = 1 To Exsu Step 1
                        c = G.Item(i + 5, y).Value
                        ' Blank cells become spaces, so each answer keeps its position in the
                        ' string.
                        If c = "" Then c = " "
                        ss = ss & c
                    Next
                    MarkData.ans = ss

                    FilePut(19, MarkData, p)

                    ' Keeps the in-memory card copies in line with the file, so HaitenGet and
                    ' scoring see the edit at once.
                    If p = 661 Then HaitenCard = ss
                    If p = 662 Then AnsCard = ss
                    If p = 663 Then KankaiCard = ss
                    If p = 664 Then JunCard = ss
                    If p = 665 Then TypeCard = ss

            End Select

            ' Any saved edit invalidates the cached statistics, so DataRead recomputes them.
            DataReadFlag = False
            ReadFlag = True
            LoadOK = True
        End If
    End Sub

    Private Sub Grid0_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid0.CellValueChanged
        If LoadOK Then
            MarkSave(Grid0, 0, e.ColumnIndex, e.RowIndex)
            ' Recomputes the point totals, since the edited card may be the points card.
            HaitenGet()
        End If
    End Sub

    Private Sub DataRead()

        ' Results are cached until DataReadFlag is cleared by a save or by rescoring.
        If Not DataReadFlag Then

            Dim c As Short
            ' The histogram is sized to max(360, Goukeiten), so every accepted score up to Haiten
            ' is a valid index.
            ReDim JunCul(Math.Max(360, Goukeiten))

            Haiten = Goukeiten
            Flag = 0
            ninzu = 0
            maxten = -999
            minten = 999
            SS = 0
            VV = 0
            For i As Integer = 1 To MaxNinzu Step 1
                Tokuten(i) = -1
                If cck(i) > 0 And Bangou(i) > 0 Then
                    FileGet(19, f19, i)
                    MarkData = f19
                    c = MarkData.goukei
                    ' Totals above the full score are treated as invalid and left out, as are
                    ' negative ones.
                    If c > Haiten Then c = -1
                    Tokuten(i) = c

                    If c >= 0 Then
                        ninzu += 1
                        SS += c
                        VV += c * c
                        If c > maxten Then maxten = c
                        If c < minten Then minten = c
                        JunCul(c) += 1
                    End If
                End If
            Next

            If ninzu > 0 Then
                Ave = SS / ninzu
                ' This is the population standard deviation, found as the square root of the mean
                ' square minus the squared mean. For scores 60 and 80: SS 140, VV 10000, Ave 70,
                ' and 5000 - 4900 = 100, so SD is 10.
                SD = Math.Sqrt(VV / ninzu - Ave * Ave)
            End If

            DataReadFlag = True

        End If

    End Sub
    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        ' Only the in-memory allotment changes here. The header is written by initSave.
        W_Haiten = ikInt(TextBox2.Text)
        Goukeiten = M_Haiten + W_Haiten
    End Sub

    Private Sub initSave()

        ' Reads before writing, so the header's other fields keep their stored values.
        FileGet(19, f19, 601)
        MarkData = f19

        MarkData.writeTen = W_Haiten
        MarkData.ans = TextBox1.Text
        MarkData.markTen = Exsu

        FilePut(19, MarkData, 601)

    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        initSave()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click

        Dim serect As Integer
        Dim f As Boolean
        Dim ss, s1 As String
        serect = 0

        Grid2.Rows.Clear()

        For r As Integer = 1 To MaxNinzu Step 1
            If (Bangou(r) > 0) And (cck(r) > 0) Then
                f = False

                FileGet(19, f19, r)
                MarkData = f19

                ' Only the first Exsu answer characters are checked, after TextUp and
                ' upper-casing.
                ss = UCase(TextUp(Strings.Left(MarkData.ans, Exsu)))

                Select Case ComboBox4.SelectedIndex

                    ' Filter 0 keeps answers containing a "W". Filter 1 keeps blank answers.
                    ' Filter 2 keeps answers that are all "B".
                    Case 0

                        If InStr(ss, "W") > 0 Then
                            f = True
                        End If

                    Case 1
                        If Trim(ss) = "" Then
                            f = True
                        End If

                    Case 2

                        s1 = ""
                        s1 = s1.PadLeft(Exsu, "B"c)
                        If ss = s1 Then
                            f = True
                        End If

                End Select

                If f = True Then
                    Grid2.Rows.Add("")
                    DataDisp(Grid2, r, serect)
                    TenDisp(Grid2, serect)
                    serect += 1
                End If

            End If
        Next

        Label3.Text = serect & "人"

    End Sub

    Private Sub ComboBox4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectedIndexChanged
        Grid2.Rows.Clear()
        ' Clears the previous result list so it never shows under a different filter.
        Label3.Text = ""
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        DataReadFlag = False

        Bar1.Visible = True
        For i As Integer = 1 To MaxNinzu Step 1
            ' Sets the bar to the percentage of student records processed. Only records with a
            ' student number and a positive cck value are scored by Saiten.
            Bar1.Value = CInt(i / MaxNinzu * 100)
            Bar1.PerformStep()
            If Bangou(i) > 0 And cck(i) > 0 Then Saiten(i)
        Next
        ' Redraws so that the new results and totals appear in the grid.
        ClassDisp()
        Bar1.Visible = False

    End Sub

    Private Sub Grid1_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid1.CellValueChanged
        ' Unlike Grid0, this grid's saves are guarded by ReadFlag, which ClassDisp also clears
        ' while it fills rows.
        If ReadFlag Then
            MarkSave(Grid1, 1, e.ColumnIndex, e.RowIndex)
        End If
    End Sub

    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        DataRead()
        ' The distribution dialog opens only when at least one valid total was found.
        If ninzu > 0 Then bunpu.ShowDialog()
    End Sub

    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        ' Switching between answers and results needs a full redraw of the student rows.
        ClassDisp()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        DataRead()
        ' The list opens only when DataRead found at least one scored student.
        If ninzu > 0 Then SeisekiList.Show()
    End Sub
End Class
