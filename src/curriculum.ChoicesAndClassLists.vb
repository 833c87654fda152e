''' <summary>
''' 選択科目・クラス分け：選択科目の表、クラス別一覧、印刷。
''' 生徒ごとの類型・選択群 A～I は #16（選択科目.DAT、sentakukamoku）、新クラスは #17（新クラス.DAT、ClassData）に、
''' NAME と同じレコード番号で置く。科目名と群の名称は kanri.ini の [選択科目] に置く。
''' 科目番号 k（1～27）の群 g（0 類型、1～9 A～I）の科目名は SentakuMei(0, g * 27 + k - 1)。
''' </summary>
Partial Public Class curriculum
    Dim ClTarget(12) As Boolean     'クラス分けの対象クラス

    Private Sub curriculum_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim g, k As Integer
        ' Both files are closed before they are opened, so the open calls do not fail when the
        ' form is loaded again while channels 16 and 17 are still open.
        FileClose(16, 17)
        ' Records are sized by the kamoku structure, so record r in this file lines up with record
        ' r of the student files that the other FileGet calls read.
        FileOpen(16, SeitoDrv & "選択科目.DAT", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(kamoku))
        FileOpen(17, SeitoDrv & "新クラス.DAT", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(cldata))
        ' FCK is indexed by record number, so it is widened to cover every index of Bangou;
        ' Preserve keeps any marks already set.
        If UBound(FCK) < UBound(Bangou) Then ReDim Preserve FCK(UBound(Bangou))
        ' ClTarget is indexed by class number 1 to ClassMax, with index 0 unused; it is filled
        ' from the 対象 column of ClassGrid and read by the automatic class assignment.
        ReDim ClTarget(ClassMax)

        '群のチェックボックス　ChkGR(0, g) は集計、ChkGR(1, g) はクラス分けの対象となる群
        For k = 0 To 1
            For g = 0 To 9
                ' Each check box is placed 24 pixels below the one before it, so group g = 3 sits
                ' at y = 20 + 72 = 92.
                ChkGR(k, g) = New CheckBox With {.Checked = True, .AutoSize = True, .Location = New Point(8, 20 + g * 24)}
                If k = 0 Then GroupBox10.Controls.Add(ChkGR(k, g)) Else GroupBox11.Controls.Add(ChkGR(k, g))
            Next
        Next

        '選択科目の表　27 行 × 10 群
        KGrid.AllowUserToAddRows = False
        KGrid.Rows.Add(27)
        NoDisp(KGrid, 0)
        For g = 0 To 9
            ' The ini keys are 群0 to 群9, and the designer's header text is the default when a key
            ' is missing.
            KGrid.Columns(g + 1).HeaderText = IniFileRead("選択科目", "群" & g, KGrid.Columns(g + 1).HeaderText, KanriInifile)
            For k = 1 To 27
                ' Here the slot is g * 27 + k - 1 and the ini key is g_k. For example, group 2,
                ' subject 5 goes to slot 58 under key 2_5.
                SentakuMei(0, g * 27 + k - 1) = IniFileRead("選択科目", g & "_" & k, "", KanriInifile)
                KGrid(g + 1, k - 1).Value = SentakuMei(0, g * 27 + k - 1)
            Next
        Next
        ' KamokuSet runs only after every name has been loaded, because it derives MaxK, the
        ' tooltips and the search lists from SentakuMei.
        KamokuSet()

        For Each Grid As DataGridView In {sumGrid, ClassGrid, seisekiGrid}
            Grid.AllowUserToAddRows = False
        Next
        ComboBox3.Items.AddRange(New Object() {"現クラス", "新クラス"})
        ClassBoxSet(ComboBox2, 1, ClassMax)
        ClassBoxSet(ComboBox7, 1, ClassMax)
        ClassBoxSet(ComboBox9, 1, ClassMax)
        ClassBoxSet(CmbCL, 0, ClassMax)
        CmbSex.Items.AddRange(New Object() {"男女とも", "男子", "女子"})
        For k = 1 To ClassMax
            CheckedListBox1.Items.Add(ClassStr(k), True)
            DataGridView1.Rows.Add(k, k)
        Next
        GakuBox(CmbGaku)
        GakuBox(ComboBox5)
        printerListTool(ToolStripComboBox1)
        For Each Box As ComboBox In {ComboBox1, ComboBox2, ComboBox3, ComboBox4, ComboBox7, ComboBox8, ComboBox9, CmbSex, CmbCL, CmbSei, CmbSeiseki}
            If Box.Items.Count > 0 Then Box.SelectedIndex = 0
        Next
        ' The index of ComboBox6 is the size tolerance used in Button10_Click, so the default
        ' allows a class to be one student over the smallest.
        ComboBox6.SelectedIndex = 1
        CmbGaku.SelectedIndex = Gakunen - 1
        RadioButton1.Checked = MeiboType = 0
        RadioButton2.Checked = MeiboType <> 0
        meiboBack.Visible = False
        Label1.Text = ""

        SeitoGet()
        ' LoadOK stays False until every box has been set. This keeps the change handlers fired by
        ' the SelectedIndex assignments above from redrawing or saving while the form is half
        ' built.
        LoadOK = True
        NextSeito(BanTxt, 1)
    End Sub

    Private Sub curriculum_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        FileClose(16, 17)
        If CheckBox9.Checked Then photo.Close()
    End Sub

