Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class seitoList
    Inherits System.Windows.Forms.Form


    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Managed components are released only on an explicit Dispose. When disposing is False
            ' the call comes from finalization, and other managed objects must not be touched
            ' then. components stays Nothing when no component was added to the container, hence
            ' the check.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This runs in Finally so the base form still releases its window handle and child
            ' controls even if disposing the component container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring these fields WithEvents lets Handles clauses attach to them. Assigning another
    ''' control to one of these fields moves those handlers to the new control, and renaming a field
    ''' means renaming it in every Handles clause that names it.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Grid2 As System.Windows.Forms.DataGridView
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Grid1 As System.Windows.Forms.DataGridView
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents Grid4 As System.Windows.Forms.DataGridView
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    ''' <summary>
    ''' PrintDocument1 and PrintDocument2 are separate documents. Each raises its own PrintPage
    ''' events and keeps its own printer and page settings, so a change made to one does not carry
    ''' over to the other.
    ''' </summary>
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents Grid3 As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolBarOpen As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolBarOpenAdd As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolBarSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolBarPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolReverse As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolBarCopy As System.Windows.Forms.ToolStripButton
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Grid5 As System.Windows.Forms.DataGridView
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CheckedListBox1 As System.Windows.Forms.CheckedListBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents コピーToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 切り取りToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 貼り付けToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 行の削除ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintDocument2 As System.Drawing.Printing.PrintDocument
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 写真を表示ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 生徒カードを表示ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BanTxt As System.Windows.Forms.TextBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripComboBox1 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripComboBox3 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label4 As Label
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents CmbHeight As ComboBox

    ''' <summary>
    ''' These form-level fields start as False, 0 and Nothing until code assigns them, so readers
    ''' must allow for the unset state. For example, reading ckseito before it is assigned throws a
    ''' NullReferenceException.
    ''' </summary>
    Private loadOK As Boolean
    ''' <summary>
    ''' Gaku is the 1-based grade taken from CmbGaku. While it is 0, ClassDisp and SelectDisp return
    ''' at once. Every RecConv call in this form passes Gaku - 1.
    ''' </summary>
    Private Gaku As Integer
    Private ckseito As Byte()
    ''' <summary>
    ''' Because this is declared as ValueType, any structure stored here is boxed. Reading it back
    ''' needs a cast to the concrete type, and later changes to the source structure do not reach
    ''' this copy.
    ''' </summary>
    Private f1 As ValueType
    ''' <summary>
    ''' MaxLine is the row count of Grid1, which is the size of the largest class. ClassDisp resets
    ''' it and MarkDisp walks rows 1 to MaxLine.
    ''' </summary>
    Private MaxLine As Integer

    '集計列の数
    Const DispKoumokuSu = 12
    '行見出しのチェックボックス
    Private ckDisp() As CheckBox
    '列見出し配列
    Private ckTitle() As String

    Private Sub seitoList_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' 次に開くときは新しいフォームで、呼び出し元が用意した FCK と学年を読み直す
        Me.Dispose()
    End Sub

    Private Sub seitoList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim i As Integer
        ' f1 is seeded from SeitoData so FileGet has a value of the record's type to fill.
        f1 = SeitoData

        '検索の表示項目　fGrid の列 i を ckDisp(i) で表示する
        ReDim ckDisp(DispKoumokuSu)
        ' Only indexes 3 to 12 are used, giving ten check boxes 24 pixels apart from y = 46; for
        ' example i = 5 sits at y = 94. Tag carries the fGrid column index for
        ' ckDisp_CheckedChanged. Each column starts hidden, matching its unchecked box.
        For i = 3 To DispKoumokuSu
            ckDisp(i) = New CheckBox With {.Text = fGrid.Columns(i).HeaderText, .Tag = i, .AutoSize = True, .Location = New Point(6, 46 + (i - 3) * 24)}
            GroupBox2.Controls.Add(ckDisp(i))
            AddHandler ckDisp(i).CheckedChanged, AddressOf ckDisp_CheckedChanged
            fGrid.Columns(i).Visible = False
        Next
        ' "全員" is item 0 in each of these boxes, so index 0 means no filter, and Button6_Click
        ' resets them to that index.
        For Each Box As ComboBox In {CmbChu, CmbBuka, CmbYaku, CmbYaku2, CmbAtoZ}
            Box.Items.Add("全員")
        Next
        ' Codes are added from 1 upward after "全員", so a box's item index equals the code number.
        ' Kind 2 fills CmbChu, kind 1 fills CmbBuka, and kind 0 fills both Yaku boxes.
        For i = 1 To CodeMax(2)
            CmbChu.Items.Add(GetCodeStr(i, 2))
        Next
        For i = 1 To CodeMax(1)
            CmbBuka.Items.Add(GetCodeStr(i, 1))
        Next
        For i = 1 To CodeMax(0)
            CmbYaku.Items.Add(GetCodeStr(i, 0))
            CmbYaku2.Items.Add(GetCodeStr(i, 0))
        Next
        ' Index 1 is "特記あり" and indexes 2 to 27 are the letters a to z, because Chr(96 + i) gives
        ' "a" for i = 1 and "z" for i = 26.
        CmbAtoZ.Items.Add("特記あり")
        For i = 1 To 26
            CmbAtoZ.Items.Add(Chr(96 + i))
        Next
        ' This runs after the boxes above are filled, because setting SelectedIndex = 0 needs an
        ' item to exist.
        Button6_Click(Nothing, Nothing)

        '生徒一覧は組ごとに　番号・氏名・印　の３列
        Grid1.AllowUserToAddRows = False
        Grid1.ReadOnly = True
        ' Only the 番号 column (index 1) stays editable. Pasting and the Grid2_CellValueChanged
        ' calls in this form start at cell (1, 0).
        Grid2.Columns.Add("NO", "NO")
        Grid2.Columns.Add("Ban", "番号")
        Grid2.Columns.Add("Namae", "氏名")
        Grid2.Columns(0).ReadOnly = True
        Grid2.Columns(2).ReadOnly = True
        Grid3.AllowUserToAddRows = False
        Grid3.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing

        '名列表の列数・表題の幅・高さ
        For i = 1 To 40
            ' The options are "1列" to "40列", so the selected index plus one is the number of blank
            ' columns in Grid3; index 19 gives 20.
            CmbKosuu.Items.Add(i & "列")
        Next
        For i = 2 To 12
            ' The widths run 10, 15 … 60, so index 3 selects 25. The heights below run 20 to 200,
            ' so index 1 selects 40. ClassDisp reads these texts through ikInt.
            CmbHaba.Items.Add(i * 5)
        Next
        For i = 1 To 10
            CmbHeight.Items.Add(i * 20)
        Next
        CmbKosuu.SelectedIndex = 19
        CmbHaba.SelectedIndex = 3
        CmbHeight.SelectedIndex = 1
        ' CmbClass and the three layout boxes are set before CmbGaku, because the grade change
        ' rebuilds Grid3 from them.
        ClassBoxSet(CmbClass, 1, ClassMax)
        If ClassMax > 0 Then CmbClass.SelectedIndex = 0

        GakuBox(CmbGaku)
        ' When this index differs from the current one, the change raises
        ' CmbGaku_SelectedIndexChanged, which sets Gaku and builds Grid1, Grid2 and Grid3.
        CmbGaku.SelectedIndex = Gakunen - 1

        '担任一覧は組ごとに各学年の担任（TanninOpen が読んだ Tannin）
        Grid4.AllowUserToAddRows = False
        ' Column 0 holds the class name, and columns 1 to 3 hold the teachers of grades 1 to 3.
        ' Row c - 1 is class c, filled from Tannin(g - 1, c).
        Grid4.Columns.Add("Kumi", "組")
        Grid4.Columns(0).ReadOnly = True
        For i = 1 To 3
            Grid4.Columns.Add("T" & i, GakuStr(i))
        Next
        For i = 1 To ClassMax
            Grid4.Rows.Add(ClassStr(i), Tannin(0, i), Tannin(1, i), Tannin(2, i))
        Next
        '連絡票の行（行の挿入・削除で増減）
        Grid5.Rows.Add(10)
    End Sub

    '### 担任の保存　kanri.ini の [担任] "学年-組"（TanninOpen が読む形）
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim g, c As Integer
        ' Cell (g, c - 1) is written under the key "g-c"; for example, the grade 3 teacher of
        ' class 2 comes from Grid4(3, 1) and is saved as "3-2".
        For c = 1 To ClassMax
            For g = 1 To 3
                IniFileWrite("担任", g & "-" & c, Grid4(g, c - 1).Value, SeitoDrv & "kanri.ini")
            Next
        Next
        ' The file is read back so that Tannin matches what was just saved.
        TanninOpen(SeitoDrv, ClassMax)
    End Sub

    Private Sub ckDisp_CheckedChanged(sender As Object, e As EventArgs)
        ' The sender is late-bound. Tag holds the fGrid column index (3 to 12) that this check box
        ' was created for.
        fGrid.Columns(sender.Tag).Visible = sender.Checked
    End Sub

    Private Sub CmbGaku_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbGaku.SelectedIndexChanged
        ' Index 0 is grade 1. Old search results are cleared first because they belong to the
        ' previous grade.
        Gaku = CmbGaku.SelectedIndex + 1
        findClear()
        ClassDisp()
        SelectDisp()
    End Sub

    '### 組ごとの生徒一覧 Grid1 と　CmbClass の組の名列表 Grid3
    Private Sub ClassDisp()
        Dim c, n, r, Rc1 As Integer
        Dim Name As String
        If Gaku = 0 Then Exit Sub
        Grid1.Rows.Clear()
        Grid1.Columns.Clear()
        Grid3.Rows.Clear()
        Grid3.Columns.Clear()
        Grid3.Columns.Add("Ban", "番号")
        Grid3.Columns.Add("Namae", "氏名")
        Grid3.Columns(0).Width = 40
        ' Grid3 has the two fixed columns and then blank columns K1 to Kn, with Kc at index c + 1.
        ' The default of 20 columns gives 22 in all.
        For c = 1 To CmbKosuu.SelectedIndex + 1
            Grid3.Columns.Add("K" & c, "")
            Grid3.Columns(c + 1).Width = ikInt(CmbHaba.Text)
        Next
        Grid3.ColumnHeadersHeight = ikInt(CmbHeight.Text)

        MaxLine = 0
        For c = 1 To ClassMax
            ' Class c owns three columns: 3c-3 for the number, 3c-2 for the name and 3c-1 for the
            ' mark. For example, class 2 uses columns 3, 4 and 5.
            Grid1.Columns.Add("Ban" & c, ClassStr(c))
            Grid1.Columns.Add("Namae" & c, "氏名")
            Grid1.Columns.Add("Mark" & c, "")
            Grid1.Columns(3 * c - 3).Width = 40
            Grid1.Columns(3 * c - 1).Width = 24
            r = 0
            ' Each student key is class × 100 + number, for numbers 1 to 99. Only keys for which
            ' RecConv returns a positive record are listed, packed upward from row 0.
            For n = 1 To 99
                Rc1 = RecConv(c * 100 + n, Gaku - 1)
                If Rc1 > 0 Then
                    ' The record is read from file number 1 to get the sex used for the mark
                    ' below.
                    FileGet(1, f1, Rc1)
                    SeitoData = f1
                    Name = Namae(Rc1)
                    '男子のマークは名前の前（markPos = "1"）か後ろ
                    If CheckBox1.Checked And SeitoData.sex = 1 Then
                        Name = If(markPos = "1", sexStr & Name, Name & sexStr)
                    End If
                    ' A row is added only when this class has gone past every earlier class. With
                    ' classes of 35 and 38 students, Grid1 ends with 38 rows and class 1 leaves
                    ' rows 35 to 37 empty.
                    If r >= MaxLine Then
                        Grid1.Rows.Add()
                        MaxLine += 1
                    End If
                    Grid1(3 * c - 3, r).Value = n
                    Grid1(3 * c - 2, r).Value = Name
                    ' Grid3 receives only the class chosen in CmbClass.
                    If c = CmbClass.SelectedIndex + 1 Then Grid3.Rows.Add(n, Name)
                    r += 1
                End If
            Next
        Next
        ' The marks are drawn last because MarkDisp reads the number cells just written.
        MarkDisp()
    End Sub

    '### 選択した生徒（FCK）を番号順に　Grid2 は MaxNinzu 行
    Private Sub SelectDisp()
        Dim no, Rc1 As Integer
        If Gaku = 0 Then Exit Sub
        ' loadOK stays False while Grid2 is rebuilt. The other routines that change Grid2 clear it
        ' in the same way before they call Grid2_CellValueChanged themselves.
        loadOK = False
        Grid2.Rows.Clear()
        ' The loop scans every possible key of the grade; for example, ClassMax = 4 gives 101 to
        ' 499. Keys with no record are skipped through the RecConv check.
        For no = 101 To ClassMax * 100 + 99
            Rc1 = RecConv(no, Gaku - 1)
            If Rc1 > 0 AndAlso FCK(Rc1) > 0 Then
                ' NO is a running count of listed students, so selected students are numbered in
                ' key order.
                Grid2.Rows.Add(Grid2.Rows.Count + 1, trsStrClass(no), Namae(Rc1))
            End If
        Next
        ' The status label shows the real selection count before blank padding is added.
        ToolStripStatusLabel2.Text = Grid2.Rows.Count
        ' Blank rows fill Grid2 up to MaxNinzu rows so numbers can be typed or pasted below the
        ' list.
        Do While Grid2.Rows.Count < MaxNinzu
            Grid2.Rows.Add(Grid2.Rows.Count + 1, "", "")
        Loop
        loadOK = True
    End Sub

    '### Grid1 の印の列に選択した生徒の　○
    Private Sub MarkDisp()
        Dim c, r As Integer
        For c = 1 To ClassMax
            For r = 1 To MaxLine
                ' The key is rebuilt from the number shown in class c's number column at row r -
                ' 1.
                Dim Rc1 As Integer = RecConv(c * 100 + ikInt(Grid1(3 * c - 3, r - 1).Value), Gaku - 1)
                Grid1(3 * c - 1, r - 1).Value = If(Rc1 > 0 AndAlso FCK(Rc1) > 0, "○", "")
            Next
        Next
    End Sub

    '### 検索条件が変わったら前の検索結果を消す
    Private Sub findClear()
        ' Button5 stays disabled until a new search fills fGrid again.
        fGrid.Rows.Clear()
        Label1.Text = ""
        Button5.Enabled = False
    End Sub

    '### 条件ｸﾘｱ
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        TxtKana.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""
        TextBox4.Text = ""
        For Each Box As ComboBox In {cmbSex, CmbChu, CmbBuka, CmbYaku, CmbYaku2, CmbAtoZ}
            Box.SelectedIndex = 0
        Next
        findClear()
    End Sub

    '### 全選択・男子・女子（sex 0 は全員）
    Private Sub SexSelect(sex As Integer)
        Dim no, Rc1 As Integer
        ' ReDim wipes every earlier selection, including those in other grades, before marking
        ' this grade's students.
        ReDim FCK(500)
        For no = 101 To ClassMax * 100 + 99
            Rc1 = RecConv(no, Gaku - 1)
            If Rc1 > 0 Then
                FileGet(1, f1, Rc1)
                SeitoData = f1
                ' 空いた番号（性別のない記録）は選ばない
                If SeitoData.sex > 0 And (sex = 0 Or SeitoData.sex = sex) Then FCK(Rc1) = 1
            End If
        Next
        ' Both views are refreshed, Grid2 through SelectDisp and the Grid1 marks through MarkDisp.
        SelectDisp()
        MarkDisp()
    End Sub

    Private Sub 全選択ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 全選択ToolStripMenuItem.Click
        SexSelect(0)
    End Sub

    Private Sub 男子を選択ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 男子を選択ToolStripMenuItem.Click
        SexSelect(1)
    End Sub

    Private Sub 女子を選択ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 女子を選択ToolStripMenuItem.Click
        SexSelect(2)
    End Sub

    Private Sub 全解除ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 全解除ToolStripMenuItem.Click
        ReDim FCK(500)
        SelectDisp()
        MarkDisp()
    End Sub

    '### 番号の一覧（Excel の列など）を　選択した生徒一覧　の番号の列に貼り付けて選択
    Private Sub Excelから貼り付けToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Excelから貼り付けToolStripMenuItem.Click
        ' The selection is cleared first so the result holds only the pasted numbers. SelectDisp
        ' also supplies the blank rows that the paste lands in.
        ReDim FCK(500)
        SelectDisp()
        TabControl1.SelectedTab = TabPage2
        loadOK = False
        ' The paste starts at the top of the 番号 column. With loadOK False during the paste, a
        ' single call from (1, 0) afterward processes the whole column.
        Grid2.CurrentCell = Grid2(1, 0)
        Paste2(Grid2)
        loadOK = True
        Grid2_CellValueChanged(Grid2, New DataGridViewCellEventArgs(1, 0))
        SelectDisp()
        MarkDisp()
    End Sub

    '### 処理チェッカー（.chk）を開く・追加して開く
    Private Sub ToolBarOpen_Click(sender As Object, e As EventArgs) Handles ToolBarOpen.Click, ToolBarOpenAdd.Click
        Dim ro As Integer
        ' ChkFile returns IkFilename, and an empty name ends the action.
        If ChkFile("開く", "処理チェッカーファイルを開く") = "" Then Exit Sub
        CkFileOpen(DataDrv & IkFilename & ".chk")
        ' Both buttons share this handler. ToolBarOpen replaces the selection, while
        ' ToolBarOpenAdd keeps it and adds the loaded marks.
        If sender Is ToolBarOpen Then ReDim FCK(500)
        ' CK, as filled by CkFileOpen, is read by record number from 1 to MaxNinzu, and every
        ' positive entry becomes a selection.
        For ro = 1 To MaxNinzu
            If CK(ro) > 0 Then FCK(ro) = 1
        Next
        SelectDisp()
        MarkDisp()
    End Sub

    '### マークした生徒を処理チェッカーとして保存（在籍.chk と同じ　レコードごとに１つの値）
    Private Sub ToolBarSave_Click(sender As Object, e As EventArgs) Handles ToolBarSave.Click
        Dim ro, fn As Integer
        If ChkFile("保存", "処理チェッカーファイルの保存") = "" Then Exit Sub
        fn = FreeFile()
        ' Output mode replaces the file. One value is written per record number from 1 to
        ' MaxNinzu, in that order.
        FileOpen(fn, DataDrv & IkFilename & ".chk", OpenMode.Output)
        For ro = 1 To MaxNinzu
            Write(fn, FCK(ro))
        Next
        FileClose(fn)
    End Sub

    Private Function ChkFile(btn As String, title As String, Optional ext As String = "chk") As String
        ' FileExt and the dialog captions are set before the modal ShowDialog. IkFilename is read
        ' only after the dialog closes.
        FileExt = ext
        fileIO.TextBox1.Text = ""
        ' The name box is read-only when opening, so a file has to be picked rather than typed.
        fileIO.TextBox1.ReadOnly = (btn = "開く")
        fileIO.Button1.Text = btn
        fileIO.Text = title
        fileIO.ShowDialog()
        If IkFilename <> "" And ext = "chk" Then ToolStripStatusLabel1.Text = IkFilename & ".chk"
        Return IkFilename
    End Function

    '### 連絡票を開く・保存（テキスト：１行目はタイトル、以下　項目 TAB 内容）
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If ChkFile("開く", "連絡票を開く", "txt") = "" Then Exit Sub
        ' CR is removed before splitting on LF, so both CRLF and LF files split into the same
        ' lines. L(0) is the title, and each later non-empty line is split on tabs into cells.
        Dim L() As String = Split(Strings.Replace(txtFileOpen(DataDrv & IkFilename & ".txt"), vbCr, ""), vbLf)
        TextBox1.Text = L(0)
        Grid5.Rows.Clear()
        For i As Integer = 1 To UBound(L)
            If L(i) <> "" Then Grid5.Rows.Add(Split(L(i), vbTab))
        Next
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If ChkFile("保存", "連絡票の保存", "txt") = "" Then Exit Sub
        ' Each Grid5 row is written as item, tab, content and CRLF. An empty cell is concatenated
        ' as an empty string.
        Dim s As String = TextBox1.Text & vbCrLf
        For Each r As DataGridViewRow In Grid5.Rows
            s &= r.Cells(0).Value & vbTab & r.Cells(1).Value & vbCrLf
        Next
        txtFileSave(DataDrv & IkFilename & ".txt", s)
    End Sub

    '### 表示中のタブの表
    Private Function TabGrid() As DataGridView
        ' The array maps the tab index to its grid (0 → Grid1, 1 → Grid2, 2 → Grid3, 3 → Grid5, 4
        ' → Grid4, 5 → fGrid, 6 → Grid1). Math.Max turns the -1 of no selected tab into 0.
        Return {Grid1, Grid2, Grid3, Grid5, Grid4, fGrid, Grid1}(Math.Max(0, TabControl1.SelectedIndex))
    End Function

    Private Function MenuGrid() As DataGridView
        ' The grid that opened the context menu takes priority, and the current tab's grid is the
        ' fallback.
        Return If(TryCast(ContextMenuStrip1.SourceControl, DataGridView), TabGrid())
    End Function

    Private Sub TitleSet()
        ' The Grid5 title is the text of TextBox1. Other tabs use the grade and tab caption, and
        ' Grid3 also appends the class, giving for example grade, 名列表 caption and class name.
        TitleStr = If(TabGrid() Is Grid5, TextBox1.Text, GakuStr(Gaku) & "　" & TabControl1.SelectedTab.Text & If(TabGrid() Is Grid3, "　" & CmbClass.Text, ""))
    End Sub

    Private Sub ToolBarPrint_Click(sender As Object, e As EventArgs) Handles ToolBarPrint.Click
        ' The page counter and CL(0) are reset before each print run. Printing starts only when
        ' PrtOption sets prtOK.
        PageCount = 0
        CL(0) = 0
        TitleSet()
        PrtOption.PrintDocument1 = PrintDocument1
        PrtOption.ShowDialog()
        If prtOK Then PrintDocument1.Print()
    End Sub

    Private Sub PrintDocument1_PrintPage(sender As Object, e As PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Each page prints whichever grid TabGrid returns when the page is drawn.
        RowBoldSet(0)
        SheetPrt(TabGrid(), sender, e)
    End Sub

    Private Sub ToolBarCopy_Click(sender As Object, e As EventArgs) Handles ToolBarCopy.Click
        TitleSet()
        CopySheet(TabGrid())
    End Sub

    '### 反転　学年の生徒の選択を入れ替える
    Private Sub ToolReverse_Click(sender As Object, e As EventArgs) Handles ToolReverse.Click
        Dim no, Rc1 As Integer
        For no = 101 To ClassMax * 100 + 99
            Rc1 = RecConv(no, Gaku - 1)
            If Rc1 > 0 Then
                FileGet(1, f1, Rc1)
                SeitoData = f1
                ' Only records with a sex are toggled, and only this grade's keys are visited, so
                ' selections in other grades stay unchanged.
                If SeitoData.sex > 0 Then FCK(Rc1) = If(FCK(Rc1) > 0, 0, 1)
            End If
        Next
        SelectDisp()
        MarkDisp()
    End Sub

    Private Sub コピーToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles コピーToolStripMenuItem.Click
        CopyGrid(MenuGrid())
    End Sub

    Private Sub 切り取りToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 切り取りToolStripMenuItem.Click
        Cut(MenuGrid())
    End Sub

    Private Sub 貼り付けToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 貼り付けToolStripMenuItem.Click
        Paste(MenuGrid())
    End Sub

    '### 行の挿入（上・下）・削除　選択した生徒一覧は NO を振り直し、行数 MaxNinzu のまま選択を読み直す
    Private Sub RowEdit_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem3.Click, ToolStripMenuItem2.Click, 行の削除ToolStripMenuItem.Click
        Dim Grid As DataGridView = MenuGrid()
        '担任一覧の行は組（保存は行 c-1 を c 組に書く）
        If Grid.CurrentCell Is Nothing Or Grid Is Grid4 Then Exit Sub
        Dim r As Integer = Grid.CurrentCell.RowIndex
        If sender Is 行の削除ToolStripMenuItem Then
            Grid.Rows.RemoveAt(r)
        Else
            ' ToolStripMenuItem2 inserts below the current row and ToolStripMenuItem3 inserts
            ' above it.
            Grid.Rows.Insert(r + If(sender Is ToolStripMenuItem2, 1, 0), 1)
        End If
        If Grid IsNot Grid2 Then Exit Sub
        loadOK = False
        ' Grid2 is topped back up to MaxNinzu rows and renumbered. The selection is then
        ' recomputed from the 番号 column starting at (1, 0).
        Do While Grid2.Rows.Count < MaxNinzu
            Grid2.Rows.Add()
        Loop
        NoDisp(Grid2, 0)
        loadOK = True
        Grid2_CellValueChanged(Grid2, New DataGridViewCellEventArgs(1, 0))
        MarkDisp()
    End Sub

    '### 生徒一覧の現在のセルの生徒（組×100＋番号）
    Private Function Grid1No() As Integer
        ' The class comes from the column by integer division; for example, column 4 gives 4 \ 3 +
        ' 1 = 2, and the number is read from column 3 of the same row.
        Dim c As Integer = Grid1.CurrentCell.ColumnIndex \ 3 + 1
        Return c * 100 + ikInt(Grid1(3 * c - 3, Grid1.CurrentCell.RowIndex).Value)
    End Function

    Private Sub 写真を表示ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 写真を表示ToolStripMenuItem.Click
        PhotoDisp(RecConv(Grid1No(), Gaku - 1))
    End Sub

    Private Sub 生徒カードを表示ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 生徒カードを表示ToolStripMenuItem.Click
        Dim ban As Integer = Grid1No()
        Card.Show()
        Card.ComboBox1.SelectedIndex = Gaku - 1
        ' The key is split into class index and number; for example, 215 gives index 1 (class 2)
        ' and "15".
        Card.ComboBox3.SelectedIndex = ban \ 100 - 1
        Card.BanTxt.Text = CStr(ban Mod 100)
    End Sub

    '### 生徒写真
    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        ' The photo form opens modally, so this form waits until it closes.
        frmPhoto.ShowDialog()
    End Sub
End Class
