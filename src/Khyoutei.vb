''' <summary>
''' Lets a teacher enter each student's grade and absence hours for one term and subject, edit the
''' subject list of a term and a conversion table to a five-step scale, and list the students whose
''' absences reach a limit. TC selects the term table (20 plus the term index) and KamokuC selects
''' the subject slot. seisekiGet and SeisekiWrite read and write cells of that table, where a
''' student's cell packs grade times 1000 plus absence hours. Choosing a term rebuilds the subject
''' list and recomputes all averages. Choosing a subject loads Dat, opens its checker file and sets
''' the absence limit Border. aveSave rewrites averages only after DataChage is set, and the
''' handlers that switch term or subject call it before switching.
''' </summary>
Public Class Khyoutei
    ''' <summary>
    ''' When False, DataDisp and DataGridView1_CellValueChanged do nothing. It is cleared while the
    ''' grid is being filled so that writing cells does not re-enter the save path.
    ''' </summary>
    Dim DispOK As Boolean
    ''' <summary>
    ''' Guards trsGrid_CellValueChanged: False while Trsto5 or the handler itself writes cells.
    ''' </summary>
    Dim TrsDisp As Boolean
    ''' <summary>
    ''' FindIT returns at once until the Load handler has set this.
    ''' </summary>
    Dim LoadOK As Boolean
    ''' <summary>
    ''' Indexed by list position 1 to count, which is the ToolKamoku item index plus one; holds the
    ''' code read from row 665 of the slot.
    ''' </summary>
    Dim KK(100) As Integer '科目コード
    ''' <summary>
    ''' Slot number in the term table for the same list position; kListDisp fills it so that KC(K) =
    ''' K.
    ''' </summary>
    Dim KC(100) As Integer '科目クラス
    ''' <summary>
    ''' Set by edits; aveSave recomputes averages only while it is True and then clears it.
    ''' </summary>
    Dim DataChage As Boolean = False
    Dim zx, zy As Integer
    ''' <summary>
    ''' Conversion to the five-step scale, indexed by subject slot and grade; kListDisp resizes it
    ''' so that grade RankMax + 1, the '*' entry, is also addressable.
    ''' </summary>
    Dim TrsH(100, RankMax) As Short
    ''' <summary>
    ''' Border is the absence-hour limit used for red marking and by FindIT; Border2 is a third of
    ''' the hours, plus one.
    ''' </summary>
    Dim Border, Border2 As Integer
    ''' <summary>
    ''' Term table number: 20 for the first term, so TC - 19 is the 1-based term used by GetBorder
    ''' and FindIT.
    ''' </summary>
    Dim TC As Integer = 20
    ''' <summary>
    ''' Per student index, nonzero when the open checker file selects the student; DataDisp and
    ''' DataRead skip the others.
    ''' </summary>
    Dim cck(MaxNinzu) As Integer
    ''' <summary>
    ''' Packed value per student index for the current subject and term: grade times 1000 plus
    ''' absence hours.
    ''' </summary>
    Dim Dat(MaxNinzu) As Short
    Dim SelectClass As Integer = -1 '0:全て   n:処理クラス
    ''' <summary>
    ''' Mirrors CkSUM: when True, GetBorder sums the weeks of all terms up to the current one.
    ''' </summary>
    Dim PlusOK As Boolean
    Dim Tanisu(100) As Integer
    Dim Kflag As Boolean

    ''' <summary>
    ''' Column and row last highlighted in DataGridView1, handed to BackPaint before the new
    ''' position is stored.
    ''' </summary>
    Dim xMove As Integer
    Dim yMove As Integer
    '科目リストコマンドボタンの移動
    Dim xMove0 As Integer
    ''' <summary>
    ''' The same pair for Grid0.
    ''' </summary>
    Dim yMove0 As Integer
    ''' <summary>
    ''' Column that DataDisp puts the cursor in; each edit in DataGridView1 sets it to the edited
    ''' column.
    ''' </summary>
    Dim orgX As Integer = 5

    ''' <summary>
    ''' Reads the current subject's cell into Dat for every student whose Bangou is above zero. A
    ''' negative stored value is also overwritten with 0 in the table, so later reads see 0.
    ''' Students without a Bangou get 0.
    ''' </summary>
    Private Sub DataLoad()
        '※科目データのロード
        Dim I As Integer
        Dim H As Short
        For I = 1 To MaxNinzu
            Dat(I) = 0
            If Bangou(I) > 0 Then
                H = seisekiGet(TC, KamokuC, I)

                If H < 0 Then
                    SeisekiWrite(TC, KamokuC, I, 0)
                    H = 0
                End If
                Dat(I) = H
            End If
        Next I
    End Sub

    ''' <summary>
    ''' Derives the absence limit from the weeks in wGrid column 1 times the units of the selected
    ''' subject. Example: 35 weeks and 2 units give S = 70. ABtype 0 then gives Int(70 / 3) + 1 =
    ''' 24, ABtype 2 gives Int(70 / 5) + 1 = 15, and ABtype 5 with abPer 20 gives Int(14) + 1 = 15.
    ''' Border2 is 24 here. Nothing changes while no subject is selected.
    ''' </summary>
    Private Sub GetBorder(g As Integer)
        Dim H As Integer = 0
        Dim K, I, S As Integer
        If KamokuC = 0 Then Exit Sub
        ' With PlusOK the rows for terms 1 through TC - 19 are summed; otherwise only the current
        ' term's row is used.
        If PlusOK Then
            H = 0
            For I = 1 To TC - 19
                H = H + ikInt(wGrid(1, I - 1).Value)
            Next I
        Else
            H = ikInt(wGrid(1, TC - 20).Value)
        End If
        ' Units come from the subject code of the selected list item, so the ToolKamoku selection
        ' must match KamokuC.
        K = Tani(KK(ToolKamoku.SelectedIndex + 1))
        S = H * K
        Select Case ABtype
            Case 0 To 4
                Border = Int(S / (ABtype + 3)) + 1
            Case 5
                Border = Int(S * (abPer / 100)) + 1
        End Select
        Border2 = Int(S / 3) + 1
        Label2.Text = Border & "時間"
    End Sub

    ''' <summary>
    ''' Each class radio carries its class number in Tag, 0 meaning all classes. The list is redrawn
    ''' only when that number differs from SelectClass.
    ''' </summary>
    Private Sub DispCL_CheckedChanged(sender As Object, e As EventArgs)
        Dim DB As New RadioButton
        DB = CType(sender, RadioButton)
        Dim I As Integer
        I = DB.Tag
        If I <> SelectClass Then
            SelectClass = I
            DataDisp()
        End If
    End Sub


    ''' <summary>
    ''' Averages of the subject being edited are saved before the photo window and this form are
    ''' released.
    ''' </summary>
    Private Sub Khyoutei_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        aveSave()
        photo.Close()
        Me.Dispose()
    End Sub


    ''' <summary>
    ''' Sets up controls in an order that the later handlers depend on. Assigning
    ''' ToolStripComboBox3.SelectedIndex runs HaitenSet, and assigning
    ''' ToolStripComboBox1.SelectedIndex runs the term handler, which sets TC and builds the subject
    ''' list. LoadOK is set only near the end, so FindIT does nothing during this setup.
    ''' </summary>
    Private Sub Khyoutei_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ToolBarCopy.Image = ikMAIN.ImageList1.Images(2)
        ToolBarBunpu.Image = ikMAIN.ImageList1.Images(4)
        ToolBarPrint.Image = ikMAIN.ImageList1.Images(0)
        ToolBarReplace.Image = ikMAIN.ImageList1.Images(13)
        TextBox1.Text = abPer.ToString
        DispOK = False
        KamokuC = 0
        TrsDisp = False
        LoadOK = False
        'クラスのラジオボタン
        ClassSetings(Me.GroupBox1, 10, 0, ClassMax)
        Dim I As Integer
        ' Every class radio, index 0 included, shares one handler that takes the class from Tag.
        For I = 0 To ClassMax
            AddHandler DispCL(I).CheckedChanged, AddressOf Me.DispCL_CheckedChanged
        Next
        ' One row per term, 3 - GakkiType rows in all; column 1 holds the weeks that GetBorder
        ' reads.
        For I = 1 To 3 - GakkiType
            wGrid.Rows.Add(GakkiStr(I), weeks(Gakunen, I))
        Next I
        ComboBox5.SelectedIndex = ABtype
        ToolStripComboBox3.Items.Clear()
        ToolStripComboBox3.Items.Add(RankMax & "段階")
        ToolStripComboBox3.Items.Add("５段階")
        ToolStripComboBox3.SelectedIndex = RankType

        TabControl1.SelectedIndex = 0
        ToolStripComboBox1.Items.Clear()
        ComboBox4.Items.Clear()
        For I = 1 To 3 - GakkiType
            ToolStripComboBox1.Items.Add(GakkiStr(I))
            ComboBox4.Items.Add(GakkiStr(I))
        Next I
        ' Raises ToolStripComboBox1_SelectedIndexChanged, which sets TC and sets ComboBox4 to the
        ' previous term.
        ToolStripComboBox1.SelectedIndex = Flag
        Me.Text = "[" + KyoukaName(kyc) + "]科目別評価・欠時の入力"
        Grid0.Columns(3).HeaderText = RankMax & "平均"
        Grid0.Focus()
        ' The 100-point columns appear only when Rank100 is above zero.
        DataGridView1.Columns(4).Visible = (Rank100 > 0)
        fGrid.Columns(5).Visible = (Rank100 > 0)
        LoadOK = True
        DataGridView1.AllowUserToResizeRows = False 'trueのままだとセルの編集中にエラー発生
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        DataGridView1.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
    End Sub

    ''' <summary>
    ''' Rebuilds the subject list of term TC from row 665 of each slot: Grid0, the ToolKamoku items,
    ''' KK and KC, TrsH and the trsGrid columns, then the tab pages and toolbar state. Kflag and
    ''' TrsDisp stay False during the rebuild so that the grids' change events make no selection and
    ''' no write.
    ''' </summary>
    Private Sub kListDisp()
        Dim ss As Integer
        DataCheck(TC)
        Dim I, J, K, RecGray0 As Integer
        Dim T As Short
        K = 0
        RecGray0 = 0
        BackClear(Me.Grid0, xMove0)
        Kflag = False
        TrsDisp = False
        ToolKamoku.Text = ""
        ToolStripLabel1.Text = ""
        Grid0.Rows.Clear()
        Grid0.AllowUserToAddRows = True
        trsGrid.Columns.Clear()
        trsGrid.Columns.Add("0", "評価 ")
        trsGrid.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
        ToolKamoku.Items.Clear()
        '右から検索して最後に登録されている科目を取得
        I = 665
        ' Scanning down from supK(TC) finds the highest slot with a code from 1 to 400. Every slot
        ' below it gets a row, an empty one included, so list position K always equals slot J.
        For J = supK(TC) To 1 Step -1
            T = seisekiGet(TC, J, I)
            If T > 0 And T <= 400 Then RecGray0 = J : Exit For
        Next J
        ReDim TrsH(100, RankMax + 1)
        For J = 1 To RecGray0
            T = seisekiGet(TC, J, I)
            ' An out-of-range code is shown as code 0.
            If T < 0 Or T > 400 Then T = 0
            Tempstr = Kname(T)
            Me.Grid0.Rows.Add(Tempstr)
            ToolKamoku.Items.Add(Tempstr)
            K = K + 1
            KC(K) = J
            KK(K) = T
            trsGrid.Columns.Add(Str(J), Tempstr)
            trsGrid.Columns(K).SortMode = DataGridViewColumnSortMode.NotSortable

            ' Each grade starts from the default OrgTrsH value and is replaced by the stored one
            ' at row 665 + grade when that value is 1 to 5.
            For ss = 1 To RankMax
                TrsH(J, ss) = OrgTrsH(ss)
                T = seisekiGet(TC, KC(K), I + ss)
                If T > 0 And T <= 5 Then
                    TrsH(KC(K), ss) = T
                End If

            Next ss
        Next
        ' The first page is selected and focus taken off the pages first: under Mono, Clear fails
        ' when the focused control is on a removed page, and Case 0 of SelectedIndexChanged
        ' focuses Grid0 when Clear changes the selected page.
        TabControl1.SelectedIndex = 0
        Me.ActiveControl = TabControl1
        With TabControl1
            .TabPages.Clear()
            .TabPages.Add(TabPage1)
            ' The other pages are offered only when at least one subject is registered.
            Select Case RecGray0
                Case Is > 0
                    .TabPages.Add(TabPage2)
                    .TabPages.Add(TabPage3)
                    .TabPages.Add(TabPage4)
                    ' Reselects the previous subject; with KamokuC at 0 this sets SelectedIndex to
                    ' -1.
                    If ToolKamoku.Items.Count >= KamokuC Then
                        ToolKamoku.SelectedIndex = KamokuC - 1
                    End If
                Case Else
            End Select
        End With
        TabControl1.SelectedIndex = 0
        ToolBarPrint.Visible = RecGray0 > 0
        ToolBarBunpu.Visible = RecGray0 > 0
        ToolBarCopy.Visible = RecGray0 > 0
        ToolBarReplace.Visible = RecGray0 > 0
        Button9.Enabled = (RecGray0 > 0)
        Button10.Enabled = (RecGray0 > 0)
        aveDisp()
        ' Rows.Count still includes the new row here, so the new row, which Button6 uses to
        ' register a subject, is kept only while fewer than supK(TC) slots are listed.
        Grid0.AllowUserToAddRows = (supK(TC) >= Grid0.Rows.Count)
        Button6.Enabled = Me.Grid0.AllowUserToAddRows
        Call Trsto5()
        Grid0.CurrentCell = Grid0(0, 0)
        ' The highlight restarts at the top-left cell.
        yMove0 = 0 : xMove0 = 0
        BackPaint(Grid0, xMove0, yMove0)
        TrsDisp = True
        Kflag = True
    End Sub

    ''' <summary>
    ''' Fills Grid0 columns 1 to 4 for each subject: the units, then the count, grade average and
    ''' converted average that aveSave wrote to rows 663, 661 and 662. Values are stored times ten,
    ''' so 37 shows as 3.7, and a count of 12 stored as 120 shows as 12. Zero or negative values,
    ''' such as the -1 saved when no grade exists, show blank.
    ''' </summary>
    Private Sub aveDisp()
        Dim I As Integer
        Dim N As Integer
        Dim sString As Integer

        For I = 1 To 3
            Select Case I
                Case 1 : sString = 663
                Case 2 : sString = 661
                Case 3 : sString = 662
            End Select
            Dim sData As Short
            For N = 1 To ToolKamoku.Items.Count
                If Tani(KK(N)) > 0 Then
                    Grid0(1, N - 1).Value = Tani(KK(N))
                Else
                    Grid0(1, N - 1).Value = ""
                End If
                sData = seisekiGet(TC, KC(N), sString)
                If sData > 0 Then
                    If I = 1 Then
                        Grid0(I + 1, N - 1).Value = Format(sData / 10, "0")
                    Else
                        Grid0(I + 1, N - 1).Value = Format(sData / 10, "0.0")
                    End If
                Else
                    Grid0(I + 1, N - 1).Value = ""
                End If
            Next
        Next I
    End Sub
    ''' <summary>
    ''' Moving in Grid0 selects the matching subject, which runs the subject handler, but only on
    ''' the list page and only after kListDisp has finished (Kflag). The new row selects nothing and
    ''' disables edit and delete.
    ''' </summary>
    Private Sub Grid0_CurrentCellChanged(sender As Object, e As EventArgs) Handles Grid0.CurrentCellChanged

        If (ToolKamoku.Items.Count > 0) And (TabControl1.SelectedIndex = 0 And Kflag) Then
            zy = Grid0.CurrentCell.RowIndex

            If zy <> Grid0.NewRowIndex Then
                ToolKamoku.SelectedIndex = zy
            End If


            Button9.Enabled = (zy <> Grid0.NewRowIndex)
            Button10.Enabled = (zy <> Grid0.NewRowIndex)

            BackPaint(Grid0, xMove0, yMove0)
            xMove0 = Grid0.CurrentCell.ColumnIndex
            yMove0 = Grid0.CurrentCell.RowIndex
        End If
    End Sub


    ''' <summary>
    ''' A row without a name registers a subject in that slot; otherwise the subject is selected and
    ''' the entry page opened.
    ''' </summary>
    Private Sub Grid0_DoubleClick(sender As Object, e As EventArgs) Handles Grid0.DoubleClick
        Dim sss As String
        zy = Grid0.CurrentCell.RowIndex
        sss = Grid0(0, zy).Value
        If sss = "" Then
            KamokuSet()
        Else
            ToolKamoku.SelectedIndex = zy
            TabControl1.SelectedIndex = 1
        End If
    End Sub

    ''' <summary>
    ''' Adjusts the toolbar items for each page. Going back to the list saves averages. The entry
    ''' page refuses a subject with 0 units, and the absence list page runs FindIT. Pages 1 to 3
    ''' fall back to the list while no subject exists.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        Dim _tab As Integer
        Dim I As Integer
        _tab = TabControl1.SelectedIndex
        ToolBarReplace.Visible = (_tab = 0)
        ToolKamoku.Visible = (_tab >= 1)
        ToolStripLabel1.Visible = (_tab >= 1)
        ToolStripComboBox3.Visible = (_tab >= 1)
        ToolBarPrint.Enabled = True
        ToolBarPrint.Text = "印刷"
        Select Case _tab
            Case 0
                aveSave()
                DispOK = False
                Grid0.Focus()
                ToolBarPrint.Text = "リスト印刷"
                ' Highlights the current subject's row in Grid0.
                If KamokuC > 0 And KamokuC <= Grid0.Rows.Count Then
                    Grid0(0, KamokuC - 1).Selected = True
                End If
            Case 1
                Application.DoEvents()
                If (ToolKamoku.Items.Count = 0) Then
                    TabControl1.SelectedIndex = 0
                    Exit Sub
                End If
                If Tani(KK(ToolKamoku.SelectedIndex + 1)) = 0 Then
                    MessageBox.Show("この科目「" & ToolKamoku.Text & "」は単位数が登録されていません", "科目の指定")
                    TabControl1.SelectedIndex = 0
                    Exit Sub
                End If
                ToolBarPrint.Text = "リスト印刷"
                DispOK = True
                Call DataDisp()
                DataGridView1.Focus()
            Case 2
                If (ToolKamoku.Items.Count = 0) Then
                    TabControl1.SelectedIndex = 0
                    Exit Sub
                End If

                If ToolKamoku.SelectedIndex >= 0 Then
                    Call FindIT()
                End If
                ToolBarPrint.Enabled = (fGrid.Rows.Count > 0)
            Case 3
                If (ToolKamoku.Items.Count = 0) Then
                    TabControl1.SelectedIndex = 0
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Lists the students of the chosen class in record order. A record number is class times 100
    ''' plus number, so class 3 scans 301 to 399 and all classes scan 101 to 1199. RecConv maps each
    ''' record to a student index, and only students checked in cck are listed. DispOK is False
    ''' while rows are filled, so the cell-change handler ignores these writes.
    ''' </summary>
    Private Sub DataDisp()
        If (Not DispOK) Then Exit Sub
        If TabControl1.SelectedIndex <= 0 Then Exit Sub
        Dim r, r1, r2, k, DC, Q As Integer
        Dim T As Integer
        Dim G As String
        DispOK = False
        BackClear(Me.DataGridView1, xMove)
        T = 0
        G = ""
        DataGridView1.Rows.Clear()
        Select Case SelectClass
            Case 0 ' 全ての組 全員
                r1 = 101 : r2 = 1199
            Case Is > 0
                r1 = SelectClass * 100 + 1 : r2 = (SelectClass + 1) * 100 - 1
        End Select
        For r = r1 To r2
            Q = RecConv(r, Gakunen - 1)
            If (Q > 0) And (cck(Q) > 0) Then
                Select Case SelectClass
                    Case 0
                        G = trsStrClass(r)
                    Case Is > 0
                        ' Within one class only the number is shown: record 305 shows 5.
                        G = r Mod 100
                End Select
                DataGridView1.Rows.Add(Str(Q), G, Namae(Q))
                ' T counts the listed rows, giving KojinDisp the grid row to fill.
                Call KojinDisp(Dat(Q), Q, T)
                T = T + 1
            End If
        Next r
        If (DataGridView1.Rows.Count > 0) Then
            ' The cursor returns to orgX, the column last edited.
            DataGridView1.CurrentCell = DataGridView1(orgX, 0)
            yMove = 0
            xMove = orgX
            BackPaint(DataGridView1, xMove, yMove)
            DataGridView1.Focus()
        End If
        DataGridView1.Visible = True
        DispOK = True
    End Sub

    ''' <summary>
    ''' Unpacks a stored value into row ct. For 7012 with RankMax 10 this gives grade 7, the
    ''' converted value TrsH(KamokuC, 7), 70 on the 100-point scale and 12 absence hours. Grade
    ''' RankMax + 1 shows as '*'. The chikoku count is read from the table separately, and the
    ''' absence cell is colored against Border.
    ''' </summary>
    Private Sub KojinDisp(x As Integer, r As Integer, ct As Integer)
        '個人の画面表示
        Dim T, K, CH As Short
        Dim TK As Integer
        T = Int(x / 1000)
        K = TrsH(KamokuC, T)
        CH = x Mod 1000

        TK = chikokuGet(TC, KamokuC, r)
        If T > 0 Then
            DataGridView1(3, ct).Value = If(T = RankMax + 1, CObj("*"), T)
            DataGridView1(4, ct).Value = T * (100 / RankMax)
        Else
            DataGridView1(4, ct).Value = ""
        End If
        If K > 0 Then DataGridView1(5, ct).Value = StrConv(Str(K), vbWide) Else DataGridView1(5, ct).Value = ""
        If CH > 0 Then DataGridView1(6, ct).Value = CH
        If TK > 0 Then DataGridView1(7, ct).Value = TK
        Call ABcheck(6, ct, CH)
    End Sub

    ''' <summary>
    ''' Haiten, the top grade that DataRead accepts, is RankMax on the full scale and 5 when
    ''' RankType is 1.
    ''' </summary>
    Private Sub HaitenSet()
        Haiten = RankMax
        If RankType = 1 Then
            Haiten = 5
        End If

    End Sub
    ''' <summary>
    ''' Saves an edit in DataGridView1. Grade text '*' means RankMax + 1, other text that is not a
    ''' number means 0, and out-of-range values are rejected and cleared. An edit in column 3 or 6
    ''' stores grade times 1000 plus hours, so grade 4 with 15 hours stores 4015; column 7 stores
    ''' the chikoku count. The row is then redrawn from Dat, and DataChage is set so that averages
    ''' are recomputed. DispOK is cleared meanwhile so the redraw does not re-enter this handler.
    ''' </summary>
    Private Sub DataGridView1_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        If TabControl1.SelectedIndex <> 1 Then Exit Sub
        If Not DispOK Then Exit Sub
        If TabControl1.SelectedIndex <> 1 Then Exit Sub
        If (e.RowIndex >= 0) Then
            DispOK = False
            Dim R, IT, CH, CH0, sei As Integer
            Dim HL As Short
            Dim ST As String
            R = ikInt(DataGridView1(0, e.RowIndex).Value)
            ST = DataGridView1(3, e.RowIndex).Value
            CH = ikInt(DataGridView1(6, e.RowIndex).Value)
            CH0 = ikInt(DataGridView1(7, e.RowIndex).Value)

            orgX = e.ColumnIndex
            Select Case ST
                Case "*"
                    IT = RankMax + 1
                Case Else
                    If Not Integer.TryParse(ST, IT) Then IT = 0
            End Select


            Select Case IT
                Case < 0, > RankMax + 1
                    MessageBox.Show("不適切な評価が入力されました！")
                    IT = 0
                    DataGridView1(3, e.RowIndex).Value = ""
            End Select
            Select Case orgX
                Case 3, 6
                    ' Both cells are read first, so changing either one keeps the other part of
                    ' the packed value.
                    HL = IT * 1000 + CH
                    SeisekiWrite(TC, KamokuC, R, HL)
                    Call ABcheck(6, e.RowIndex, CH)
                    Dat(R) = HL
                Case 7
                    chikokuSave(TC, KamokuC, R, CH0)
            End Select
            Call KojinDisp(Dat(R), R, e.RowIndex)
            DataChage = True
            DispOK = True
        End If
    End Sub


    Private Sub コピーToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles コピーToolStripMenuItem.Click
        CopyGrid(DataGridView1)
    End Sub

    Private Sub 切り取りToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 切り取りToolStripMenuItem.Click
        Cut(DataGridView1)
    End Sub

    Private Sub 貼り付けToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 貼り付けToolStripMenuItem.Click
        Paste(DataGridView1)
    End Sub


    ''' <summary>
    ''' Runs the subject dialog for slot zy + 1 with TestC set to the current term. A nonzero xData
    ''' is written as the slot's code at row 665, after which the list is rebuilt and row zy
    ''' reselected.
    ''' </summary>
    Private Sub KamokuSet()
        TestC = TC
        kSet.ShowDialog()
        If xData Then
            SeisekiWrite(TC, zy + 1, 665, xData)
            kListDisp()
            ToolKamoku.SelectedIndex = zy
            Grid0(0, zy).Selected = True

        End If
    End Sub

    ''' <summary>
    ''' TestC points at the current term only while the replace dialog runs and is then restored;
    ''' the list is rebuilt when Flag is 1 afterwards.
    ''' </summary>
    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolBarReplace.Click
        Dim a As Integer
        a = TestC
        TestC = TC
        Replace.ShowDialog()
        TestC = a
        If Flag = 1 Then Call kListDisp()
    End Sub

    ''' <summary>
    ''' Prepares Tokuten and chikokuSU for the print and distribution forms. Each selected student
    ''' gets grade times 1000 plus hours, with the grade converted through TrsH on the five-step
    ''' scale; everyone else gets -1. Flag becomes 1 when at least one grade lies from 1 to Haiten,
    ''' which is what the callers test.
    ''' </summary>
    Private Sub DataRead()
        Dim x, Y As Short
        Dim I As Integer
        Flag = 0
        For I = 1 To MaxNinzu
            Tokuten(I) = -1
            chikokuSU(I) = 0
            If (cck(I) > 0) And (Bangou(I) > 0) Then
                chikokuSU(I) = chikokuGet(TestC, KC(KamokuC), I)
                x = Dat(I)
                Y = x / 1000
                x = x Mod 1000
                If RankType = 1 Then
                    Y = TrsH(KamokuC, Y)
                End If
                Tokuten(I) = Y * 1000 + x
                If Y > 0 And Y <= Haiten Then Flag = 1
            End If
        Next I

    End Sub
    ''' <summary>
    ''' The list and entry pages print the entered grades through SeisekiList, but only when
    ''' DataRead finds a grade. The absence list and conversion pages go through the print options
    ''' dialog and PrintDocument1. TestC is switched to TC only for DataRead and restored
    ''' afterwards.
    ''' </summary>
    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs) Handles ToolBarPrint.Click
        If (ToolKamoku.Items.Count = 0) Then Exit Sub
        PageCount = 0
        Select Case TabControl1.SelectedIndex
            Case 0, 1
                TitleStr = "第" & Gakunen & "学年 " + ToolStripComboBox1.Text + "(" + ToolKamoku.Text + ")"
                Dim Tex As Integer
                Tex = TestC
                TestC = TC
                DataRead()
                If Flag = 1 Then
                    SeisekiList.Show()
                Else
                    MessageBox.Show(ToolKamoku.Text + "は、評価が未入力です", Me.Text)
                End If
                TestC = Tex
            Case 2, 3
                TitleStr = "第" & Gakunen & "学年 " + ToolStripComboBox1.Text + "(" + ToolKamoku.Text + ")" + TabControl1.SelectedTab.Text
                If TabControl1.SelectedIndex = 2 Then
                    TitleStr = "第" & Gakunen & "学年 " + ToolStripComboBox1.Text + "(" + ToolKamoku.Text + ")" + TabControl1.SelectedTab.Text
                    ' The title names the limit rule: the chosen ComboBox5 entry, or the
                    ' percentage when ABtype is 5.
                    Select Case ABtype
                        Case 0 To 4
                            TitleStr = TitleStr + "[" + ComboBox5.Text + "]"
                        Case 5
                            TitleStr = TitleStr + "[" + TextBox1.Text + "％を超える]"
                    End Select
                End If
                Leftmerge = 80
                UpMerge = 80
                CL(0) = 0
                PrtOption.PrintDocument1 = PrintDocument1
                PrtOption.ShowDialog()
                If prtOK Then PrintDocument1.Print()
        End Select

    End Sub

    ''' <summary>
    ''' Shows the grade distribution under the same rule as printing: the dialog opens only when
    ''' DataRead finds a grade.
    ''' </summary>
    Private Sub ToolStripButton3_Click(sender As Object, e As EventArgs) Handles ToolBarBunpu.Click
        If (ToolKamoku.Items.Count = 0) Then Exit Sub
        TitleStr = "第" & Gakunen & "学年　" + ToolStripComboBox1.Text + "(" + ToolKamoku.Text + ")"
        Dim Tex As Integer
        Tex = TestC
        TestC = TC
        DataType = 0
        DataRead()
        If Flag = 1 Then
            bunpu.ShowDialog()
        Else
            MessageBox.Show(ToolKamoku.Text + "は、評価が未入力です", Me.Text)
        End If
        TestC = Tex
    End Sub


    ''' <summary>
    ''' The scrollbar value is used directly as the font size of the entry grid.
    ''' </summary>
    Private Sub HScrollBar1_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar1.Scroll
        DataGridView1.Font = New Font(Me.Font.Name, HScrollBar1.Value)

    End Sub

    '評価５への換算表/////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////
    Private Sub Trsto5()
        Dim I, K As Integer
        TrsDisp = False
        trsGrid.Rows.Clear()
        For I = 1 To RankMax
            trsGrid.Rows.Add(Str(RankMax - I + 1))
        Next I
        For I = 1 To ToolKamoku.Items.Count
            For K = 1 To RankMax
                trsGrid(I, K - 1).Value = TrsH(KC(I), RankMax - K + 1)
            Next K
        Next I
        TrsDisp = True
    End Sub

    ''' <summary>
    ''' Hours at or above Border turn red: with Border 24, 23 stays black and 24 is red.
    ''' </summary>
    Private Sub ABcheck(x As Integer, y As Integer, d As Integer)
        If d >= Border Then
            DataGridView1(x, y).Style.ForeColor = Color.Red
        Else
            DataGridView1(x, y).Style.ForeColor = Color.Black
        End If
    End Sub
    ''' <summary>
    ''' Lists the students of every class whose absence hours reach Border. For each term it takes
    ''' the hours part of the stored value and, when ABck(0) is above zero, adds one hour per
    ''' ABck(0) chikoku counts: with ABck(0) at 3 and 7 counts, that adds 2 hours. With CkSUM
    ''' checked, terms 1 through the current one are summed; otherwise the current term alone is
    ''' used. The comparison includes the chikoku addition, while the hours shown exclude it.
    ''' </summary>
    Private Sub FindIT()
        '※
        Dim I, Q, T As Integer
        Dim S0, S, CH, CH0 As Short
        Dim s00(3) As Short
        Dim CHk As Short
        Dim ss0(3) As Short
        Dim Dat0 As Short
        If LoadOK = False Then Exit Sub
        fGrid.Rows.Clear()
        '※ｻﾌﾞ集計クラス
        Dim n As Integer
        T = 0
        ' GetBorder runs first so that Border matches the current term and the CkSUM setting.
        GetBorder(TC - 19)
        For n = 1 To ClassMax
            ' Numbers 1 to 99 of class n give records n*100 + 1 to n*100 + 99.
            For I = 1 To 99
                Q = n * 100 + I 'I=r  1=rec番号
                Q = RecConv(Q, Gakunen - 1)
                If Q > 0 Then
                    For R As Integer = 1 To 3 - GakkiType
                        CH0 = seisekiGet(20 + R - 1, KamokuC, Q)
                        s00(R) = CH0 Mod 1000
                        ' Negative stored values count as 0 hours.
                        If (s00(R) < 0) Then s00(R) = 0
                        ss0(R) = s00(R)
                        '--個別の欠時数を抽出する
                        If CInt(ABck(0)) > 0 Then
                            CHk = chikokuGet(20 + R - 1, KamokuC, Q)
                            s00(R) = s00(R) + Int(CHk / CInt(ABck(0)))
                        End If
                    Next

                    If CkSUM.Checked Then
                        S0 = 0
                        CH0 = 0
                        For R As Integer = 1 To TC - 19
                            S0 = S0 + s00(R)
                            CH0 = CH0 + ss0(R)
                        Next R
                    Else
                        S0 = s00(TC - 19)
                        CH0 = ss0(TC - 19)
                    End If
                    If S0 >= Border Then
                        T = T + 1
                        ' The grade and chikoku count shown come from the current term only.
                        S = seisekiGet(TC, KamokuC, Q)
                        Dat0 = Int(S / 1000)
                        CH = S Mod 1000
                        Dim InfoGridRow = New DataGridViewRow
                        InfoGridRow.CreateCells(fGrid)
                        With InfoGridRow
                            '-隠し項目
                            .Cells(0).Value = Q '通し記録
                            .Cells(1).Value = T
                            .Cells(2).Value = trsStrClass(Bangou(Q))
                            .Cells(3).Value = Namae(Q)

                            If Dat0 > 0 Then .Cells(4).Value = Dat0 : .Cells(5).Value = Dat0 * (100 / RankMax)
                            .Cells(6).Style.ForeColor = Color.Red
                            .Cells(6).Value = CH0
                            CH = chikokuGet(TC, KamokuC, Q)
                            If CH > 0 Then .Cells(7).Value = CH
                        End With
                        fGrid.Rows.Add(InfoGridRow)
                    End If
                End If
            Next
        Next

        fGrid.Focus()
    End Sub

    ''' <summary>
    ''' Both the limit and the list are rebuilt when the sum option changes.
    ''' </summary>
    Private Sub CkSUM_CheckedChanged(sender As Object, e As EventArgs) Handles CkSUM.CheckedChanged
        PlusOK = CkSUM.Checked
        GetBorder(TC - 19)
        Call FindIT()
    End Sub

    ''' <summary>
    ''' ABtype 5 uses the percentage in TextBox1, so the box and its label appear only then.
    ''' </summary>
    Private Sub ComboBox5_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox5.SelectedIndexChanged
        ABtype = ComboBox5.SelectedIndex
        TextBox1.Visible = (ABtype = 5)
        Label4.Visible = (ABtype = 5)
        GetBorder(TC - 19)
        Call FindIT()
    End Sub

    ''' <summary>
    ''' When DataChage is set, recomputes two means for the current subject and term over the
    ''' students graded 1 to RankMax: the grade and the converted grade. Each is written times ten,
    ''' rounded: grades 3, 4 and 4 give 3.667, stored as Int(36.67 + 0.5) = 37. The count is stored
    ''' times ten. With no grade the means are -0.1, stored as Int(-0.5) = -1, which aveDisp shows
    ''' blank.
    ''' </summary>
    Private Sub aveSave()
        Dim sei As Integer
        Dim I As Integer
        Dim sData, tData As Short
        Dim K(1) As Double
        If DataChage Then
            For I = 1 To MaxNinzu
                If Bangou(I) > 0 Then
                    sData = Int(seisekiGet(TC, KamokuC, I) / 1000)
                    ' Only grades from 1 to RankMax count; 0 means not entered.
                    If sData > 0 And sData <= RankMax Then
                        tData = (TrsH(KamokuC, sData))
                        sei = sei + 1
                        K(0) = K(0) + sData
                        K(1) = K(1) + tData
                    End If
                End If
            Next
            If sei > 0 Then
                K(0) = K(0) / sei
                K(1) = K(1) / sei
            Else
                sei = 0
                K(0) = -0.1
                K(1) = -0.1
            End If
            SeisekiWrite(TC, KamokuC, 661, Int(K(0) * 10 + 0.5))
            SeisekiWrite(TC, KamokuC, 662, Int(K(1) * 10 + 0.5))
            SeisekiWrite(TC, KamokuC, 663, (sei * 10))
            DataChage = False
            Call aveDisp()
        End If
    End Sub

    ''' <summary>
    ''' The Delete key acts like cut on the selected cells.
    ''' </summary>
    Private Sub DataGridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGridView1.KeyDown
        If e.KeyCode = Keys.Delete Then Call Cut(DataGridView1)

    End Sub

    ''' <summary>
    ''' Prints the grid of the current page, fGrid on page 2 and trsGrid on page 3, with ColBold
    ''' entries 1 and 2 set.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        RowBoldSet(0)
        ColBold(1) = 1
        ColBold(2) = 1
        Dim GG As New DataGridView
        Select Case TabControl1.SelectedIndex
            Case 2 : GG = fGrid
            Case 3 : GG = trsGrid
        End Select
        SheetPrt(GG, sender, e)
    End Sub

    ''' <summary>
    ''' Copies the checker selection CK into cck and enables only the class radios whose CLck is
    ''' above zero. It then checks the first of them, which raises DispCL_CheckedChanged and redraws
    ''' when that class differs from SelectClass. Unchecking all radios first makes that check a
    ''' real change; radio 0 is left as it is.
    ''' </summary>
    Private Sub cckOpen()

        Label10.Text = Flag & "人"
        Dim I As Integer

        For I = 1 To MaxNinzu
            cck(I) = CK(I)
        Next I

        For I = 1 To ClassMax
            DispCL(I).Checked = False
            DispCL(I).Enabled = (CLck(I) > 0)

        Next I
        For I = 1 To ClassMax
            If CLck(I) > 0 Then DispCL(I).Checked = True : Exit For
        Next I

    End Sub

    ''' <summary>
    ''' TC follows the term index, and ComboBox4 is set to the term before it, so index 0 leaves
    ''' ComboBox4 at -1 and Button4 disabled. The list is then rebuilt and every subject's averages
    ''' recomputed.
    ''' </summary>
    Private Sub ToolStripComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ToolStripComboBox1.SelectedIndexChanged
        ' The averages of the subject just edited are saved while TC still names its term.
        aveSave()
        TC = ToolStripComboBox1.SelectedIndex + 20

        ComboBox4.SelectedIndex = ToolStripComboBox1.SelectedIndex - 1
        kListDisp()
        reCulc()
        Grid0.Focus()
        TabControl1.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' The scale choice also decides Haiten.
    ''' </summary>
    Private Sub ToolStripComboBox3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ToolStripComboBox3.SelectedIndexChanged
        RankType = ToolStripComboBox3.SelectedIndex
        Call HaitenSet()
    End Sub

    Private Sub trsGrid_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles trsGrid.CellValueChanged
        If TabControl1.SelectedIndex = 3 Then
            If TrsDisp Then
                Dim I, K, T As Integer
                Dim TT, S As Short
                I = e.RowIndex
                K = e.ColumnIndex
                If I >= 0 And K >= 1 Then
                    TrsDisp = False
                    If CStr(trsGrid(e.ColumnIndex, e.RowIndex).Value) = "" Then
                        TT = 0
                    Else
                        If Not Short.TryParse(CStr(trsGrid(e.ColumnIndex, e.RowIndex).Value), TT) Then TT = -1
                    End If
                    Select Case TT
                        Case < 0, > 5
                            TT = 0 : trsGrid(e.ColumnIndex, e.RowIndex).Value = ""
                    End Select
                    '全学期に入力する
                    T = 665 + RankMax - I
                    SeisekiWrite(TC, KC(K), T, TT)
                    ' The same entry is copied to the other terms' tables only where their stored
                    ' value is 0 or less, or 5 or more, so a value from 1 to 4 already set there
                    ' stays.
                    For R As Integer = 20 To 22 - GakkiType
                        If R <> TC Then
                            S = seisekiGet(R, KC(K), T)
                            If S <= 0 Or S >= 5 Then SeisekiWrite(R, KC(K), T, TT)
                        End If
                    Next R
                    ' DataChage makes the next aveSave recompute the converted average.
                    DataChage = True
                    TrsH(KC(K), RankMax - I) = TT
                    TrsDisp = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Column 0 holds the student index, which PhotoDisp takes.
    ''' </summary>
    Private Sub DataGridView1_DoubleClick(sender As Object, e As EventArgs) Handles DataGridView1.DoubleClick
        If DataGridView1.CurrentCell Is Nothing Then Exit Sub
        PhotoDisp(ikInt(DataGridView1(0, DataGridView1.CurrentCell.RowIndex).Value))
    End Sub

    ''' <summary>
    ''' fGrid keeps the class string in column 2; trsClassOrg turns it back into a record number for
    ''' RecConv.
    ''' </summary>
    Private Sub fGrid_DoubleClick(sender As Object, e As EventArgs) Handles fGrid.DoubleClick
        If fGrid.CurrentCell Is Nothing Then Exit Sub
        PhotoDisp(RecConv(trsClassOrg(fGrid(2, fGrid.CurrentCell.RowIndex).Value), Gakunen - 1))
    End Sub

    ''' <summary>
    ''' After confirmation, zeroes the grade, hours and chikoku count of every student for the
    ''' current subject and term. Averages are then rewritten, which stores -1 means and a 0 count.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim buta As Integer
        buta = MessageBox.Show("[" + ToolStripComboBox1.Text + ToolKamoku.Text + "]のデータを全て消去します", "データ消去",
                               MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
        If buta = MsgBoxResult.Yes Then
            Dim I As Integer
            For I = 1 To MaxNinzu
                SeisekiWrite(TC, KamokuC, I, 0)
                Dat(I) = 0
                chikokuSave(TC, KamokuC, I, 0)
            Next I
            DataChage = True
            aveSave()
            DataDisp()
        End If
    End Sub

    ''' <summary>
    ''' NewRowIndex is -1 when kListDisp removed the new row because all slots are in use.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        zy = Grid0.NewRowIndex
        If zy < 0 Then
            MessageBox.Show("登録科目数が上限に達していますので、新規登録はできません", "科目登録",
                           MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If


        KamokuSet()
    End Sub

    ''' <summary>
    ''' Copies the grid of the current page with a title naming the year, the term and, except on
    ''' page 0 and page 3, the subject.
    ''' </summary>
    Private Sub ToolStripButton5_Click(sender As Object, e As EventArgs) Handles ToolBarCopy.Click
        Select Case TabControl1.SelectedIndex
            Case 0
                TitleStr = "第" & Gakunen & "学年 " + ToolStripComboBox1.Text + "(科目情報)"
                CopySheet(Grid0)
            Case 1
                TitleStr = "第" & Gakunen & "学年 " + ToolStripComboBox1.Text + "(" + ToolKamoku.Text + ")"
                CopySheet(DataGridView1)
            Case 2
                TitleStr = "第" & Gakunen & "学年 " + ToolStripComboBox1.Text + "(" + ToolKamoku.Text + ")" + TabControl1.SelectedTab.Text
                CopySheet(fGrid)
            Case 3
                TitleStr = "第" & Gakunen & "学年 " + ToolStripComboBox1.Text + TabControl1.SelectedTab.Text
                CopySheet(trsGrid)
        End Select
    End Sub

    ''' <summary>
    ''' Opens a checker file chosen in the fileIO dialog; an empty name cancels. The selection and
    ''' class radios are reloaded, then the list is redrawn and the limit recomputed.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        FileExt = "chk"
        fileIO.TextBox1.Text = ""
        fileIO.TextBox1.ReadOnly = True
        fileIO.Button1.Text = "開く"
        fileIO.Text = ("処理チェッカーファイルを開く")
        fileIO.ShowDialog()

        If IkFilename = "" Then Exit Sub
        Call CkFileOpen(SeisekiDrv + IkFilename + "." + FileExt)
        cckOpen()
        DataDisp()
        GetBorder(TC - 19)
        Button3.Text = IkFilename & ".chk"
    End Sub

    ''' <summary>
    ''' Switching subject first saves the previous subject's averages, then sets KamokuC to the slot
    ''' of the new item and reloads Dat. A subject with 0 units sends the view back to the list. Its
    ''' checker file, named by CKF from the subject code, is taken from SeisekiDrv when present
    ''' there and otherwise from SeitoDrv; then the open page is refreshed.
    ''' </summary>
    Private Sub ToolKamoku_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ToolKamoku.SelectedIndexChanged
        Dim F As String
        aveSave()
        HaitenSet()
        DataChage = False
        KamokuC = KC(ToolKamoku.SelectedIndex + 1)
        ToolStripLabel1.Text = Tani(KK(ToolKamoku.SelectedIndex + 1)) & "単位"
        TitleStr = "第" & Gakunen & "学年　" + ToolStripComboBox1.Text + "(" + ToolKamoku.Text + ")"
        Call DataLoad()
        If Tani(KK(ToolKamoku.SelectedIndex + 1)) = 0 Then
            TabControl1.SelectedIndex = 0
            Exit Sub
        End If
        F = CKF(KK(ToolKamoku.SelectedIndex + 1))
        If System.IO.File.Exists(SeisekiDrv + F) = True Then
            CkFileOpen(SeisekiDrv + F)
        Else
            CkFileOpen(SeitoDrv + F)
        End If

        cckOpen()
        Button3.Text = System.IO.Path.GetFileName(CkFileName)
        DispOK = True
        GetBorder(TC - 19)
        Select Case TabControl1.SelectedIndex
            Case 1
                DataDisp()
            Case 2
                FindIT()
        End Select
    End Sub

    Private Sub 写真を表示ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 写真を表示ToolStripMenuItem.Click
        PhotoDisp(ikInt(DataGridView1(0, DataGridView1.CurrentCell.RowIndex).Value))
    End Sub

    ''' <summary>
    ''' Copies subject codes from the term chosen in ComboBox4 into the current term, only for slots
    ''' that exist in both, then rebuilds the list.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim I As Integer
        Dim H As Short
        Dim buta As Integer
        buta = MessageBox.Show("「" + ComboBox4.Text + "」の科目名を「" + ToolStripComboBox1.Text + "」に取り込み(コピー)します", "科目名の取り込み",
                               MessageBoxButtons.YesNo)
        ' Any answer other than No proceeds.
        If buta <> DialogResult.No Then
            For I = 1 To supK(20 + ComboBox4.SelectedIndex)
                If I <= supK(TC) Then
                    H = seisekiGet(ComboBox4.SelectedIndex + 20, I, 665)
                    SeisekiWrite(TC, I, 665, H)
                End If
            Next I
            kListDisp()
        End If
    End Sub

    Private Sub ComboBox4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox4.SelectedIndexChanged
        Button4.Enabled = (ComboBox4.SelectedIndex >= 0)
    End Sub

    ''' <summary>
    ''' For every listed subject, loads Dat and forces aveSave by setting DataChage, with a splash
    ''' progress bar. It then returns to the first subject; ToolKamoku's handler runs only when the
    ''' selection actually changes.
    ''' </summary>
    Private Sub reCulc()
        '全科目を再計算して最初の科目に戻る
        If ToolKamoku.Items.Count = 0 Then Exit Sub
        SplashScreen1.Show()
        SplashScreen1.ProgressBar1.Visible = True
        Application.DoEvents()
        For I As Integer = 1 To ToolKamoku.Items.Count
            SplashScreen1.ProgressBar1.Value = (I / ToolKamoku.Items.Count) * 100
            SplashScreen1.ProgressBar1.PerformStep()
            KamokuC = KC(I)
            DataLoad()
            DataChage = True
            Application.DoEvents()
            Label12.Text = ToolKamoku.Items(I - 1).ToString & "計算中..."
            aveSave()
        Next I
        KamokuC = KC(1)
        DataLoad()
        ToolKamoku.SelectedIndex = 0
        Label12.Text = ""
        ' Dispose, not Close: Mono ignores Close of another form while this modal form is active.
        SplashScreen1.Dispose()
    End Sub

    Private Sub Button2_Click_1(sender As Object, e As EventArgs) Handles Button2.Click
        reCulc()

    End Sub

    ''' <summary>
    ''' Opens the subject dialog for the selected row unless it is the new row.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        If ToolKamoku.Items.Count = 0 Then Exit Sub
        zy = Grid0.CurrentCell.RowIndex
        If zy = Grid0.NewRowIndex Then Exit Sub
        KamokuSet()
    End Sub

    ''' <summary>
    ''' After confirmation, zeroes rows 1 to 699 of the selected slot for grades and chikoku counts,
    ''' the code at row 665 included, then rebuilds the list.
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        Dim sGa As String
        Dim I As Integer
        If ToolKamoku.Items.Count = 0 Then Exit Sub
        zy = Grid0.CurrentCell.RowIndex
        sGa = Grid0(0, zy).Value
        If (zy = Grid0.NewRowIndex) Then Exit Sub
        If (MessageBox.Show("科目「" + sGa + "」のデータを削除します", "科目削除",
                               MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = DialogResult.Yes) Then
            For I = 1 To 699
                SeisekiWrite(TC, zy + 1, I, 0)
                chikokuSave(TC, zy + 1, I, 0)
            Next I

            kListDisp()
        End If
    End Sub

    Private Sub fGrid_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles fGrid.CellContentClick

    End Sub

    ''' <summary>
    ''' Enter applies the typed percentage: the limit and the absence list are recomputed.
    ''' </summary>
    Private Sub TextBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox1.KeyDown
        If e.KeyCode = Keys.Enter Then
            GetBorder(TC - 19)
            FindIT()
        End If
    End Sub

    ''' <summary>
    ''' abPer follows every change of the text, and GetBorder uses it only when ABtype is 5.
    ''' </summary>
    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        abPer = ikDbl(TextBox1.Text)

    End Sub

    ''' <summary>
    ''' The previous cell position goes to BackPaint before the new one is stored.
    ''' </summary>
    Private Sub DataGridView1_CurrentCellChanged(sender As Object, e As EventArgs) Handles DataGridView1.CurrentCellChanged
        If DataGridView1.CurrentCell IsNot Nothing Then
            BackPaint(DataGridView1, xMove, yMove)
            xMove = DataGridView1.CurrentCell.ColumnIndex
            yMove = DataGridView1.CurrentCell.RowIndex
        End If
    End Sub


End Class