#Region " レコード "
    Private Sub GetKamoku(ByVal r As Integer)
        ' LOF \ record length is the number of whole records in the file. A record past that point
        ' is treated as blank, and FilePut on it later extends the file.
        If r <= LOF(16) \ Len(kamoku) Then
            FileGet(16, f16, r)
            kamoku = f16
        Else
            kamoku = New sentakukamoku
            ' Gun gets 9 slots, 0 to 8, for groups A to I. Choice(g) reads Gun(g - 1).
            ReDim kamoku.Gun(8)
        End If
    End Sub

    Private Sub GetClass(ByVal r As Integer)
        If r <= LOF(17) \ Len(cldata) Then
            FileGet(17, f17, r)
            cldata = f17
        Else
            ' A record that does not exist yet gets an empty memo and class 0, which means
            ' undecided.
            cldata = New ClassData With {.Memo = ""}
        End If
        ' Any stored class outside 0 to ClassMax is treated as undecided. This keeps later Cdata
        ' and size array indexes in range.
        If cldata.NewClass < 0 Or cldata.NewClass > ClassMax Then cldata.NewClass = 0
    End Sub

    '読み込んだ kamoku の群 g の科目番号（0 = 未選択）
    Private Function Choice(ByVal g As Integer) As Integer
        ' Group 0 is the type, stored in Ruikei. Groups 1 to 9 map to Gun(0) to Gun(8). A value
        ' outside 0 to 27 reads as 0, so a bad record counts as no choice and cannot index past
        ' the group's block in Cdata.
        Choice = If(g = 0, kamoku.Ruikei, kamoku.Gun(g - 1))
        If Choice < 0 Or Choice > 27 Then Choice = 0
    End Function

    Private Function Mei(ByVal g As Integer, ByVal k As Integer) As String
        ' Subject 0, meaning no choice, and any out-of-range number both show as an empty cell.
        If k < 1 Or k > 27 Then Return ""
        Return SentakuMei(0, g * 27 + k - 1)
    End Function

    ''' <summary>
    ''' This leaves the whole record in cldata. Several callers read cldata.Fix or cldata.NewClass
    ''' right after this call instead of calling GetClass again.
    ''' </summary>
    Private Function NewClassOf(ByVal r As Integer) As Integer
        GetClass(r)
        Return cldata.NewClass
    End Function

    '現クラス c の生徒（番号順、氏名のないレコードは除く）、新クラス c の生徒（50音順、男女別では男子が先）
    Private Function Members(ByVal c As Integer, ByVal isNew As Boolean) As List(Of Integer)
        Dim L As New List(Of Integer)
        Dim r As Integer
        If Not isNew Then
            ' Current-class members are found by trying numbers c*100+1 to c*100+99 in order. Only
            ' records 1 to 1000 that have a name are kept, so the list is in number order.
            For b As Integer = 1 To 99
                r = RecConv(c * 100 + b, Gakunen - 1)
                If r > 0 AndAlso r <= 1000 AndAlso Namae(r) <> "" Then L.Add(r)
            Next
            Return L
        End If
        Dim key As New Dictionary(Of Integer, String)
        ' New-class membership is found by scanning every current-class student. A student who is
        ' in no current class never appears in a new class list.
        For Each r In AllRecs()
            If NewClassOf(r) = c Then
                FileGet(1, f1, r)
                SeitoData = f1
                ' In the sex-separated view the sort key starts with the sex code, so under
                ' ordinal order every 1 sorts before every 2. In the mixed view only the kana
                ' decides the order.
                key(r) = If(RadioButton1.Checked, CStr(SeitoData.sex), "") & TextUp(SeitoData.kana)
                L.Add(r)
            End If
        Next
        ' CompareOrdinal compares character codes, not the culture's collation, so the kana order
        ' depends on the code values of the characters.
        L.Sort(Function(a, b) String.CompareOrdinal(key(a), key(b)))
        Return L
    End Function

    ''' <summary>
    ''' This is the master list used by every count and search: class 1 to ClassMax, and number
    ''' order within each class.
    ''' </summary>
    Private Function AllRecs() As List(Of Integer)
        Dim L As New List(Of Integer)
        For c As Integer = 1 To ClassMax
            L.AddRange(Members(c, False))
        Next
        Return L
    End Function

    '学年 y の t 学期の成績平均（×10）
    Private Function TermAve(ByVal y As Integer, ByVal t As Integer) As Integer
        Select Case y
            ' The slot depends on the year. For terms t = 1 to 3, year 1 reads OneTeiki(5 to 7),
            ' year 2 reads TwoTeiki(8 to 10), and year 3 reads ThreeHyoutei(0 to 2). Any other
            ' year returns 0, which the later code treats as having no score.
            Case 1 : Return SeisekiData.OneTeiki(4 + t)
            Case 2 : Return SeisekiData.TwoTeiki(7 + t)
            Case 3 : Return SeisekiData.ThreeHyoutei(t - 1)
        End Select
        Return 0
    End Function

    '生徒の組・性別・成績
    Private Sub SeitoGet()
        For r As Integer = 1 To Math.Min(UBound(Bangou), 1000)
            ' The class is the hundreds part of the number, so 305 gives class 3. Records without
            ' a number get class 0 and keep their old sex value.
            SeitoClass(r) = Bangou(r) \ 100
            If Bangou(r) > 0 Then
                FileGet(1, f1, r)
                SeitoData = f1
                SeitoSex(r) = SeitoData.sex
            End If
        Next
        ' Scores are reloaded last because ScoreGet goes through AllRecs, which depends on Bangou
        ' and Namae.
        ScoreGet()
    End Sub

    Private Sub ScoreGet()
        ' The year comes from CmbGaku and the term from CmbSeiseki. The result in SeitoAC is
        ' shared by class assignment, balancing, the distribution and the class table.
        Gaku = CmbGaku.SelectedIndex + 1
        For Each r As Integer In AllRecs()
            FileGet(3, f3, r)
            SeisekiData = f3
            SeitoAC(r) = TermAve(Gaku, CmbSeiseki.SelectedIndex + 1)
        Next
    End Sub
