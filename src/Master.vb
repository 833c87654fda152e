' Edits and bulk-maintains student records, read and written by record number through FileGet and
' FilePut on file numbers 1, 2, 3 and 14, showing one group of fields at a time in DataGridView1.
' ComboBox3 picks the group: its handler rebuilds the columns, and MasterDisp reads the records
' for grade Gaku and the class in ComboBox2 into rows whose hidden column 0 keeps each record
' number. A committed cell edit goes from CellValueChanged to DataSave, which rereads that record,
' changes the one field the column stands for and writes it back. The LoadOk flag, shared by these
' handlers, stops cell changes made by code and load-time events from saving or redrawing. The
' bulk menu commands loop over record slots 1 to MaxNinzu, and closing the form writes the
' enrolment flags to 在籍.chk.
Option Explicit On
Option Strict On

Imports VB = Microsoft.VisualBasic
Imports System.Windows.Forms
Imports System.Convert
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text


Partial Public Class Master
    ''' <summary>
    ''' Gate shared by the event handlers. While it is False, CellValueChanged, ComboBox1 and
    ''' ComboBox2 do nothing, so code that fills or rewrites cells is neither saved back nor made to
    ''' redraw the grid halfway through. DataSave and the list-11 branch of MasterDisp drop it to
    ''' False while they write cells, and set it back to True when they finish.
    ''' </summary>
    Dim LoadOk As Boolean = False
    ''' <summary>
    ''' Column and row of the cell last edited, set by CellValueChanged and read by DataSave.
    ''' </summary>
    Dim SaveCol As Integer
    Dim SaveRow As Integer
    ''' <summary>
    ''' Grade (1 to 3) shown in the grid; GakuNo and RecConv's second argument take Gaku - 1 as a
    ''' zero-based index. It starts from Module1.Gakunen and then follows ComboBox1 for this form.
    ''' </summary>
    Dim Gaku As Integer
    ''' <summary>
    ''' ComboBox3's index, which picks both the column layout and which record fields are read and
    ''' written; list 11 shows every record slot.
    ''' </summary>
    Dim KoumokuIndex As Integer
    ''' <summary>
    ''' Per-record flags copied from CK whenever a .chk file is chosen in ToolStripComboBox1;
    ''' DataRead counts a record only where its flag is above 0. It is indexed by record number, so
    ''' MaxNinzu must not exceed 50 * ClassMax.
    ''' </summary>
    Dim cck(50 * ClassMax) As Integer
    ''' <summary>
    ''' Column and row of the previous current cell, passed to BackPaint when the current cell moves
    ''' and to BackClear before the grid is refilled.
    ''' </summary>
    Dim xMove As Integer
    Dim yMove As Integer

    ''' <summary>
    ''' Writes 在籍.chk from the records before the form is disposed, then closes the Code form that
    ''' ToolBarCode may have opened.
    ''' </summary>
    Private Sub Master_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ZaisekiMake()
        GetRecord()
        Me.Dispose()
        Code.Close()
    End Sub

    ''' <summary>
    ''' Order matters here: ComboBox3 gets its index while LoadOk is still False, so its handler
    ''' builds the columns but adds no rows, and MasterDisp runs once at the end, after MasterOpen.
    ''' </summary>
    Private Sub Master_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Dim ix As Integer

        DataGridView1.EnableHeadersVisualStyles = False

        ToolBarPrint.Image = ikMAIN.ImageList1.Images(0)
        ToolBarCopy.Image = ikMAIN.ImageList1.Images(2)
        ToolBarBunpu.Image = ikMAIN.ImageList1.Images(4)
        ToolBarCode.Image = ikMAIN.ImageList1.Images(8)
        ToolBarSave.Image = ikMAIN.ImageList1.Images(10)
        ToolStripDropDownButton2.Image = ikMAIN.ImageList1.Images(14)

        ' Fills the picker with the .chk files in SeitoDrv; choosing one loads its flags into cck
        ' for the distribution table.
        FileListToolCombo(ToolStripComboBox1, SeitoDrv, "*.chk")

        ' Preselects the first file whose name contains 在籍; setting SelectedIndex runs
        ' ToolStripComboBox1's handler, which fills cck right away.
        For ix = 1 To ToolStripComboBox1.Items.Count
            If ToolStripComboBox1.Items.Item(ix - 1).ToString.IndexOf("在籍") >= 0 Then
                ToolStripComboBox1.SelectedIndex = ix - 1
                Exit For
            End If
        Next

        Gaku = Module1.Gakunen
        ChoKamokuOpen()
        ComboBox3.SelectedIndex = 0

        '学年の設定
        GakuBox(ComboBox1)
        ' Each check box takes the last three characters of its grade's GakuStr text; in lists 2
        ' and 3 they show or hide that grade's columns.
        For ix = 1 To 3
            Select Case ix
                Case 1
                    CheckBox1.Text = Microsoft.VisualBasic.Right(GakuStr(ix), 3)
                Case 2
                    CheckBox2.Text = Microsoft.VisualBasic.Right(GakuStr(ix), 3)
                Case 3
                    CheckBox3.Text = Microsoft.VisualBasic.Right(GakuStr(ix), 3)
            End Select
        Next
        ' The grade picker's index is the grade minus 1, matching how ComboBox1's handler turns it
        ' back into Gaku.
        ComboBox1.SelectedIndex = Gakunen - 1

        '組の選択
        ComboBox2.Items.Clear()
        ' Index 0 is 全体 and index n is class n, so the selected index equals the class number;
        ' MasterDisp and DataPrt depend on this.
        ComboBox2.Items.Add("全体")
        For ix = 1 To ClassMax
            ComboBox2.Items.Add("組番号=" & Str(ix))
        Next

        ' With FixClass set, the picker is pinned to that class and locked; otherwise it opens on
        ' class 1.
        If FixClass > 0 Then
            ComboBox2.SelectedIndex = CInt(FixClass)
            ComboBox2.Enabled = False
        Else
            ComboBox2.SelectedIndex = 1
        End If

        ComboBox1.Enabled = IkAccess

        '個人台帳の生徒データを開く
        DataDrv = SeitoDrv
        MasterOpen()

        ' Without IkAccess, entry 11 (the list of every record slot) is removed from ComboBox3, so
        ' that layout can't be chosen.
        If IkAccess = False Then
            ComboBox3.Items.RemoveAt(11)
        End If

        LoadOk = True
        Call MasterDisp()
    End Sub

    ''' <summary>
    ''' Refills the grid for the current KoumokuIndex, grade Gaku and class. Outside list 11,
    ''' student numbers are class * 100 + seat: each candidate number is passed to RecConv, and only
    ''' hits above 0 read the four records and add a row. Column 0 of each row holds the record
    ''' number, which DataSave reads back to know which record to write. At the end, rows are sorted
    ''' by the number in column 1.
    ''' </summary>
    Private Sub MasterDisp()
        Dim cc As Integer, gr As Integer
        Dim rok As Integer, w15 As Short, hen As Integer, w5 As Integer
        Dim w32 As String, w6 As Integer
        Dim ro As Integer

        cc = ComboBox2.SelectedIndex
        ' Clears the highlight left at column xMove before the rows are removed; the count check
        ' keeps it from reaching a column the new layout lacks.
        If DataGridView1.Columns.Count > xMove Then BackClear(DataGridView1, xMove)
        DataGridView1.Rows.Clear()

        DataGridView1.RowTemplate.Height = 21
        ' Re-enables the class picker after list 11 has locked it, unless a fixed class keeps it
        ' locked.
        ComboBox2.Enabled = FixClass = 0

        Select Case KoumokuIndex
            Case 11
                ' LoadOk is dropped so that moving ComboBox2 to 全体 doesn't run its handler and
                ' call MasterDisp again from inside itself.
                LoadOk = False
                ComboBox2.SelectedIndex = 0
                ComboBox2.Enabled = False

                gr = 1
                w6 = MaxNinzu
                ' Every slot from 1 to MaxNinzu gets a row, filled or empty, so empty records can
                ' be seen and given numbers in this list.
                For ro = gr To w6
                    FileGet(1, f1, ro)
                    SeitoData = CType(f1, seito)
                    Dim datarow As New DataGridViewRow()
                    datarow.CreateCells(DataGridView1)
                    With datarow

                        .Cells(0).Value = ro
                        .Cells(1).Value = SeitoData.GakuNo(Gaku - 1)
                        .Cells(2).Value = TextUp(SeitoData.Seito)
                        .Cells(3).Value = TextUp(SeitoData.kana)
                        .Cells(4).Value = SeitoData.sex

                        ' Columns 5 to 7 show the number the student holds in each of the three
                        ' grades.
                        For ix = 1 To 3
                            .Cells(ix + 4).Value = SeitoData.GakuNo(ix - 1)
                        Next
                        .Cells(8).Value = SeitoData.ID

                    End With
                    DataGridView1.Rows.Add(datarow)
                Next

                ' List 11 is the only list that shows the record number column; ComboBox3's
                ' handler hides it for every layout.
                DataGridView1.Columns(0).Visible = True
                LoadOk = True

            Case Else
                ' Number range to scan: 全体 covers 101 up to ClassMax * 100 + 99, and class cc
                ' covers cc * 100 + 1 to cc * 100 + 99, so class 3 scans 301 to 399.
                Select Case cc
                    Case 0
                        gr = 101
                        w6 = ClassMax * 100 + 99
                    Case Is > 0
                        gr = cc * 100 + 1
                        w6 = (cc + 1) * 100 - 1
                End Select
                For rok = gr To w6
                    ' RecConv gives the record that holds number rok in this grade; 0 or less
                    ' means no student has that number.
                    ro = RecConv(rok, Gaku - 1)
                    If ro > 0 Then '学籍１発目
                        ' Reads record ro from files 1, 2, 3 and 14 into the form-wide structures
                        ' that the case branches below and DataSave share.
                        FileGet(1, f1, ro)
                        FileGet(2, f2, ro)
                        FileGet(3, f3, ro)
                        FileGet(14, f14, ro)
                        SeitoData = CType(f1, seito)
                        SeisekiData = CType(f3, Seiseki)
                        ChousaData = CType(f2, chousa)
                        dd4 = CType(f14, ComDat4)

                        Dim datarow As New DataGridViewRow()

                        Select Case KoumokuIndex
                            Case 0
                                datarow.CreateCells(DataGridView1)
                                With datarow

                                    .Cells(0).Value = ro
                                    .Cells(1).Value = SeitoData.GakuNo(Gaku - 1)
                                    .Cells(2).Value = TextUp(SeitoData.Seito)
                                    .Cells(3).Value = TextUp(SeitoData.kana)
                                    .Cells(4).Value = SeitoData.sex
                                    .Cells(5).Value = NengouTrs(dd4.Birth, 0)
                                    .Cells(6).Value = TextUp(ChousaData.parentmei)
                                    .Cells(7).Value = TextUp(ChousaData.parentkana)
                                    .Cells(8).Value = SeitoData.ChugakuCode
                                    ' Column 9 is the name for the code in column 8; DataSave
                                    ' refreshes it whenever column 8 changes.
                                    .Cells(9).Value = GetCodeStr(SeitoData.ChugakuCode, 2)
                                    .Cells(10).Value = TextUp(dd4.chugakumei)
                                    .Cells(11).Value = SeitoData.Into
                                    .Cells(12).Value = SeitoData.IntoDate
                                    .Cells(13).Value = SeitoData.GradType
                                    .Cells(14).Value = SeitoData.GradDate
                                End With
                                DataGridView1.Rows.Add(datarow)
                            Case 1
                                datarow.CreateCells(DataGridView1)
                                With datarow

                                    .Cells(0).Value = ro
                                    .Cells(1).Value = SeitoData.GakuNo(Gaku - 1)
                                    .Cells(2).Value = TextUp(SeitoData.Seito)
                                    .Cells(3).Value = Trim(SeitoData.Tban)
                                    .Cells(4).Value = TextUp(SeitoData.Address)
                                    .Cells(5).Value = TextUp(SeitoData.Address2)
                                    .Cells(6).Value = TextUp(SeitoData.Tell)

                                End With
                                DataGridView1.Rows.Add(datarow)
                            Case 2
                                datarow.CreateCells(DataGridView1)
                                With datarow
                                    .Cells(0).Value = ro
                                    .Cells(1).Value = SeitoData.GakuNo(Gaku - 1)
                                    .Cells(2).Value = TextUp(SeitoData.Seito)
                                    ' Each grade takes six columns, three code/name pairs,
                                    ' starting at 6 * w5 + 3; grade 2 (w5 = 1) uses columns 9 to
                                    ' 14. Codes outside 0..CodeMax(1) are shown as 0.
                                    For w5 = 0 To 2

                                        hen = ChousaData.Bukatudou(w5)
                                        If (hen < 0 Or hen > CodeMax(1)) Then hen = 0
                                        .Cells(6 * w5 + 3).Value = hen
                                        .Cells(6 * w5 + 4).Value = BukatsuName(hen)

                                        hen = ChousaData.Bukatudou2(w5)
                                        If (hen < 0 Or hen > CodeMax(1)) Then hen = 0
                                        .Cells(6 * w5 + 5).Value = hen
                                        .Cells(6 * w5 + 6).Value = BukatsuName(hen)

                                        hen = ChousaData.Bukatudou3(w5)
                                        If (hen < 0 Or hen > CodeMax(1)) Then hen = 0
                                        .Cells(6 * w5 + 7).Value = hen
                                        .Cells(6 * w5 + 8).Value = BukatsuName(hen)

                                    Next
                                End With
                                DataGridView1.Rows.Add(datarow)

                            Case 3
                                datarow.CreateCells(DataGridView1)
                                With datarow

                                    .Cells(0).Value = ro
                                    .Cells(1).Value = SeitoData.GakuNo(Gaku - 1)
                                    .Cells(2).Value = TextUp(SeitoData.Seito)
                                    ' Nine code/name pairs, three per grade: pair w5 sits in
                                    ' columns 2 * w5 + 3 and 2 * w5 + 4, so w5 = 4 uses columns 11
                                    ' and 12. Codes outside 0..CodeMax(0) are shown as 0.
                                    For w5 = 0 To 8
                                        hen = ChousaData.HomeRoom(w5)
                                        If (hen < 0 Or hen > CodeMax(0)) Then hen = 0
                                        .Cells(2 * w5 + 3).Value = hen
                                        .Cells(2 * w5 + 4).Value = HrName(hen)
                                    Next

                                End With
                                DataGridView1.Rows.Add(datarow)

                            Case 4
                                datarow.CreateCells(DataGridView1)
                                With datarow

                                    .Cells(0).Value = ro
                                    .Cells(1).Value = SeitoData.GakuNo(Gaku - 1)
                                    .Cells(2).Value = TextUp(SeitoData.Seito)

                                    .Cells(3).Value = ChousaData.sinrosaki0
                                    .Cells(4).Value = ChousaData.sinrosaki1
                                    .Cells(5).Value = ChousaData.sinrosaki2
                                    .Cells(6).Value = ChousaData.sinrosaki3
                                    .Cells(7).Value = ChousaData.sinroBunrui
                                    .Cells(8).Value = ChousaData.GradNo
                                    w15 = ChousaData.ABCD_nin
                                    ' Values outside 0..3 are shown as 0.
                                    If (w15 < 0 Or w15 > 3) Then w15 = 0
                                    .Cells(9).Value = w15

                                End With
                                DataGridView1.Rows.Add(datarow)
                            Case 5
                                datarow.CreateCells(DataGridView1)
                                With datarow

                                    .Cells(0).Value = ro
                                    .Cells(1).Value = SeitoData.GakuNo(Gaku - 1)
                                    .Cells(2).Value = TextUp(SeitoData.Seito)
                                    ' Layout for grade g (1 to 3): 皆勤 in columns 3 to 5; 日数 at 4g
                                    ' + 2, followed by 出停, 欠席 and 留学; LHR in columns 18 to 20.
                                    For w5 = 1 To 3
                                        .Cells(2 + w5).Value = ChousaData.kaikin(w5 - 1)
                                    Next

                                    ' The stored day-count text for each grade goes to column 6,
                                    ' 10 or 14 as it is.
                                    For w5 = 0 To 2
                                        w32 = SeitoData.abDay(w5)
                                        hen = ikInt(w32)
                                        If (hen < 0 Or hen > 365) Then hen = 0
                                        w6 = w5 * 4 + 6
                                        .Cells(w6).Value = w32
                                    Next

                                    For w5 = 0 To 8
                                        hen = SeitoData.absent(w5)
                                        If (hen < 0 Or hen > 365) Then hen = 0
                                        ' Places the nine absent entries into the three grade
                                        ' blocks after each 日数 column: w5 = 4 gives Int(4/3) * 4 +
                                        ' 7 + 1 = 12, the second grade's 欠席 column. Values outside
                                        ' 0..365 are shown as 0.
                                        w6 = CInt(Int(w5 / 3) * 4 + 7 + w5 Mod 3)
                                        .Cells(w6).Value = hen
                                    Next

                                    For w5 = 0 To 2
                                        hen = ChousaData.HR(w5)
                                        ' LHR values outside 0..10 are shown as 0.
                                        If (hen < 0 Or hen > 10) Then hen = 0
                                        .Cells(18 + w5).Value = hen
                                    Next

                                End With
                                DataGridView1.Rows.Add(datarow)
                            Case 6
                                datarow.CreateCells(DataGridView1)
                                With datarow

                                    .Cells(0).Value = ro
                                    .Cells(1).Value = SeitoData.GakuNo(Gaku - 1)
                                    .Cells(2).Value = TextUp(SeitoData.Seito)

                                    .Cells(3).Value = SeitoData.ID
                                    .Cells(4).Value = TextUp(dd4.roma)
                                    .Cells(5).Value = TextUp(ChousaData.TokkiData)
                                    .Cells(6).Value = TextUp(dd4.katei)
                                    .Cells(7).Value = TextUp(dd4.gakka)

                                    .Cells(8).Value = SeitoData.GakuNo(0)
                                    .Cells(9).Value = SeitoData.GakuNo(1)
                                    .Cells(10).Value = SeitoData.GakuNo(2)

                                End With
                                DataGridView1.Rows.Add(datarow)

                            Case 7
                                datarow.CreateCells(DataGridView1)
                                With datarow

                                    .Cells(0).Value = ro
                                    .Cells(1).Value = SeitoData.GakuNo(Gaku - 1)
                                    .Cells(2).Value = TextUp(SeitoData.Seito)

                                    For w5 = 1 To 3
                                        .Cells(w5 + 2).Value = SeitoData.sogo(w5 - 1)
                                    Next

                                End With
                                DataGridView1.Rows.Add(datarow)

                            Case 8
                                datarow.CreateCells(DataGridView1)
                                With datarow

                                    .Cells(0).Value = ro
                                    .Cells(1).Value = SeitoData.GakuNo(Gaku - 1)
                                    .Cells(2).Value = TextUp(SeitoData.Seito)
                                    Dim w16 As Short
                                    ' kav(0) goes to column 3 under the 平均 header and subject w5
                                    ' to column 3 + w5. Values are stored in tenths, so 43 is
                                    ' shown as 4.3; 0 or less leaves the cell blank.
                                    For w5 = 0 To Ky_SU
                                        w16 = ChousaData.kav(w5)
                                        If w16 > 0 Then
                                            .Cells(3 + w5).Value = Format(w16 / 10, "0.0")
                                        Else
                                            .Cells(3 + w5).Value = ""
                                        End If
                                    Next

                                End With
                                DataGridView1.Rows.Add(datarow)

                            Case 9
                                datarow.CreateCells(DataGridView1)
                                With datarow

                                    .Cells(0).Value = ro
                                    .Cells(1).Value = SeitoData.GakuNo(Gaku - 1)
                                    .Cells(2).Value = TextUp(SeitoData.Seito)
                                    ' Scores are right-aligned in five characters, so 7 becomes
                                    ' four spaces and 7; 0 or less leaves the cell blank.
                                    ' OneTeiki(0..7) fills columns 3 to 10, TwoTeiki(3..10) fills
                                    ' columns 11 to 18, and ThreeHyoutei(0..2) fills columns 19 to
                                    ' 21.
                                    For w5 = 0 To 7
                                        If SeisekiData.OneTeiki(w5) > 0 Then
                                            .Cells(w5 + 3).Value = Microsoft.VisualBasic.Right("     " & CStr(SeisekiData.OneTeiki(w5)), 5)
                                        Else
                                            .Cells(w5 + 3).Value = ""
                                        End If
                                    Next
                                    For w5 = 3 To 10
                                        If SeisekiData.TwoTeiki(w5) > 0 Then
                                            .Cells(w5 + 8).Value = Microsoft.VisualBasic.Right("     " & CStr(SeisekiData.TwoTeiki(w5)), 5)
                                        Else
                                            .Cells(w5 + 8).Value = ""
                                        End If
                                    Next
                                    For w5 = 0 To 2
                                        If SeisekiData.ThreeHyoutei(w5) > 0 Then
                                            .Cells(w5 + 19).Value = Microsoft.VisualBasic.Right("     " & CStr(SeisekiData.ThreeHyoutei(w5)), 5)
                                        Else
                                            .Cells(w5 + 19).Value = ""
                                        End If
                                    Next
                                End With
                                DataGridView1.Rows.Add(datarow)
                            Case 10
                                datarow.CreateCells(DataGridView1)
                                With datarow

                                    .Cells(0).Value = ro
                                    .Cells(1).Value = SeitoData.GakuNo(Gaku - 1)
                                    .Cells(2).Value = TextUp(SeitoData.Seito)

                                    ' The 20 values fill columns 3 to 22 in the order the list-10
                                    ' headers were built.
                                    For w5 = 0 To 19
                                        If SeisekiData.SinkenMoshi(w5) > 0 Then
                                            .Cells(w5 + 3).Value = SeisekiData.SinkenMoshi(w5)
                                        Else
                                            .Cells(w5 + 3).Value = ""
                                        End If
                                    Next

                                End With
                                DataGridView1.Rows.Add(datarow)
                        End Select
                    End If
                Next

        End Select

        ' Rows end up ordered by student number rather than by record number.
        DataGridView1.Sort(DataGridView1.Columns(1), System.ComponentModel.ListSortDirection.Ascending)
        DataGridView1.Visible = True
        DataGridView1.Focus()

        BackPaint(DataGridView1, 1, 0)

    End Sub

    ''' <summary>
    ''' Every committed edit goes to DataSave unless LoadOk is False, which keeps cell values
    ''' written by code from being saved again.
    ''' </summary>
    Private Sub DataGridView1_CellValueChanged(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        If LoadOk = False Then Exit Sub
        SaveCol = e.ColumnIndex
        SaveRow = e.RowIndex
        DataSave()
    End Sub

    ''' <summary>
    ''' Saves the single cell at SaveCol/SaveRow. It rereads the student's records from files 1, 2,
    ''' 3 and 14, changes the field the column maps to under the current list, and writes back the
    ''' record that holds that field. The text is parsed once as a Short (w15), so numeric fields
    ''' get 0 from blank, non-numeric or out-of-range text such as 70000. LoadOk stays False
    ''' throughout, so the cells it refreshes don't call it again.
    ''' </summary>
    Private Sub DataSave()
        '保存
        Dim w15 As Short, ro As Integer
        Dim s1 As String
        If LoadOk = False Then Exit Sub
        LoadOk = False

        ' Column 0 holds the record number; a row typed into the grid's new-row line has none
        ' there, so ro comes out 0.
        ro = ikInt(CStr(DataGridView1(0, SaveRow).Value))
        s1 = CStr(DataGridView1(SaveCol, SaveRow).Value)
        If Not Short.TryParse(s1, w15) Then w15 = 0

        If ro > 0 Then
            ' From this statement to the end of the procedure, a runtime error moves on to the
            ' next statement instead of being raised.
            On Error Resume Next
            FileGet(1, f1, ro)
            FileGet(2, f2, ro)
            FileGet(3, f3, ro)
            FileGet(14, f14, ro)
            SeitoData = CType(f1, seito)
            ChousaData = CType(f2, chousa)
            SeisekiData = CType(f3, Seiseki)
            dd4 = CType(f14, ComDat4)
        End If

        Select Case KoumokuIndex
            Case 0
                ' A new row must get its number in column 1 first; an entry in any other column
                ' redraws the grid, and the typed value is lost.
                If ro = 0 And SaveCol > 1 Then
                    MessageBox.Show("番号が登録されていません")
                    MasterDisp()
                    LoadOk = True
                    Exit Sub
                End If
                Select Case SaveCol
                    Case 1
                        ' If RecConv already finds a record for this number in the grade, the
                        ' number is refused and nothing is written.
                        If ro = 0 Then
                            For ix = 1 To MaxNinzu
                                If RecConv(w15, Gaku - 1) > 0 Then
                                    MessageBox.Show("この番号は使用済みです。別の番号を入力してください")

                                    LoadOk = True
                                    Exit Sub
                                End If
                            Next
                            ' Searches for the first empty record, one with no number in this
                            ' grade, no sex and a blank name. The search starts at an offset of 50
                            ' records per class before the selected class, or at record 1 for 全体.
                            For ix = Math.Max(1, (ComboBox2.SelectedIndex - 1) * 50 + 1) To MaxNinzu
                                FileGet(1, f1, ix)
                                SeitoData = CType(f1, seito)
                                If SeitoData.GakuNo(Gaku - 1) = 0 And SeitoData.sex = 0 And TextUp(SeitoData.Seito) = "" Then
                                    ' Claims the empty record for this number and puts its record
                                    ' number in column 0, so later edits on this row reach the
                                    ' same record.
                                    SeitoData.GakuNo(Gaku - 1) = w15
                                    FilePut(1, SeitoData, ix)
                                    LoadOk = False
                                    DataGridView1(0, SaveRow).Value = ix
                                    GetRecord()
                                    Exit For
                                End If
                            Next
                        Else
                            ' Existing student: the number is changed in place in the same record.
                            SeitoData.GakuNo(Gaku - 1) = w15
                            FilePut(1, SeitoData, ro)
                            GetRecord()
                        End If
                    Case 2
                        SeitoData.Seito = s1
                        FilePut(1, SeitoData, ro)
                    Case 3
                        SeitoData.kana = s1
                        FilePut(1, SeitoData, ro)
                    Case 4
                        ' Only 1 and 2 are kept; anything else is stored as 0 and the cell is
                        ' blanked.
                        If w15 <> 1 And w15 <> 2 Then
                            w15 = 0
                            DataGridView1(SaveCol, SaveRow).Value = ""
                        End If
                        SeitoData.sex = w15
                        FilePut(1, SeitoData, ro)
                    Case 5
                        Dim dt As DateTime
                        ' Unparsable text stores Nothing, which for a DateTime is its default
                        ' value. The cell is then redrawn from the stored date through NengouTrs,
                        ' so it shows what was actually saved.
                        If Not DateTime.TryParse(s1, dt) Then
                            DataGridView1(SaveCol, SaveRow).Value = ""
                            dt = Nothing
                        End If
                        dd4.Birth = dt
                        FilePut(14, dd4, ro)
                        DataGridView1(SaveCol, SaveRow).Value = NengouTrs(dd4.Birth, 0)

                    Case 6
                        ChousaData.parentmei = s1
                        FilePut(2, ChousaData, ro)
                    Case 7
                        ChousaData.parentkana = s1
                        FilePut(2, ChousaData, ro)
                    Case 8
                        ' Codes outside 0..CodeMax(2) become 0, and the name in column 9 is
                        ' refreshed to match.
                        If (w15 < 0 Or w15 > CodeMax(2)) Then w15 = 0
                        SeitoData.ChugakuCode = w15
                        FilePut(1, SeitoData, ro)
                        DataGridView1(9, SaveRow).Value = ChugakuName(w15)
                    Case 10
                        dd4.chugakumei = s1
                        FilePut(14, dd4, ro)
                    Case 11
                        SeitoData.Into = s1
                        FilePut(1, SeitoData, ro)
                    Case 12
                        SeitoData.IntoDate = s1
                        FilePut(1, SeitoData, ro)
                    Case 13
                        SeitoData.GradType = s1
                        FilePut(1, SeitoData, ro)
                    Case 14
                        SeitoData.GradDate = s1
                        FilePut(1, SeitoData, ro)
                    Case Else
                End Select

            Case 1 'Select Case KoumokuIndex
                Select Case SaveCol
                    Case 3
                        SeitoData.Tban = s1
                        FilePut(1, SeitoData, ro)
                    Case 4
                        SeitoData.Address = s1
                        FilePut(1, SeitoData, ro)
                    Case 5
                        SeitoData.Address2 = s1
                        FilePut(1, SeitoData, ro)
                    Case 6
                        SeitoData.Tell = s1
                        FilePut(1, SeitoData, ro)
                    Case Else
                End Select

            Case 2 'Select Case KoumokuIndex
                ' Codes are clamped to 0..CodeMax(1) first. Each code column maps back to its
                ' grade: for first codes, column 9 gives Int(9/6) = 1; for third codes, column 13
                ' gives Int(13/6) - 1 = 1. The name column beside the code is then refreshed.
                If w15 < 0 Or w15 > CodeMax(1) Then w15 = 0
                Select Case SaveCol
                    Case 3, 9, 15
                        ChousaData.Bukatudou(CInt(Int(SaveCol / 6))) = w15
                        FilePut(2, ChousaData, ro)
                        DataGridView1(SaveCol + 1, SaveRow).Value = BukatsuName(w15)
                    Case 5, 11, 17
                        ChousaData.Bukatudou2(CInt(Int(SaveCol / 6))) = w15
                        FilePut(2, ChousaData, ro)
                        DataGridView1(SaveCol + 1, SaveRow).Value = BukatsuName(w15)
                    Case 7, 13, 19
                        ChousaData.Bukatudou3(CInt(Int(SaveCol / 6) - 1)) = w15
                        FilePut(2, ChousaData, ro)
                        DataGridView1(SaveCol + 1, SaveRow).Value = BukatsuName(w15)
                    Case Else
                End Select

            Case 3 'Select Case KoumokuIndex
                Select Case SaveCol
                    Case 3, 5, 7, 9, 11, 13, 15, 17, 19
                        If w15 < 0 Or w15 > CodeMax(0) Then w15 = 0
                        ' Column 2n + 3 maps back to HomeRoom(n): column 11 gives Int(11/2) - 1 =
                        ' 4.
                        ChousaData.HomeRoom(CInt(Int(SaveCol / 2) - 1)) = w15
                        FilePut(2, ChousaData, ro)
                        DataGridView1(SaveCol + 1, SaveRow).Value = HrName(w15)
                    Case Else
                End Select

            Case 4 'Select Case KoumokuIndex
                Select Case SaveCol
                    Case 3
                        ChousaData.sinrosaki0 = s1
                    Case 4
                        ChousaData.sinrosaki1 = s1
                    Case 5
                        ChousaData.sinrosaki2 = s1
                    Case 6
                        ChousaData.sinrosaki3 = s1
                    Case 7
                        ChousaData.sinroBunrui = s1
                    Case 8
                        ChousaData.GradNo = s1
                    Case 9
                        ChousaData.ABCD_nin = ikShort(s1)
                    Case Else
                End Select
                ' Written once after the select, whichever column changed.
                FilePut(2, ChousaData, ro)

            Case 5 'Select Case KoumokuIndex
                ' The mapping mirrors MasterDisp's list-5 layout. 皆勤 columns 3 to 5 are kept as
                ' text. 日数 column 4k + 6 is abDay(k), so column 14 gives Int(14/4) - 1 = 2. The
                ' three 出停/欠席/留学 blocks map to absent(0..2), (3..5) and (6..8), so column 12 gives
                ' absent(4).
                Select Case SaveCol
                    Case 3, 4, 5
                        ChousaData.kaikin(SaveCol - 3) = s1
                        FilePut(2, ChousaData, ro)
                    Case 6, 10, 14
                        SeitoData.abDay(CInt(Int(SaveCol / 4) - 1)) = s1
                        FilePut(1, SeitoData, ro)
                    Case 7, 8, 9
                        SeitoData.absent(SaveCol - 7) = w15
                        FilePut(1, SeitoData, ro)
                    Case 11, 12, 13
                        SeitoData.absent(SaveCol - 8) = w15
                        FilePut(1, SeitoData, ro)
                    Case 15, 16, 17
                        SeitoData.absent(SaveCol - 9) = w15
                        FilePut(1, SeitoData, ro)
                    Case 18, 19, 20
                        ChousaData.HR(SaveCol - 18) = w15
                        FilePut(2, ChousaData, ro)
                    Case Else
                End Select

            Case 6 'Select Case KoumokuIndex
                Select Case SaveCol
                    Case 3

                        SeitoData.ID = ikInt(s1)
                        FilePut(1, SeitoData, ro)
                    Case 4
                        dd4.roma = s1
                        FilePut(14, dd4, ro)
                    Case 6
                        dd4.katei = s1
                        FilePut(14, dd4, ro)
                    Case 7
                        dd4.gakka = s1
                        FilePut(14, dd4, ro)
                    Case 5
                        ' Stored in lower case, so a typed T is kept as t, the letter the
                        ' graduate-number command checks for when it skips a student.
                        ChousaData.TokkiData = StrConv(s1, VbStrConv.Lowercase, 0)
                        FilePut(2, ChousaData, ro)
                    Case 8, 9, 10
                        ' Columns 8 to 10 are the numbers for grades 1 to 3.
                        SeitoData.GakuNo(SaveCol - 8) = w15
                        FilePut(1, SeitoData, ro)
                    Case Else
                End Select

            Case 7 'Select Case KoumokuIndex
                Select Case SaveCol
                    Case 3, 4, 5
                        SeitoData.sogo(SaveCol - 3) = w15
                        FilePut(1, SeitoData, ro)
                    Case Else
                End Select

            ' List 9 has no writable fields.
            Case 9
            Case 10
                ' Column c holds SinkenMoshi(c - 3).
                SeisekiData.SinkenMoshi(SaveCol - 3) = w15
                FilePut(3, SeisekiData, ro)
            ' List 11 edits any record slot directly through its record number; GetRecord follows
            ' each change to a number.
            Case 11
                Select Case SaveCol
                    Case 1
                        SeitoData.GakuNo(Gaku - 1) = w15
                        FilePut(1, SeitoData, ro)
                        GetRecord()
                    Case 2
                        SeitoData.Seito = s1
                        FilePut(1, SeitoData, ro)
                    Case 3
                        SeitoData.kana = s1
                        FilePut(1, SeitoData, ro)
                    Case 4
                        If w15 <> 1 And w15 <> 2 Then w15 = 0
                        SeitoData.sex = w15
                        FilePut(1, SeitoData, ro)
                    Case 5, 6, 7
                        SeitoData.GakuNo(SaveCol - 5) = w15
                        FilePut(1, SeitoData, ro)
                        GetRecord()
                    Case 8
                        SeitoData.ID = ikInt(s1)
                        FilePut(1, SeitoData, ro)
                        ' The cell is rewritten with the parsed integer, so it shows the value
                        ' that was stored.
                        DataGridView1(SaveCol, SaveRow).Value = ikInt(s1)

                End Select
        End Select

        ' Turns saving back on; the early Exit Sub paths above do this themselves.
        LoadOk = True
    End Sub


    ''' <summary>
    ''' Copies the current row's name (column 2) into LinkLabel1, whose click opens that student's
    ''' card.
    ''' </summary>
    Private Sub DataGridView1_SelectionChanged(sender As Object, e As System.EventArgs) Handles DataGridView1.SelectionChanged
        If DataGridView1.CurrentCell Is Nothing Then Exit Sub
        LinkLabel1.Text = CStr(DataGridView1.Item(2, DataGridView1.CurrentCell.RowIndex).Value)
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        If LoadOk = False Then Exit Sub
        MasterDisp()
    End Sub

    ''' <summary>
    ''' Picker index n stands for grade n + 1.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        If Not LoadOk Then Exit Sub

        Gaku = ComboBox1.SelectedIndex + 1
        MasterDisp()
    End Sub

    ''' <summary>
    ''' Rebuilds the columns for the chosen list, sets which ones can be edited, and redisplays the
    ''' grid. Columns 0 (REC, hidden), 1 and 2 are common to all lists, with number and name frozen
    ''' while scrolling. Most editable columns use ReadOnly = (FixClass = 0 And IkAccess = False),
    ''' so they become writable when either a fixed class is set or IkAccess is on.
    ''' </summary>
    Private Sub ComboBox3_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        Dim ix As Integer
        Dim L As Integer
        KoumokuIndex = ComboBox3.SelectedIndex
        '項目表示設定
        DataGridView1.AllowUserToAddRows = False
        DataGridView1.Columns.Clear()

        DataGridView1.Columns.Add("0", "REC")
        DataGridView1.Columns.Add("1", "番号")
        DataGridView1.Columns.Add("2", "氏名")

        DataGridView1.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        DataGridView1.ReadOnly = False
        DataGridView1.Columns(0).ReadOnly = True
        DataGridView1.Columns(1).Frozen = True
        DataGridView1.Columns(2).Frozen = True

        Select Case KoumokuIndex
            Case 0
                DataGridView1.Columns.Add("3", "ﾌﾘｶﾅ")
                DataGridView1.Columns.Add("4", "性別")
                DataGridView1.Columns.Add("5", "生年月日")
                DataGridView1.Columns.Add("6", "保護者")
                DataGridView1.Columns.Add("7", "ﾌﾘｶﾅ")
                DataGridView1.Columns.Add("8", "")
                DataGridView1.Columns.Add("9", "出身中学")
                DataGridView1.Columns.Add("10", "中学名(要録用)")
                DataGridView1.Columns.Add("11", "入学")
                DataGridView1.Columns.Add("12", "入学日")
                DataGridView1.Columns.Add("13", "卒業")
                DataGridView1.Columns.Add("14", "卒業日")

                ' The number column needs IkAccess. Column 9 holds a name derived from column 8,
                ' so it is never typed into. New rows can be added only with IkAccess.
                DataGridView1.Columns(1).ReadOnly = Not IkAccess
                For ix = 2 To 14
                    DataGridView1.Columns(ix).ReadOnly = FixClass = 0 And IkAccess = False
                Next

                DataGridView1.Columns(9).ReadOnly = True
                DataGridView1.AllowUserToAddRows = IkAccess

            Case 1
                DataGridView1.Columns.Add("3", "郵便番号")
                DataGridView1.Columns.Add("4", "住所")
                DataGridView1.Columns.Add("5", "番地")
                DataGridView1.Columns.Add("6", "電話番号")
                For ix = 3 To 6
                    DataGridView1.Columns(ix).ReadOnly = FixClass = 0 And IkAccess = False
                Next

            Case 2  '部活
                For ix = 0 To 8
                    ' Column 2ix + 3 takes a code and column 2ix + 4 its name. Values of ix from 0
                    ' to 2 belong to grade 1, 3 to 5 to grade 2 and 6 to 8 to grade 3, matching
                    ' MasterDisp's six columns per grade.
                    DataGridView1.Columns.Add(CStr(2 * ix + 3), "")
                    DataGridView1.Columns.Add(CStr(2 * ix + 4), "部活動" & CStr(Int(ix / 3) + 1) & "年")
                    DataGridView1.Columns(2 * ix + 3).ReadOnly = FixClass = 0 And IkAccess = False
                    DataGridView1.Columns(2 * ix + 4).ReadOnly = True
                Next

            Case 3  '役員
                For ix = 0 To 8
                    DataGridView1.Columns.Add(CStr(2 * ix + 3), "")
                    DataGridView1.Columns.Add(CStr(2 * ix + 4), CStr(Int(ix / 3) + 1) & "年役員")
                    DataGridView1.Columns(2 * ix + 3).ReadOnly = FixClass = 0 And IkAccess = False
                    DataGridView1.Columns(2 * ix + 4).ReadOnly = True
                Next

            Case 4  '進路
                DataGridView1.Columns.Add("3", "形態")
                DataGridView1.Columns.Add("4", "進路先名")
                DataGridView1.Columns.Add("5", "学部")
                DataGridView1.Columns.Add("6", "学科")
                DataGridView1.Columns.Add("7", "分類")
                DataGridView1.Columns.Add("8", "卒業生番号")
                DataGridView1.Columns.Add("9", "評定段階人数")
                For ix = 3 To 9
                    DataGridView1.Columns(ix).ReadOnly = FixClass = 0 And IkAccess = False
                Next
                ' The 卒業生番号 column needs IkAccess, whatever the class setting.
                DataGridView1.Columns(8).ReadOnly = Not IkAccess

            Case 5  '出欠
                ' Columns: 3 to 5 for 皆勤, then four per grade starting at 4g + 2 (grade 2 uses 10
                ' to 13), then 18 to 20 for LHR.
                For ix = 1 To 3
                    DataGridView1.Columns.Add(CStr(ix + 2), CStr(ix) & "年皆勤")
                Next
                For ix = 1 To 3
                    DataGridView1.Columns.Add(CStr(4 * ix + 2), CStr(ix) & "年日数")
                    DataGridView1.Columns.Add(CStr(4 * ix + 3), CStr(ix) & "年出停")
                    DataGridView1.Columns.Add(CStr(4 * ix + 4), CStr(ix) & "年欠席")
                    DataGridView1.Columns.Add(CStr(4 * ix + 5), CStr(ix) & "年留学")
                Next
                For ix = 1 To 3
                    DataGridView1.Columns.Add(CStr(ix + 17), CStr(ix) & "年LHR")
                Next
                For ix = 3 To DataGridView1.Columns.Count - 1
                    DataGridView1.Columns(ix).ReadOnly = FixClass = 0 And IkAccess = False
                Next

            Case 6  '特記事項・その他
                DataGridView1.Columns.Add("3", "ID")
                DataGridView1.Columns.Add("4", "ローマ字")
                DataGridView1.Columns.Add("5", "特記事項")
                DataGridView1.Columns.Add("6", "課程")
                DataGridView1.Columns.Add("7", "学科")
                DataGridView1.Columns.Add("8", "1年")
                DataGridView1.Columns.Add("9", "2年")
                DataGridView1.Columns.Add("10", "3年")
                For ix = 3 To 7
                    DataGridView1.Columns(ix).ReadOnly = FixClass = 0 And IkAccess = False
                Next
                ' The ID column is always read-only here; it is written through list 11 or the ID
                ' commands.
                DataGridView1.Columns(3).ReadOnly = True

                For ix = 8 To 10
                    DataGridView1.Columns(ix).ReadOnly = Not IkAccess
                Next

            Case 7  '総合的な学習の時間の評価
                For ix = 1 To 3
                    DataGridView1.Columns.Add(CStr(ix + 2), GakuStr(ix))
                    DataGridView1.Columns(ix + 2).ReadOnly = FixClass = 0 And IkAccess = False
                Next

            Case 8  '各教科評定平均値
                DataGridView1.Columns.Add("3", "平均")
                Dim LL As Integer
                ' Column 3 is the average and subject ix is column ix + 3; the whole grid is
                ' read-only in this list.
                For ix = 1 To Ky_SU
                    Dim s1 = KyoukaName(ix)
                    LL = Len(s1)
                    DataGridView1.Columns.Add(CStr(ix + 3), s1)
                    DataGridView1.Columns(ix + 3).Width = 80
                Next
                DataGridView1.ReadOnly = True

            Case 9  '1・2年定期順位・評定、3年評定
                DataGridView1.Columns.Add("3", "１年中間1")
                DataGridView1.Columns.Add("4", "１年期末1")
                DataGridView1.Columns.Add("5", "１年中間2")
                DataGridView1.Columns.Add("6", "１年期末2")
                DataGridView1.Columns.Add("7", "１年期末3")
                DataGridView1.Columns.Add("8", "１年評定1")
                DataGridView1.Columns.Add("9", "１年評定2")
                DataGridView1.Columns.Add("10", "１年評定3")
                DataGridView1.Columns.Add("11", "２年中間1")
                DataGridView1.Columns.Add("12", "２年期末1")
                DataGridView1.Columns.Add("13", "２年中間2")
                DataGridView1.Columns.Add("14", "２年期末2")
                DataGridView1.Columns.Add("15", "２年期末3")
                DataGridView1.Columns.Add("16", "２年評定1")
                DataGridView1.Columns.Add("17", "２年評定2")
                DataGridView1.Columns.Add("18", "２年評定3")
                DataGridView1.Columns.Add("19", "３年評定1")
                DataGridView1.Columns.Add("20", "３年評定2")
                DataGridView1.Columns.Add("21", "３年評定3")
                For ix = 3 To 21
                    DataGridView1.Columns(ix).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    DataGridView1.Columns(ix).ReadOnly = Not IkAccess
                Next
                DataGridView1.ReadOnly = True

            Case 10  '3年進研模試
                Tempstr = ("国語数学英語社会理科")
                For ix = 1 To 4
                    For L = 1 To 5
                        ' Headers take two-character subject names from Tempstr by position: L
                        ' picks characters 2L - 1 and 2L, and ix is the attempt. So ix = 2, L = 3
                        ' gives column 10, headed 英語2.
                        DataGridView1.Columns.Add(CStr((ix - 1) * 5 + L + 2), Mid(Tempstr, (2 * L - 1), 2) & CStr(ix))
                        DataGridView1.Columns((ix - 1) * 5 + L + 2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    Next
                Next
                DataGridView1.ReadOnly = True

            Case 11
                DataGridView1.Columns.Add("3", "ﾌﾘｶﾅ")
                DataGridView1.Columns.Add("4", "性別")
                For ix = 1 To 3
                    DataGridView1.Columns.Add(Str(ix + 4), Str(ix) & "年番号")
                Next
                For ix = 3 To 7
                    DataGridView1.Columns(ix).ReadOnly = FixClass = 0 And IkAccess = False
                Next

                DataGridView1.Columns.Add("8", "ID")

        End Select
        ' Lists 1 to 10 never edit number or name; only lists 0 and 11 can.
        Select Case KoumokuIndex
            Case 1 To 10
                DataGridView1.Columns(1).ReadOnly = True
                DataGridView1.Columns(2).ReadOnly = True
        End Select
        DataGridView1.Columns(0).Visible = False

        ' If the picker is on 全体 when any list other than 11 is chosen, it is moved to class 1.
        If Not KoumokuIndex = 11 And ComboBox2.SelectedIndex = 0 Then ComboBox2.SelectedIndex = 1

        ' During Load, LoadOk is still False, so the columns are built without rows.
        If LoadOk Then
            MasterDisp()
        End If

        ' For lists 2 and 3, only the columns of the module-wide grade start out visible.
        Select Case KoumokuIndex
            Case 2, 3
                CheckBox1.Checked = False
                CheckBox2.Checked = False
                CheckBox3.Checked = False
                Select Case Gakunen
                    Case 1
                        CheckBox1.Checked = True
                    Case 2
                        CheckBox2.Checked = True
                    Case 3
                        CheckBox3.Checked = True
                End Select
        End Select

        CheckBox1.Visible = (KoumokuIndex = 2) Or (KoumokuIndex = 3)
        CheckBox2.Visible = CheckBox1.Visible
        CheckBox3.Visible = CheckBox1.Visible
        TitleHabaDisp()
        TitleStr = "生徒マスターの印刷(" & ComboBox3.Text & ")"

        ' The distribution button is offered only for the numeric lists 8, 9 and 10, together with
        ' the picker for the enrolment file that DataRead filters on.
        ToolBarBunpu.Visible = (KoumokuIndex = 9) Or (KoumokuIndex = 10) Or (KoumokuIndex = 8)
        ToolStripComboBox1.Visible = ToolBarBunpu.Visible

    End Sub

    ''' <summary>
    ''' For lists 2 and 3, each check box shows or hides its grade's six columns: CheckBox1 columns
    ''' 3 to 8, CheckBox2 9 to 14, CheckBox3 15 to 20. For example, ix = 2 touches columns 5, 6, 11,
    ''' 12, 17 and 18.
    ''' </summary>
    Private Sub TitleHabaDisp()
        Dim ix As Integer
        Select Case KoumokuIndex
            Case 2, 3
                For ix = 1 To 3
                    DataGridView1.Columns((2 * ix) + 1).Visible = CheckBox1.Checked
                    DataGridView1.Columns((2 * ix) + 2).Visible = CheckBox1.Checked
                    DataGridView1.Columns((2 * ix) + 7).Visible = CheckBox2.Checked
                    DataGridView1.Columns((2 * ix) + 8).Visible = CheckBox2.Checked
                    DataGridView1.Columns((2 * ix) + 13).Visible = CheckBox3.Checked
                    DataGridView1.Columns((2 * ix) + 14).Visible = CheckBox3.Checked
                Next
        End Select

    End Sub

    Private Sub CheckBox3_CheckedChanged(sender As Object, e As System.EventArgs) Handles CheckBox3.CheckedChanged
        TitleHabaDisp()
    End Sub

    Private Sub CheckBox2_CheckedChanged(sender As Object, e As System.EventArgs) Handles CheckBox2.CheckedChanged
        TitleHabaDisp()
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As System.EventArgs) Handles CheckBox1.CheckedChanged
        TitleHabaDisp()
    End Sub


    Private Sub コピーToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles コピーToolStripMenuItem.Click
        CopyGrid(DataGridView1)
    End Sub

    Private Sub 切り取りToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles 切り取りToolStripMenuItem.Click
        Cut(DataGridView1)
    End Sub

    Private Sub 貼り付けToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles 貼り付けToolStripMenuItem.Click
        Paste(DataGridView1)
    End Sub

    Private Sub HScrollBar1_Scroll(sender As Object, e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar1.Scroll
        ' The grid's font size follows the scroll bar value, and Label2 shows that number.
        DataGridView1.Font = New Font(Font.Name, HScrollBar1.Value)
        Label2.Text = CStr(HScrollBar1.Value)
    End Sub

    ''' <summary>
    ''' Paste is enabled only when the clipboard holds text.
    ''' </summary>
    Private Sub ContextMenuStrip1_VisibleChanged(sender As Object, e As System.EventArgs) Handles ContextMenuStrip1.VisibleChanged
        貼り付けToolStripMenuItem.Enabled = Clipboard.GetDataObject().GetDataPresent(DataFormats.Text)
    End Sub

    Private Sub PrintDocument1_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Sets ColBold entries 1 and 3 and calls RowBoldSet(0) before SheetPrt draws each page
        ' from the grid.
        ColBold(1) = 1
        ColBold(3) = 1
        RowBoldSet(0)
        SheetPrt(DataGridView1, sender, e)
    End Sub

    ''' <summary>
    ''' Prints the grid through PrtOption's dialog. CL is cleared; when a class is shown, its entry
    ''' and entry 0 are set to 1 before the dialog. With 全体 selected, the grid prints once as it
    ''' stands. Otherwise each class whose CL entry is 1 after the dialog is selected in ComboBox2,
    ''' whose handler redraws the grid, and is printed in turn.
    ''' </summary>
    Private Sub DataPrt()
        Dim ro As Integer = ComboBox2.SelectedIndex, cc As Integer
        TitleStr = "生徒マスターの印刷(" & ComboBox3.Text & ")"
        ' The grid's current font size is carried over as the print size.
        NewSize = CSng(DataGridView1.Font.Size.ToString)
        ReDim CL(ClassMax)
        If ro = 0 Then
            CL(0) = 0
        Else
            CL(ro) = 1
            CL(0) = 1
        End If
        PrtOption.PrintDocument1 = Me.PrintDocument1
        PrtOption.ShowDialog()
        ' Nothing prints unless prtOK is True after the dialog closes.
        If prtOK = True Then
            Select Case ro
                Case 0
                    Me.PrintDocument1.Print()
                Case Is > 0
                    For cc = 1 To ClassMax
                        If CL(cc) = 1 Then
                            ComboBox2.SelectedIndex = cc
                            Me.PrintDocument1.Print()
                        End If
                    Next
            End Select
        End If
    End Sub


    ''' <summary>
    ''' Delete clears the selected cells through Cut.
    ''' </summary>
    Private Sub DataGridView1_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles DataGridView1.KeyDown
        Dim ix As Integer, iy As Integer
        If DataGridView1.CurrentCell Is Nothing Then Exit Sub
        ix = DataGridView1.CurrentCell.ColumnIndex
        iy = DataGridView1.CurrentCell.RowIndex
        Select Case e.KeyData
            Case Keys.Delete
                Cut(DataGridView1)
        End Select
    End Sub

    ''' <summary>
    ''' Builds the enrolment file. A record is flagged 1 when it has a number for grade Gakunen (the
    ''' module-wide grade, not necessarily the one on screen) and a sex above 0; all others stay 0.
    ''' The MaxNinzu flags are then written in record order to 在籍.chk in SeitoDrv; opening it for
    ''' output replaces any earlier file.
    ''' </summary>
    Private Sub ZaisekiMake()
        '在籍ファイルの作成
        Dim ro As Integer, ksf As String, hfn As Integer

        ' ReDim clears CK; it must hold indexes up to MaxNinzu.
        ReDim CK(50 * ClassMax)
        For ro = 1 To MaxNinzu
            FileGet(1, f1, ro)
            SeitoData = CType(f1, seito)
            If SeitoData.GakuNo(Gakunen - 1) > 0 And SeitoData.sex > 0 Then
                CK(ro) = 1
            End If
        Next

        ksf = SeitoDrv & "在籍.chk"
        hfn = FreeFile()
        FileOpen(hfn, ksf, OpenMode.Output)
        For ro = 1 To MaxNinzu
            Write(hfn, CK(ro))
        Next
        FileClose(hfn)
    End Sub

    ''' <summary>
    ''' Opens the student card for the current row: number 305 selects index 305 \ 100 - 1 = 2 in
    ''' Card's class list and enters 305 Mod 100 = 5 as the seat.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(sender As Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Dim ro As Integer = DataGridView1.CurrentCell.RowIndex
        Dim ban As Integer = ikInt(CStr(DataGridView1.Item(1, ro).Value))
        Card.Show()
        Card.ComboBox3.SelectedIndex = ban \ 100 - 1
        Card.BanTxt.Text = CStr(ban Mod 100)
    End Sub

    ''' <summary>
    ''' Turns an old 'n.mm.dd' text into 'yyyy/mm/dd'. Text with no dot returns an empty string. An
    ''' n above 26 is added to 1925 and an n of 26 or less to 1988, so '5.11.20' gives 1993/11/20
    ''' and '45.11.20' gives 1970/11/20. A one-digit month or day keeps the leading space that Str
    ''' adds, as in ' 4'.
    ''' </summary>
    Private Function NengouTrs2(ByVal temp As String) As String
        '古い日付 "yy.mm.dd" の変換
        Dim result As String = ""
        Dim a As String()
        a = Split(temp, ".")
        If a(0) = temp Then Return result
        Dim Nengou As Integer = ikInt(a(0))
        Dim yy As Integer = ikInt(a(1))
        Dim dd As Integer = ikInt(a(2))
        If Nengou > 26 Then
            result = Microsoft.VisualBasic.Right(Str(1925 + Nengou), 4) & "/" & _
                    Microsoft.VisualBasic.Right(Str(yy), 2) & "/" & _
                    Microsoft.VisualBasic.Right(Str(dd), 2)
        Else
            result = Microsoft.VisualBasic.Right(Str(1988 + Nengou), 4) & "/" & _
                    Microsoft.VisualBasic.Right(Str(yy), 2) & "/" & _
                    Microsoft.VisualBasic.Right(Str(dd), 2)
        End If
        Return result
    End Function

    Private Sub ToolBarCode_Click(sender As Object, e As System.EventArgs) Handles ToolBarCode.Click
        ' Flag tells the Code form which code table to show: 1 for list 2, 0 for list 3, 3 for
        ' list 7, and 2 for all others.
        Select Case KoumokuIndex
            Case 2
                Flag = 1
            Case 3
                Flag = 0
            Case 7
                Flag = 3
            Case Else
                Flag = 2
        End Select
        Code.Show()
        Dim r As Rectangle = Screen.PrimaryScreen.Bounds
        Dim m As Integer = r.Width

        ' The Code form goes at the top of the screen, just right of this form, or against the
        ' right edge of the screen when it wouldn't fit there.
        If Me.Width + Me.Location.X + Code.Width > m Then
            Code.Location = New Point(r.Width - Code.Width, 0)
        Else
            Code.Location = New Point(Me.Location.X + Me.Width, 0)
        End If
        Code.Opacity = 100
    End Sub

    Private Sub ToolBarPrint_Click(sender As Object, e As System.EventArgs) Handles ToolBarPrint.Click
        ' The page count is reset before each print run.
        PageCount = 0
        DataPrt()
    End Sub

    Private Sub ToolBarCopy_Click(sender As Object, e As System.EventArgs) Handles ToolBarCopy.Click
        ' The copied sheet is titled with the grade, class and list names.
        TitleStr = ComboBox1.Text & ComboBox2.Text & "(" & ComboBox3.Text & ")"
        CopySheet(DataGridView1)
    End Sub

    ''' <summary>
    ''' Lists 9 and 10 accept values up to 100. List 8 averages are stored in tenths, so their cap
    ''' is 50, that is 5.0. The dialog opens only when DataRead found at least one value in range.
    ''' </summary>
    Private Sub ToolBarBunpu_Click(sender As Object, e As System.EventArgs) Handles ToolBarBunpu.Click
        Haiten = 100
        If KoumokuIndex = 8 Then Haiten = 50
        DataRead()
        If Flag = 1 Then
            bunpu.ShowDialog()
        Else
            MessageBox.Show("分布表を作成できません", Me.Text)
        End If
    End Sub

    ''' <summary>
    ''' Loads Tokuten for the distribution. Every slot starts at -1; a record flagged in cck and
    ''' with a Bangou above 0 gets the value behind the current column, or column 3 for list 8.
    ''' Values of 0 or less, or above Haiten, stay -1: with Haiten 50, a stored 43 counts and 55
    ''' doesn't. Flag becomes 1 once any value counts. A current cell must exist.
    ''' </summary>
    Private Sub DataRead()
        Dim ro As Integer, hen As Short, ck As Integer = DataGridView1.CurrentCell.ColumnIndex
        If KoumokuIndex = 8 Then ck = 3
        TitleStr = ComboBox3.Text & "(" & DataGridView1.Columns(ck).HeaderText & ")"
        Flag = 0
        For ro = 1 To MaxNinzu
            Tokuten(ro) = -1
            FileGet(2, f2, ro)
            FileGet(3, f3, ro)
            ChousaData = CType(f2, chousa)
            SeisekiData = CType(f3, Seiseki)
            If cck(ro) > 0 And Bangou(ro) > 0 Then
                hen = -1
                Select Case KoumokuIndex
                    Case 8
                        hen = ChousaData.kav(0)
                    Case 9
                        Select Case ck
                            ' In list 9 only the 評定 columns are read: columns 8 to 10 map to
                            ' OneTeiki(5..7), 16 to 18 to TwoTeiki(8..10), and 19 to 21 to
                            ' ThreeHyoutei(0..2), as MasterDisp lays them out.
                            Case 8, 9, 10
                                hen = SeisekiData.OneTeiki(ck - 3)
                            Case 16, 17, 18
                                hen = SeisekiData.TwoTeiki(ck - 8)
                            Case 19, 20, 21
                                hen = SeisekiData.ThreeHyoutei(ck - 19)
                        End Select
                    Case 10
                        If ck >= 3 Then
                            hen = SeisekiData.SinkenMoshi(ck - 3)
                        End If
                End Select
                If hen > Haiten Or hen <= 0 Then hen = -1
                Tokuten(ro) = hen
                If hen > 0 Then Flag = 1
            End If
        Next
    End Sub

    ''' <summary>
    ''' Loads the chosen .chk file into CK through CkFileOpen and keeps a copy in cck, so DataRead
    ''' keeps filtering on this file even after CK is rebuilt.
    ''' </summary>
    Private Sub ToolStripComboBox1_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles ToolStripComboBox1.SelectedIndexChanged
        Dim ro As Integer
        '在籍一覧
        CkFileOpen(DataDrv & ToolStripComboBox1.Text)
        For ro = 1 To MaxNinzu
            cck(ro) = CK(ro)
        Next
    End Sub

    ''' <summary>
    ''' Same clipboard check as on VisibleChanged, made when the menu opens.
    ''' </summary>
    Private Sub ContextMenuStrip1_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening
        貼り付けToolStripMenuItem.Enabled = Clipboard.GetDataObject().GetDataPresent(DataFormats.Text)
    End Sub

    ''' <summary>
    ''' Sets 卒業見込 and the entered date on every record with a number in grade Gakunen. The box
    ''' suggests 1 March of the current year, formatted by NengouTrs; an empty answer, as from
    ''' Cancel, stops without writing.
    ''' </summary>
    Private Sub 卒業年度ToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles 卒業年度ToolStripMenuItem.Click
        Dim dd As Date = Date.Now
        Dim dd2 As Date = Date.Parse(Trim(Str(dd.Year)) & "/03/01")
        Dim s2 As String = InputBox("卒業年度を入力して下さい", "卒業年度", NengouTrs(dd2, 1))

        If s2 = "" Then Exit Sub
        For ix = 1 To MaxNinzu
            FileGet(1, f1, ix)
            SeitoData = CType(f1, seito)
            If SeitoData.GakuNo(Gakunen - 1) > 0 Then
                SeitoData.GradDate = s2
                SeitoData.GradType = "卒業見込"
                FilePut(1, SeitoData, ix)
            End If
        Next ix
        MasterDisp()
    End Sub

    ''' <summary>
    ''' Marks every record with a number in grade Gakunen as 卒業, leaving GradDate unchanged.
    ''' </summary>
    Private Sub 卒業ToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles 卒業ToolStripMenuItem.Click
        If MessageBox.Show("「卒業」を書き込みます", "卒業", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.No Then Exit Sub
        For ix = 1 To MaxNinzu
            FileGet(1, f1, ix)
            SeitoData = CType(f1, seito)
            If SeitoData.GakuNo(Gakunen - 1) > 0 Then
                SeitoData.GradType = "卒業"
                FilePut(1, SeitoData, ix)
            End If
        Next ix
        MasterDisp()
    End Sub

    ''' <summary>
    ''' Gives consecutive graduate numbers, from the entered start, to students numbered in grade
    ''' Gakunen whose TokkiData doesn't contain t. An empty answer stops without writing.
    ''' </summary>
    Private Sub 卒業生番号ToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles 卒業生番号ToolStripMenuItem.Click
        Dim s2 As String = InputBox("初期番号を登録して下さい", "卒業生番号", "")
        If s2 = "" Then Exit Sub

        Dim ro As Integer, s As Integer, s3 As String

        List1.Items.Clear()
        For ro = 1 To MaxNinzu
            FileGet(1, f1, ro)
            SeitoData = CType(f1, seito)
            FileGet(2, f2, ro)
            ChousaData = CType(f2, chousa)
            If InStr(TextUp(ChousaData.TokkiData), "t") <= 0 Then
                If SeitoData.GakuNo(Gakunen - 1) > 0 Then
                    ' Each item is the kana cut or padded to 12 characters, followed by the record
                    ' number right-aligned in three, so Mid(item, 13, 3) reads it back. The slot
                    ' holds record numbers up to 999.
                    s3 = Microsoft.VisualBasic.Left(TextUp(SeitoData.kana) & Space(12), 12) & Microsoft.VisualBasic.Right("   " & Str(ro), 3)
                    List1.Items.Add(s3)
                End If
            End If
        Next
        For s = 0 To List1.Items.Count - 1
            ro = ikInt(Mid(CStr(List1.Items.Item(s)), 13, 3))
            FileGet(2, f2, ro)
            ChousaData = CType(f2, chousa)
            ' The s-th item gets start + s, so a start of 100 gives 100, 101, 102 and so on,
            ' stored as Str text with its leading space.
            ChousaData.GradNo = Str(Val(s2) + s)
            FilePut(2, ChousaData, ro)
        Next
        MasterDisp()
    End Sub

    ''' <summary>
    ''' ID = kai1 * 10000 + number in grade Gakunen, so kai1 52 with number 305 gives 520305; a
    ''' negative result is stored as 0. Every record slot is written, numbered or not, and the grid
    ''' then switches to list 0.
    ''' </summary>
    Private Sub IDToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles IDToolStripMenuItem.Click
        If MessageBox.Show("生徒IDを登録します。", "IDの登録", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.No Then Exit Sub
        Dim ID As Integer
        For ix = 1 To MaxNinzu
            FileGet(1, f1, ix)
            SeitoData = CType(f1, seito)
            ID = kai1 * 10000 + SeitoData.GakuNo(Gakunen - 1)
            If ID < 0 Then ID = 0
            SeitoData.ID = ID
            FilePut(1, SeitoData, ix)
        Next
        ComboBox3.SelectedIndex = 0
        MasterDisp()
    End Sub

    ''' <summary>
    ''' Works like the graduation-year command, but suggests 1 April and writes IntoDate and 入学.
    ''' </summary>
    Private Sub 入学年度ToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles 入学年度ToolStripMenuItem.Click
        Dim dd As Date = Date.Now
        Dim dd2 As Date = Date.Parse(Trim(Str(dd.Year)) & "/04/01")
        Dim s2 As String = InputBox("入学年度を入力して下さい", "入学年度", NengouTrs(dd2, 1))

        If s2 = "" Then Exit Sub
        For ix = 1 To MaxNinzu
            FileGet(1, f1, ix)
            SeitoData = CType(f1, seito)
            If SeitoData.GakuNo(Gakunen - 1) > 0 Then
                SeitoData.IntoDate = s2
                SeitoData.Into = "入学"
                FilePut(1, SeitoData, ix)
            End If
        Next ix
        MasterDisp()
    End Sub

    ''' <summary>
    ''' For students numbered in grade Gakunen, the student's kana is converted to katakana and then
    ''' narrowed, and the parent's kana to hiragana and then narrowed; each is written back to its
    ''' own record.
    ''' </summary>
    Private Sub 全角カタカナを半角ｶﾀｶﾅに変換ToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles 全角カタカナを半角ｶﾀｶﾅに変換ToolStripMenuItem.Click
        If MessageBox.Show("フリカナ（全角）を、半角ﾌﾘｶﾅに変換します", "フリカナ変換", MessageBoxButtons.YesNo) = DialogResult.No Then Exit Sub
        Dim ro As Integer
        For ro = 1 To MaxNinzu
            FileGet(1, f1, ro)
            SeitoData = CType(f1, seito)
            If SeitoData.GakuNo(Gakunen - 1) > 0 Then
                Tempstr = StrConv(TextUp(SeitoData.kana), VbStrConv.Katakana, 0)
                SeitoData.kana = StrConv(Tempstr, VbStrConv.Narrow, 0)
                FilePut(1, SeitoData, ro)
                FileGet(2, f2, ro)
                ChousaData = CType(f2, chousa)
                Tempstr = StrConv(ChousaData.parentkana, VbStrConv.Hiragana, 0)
                ChousaData.parentkana = StrConv(Tempstr, VbStrConv.Narrow, 0)
                FilePut(2, ChousaData, ro)
            End If
        Next
        MasterDisp()
    End Sub

    Private Sub 保護者名に生徒の苗字を追加ToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles 保護者名に生徒の苗字を追加ToolStripMenuItem.Click
        If MessageBox.Show("保護者名に生徒の氏名を追加します", "保護者の苗字", MessageBoxButtons.YesNo) = DialogResult.No Then Exit Sub
        For ro = 1 To MaxNinzu
            FileGet(1, f1, ro)
            SeitoData = CType(f1, seito)
            If SeitoData.GakuNo(Gakunen - 1) > 0 Then
                FileGet(2, f2, ro)
                ChousaData = CType(f2, chousa)
                ' The first three characters of the student's name, followed by a full-width
                ' space, are placed in front of the parent's name.
                ChousaData.parentmei = Microsoft.VisualBasic.Left(TextUp(SeitoData.Seito), 3) & "　" & TextUp(ChousaData.parentmei)
                FilePut(2, ChousaData, ro)
            End If
        Next
        MasterDisp()
    End Sub

    Private Sub 保護者フリカナに生徒苗字のフリカナを追加ToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles 保護者フリカナに生徒苗字のフリカナを追加ToolStripMenuItem.Click
        If MessageBox.Show("保護者フリカナに生徒苗字のフリカナを追加します", "保護者フリカナ", MessageBoxButtons.YesNo) = DialogResult.No Then Exit Sub
        Dim s As Integer

        For ro = 1 To MaxNinzu
            FileGet(1, f1, ro)
            SeitoData = CType(f1, seito)
            If SeitoData.GakuNo(Gakunen - 1) > 0 Then
                FileGet(2, f2, ro)
                ChousaData = CType(f2, chousa)
                Tempstr = TextUp(SeitoData.kana)
                s = Tempstr.IndexOf(" ")
                ' The student's kana up to the first half-width space is put in front of the
                ' parent's kana. Kana with no space leaves the parent's kana unchanged, though the
                ' record is still written.
                If s >= 0 Then ChousaData.parentkana = Microsoft.VisualBasic.Left(Tempstr, s) & " " & TextUp(ChousaData.parentkana)
                FilePut(2, ChousaData, ro)
            End If
        Next
        MasterDisp()
    End Sub

    ''' <summary>
    ''' Copies the previous grade's three club codes into the current grade for each student
    ''' numbered in grade Gaku; codes of 0 or less, or above 100, become 0. The menu entry is
    ''' enabled only when Gaku is above 1, which keeps Gaku - 2 a valid index.
    ''' </summary>
    Private Sub 前年度の部活動をコピーするToolStripMenuItem1_Click(sender As Object, e As System.EventArgs) Handles 前年度の部活動をコピーするToolStripMenuItem1.Click
        Dim s As Integer
        s = CInt(MessageBox.Show(CStr(Gaku - 1) & "年の部活動を取り込みます", "部活動の取り込み", MessageBoxButtons.YesNo))
        If s = CInt(DialogResult.No) Then Exit Sub
        For ro = 1 To MaxNinzu
            FileGet(1, f1, ro)
            SeitoData = CType(f1, seito)
            If SeitoData.GakuNo(Gaku - 1) > 0 Then
                FileGet(2, f2, ro)
                ChousaData = CType(f2, chousa)
                s = ChousaData.Bukatudou(Gaku - 2)
                If (s <= 0 Or s > 100) Then s = 0
                ChousaData.Bukatudou(Gaku - 1) = CShort(s)

                s = ChousaData.Bukatudou2(Gaku - 2)
                If (s <= 0 Or s > 100) Then s = 0
                ChousaData.Bukatudou2(Gaku - 1) = CShort(s)

                s = ChousaData.Bukatudou3(Gaku - 2)
                If (s <= 0 Or s > 100) Then s = 0
                ChousaData.Bukatudou3(Gaku - 1) = CShort(s)

                FilePut(2, ChousaData, ro)
            End If
        Next
        MasterDisp()
    End Sub

    ''' <summary>
    ''' Rebuilds the date-typed birth date from the old birthDay text through NengouTrs2, for
    ''' students numbered in grade Gakunen. A file-14 record that can't be read is replaced by a
    ''' default one before the date is set. Text that doesn't parse stores the DateTime default.
    ''' </summary>
    Private Sub 生年月日の変換ToolStripMenuItem1_Click(sender As Object, e As System.EventArgs) Handles 生年月日の変換ToolStripMenuItem1.Click
        If MessageBox.Show("旧バージョンの生年月日を、新バージョンの「日付型」に変換します", "生年月日の変換", MessageBoxButtons.YesNo) = DialogResult.No Then Exit Sub
        For ro = 1 To MaxNinzu
            FileGet(1, f1, ro)
            SeitoData = CType(f1, seito)
            If SeitoData.GakuNo(Gakunen - 1) > 0 Then
                Try
                    FileGet(14, f14, ro)
                    dd4 = CType(f14, ComDat4)
                Catch ex As Exception
                    dd4 = Nothing
                End Try
                Dim dt As DateTime
                If Not DateTime.TryParse(NengouTrs2(SeitoData.birthDay), dt) Then
                    dt = Nothing
                End If
                dd4.Birth = dt
                FilePut(14, dd4, ro)
            End If
        Next
        MasterDisp()
    End Sub

    ''' <summary>
    ''' Only file-14 records whose read throws are replaced by a default record, and only for
    ''' students numbered in grade Gakunen; readable records are left untouched.
    ''' </summary>
    Private Sub 生年月日エラー有効なOleAut日付ではありませんの修正ToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles 生年月日エラー有効なOleAut日付ではありませんの修正ToolStripMenuItem.Click
        If MessageBox.Show(生年月日エラー有効なOleAut日付ではありませんの修正ToolStripMenuItem.Text, "生年月日の変換", MessageBoxButtons.YesNo) = DialogResult.No Then Exit Sub
        For ro = 1 To MaxNinzu
            FileGet(1, f1, ro)
            SeitoData = CType(f1, seito)
            If SeitoData.GakuNo(Gakunen - 1) > 0 Then
                Try
                    FileGet(14, f14, ro)
                Catch ex As Exception
                    dd4 = Nothing
                    FilePut(14, dd4, ro)
                End Try

            End If
        Next
        MasterDisp()
    End Sub

    Private Sub ToolStripDropDownButton2_Click(sender As Object, e As System.EventArgs) Handles ToolStripDropDownButton2.Click
        前年度の部活動をコピーするToolStripMenuItem1.Enabled = (Gaku > 1)
    End Sub

    ''' <summary>
    ''' Builds chugakumei for every record slot from ChugakuKobe, then GetCodeStr for the student's
    ''' ChugakuCode, then 中学校.
    ''' </summary>
    Private Sub ToolStripMenuItem3_Click(sender As Object, e As System.EventArgs) Handles ToolStripMenuItem3.Click
        If MessageBox.Show("指導要録用に中学校名を作成します", "中学名作成", MessageBoxButtons.YesNo) = DialogResult.No Then Exit Sub

        For ro = 1 To MaxNinzu
            FileGet(1, f1, ro)
            FileGet(14, f14, ro)
            dd4 = CType(f14, ComDat4)
            SeitoData = CType(f1, seito)
            dd4.chugakumei = ChugakuKobe + GetCodeStr(SeitoData.ChugakuCode, 2) + "中学校"
            FilePut(14, dd4, ro)
        Next
        MasterDisp()
    End Sub

    ''' <summary>
    ''' Uses the same ID rule as the ID command, but with the number the student holds in grade g.
    ''' It then switches to list 0, whose handler rebuilds the columns.
    ''' </summary>
    Private Sub IDmake(ByVal g As Integer)
        Dim ro As Integer, ID As Integer
        For ro = 1 To MaxNinzu
            FileGet(1, f1, ro)
            SeitoData = CType(f1, seito)
            ID = kai1 * 10000 + SeitoData.GakuNo(g - 1)
            If ID < 0 Then ID = 0
            SeitoData.ID = ID
            FilePut(1, SeitoData, ro)
        Next
        ComboBox3.SelectedIndex = 0
        MasterDisp()
    End Sub
    ''' <summary>
    ''' Menu items 4, 5 and 6 build IDs from the grade 1, 2 and 3 numbers.
    ''' </summary>
    Private Sub ToolStripMenuItem4_Click(sender As Object, e As System.EventArgs) Handles ToolStripMenuItem4.Click
        If MessageBox.Show(ToolStripMenuItem4.Text & "を用いて、生徒IDを登録します。", "IDの登録", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.No Then Exit Sub
        IDmake(1)
    End Sub

    Private Sub ToolStripMenuItem5_Click(sender As Object, e As System.EventArgs) Handles ToolStripMenuItem5.Click
        If MessageBox.Show(ToolStripMenuItem5.Text & "を用いて、生徒IDを登録します。", "IDの登録", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.No Then Exit Sub
        IDmake(2)
    End Sub

    Private Sub ToolStripMenuItem6_Click(sender As Object, e As System.EventArgs) Handles ToolStripMenuItem6.Click
        If MessageBox.Show(ToolStripMenuItem6.Text & "を用いて、生徒IDを登録します。", "IDの登録", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.No Then Exit Sub
        IDmake(3)
    End Sub

    ''' <summary>
    ''' For each record and grade whose kaikin entry is the text 1, puts 皆勤 and a line break in
    ''' front of that grade's Bikou_AB, unless 皆勤 is already there; running it again adds nothing.
    ''' The input box answer only decides whether to go on: the text written is always 皆勤.
    ''' </summary>
    Private Sub 皆勤ToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles 皆勤ToolStripMenuItem.Click
        '皆勤を出欠の備考欄へ書き込む
        Dim s As String = InputBox("出欠の備考に「皆勤」を書き込みます", "皆勤", "皆勤")
        If s = "" Then Exit Sub
        Dim w3 As Integer, ro As Integer
        For ro = 1 To MaxNinzu
            FileGet(2, f2, ro)
            FileGet(14, f14, ro)
            ChousaData = CType(f2, chousa)
            dd4 = CType(f14, ComDat4)
            For w3 = 1 To 3
                If ChousaData.kaikin(w3 - 1) = "1" Then
                    Tempstr = TextUp(dd4.Bikou_AB(w3 - 1))
                    If InStr(Tempstr, "皆勤") = 0 Then
                        dd4.Bikou_AB(w3 - 1) = "皆勤" & vbCrLf & Tempstr
                        FilePut(14, dd4, ro)
                    End If
                End If
            Next
        Next
        MasterDisp()
    End Sub

    Private Sub DataGridView1_CurrentCellChanged(sender As Object, e As System.EventArgs) Handles DataGridView1.CurrentCellChanged
        If DataGridView1.CurrentCell Is Nothing Then Exit Sub

        ' Repaints around the cell just left before storing the new position, so xMove and yMove
        ' always name the cell to repaint on the next move.
        BackPaint(DataGridView1, xMove, yMove)
        xMove = DataGridView1.CurrentCell.ColumnIndex
        yMove = DataGridView1.CurrentCell.RowIndex

    End Sub
End Class