#End Region

#Region " 選択科目の表 "
    '科目数 MaxK、見出し、科目一覧 KamokuHelp、検索条件の選択肢を科目名に合わせる
    Private Sub KamokuSet()
        ' The order matches FindBox, so cmb(g) is the search box for group g.
        Dim cmb() As ComboBox = {CmbRuikei, CmbA, CmbB, CmbC, CmbD, CmbE, CmbF, CmbG, CmbH, CmbI}
        Dim g, k, sel As Integer
        Dim head As String
        CBoxBunri.Items.Clear()
        CBoxBunri.Items.Add("全員")
        For g = 0 To 9
            head = KGrid.Columns(g + 1).HeaderText
            MaxK(g) = 0
            KamokuHelp(g) = head & "："
            For k = 1 To 27
                ' MaxK is the highest number that has a name, not the count of names. With names
                ' only at 1, 2 and 5, MaxK is 5, and the search box lists 1 to 5, including the
                ' empty entries 3 and 4.
                If Mei(g, k) <> "" Then MaxK(g) = k : KamokuHelp(g) &= " " & k & "." & Mei(g, k)
            Next
            For Each Grid As DataGridView In {ClGrid, FindGrid}
                ' Columns 3 to 12 of ClGrid and FindGrid hold groups 0 to 9. Their tooltips list
                ' the numbered subjects so users know what to type.
                Grid.Columns(g + 3).HeaderText = head
                Grid.Columns(g + 3).ToolTipText = KamokuHelp(g)
            Next
            FindGrid.Columns(g + 3).Visible = MaxK(g) > 0
            pGrid.Columns(g).HeaderText = head
            pGrid.Columns(g).Visible = MaxK(g) > 0
            For i As Integer = 0 To 1
                ChkGR(i, g).Text = head
                ChkGR(i, g).Enabled = MaxK(g) > 0
            Next
            ' The previous selection is kept when the list still has that index. Otherwise the box
            ' falls back to no condition.
            sel = cmb(g).SelectedIndex
            cmb(g).Items.Clear()
            cmb(g).Items.Add(head & "：指定なし")
            For k = 1 To MaxK(g)
                cmb(g).Items.Add(k & "." & Mei(g, k))
                ' 全員 takes index 0, so the index of a type in CBoxBunri equals its type number.
                ' Button10_Click compares SelectedIndex directly with kamoku.Ruikei.
                If g = 0 Then CBoxBunri.Items.Add(Mei(g, k))
            Next
            cmb(g).SelectedIndex = If(sel > 0 And sel < cmb(g).Items.Count, sel, 0)
        Next
        CBoxBunri.SelectedIndex = 0
        ColumnSet()
    End Sub

    Private Sub KGrid_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles KGrid.CellValueChanged
        ' Edits made while loading, and edits to column 0, are ignored. Only columns 1 to 10 are
        ' subject names.
        If Not LoadOK Or e.RowIndex < 0 Or e.ColumnIndex < 1 Then Exit Sub
        Dim s As String = Trim(CStr(KGrid(e.ColumnIndex, e.RowIndex).Value) & "")
        ' Column c, row r maps back to group c - 1 and subject r + 1. For example, column 3, row 4
        ' is slot 58 and ini key 2_5.
        SentakuMei(0, (e.ColumnIndex - 1) * 27 + e.RowIndex) = s
        IniFileWrite("選択科目", (e.ColumnIndex - 1) & "_" & (e.RowIndex + 1), s, KanriInifile)
        ' The derived lists are rebuilt after every single edit, so the search and print columns
        ' always follow the table.
        KamokuSet()
    End Sub

    Private Sub KGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles KGrid.KeyDown
        If e.KeyCode = Keys.Delete Then Cut(KGrid)
    End Sub

    '選択科目の表で選んだ群の名称を変える
    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Tab 0 holds KGrid, and a group column must be current, because column 0 holds no group.
        If TabControl1.SelectedIndex <> 0 OrElse KGrid.CurrentCell Is Nothing OrElse KGrid.CurrentCell.ColumnIndex < 1 Then
            TabControl1.SelectedIndex = 0
            MessageBox.Show("名称を変える群の列を選んでください", "選択群の名称変更")
            Exit Sub
        End If
        Dim g As Integer = KGrid.CurrentCell.ColumnIndex - 1
        Dim s As String = Trim(InputBox("「" & KGrid.Columns(g + 1).HeaderText & "」の新しい名称", "選択群の名称変更", KGrid.Columns(g + 1).HeaderText))
        ' An empty answer, which is also what Cancel gives, leaves the name unchanged.
        If s = "" Then Exit Sub
        KGrid.Columns(g + 1).HeaderText = s
        IniFileWrite("選択科目", "群" & g, s, KanriInifile)
        KamokuSet()
    End Sub
#End Region

#Region " クラス別選択科目一覧表 "
    ' ClGrid の列：0 番号 1 氏名 2 性別 3 類型 4～12 A～I群 13～15 成績 16 部活動 17 固定 18 組 19 番 20 メモ 21 特記事項 22～24 １～３年
    Private Sub ColumnSet()
        Dim c As Integer
        For c = 3 To 12
            ' A group column shows only when the choice columns are turned on and the group has at
            ' least one subject.
            ClGrid.Columns(c).Visible = CheckBox2.Checked And MaxK(c - 3) > 0
        Next
        For c = 13 To 15
            ClGrid.Columns(c).Visible = CheckBox3.Checked
        Next
        ClGrid.Columns(16).Visible = CheckBox4.Checked
        For c = 17 To 19
            ClGrid.Columns(c).Visible = CheckBox5.Checked
        Next
        ClGrid.Columns(20).Visible = CheckBox6.Checked
        ClGrid.Columns(21).Visible = CheckBox8.Checked
        For c = 22 To 24
            ClGrid.Columns(c).Visible = CheckBox7.Checked
        Next
    End Sub

    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.CheckedChanged, CheckBox3.CheckedChanged, CheckBox4.CheckedChanged, CheckBox5.CheckedChanged, CheckBox6.CheckedChanged, CheckBox7.CheckedChanged, CheckBox8.CheckedChanged
        ColumnSet()
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox2.SelectedIndexChanged, ComboBox3.SelectedIndexChanged
        ' The back button only applies to the new-class list, index 1 of ComboBox3.
        meiboBack.Visible = ComboBox3.SelectedIndex = 1
        If LoadOK Then ClassDisp()
    End Sub

    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged, RadioButton2.CheckedChanged
        ' Both radio buttons raise this event when the choice changes. Acting only for the one
        ' that became checked redraws once.
        If LoadOK And sender.Checked Then ClassDisp()
    End Sub

    Private Sub ClassDisp()
        ClGrid.Rows.Clear()
        If ComboBox2.SelectedIndex < 0 Then Exit Sub
        For Each r As Integer In Members(ComboBox2.SelectedIndex + 1, ComboBox3.SelectedIndex = 1)
            RowSet(ClGrid, r)
        Next
    End Sub

    '生徒 r の行を Grid（ClGrid か FindGrid）に加える
    Private Sub RowSet(ByVal Grid As DataGridView, ByVal r As Integer)
        Dim g As Integer
        ' LoadOK is turned off so that the cell values set below do not go through ChoiceSave and
        ' get written back to the files.
        LoadOK = False
        FileGet(1, f1, r)
        SeitoData = f1
        GetKamoku(r)
        Dim w As DataGridViewRow = Grid.Rows(Grid.Rows.Add())
        ' The record number kept in Tag is how ChoiceSave, the double-click handlers and the
        ' marking button find the student behind a row.
        w.Tag = r
        w.Cells(0).Value = trsStrClass(Bangou(r))
        w.Cells(1).Value = Namae(r)
        w.Cells(2).Value = GetSex(SeitoData.sex, 1)
        For g = 0 To 9
            w.Cells(g + 3).Value = Mei(g, Choice(g))
        Next
        ' FindGrid only fills the first 13 columns. The survey, grade and class files are read
        ' only for the class list.
        If Grid Is ClGrid Then
            FileGet(2, f2, r)
            ChousaData = f2
            FileGet(3, f3, r)
            SeisekiData = f3
            GetClass(r)
            For g = 1 To 3
                ' Scores here always use the current Gakunen, not the year chosen in CmbGaku.
                w.Cells(12 + g).Value = HyouteiStr(TermAve(Gakunen, g))
            Next
            w.Cells(16).Value = GetCodeStr(ChousaData.Bukatudou(Gakunen - 1), 1)
            w.Cells(17).Value = If(cldata.Fix = 1, "固", "")
            ' A class or number of 0 means undecided and shows as blank.
            w.Cells(18).Value = If(cldata.NewClass > 0, CStr(cldata.NewClass), "")
            w.Cells(19).Value = If(cldata.NewBan > 0, CStr(cldata.NewBan), "")
            w.Cells(20).Value = TextUp(cldata.Memo)
            w.Cells(21).Value = TextUp(ChousaData.TokkiData)
            For g = 0 To 2
                w.Cells(22 + g).Value = If(SeitoData.GakuNo(g) > 0, trsStrClass(SeitoData.GakuNo(g)), "")
            Next
        End If
        LoadOK = True
    End Sub

    '選択（科目番号か科目名）・固定・新クラス・特記事項の入力を書き込む
    Private Sub ChoiceSave(ByVal Grid As DataGridView, ByVal c As Integer, ByVal row As Integer)
        Dim r As Integer = Grid.Rows(row).Tag
        ' Appending "" turns a cell value of Nothing into an empty string before Trim.
        Dim s As String = Trim(CStr(Grid(c, row).Value) & "")
        Dim g, k As Integer
        LoadOK = False
        Select Case c
            Case 3 To 12
                g = c - 3
                ' A subject can be typed as a number or as a name, and a matching name wins. For
                ' example, 3 gives k = 3, while a name found at position 5 gives 5.
                If IsNumeric(s) Then k = ikInt(s)
                For i As Integer = 1 To MaxK(g)
                    If s <> "" And Mei(g, i) = s Then k = i
                Next
                ' A number with no name, including one above 27, becomes 0, so the record never
                ' holds a subject that does not exist.
                If Mei(g, k) = "" Then k = 0
                GetKamoku(r)
                If g = 0 Then kamoku.Ruikei = k Else kamoku.Gun(g - 1) = k
                FilePut(16, kamoku, r)
                ' The cell is rewritten with the stored subject's name, so a typed number turns
                ' into the name.
                Grid(c, row).Value = Mei(g, k)
            Case 17
                GetClass(r)
                ' Any text fixes the student, but only when a new class is already set. An empty
                ' cell, or no class, unfixes.
                cldata.Fix = If(s <> "" And cldata.NewClass > 0, 1, 0)
                FilePut(17, cldata, r)
                Grid(c, row).Value = If(cldata.Fix = 1, "固", "")
            Case 18
                GetClass(r)
                k = ikInt(s)
                If k < 0 Or k > ClassMax Then k = 0
                ' The number inside the new class is cleared whenever the class changes, because
                ' it no longer fits. Button5_Click numbers the class again.
                If k <> cldata.NewClass Then cldata.NewBan = 0
                cldata.NewClass = k
                FilePut(17, cldata, r)
                Grid(c, row).Value = If(k > 0, CStr(k), "")
            ' Other columns are not written back from here. The memo is edited through the
            ' double-click dialog.
            Case 21
                FileGet(2, f2, r)
                ChousaData = f2
                ChousaData.TokkiData = s
                FilePut(2, ChousaData, r)
        End Select
        LoadOK = True
    End Sub

    Private Sub ClGrid_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles ClGrid.CellValueChanged
        If LoadOK And e.RowIndex >= 0 Then ChoiceSave(ClGrid, e.ColumnIndex, e.RowIndex)
    End Sub

    Private Sub ClGrid_CurrentCellChanged(sender As Object, e As EventArgs) Handles ClGrid.CurrentCellChanged
        BackPaint(ClGrid, SaveCol, SaveRow)
        If ClGrid.CurrentCell Is Nothing Then Exit Sub
        SaveCol = ClGrid.CurrentCell.ColumnIndex
        SaveRow = ClGrid.CurrentCell.RowIndex
        ' While a group column is current, the label shows that group's numbered subject list.
        Label1.Text = If(SaveCol >= 3 And SaveCol <= 12, KamokuHelp(SaveCol - 3), "")
    End Sub

    'メモの入力
    Private Sub ClGrid_DoubleClick(sender As Object, e As EventArgs) Handles ClGrid.DoubleClick
        If ClGrid.CurrentCell Is Nothing OrElse ClGrid.CurrentCell.ColumnIndex <> 20 Then Exit Sub
        Dim r As Integer = ClGrid.CurrentRow.Tag
        GetClass(r)
        Dim s As String = InputBox("メモ（全角20文字まで）", Namae(r), TextUp(cldata.Memo))
        ' An empty answer keeps the old memo, so this dialog cannot clear it.
        If s = "" Then Exit Sub
        cldata.Memo = s
        FilePut(17, cldata, r)
        ClGrid.CurrentCell.Value = TextUp(s)
    End Sub

    Private Sub ClGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles ClGrid.KeyDown
        If e.KeyCode = Keys.Delete Then Cut(ClGrid)
    End Sub

    '新クラスの番号を表示中の順（男女別・混合の50音順）に付け、次の学年の番号として生徒データに書き込む
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        If MessageBox.Show("新クラスの番号を" & If(RadioButton1.Checked, RadioButton1.Text, RadioButton2.Text) & "で付けて書き込みます",
                           Button5.Text, MessageBoxButtons.YesNo) <> DialogResult.Yes Then Exit Sub
        ' The numbering follows the order that Members returns for the view chosen by the radio
        ' buttons at that moment.
        For c As Integer = 1 To ClassMax
            Dim L As List(Of Integer) = Members(c, True)
            For i As Integer = 0 To L.Count - 1
                GetClass(L(i))
                cldata.NewBan = i + 1
                FilePut(17, cldata, L(i))
                ' GakuNo(Gakunen) is next year's slot. In year 1 the third student of new class 2
                ' gets GakuNo(1) = 203. Year 3 has no next year, so only NewBan is written.
                If Gakunen < 3 Then
                    FileGet(1, f1, L(i))
                    SeitoData = f1
                    SeitoData.GakuNo(Gakunen) = c * 100 + i + 1
                    FilePut(1, SeitoData, L(i))
                End If
            Next
        Next
        GetRecord()
        ClassDisp()
    End Sub
#End Region

#Region " コピー・印刷 "
    Private Function TabGrid() As DataGridView
        ' Tab indexes map to grids. Tab 8 falls back to KGrid, and a selected index of -1 is
        ' clamped to 0.
        Return {KGrid, ClGrid, sumGrid, FindGrid, ClassGrid, seisekiGrid, fixGrid, pGrid, KGrid}(Math.Max(0, TabControl1.SelectedIndex))
    End Function

    Private Function MenuGrid() As DataGridView
        Dim Grid As DataGridView = TryCast(ContextMenuStrip1.SourceControl, DataGridView)
        ' A grid that was right-clicked takes precedence over the grid of the current tab.
        Return If(Grid, TabGrid())
    End Function

    Private Sub ContextMenuStrip1_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening
        ' Cut and paste are offered only for grids the user can edit.
        menuCut.Enabled = Not MenuGrid().ReadOnly
        MenuPaste.Enabled = Not MenuGrid().ReadOnly
    End Sub

    Private Sub MenuCopy_Click(sender As Object, e As EventArgs) Handles MenuCopy.Click
        CopyGrid(MenuGrid())
    End Sub

    Private Sub menuCut_Click(sender As Object, e As EventArgs) Handles menuCut.Click
        Cut(MenuGrid())
    End Sub

    Private Sub MenuPaste_Click(sender As Object, e As EventArgs) Handles MenuPaste.Click
        Paste(MenuGrid())
    End Sub

    Private Sub TitleSet()
        TitleStr = Gakunen & "年　" & TabControl1.SelectedTab.Text
        If TabControl1.SelectedIndex = 1 Then TitleStr &= "　" & ComboBox3.Text & " " & ComboBox2.Text
    End Sub

    Private Sub ToolBarCopy_Click(sender As Object, e As EventArgs) Handles ToolBarCopy.Click
        TitleSet()
        CopySheet(TabGrid())
    End Sub

    '一覧表は表示中の表（クラス別一覧はクラスを選んで）、選択確認票は生徒を選んで印刷する
    Private Sub ToolBarPrint_Click(sender As Object, e As EventArgs) Handles ToolBarPrint.Click
        Dim i, org As Integer
        If ToolStripComboBox1.Text <> "" Then PrintDocument1.PrinterSettings.PrinterName = ToolStripComboBox1.Text
        ' CL(0) picks the mode: 1 prints the class list per class, 2 prints confirmation sheets,
        ' and 0 prints the grid shown. CL(i) = 1 marks class i, and the class on screen is marked
        ' before the dialog opens.
        ReDim CL(ClassMax)
        PageCount = 0 : Flag = 0
        org = ComboBox2.SelectedIndex
        Select Case TabControl1.SelectedIndex
            Case 1
                CL(0) = 1
                CL(org + 1) = 1
            Case 7
                CL(0) = 2
                prCount = 1
                ' The number is class × 100 + seat number, the same form as Bangou.
                prSeitoStr(1) = (ComboBox9.SelectedIndex + 1) * 100 + ikInt(BanTxt.Text)
            Case Else
                CL(0) = 0
        End Select
        TitleSet()
        PrtOption.PrintDocument1 = PrintDocument1
        PrtOption.ShowDialog()
        ' prtOK is read after the options dialog closes. Nothing prints when it is False.
        If Not prtOK Then Exit Sub
        Select Case CL(0)
            Case 1
                For i = 1 To ClassMax
                    If CL(i) = 1 Then
                        ' Changing ComboBox2 makes its change handler redraw ClGrid with that
                        ' class before each print job. The original class is restored afterwards.
                        ComboBox2.SelectedIndex = i - 1
                        TitleSet()
                        PrintDocument1.Print()
                    End If
                Next
                ComboBox2.SelectedIndex = org
            Case 2
                prCount = 0
                For Each r As Integer In AllRecs()
                    ' Students marked in FCK from the search tab are printed in class and number
                    ' order.
                    If FCK(r) > 0 Then
                        prCount += 1
                        prSeitoStr(prCount) = Bangou(r)
                    End If
                Next
                If prCount > 0 Then PrintDocument1.Print()
                ' KakuninPrt loads each printed student into pGrid, so the student chosen on
                ' screen is shown again afterwards.
                KakuninShow()
            Case Else
                PrintDocument1.Print()
        End Select
    End Sub

    Private Sub PrintDocument1_PrintPage(sender As Object, e As PrintPageEventArgs) Handles PrintDocument1.PrintPage
        If TabControl1.SelectedIndex <> 7 Then
            SheetPrt(TabGrid(), sender, e)
            Exit Sub
        End If
        '選択確認票　１枚に ComboBox8 の人数
        Dim n As Integer = ComboBox8.SelectedIndex + 1
        ' Flag counts the sheets printed so far across pages. Each page continues after the last
        ' student printed.
        Dim y As Single = UpMerge - tm
        For i As Integer = 1 To n
            If Flag >= prCount Then Exit For
            Flag += 1
            KakuninPrt(ikInt(prSeitoStr(Flag)), y, e)
            ' Each sheet gets an equal share of the space between the margins. For example, a page
            ' 1100 high with margins of 100 and 100 and n = 3 gives 300 per sheet.
            y += (e.PageBounds.Height - UpMerge - BtmMerge) / n
        Next
        e.HasMorePages = Flag < prCount
        ' Flag is reset after the last page so that the next print job starts again at the first
        ' student.
        If Not e.HasMorePages Then Flag = 0
    End Sub

    '生徒番号 no の選択確認票を縦位置 y から
    Private Sub KakuninPrt(ByVal no As Integer, ByVal y As Single, ByVal e As PrintPageEventArgs)
        Dim g As Graphics = e.Graphics
        Dim x As Single = Leftmerge - lm
        Dim w As Single = e.PageBounds.Width - RightMerge - lm - x
        g.PageUnit = GraphicsUnit.Display       ' measured in the page's own unit, though the sheet before left it in points
        Dim lh As Single = PrtFont.GetHeight(g) * 1.6F
        Dim th As Single = TitleFont.GetHeight(g) * 2
        PrinterPage(g)
        Dim sf As New StringFormat With {.Alignment = StringAlignment.Far}
        Dim r As Integer = RecConv(no, Gakunen - 1)
        ' KakuninShow fills pGrid and SeitoData for this record. The photo file name below is
        ' built from that SeitoData.
        KakuninShow(r)
        g.DrawString(TextBox1.Text, TitleFont, Brushes.Black, New RectangleF(x, y, w, lh * 2), New StringFormat With {.Alignment = StringAlignment.Center})
        y += th
        g.DrawString(TextBox6.Text, PrtFont, Brushes.Black, x + w, y, sf)
        g.DrawString(Gakunen & "年" & ClassStr(no \ 100) & (no Mod 100) & "番　" & Namae(r), PrtFont, Brushes.Black, x, y)
        Dim pf As String = photoDrv & SeitoData.ID & ".jpg"
        If CheckBox9.Checked AndAlso System.IO.File.Exists(pf) Then
            Using img As Image = Image.FromFile(pf)
                g.DrawImage(img, x + w - 75, y + lh, 75, 100)
            End Using
        End If
        KojinSheet(Label17.Text, pGrid, y + lh, e)
        y = SheetZ + lh
        g.DrawString(TextBox2.Text, PrtFont, Brushes.Black, x, y)
        For Each t As TextBox In {TextBox3, TextBox4, TextBox5}
            y += lh * 1.5F
            g.DrawString(t.Text, PrtFont, Brushes.Black, x + w, y, sf)
        Next
    End Sub
#End Region

    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        Select Case TabControl1.SelectedIndex
            ' Each tab rebuilds its contents when entered, so it reflects edits made on other
            ' tabs.
            Case 1 : ClassDisp()
            Case 4 : ClassGridShow()
            Case 5 : BunpuDisp()
            Case 6 : FixDisp()
            Case 7 : KakuninShow()
            Case 8
                LblGaku.Text = "現在の学年：" & GakuStr(Gakunen)
                ComboBox5.SelectedIndex = Gakunen - 1
        End Select
    End Sub
End Class
