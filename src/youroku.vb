' Prints one page per student for the selected grade, taking students from a list built over the
' current class range. Load reads layout settings from the ini file, opens the master data, fills
' the student list and the subject grid, and sets the graduation year. FormClosed writes the font
' sizes and option flags back to the same file. For each page, PrintPage finds the next listed
' student who has a record and points the Card form at that student. HyouteiDisp and TanninGet
' then copy Card's grids and fill the class teacher column, the records are read, and a layout
' routine chosen by tab, layout combo and duplex mode draws the page. The fields yPage, SeitoNo
' and Rec carry the position from one call to the next.
Partial Public Class youroku
    Inherits System.Windows.Forms.Form

    Friend WithEvents CheckBox6 As CheckBox
    Friend WithEvents Button1 As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents CheckBox7 As CheckBox
    Friend WithEvents Label6 As Label
    Friend WithEvents CheckBox8 As CheckBox
    Friend WithEvents CheckBox9 As CheckBox
    Friend WithEvents CheckBox10 As CheckBox
    Friend WithEvents ToolStripComboBox1 As ToolStripComboBox
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents ToolTip1 As ToolTip

    ''' <summary>
    ''' Filled by HyouteiDisp from Card.Grid3.Item(row, col), so the first index is a Grid3 column
    ''' (0 to 3) and the second is a Grid3 row (0 to 5).
    ''' </summary>
    Dim AB(4, 5) As String
    ''' <summary>
    ''' Indexed from 1 to 3 in both dimensions, with index 0 unused; each cell is empty or holds
    ''' Hrninki(col) followed by a Grid4 value.
    ''' </summary>
    Dim Yakuin(3, 3) As String
    Dim SogoTitle(3) As String
    Dim SogoHyouka(3) As String
    ''' <summary>
    ''' Student code of the form class * 100 + number: for example 305 is class 3, number 5.
    ''' </summary>
    Dim SeitoNo As Integer
    Dim Rec As Integer
    ''' <summary>
    ''' Set to False while code fills or edits DataGridView1 itself, so CellValueChanged ignores
    ''' those changes.
    ''' </summary>
    Dim LoadOk As Boolean
    Dim PrtSeitoName As String

    Dim drawFormat As New StringFormat With {
        .Alignment = StringAlignment.Center
    }
    ''' <summary>
    ''' The margin arrays and yFontSize are indexed by tab index + 1 (1 to 4), and index 0 is
    ''' unused.
    ''' </summary>
    Dim yLeftMerge(4) As Integer
    Dim yUpMerge(4) As Integer
    Dim yRightMerge(4) As Integer
    Dim yBtmMerge(4) As Integer
    Dim yiniFile As String = IKDrv & "youroku.ini"
    ''' <summary>
    ''' Default font sizes for tabs 1 to 4; ReadYini replaces a default only when the stored value
    ''' is between 5 and 15.
    ''' </summary>
    Dim yFontSize() As Single = {0, 8, 8, 7, 10}
    ''' <summary>
    ''' The list row where the next PrintPage call starts its search; it is reset to 1 when a job
    ''' ends.
    ''' </summary>
    Dim yPage As Integer
    Dim wareki As String
    ''' <summary>
    ''' Loads the four margins and the font size for each tab, then the option check boxes, from the
    ''' 要録 section of the ini file.
    ''' </summary>
    Private Sub ReadYini()
        Dim a As Single
        For i = 1 To 4
            yLeftMerge(i) = ikInt(IniFileRead("要録", i & "left", "", yiniFile))
            ' A missing, zero, negative or over-100 margin falls back to 60, so each margin ends
            ' up between 1 and 100.
            If yLeftMerge(i) <= 0 Or yLeftMerge(i) > 100 Then
                yLeftMerge(i) = 60
            End If
            yUpMerge(i) = ikInt(IniFileRead("要録", i & "up", "", yiniFile))
            If yUpMerge(i) <= 0 Or yUpMerge(i) > 100 Then
                yUpMerge(i) = 60
            End If
            yRightMerge(i) = ikInt(IniFileRead("要録", i & "right", "", yiniFile))
            If yRightMerge(i) <= 0 Or yRightMerge(i) > 100 Then
                yRightMerge(i) = 60
            End If
            yBtmMerge(i) = ikInt(IniFileRead("要録", i & "btm", "", yiniFile))
            If yBtmMerge(i) <= 0 Or yBtmMerge(i) > 100 Then
                yBtmMerge(i) = 60
            End If
            a = IniFileRead("要録", i & "font", CStr(yFontSize(i)), yiniFile)
            If a >= 5 And a <= 15 Then
                yFontSize(i) = a
            End If
        Next
        a = ikInt(IniFileRead("要録", "校長", "", yiniFile))
        ' Each check box is checked when its stored value is 1, except CheckBox5, which is checked
        ' when the value is 0; FormClosed writes the same inverted mapping back.
        CheckBox3.Checked = a = 1
        a = ikInt(IniFileRead("要録", "留学単位数", "", yiniFile))
        CheckBox5.Checked = a = 0
        a = ikInt(IniFileRead("要録", "単位数欄", "", yiniFile))
        CheckBox6.Checked = a = 1
        a = ikInt(IniFileRead("要録", "単位数欄2", "", yiniFile))
        CheckBox8.Checked = a = 1
        ' 氏名欄2 is read with a default of "1", so CheckBox10 starts checked when the key is absent,
        ' while the other boxes start unchecked.
        a = ikInt(IniFileRead("要録", "氏名欄2", "1", yiniFile))
        CheckBox10.Checked = a = 1
        a = ikInt(IniFileRead("要録", "通称名", "", yiniFile))
        CheckBox7.Checked = a = 1
        a = ikInt(IniFileRead("要録", "総合評価", "", yiniFile))
        CheckBox9.Checked = a = 1
    End Sub
    ''' <summary>
    ''' Rebuilds the student list for the current grade from student codes minNo to maxNo, adding a
    ''' row only where FCK reports a record for that code.
    ''' </summary>
    Private Sub SelectDisp()
        Dim seitoCount As Integer
        Dim recNo As Integer
        ' LoadOk stays False while rows are added, so CellValueChanged does not treat the new rows
        ' as user edits.
        LoadOk = False
        DataGridView1.Rows.Clear()
        For seitoCount = minNo To maxNo
            recNo = RecConv(seitoCount, Gakunen - 1)
            If FCK(recNo) > 0 Then
                DataGridView1.Rows.Add(trsStrClass(seitoCount), Namae(recNo), "1")
            End If
        Next seitoCount
        LoadOk = True

    End Sub

    ''' <summary>
    ''' Saves only the font sizes and check box flags; the margins are read in ReadYini but not
    ''' written here. Card is closed before this form disposes itself.
    ''' </summary>
    Private Sub youroku_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        For i = 1 To 4
            IniFileWrite("要録", i & "font", yFontSize(i), yiniFile)
        Next
        Select Case CheckBox3.Checked
            Case True
                IniFileWrite("要録", "校長", "1", yiniFile)
            Case False
                IniFileWrite("要録", "校長", "0", yiniFile)
        End Select
        Select Case CheckBox5.Checked
            Case True
                IniFileWrite("要録", "留学単位数", "0", yiniFile)
            Case False
                IniFileWrite("要録", "留学単位数", "1", yiniFile)
        End Select
        Select Case CheckBox6.Checked
            Case True
                IniFileWrite("要録", "単位数欄", "1", yiniFile)
            Case False
                IniFileWrite("要録", "単位数欄", "0", yiniFile)
        End Select
        Select Case CheckBox10.Checked
            Case True
                IniFileWrite("要録", "氏名欄2", "1", yiniFile)
            Case False
                IniFileWrite("要録", "氏名欄2", "0", yiniFile)
        End Select

        Select Case CheckBox8.Checked
            Case True
                IniFileWrite("要録", "単位数欄2", "1", yiniFile)
            Case False
                IniFileWrite("要録", "単位数欄2", "0", yiniFile)
        End Select
        Select Case CheckBox7.Checked
            Case True
                IniFileWrite("要録", "通称名", "1", yiniFile)
            Case False
                IniFileWrite("要録", "通称名", "0", yiniFile)
        End Select
        Select Case CheckBox9.Checked
            Case True
                IniFileWrite("要録", "総合評価", "1", yiniFile)
            Case False
                IniFileWrite("要録", "総合評価", "0", yiniFile)
        End Select
        Card.Close()
        Me.Dispose()
    End Sub

    Private Sub youroku_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim ChCount As Integer
        Dim KamoCount As Integer
        Dim ChousaCount As Integer
        Dim line As Integer
        Dim DateText As String
        Dim NowDate As Date
        Dim IntoDate As Integer
        ReadYini()
        CmbFont.Text = yFontSize(1)
        ' A fixed class narrows the range to that class: for FixClass 3 the codes run from 301 to
        ' 399.
        If FixClass > 0 Then
            minNo = FixClass * 100 + 1
            maxNo = FixClass * 100 + 99
        End If
        RightMerge = 60

        ToolBarPrint.Image = ikMAIN.ImageList1.Images(0)
        ToolBarPreview.Image = ikMAIN.ImageList1.Images(16)
        ToolBarSelect.Image = ikMAIN.ImageList1.Images(12)

        TanninOpen(SeitoDrv, ClassMax)

        ' yGrid gets three rows numbered 1 to 3 in column 1; TanninGet later fills column 3 of
        ' these rows.
        yGrid.Rows.Clear()
        For i = 1 To 3
            yGrid.Rows.Add("", i)
        Next
        yGrid.Item(2, 0).Value = SchoolMaster

        DataDrv = SeitoDrv

        MasterOpen()
        ChoKamokuOpen()
        SogoOpen()
        printerListTool(ToolBarCombo)
        ToolComboBoxAB.SelectedIndex = 0
        ' Runs after the master files are opened, because SelectDisp reads records through
        ' RecConv, FCK and Namae.
        SelectDisp()
        PrintDocument1.DefaultPageSettings.Landscape = False
        KamoCount = 0
        Grid1.Rows.Clear()
        ' KamoCount runs across all subject areas, so it indexes ChousaKamoku as one list: with
        ' KamokuCount(1) = 3 and KamokuCount(2) = 2, area 1 uses entries 1 to 3 and area 2 uses
        ' entries 4 and 5.
        For ChCount = 1 To Ky_SU
            For ChousaCount = 1 To KamokuCount(ChCount)
                KamoCount += 1
                Grid1.Rows.Add(Str(ChCount), KyoukaName(ChCount), ChousaKamoku(KamoCount))
            Next
        Next
        ' Five total rows follow the subject rows; HyouteiDisp fills all rows by position from
        ' Card.DataGridView1.
        Grid1.Rows.Add("", "", "教科・科目の単位数")
        Grid1.Rows.Add("", "", "総合的な学習の時間の単位数")
        Grid1.Rows.Add("", "", "留学による単位数")
        Grid1.Rows.Add("", "", "ＬＨＲの単位数")
        Grid1.Rows.Add("", "", "修得単位数の合計")

        ToolStripComboBox1.SelectedIndex = 0
        ComboBox1.Items.Clear()
        ComboBox1.Items.Add("元")
        ' Index 0 is "元" and index i holds i + 1, so index IntoDate - 1 shows the year itself: for
        ' year 5 the index is 4 and the item is " 5".
        For line = 1 To 64
            ComboBox1.Items.Add(Microsoft.VisualBasic.Right(Str(line + 1), 2))
        Next
        ' Record 1 of file 1 gives the date used for the graduation text; if that date is not
        ' valid, dt is used instead.
        FileGet(1, f1, 1)
        SeitoData = f1
        DateText = SeitoData.IntoDate
        If IsDate(DateText) Then
            NowDate = Date.Parse(DateText)
        Else
            NowDate = dt
        End If

        ' The era and two-digit year come from jpculture, and the month is always given as 3.
        txtGrad.Text = NowDate.ToString("ggyy", jpculture) & "年3月"
        IntoDate = ikInt(NowDate.ToString("yy", jpculture))
        wareki = NowDate.ToString("gg", jpculture)
        ComboBox1.SelectedIndex = IntoDate - 1
        PrintPreviewDialog1.Size = New Size(500, 720)
    End Sub

    ''' <summary>
    ''' Copies one student's data from the Card form into this form's grids and arrays, so Card must
    ''' already be showing that student.
    ''' </summary>
    Private Sub HyouteiDisp()
        Dim gridRow As Integer
        Dim row As Integer
        Dim col As Integer
        Dim hyoutei As String

        GetHrNinki()
        For row = 1 To Card.DataGridView1.RowCount
            ' Copies columns 3 onward row by row into Grid1 at the same positions, so Grid1 needs
            ' at least as many rows and columns as Card.DataGridView1.
            For col = 3 To Card.DataGridView1.Columns.Count - 1
                Grid1.Item(col, row - 1).Value = Card.DataGridView1.Item(col, row - 1).Value
            Next
        Next row
        For row = 0 To 3
            For col = 0 To 5
                AB(row, col) = Card.Grid3.Item(row, col).Value
            Next col
        Next row
        For row = 1 To 3
            For col = 1 To 3
                Yakuin(row, col) = ""
                ' Grid4 stores the nine entries in one column: for row 2, col 3 the grid row is
                ' (2-1)*3+3-1 = 5.
                gridRow = (row - 1) * 3 + col - 1
                ' GetHrNinki runs first, before Hrninki(col) is used below; an empty Grid4 cell
                ' leaves the entry empty with no prefix.
                hyoutei = Card.Grid4.Item(2, gridRow).Value
                If hyoutei <> "" Then
                    Yakuin(row, col) = Hrninki(col) & hyoutei
                End If
            Next col
        Next row
        For row = 1 To 3
            SogoTitle(row) = Card.Grid5.Item(1, row - 1).Value
            SogoHyouka(row) = Card.Grid5.Item(3, row - 1).Value
        Next
    End Sub

    Private Sub PrintDocument1_BeginPrint(sender As Object, e As Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        ' The hard margins are used only for real printing; the preview draws from the page
        ' origin.
        If e.PrintAction = Printing.PrintAction.PrintToPrinter Then
            lm = PrintDocument1.DefaultPageSettings.HardMarginX
            tm = PrintDocument1.DefaultPageSettings.HardMarginY
        Else
            lm = 0
            tm = 0
        End If
    End Sub

    ''' <summary>
    ''' Prints one student per call and sets HasMorePages, so the print system calls it again until
    ''' every listed student is done.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim Classs As Integer
        Dim nínban As Integer
        Dim ginyou As Integer

        PrinterPage(e.Graphics)
        ' The margins come from the entries for the current tab: tab index 2 uses entry 3.
        Leftmerge = yLeftMerge(TabControl1.SelectedIndex + 1)
        UpMerge = yUpMerge(TabControl1.SelectedIndex + 1)
        RightMerge = yRightMerge(TabControl1.SelectedIndex + 1)
        BtmMerge = yBtmMerge(TabControl1.SelectedIndex + 1)

        Select Case ToolStripComboBox1.SelectedIndex
            Case 0
                PrintDocument1.PrinterSettings.Duplex = Printing.Duplex.Simplex
            Case 1
                PrintDocument1.PrinterSettings.Duplex = Printing.Duplex.Vertical
                ' In double-sided mode, odd pages take the margins stored for the next tab's
                ' index, which holds the back-side page's settings. The last tab has no next index.
                If PageCount Mod 2 = 1 And TabControl1.SelectedIndex < 3 Then
                    Leftmerge = yLeftMerge(TabControl1.SelectedIndex + 2)
                    UpMerge = yUpMerge(TabControl1.SelectedIndex + 2)
                    RightMerge = yRightMerge(TabControl1.SelectedIndex + 2)
                    BtmMerge = yBtmMerge(TabControl1.SelectedIndex + 2)
                End If

        End Select
        ' Card is shown fully transparent so that setting its class and number loads the student's
        ' grids without showing the form.
        Card.Opacity = 0
        Card.Show()

        ' The loop stops at the first row from yPage whose record exists, so rows without a record
        ' are skipped without using a page.
        For Classs = yPage To DataGridView1.Rows.Count
            SeitoNo = trsClassOrg(DataGridView1.Item(0, Classs - 1).Value)
            Rec = RecConv(SeitoNo, Gakunen - 1)
            If Rec > 0 Then
                nínban = SeitoNo \ 100
                ginyou = SeitoNo Mod 100

                ' Class 3 selects combo index 2, and the number goes into BanTxt; HyouteiDisp then
                ' reads the grids that this fills.
                Card.ComboBox3.SelectedIndex = nínban - 1
                Card.BanTxt.Text = ginyou
                HyouteiDisp()
                TanninGet()
                ' Mono shows a form of Opacity 0 over the preview, so Card is hidden once read.
                Card.Hide()

                FileGet(1, f1, Rec)
                FileGet(2, f2, Rec)
                FileGet(11, f11, Rec)
                FileGet(12, f12, Rec)
                FileGet(13, f13, Rec)
                FileGet(14, f14, Rec)

                SeitoData = f1
                ChousaData = f2
                dd1 = f11
                dd2 = f12
                dd3 = f13
                dd4 = f14

                ' A "w" anywhere in TokkiData makes the page use the name from dd4 instead of the
                ' name in the student record.
                If ChousaData.TokkiData.IndexOf("w") >= 0 Then
                    PrtSeitoName = TextUp(dd4.namae)
                Else
                    PrtSeitoName = TextUp(SeitoData.Seito)
                End If
                ' Layout combo index 0 uses the A routines, where tabs 0 and 2 print their two
                ' pages alternately in duplex mode (even PageCount front, odd PageCount back).
                ' Index 1 prints only the page for the selected tab.
                Select Case ToolComboBoxAB.SelectedIndex
                    Case 0
                        Select Case TabControl1.SelectedIndex
                            Case 0
                                Select Case ToolStripComboBox1.SelectedIndex
                                    Case 0
                                        NO1_1A(sender, e)
                                    Case 1
                                        Select Case PageCount Mod 2
                                            Case 0
                                                NO1_1A(sender, e)
                                            Case 1
                                                NO1_2A(sender, e)
                                        End Select
                                End Select


                            Case 1
                                NO1_2A(sender, e)
                            Case 2
                                Select Case ToolStripComboBox1.SelectedIndex
                                    Case 0
                                        NO2_1A(sender, e)
                                    Case 1
                                        Select Case PageCount Mod 2
                                            Case 0
                                                NO2_1A(sender, e)
                                            Case 1
                                                NO2_2A(sender, e)
                                        End Select
                                End Select
                            Case 3
                                NO2_2A(sender, e)
                        End Select

                    Case 1
                        Select Case TabControl1.SelectedIndex
                            Case 0
                                NO1_1(sender, e)
                            Case 1
                                NO1_2(sender, e)
                            Case 2
                                NO2_1(sender, e)
                            Case 3
                                NO2_2(sender, e)
                        End Select
                End Select

                e.HasMorePages = True
                yPage = Classs + 1
                ' In duplex mode an odd PageCount keeps yPage on the same row, so the back page
                ' goes to the same student as the front.
                If ToolStripComboBox1.SelectedIndex = 1 And PageCount Mod 2 = 1 Then
                    yPage -= 1
                End If
                Exit For
            End If
        Next

        ' The job ends once the next start row reaches the row count, and PageCount and yPage are
        ' reset so the next job starts from the first row.
        If yPage >= DataGridView1.Rows.Count Then
            e.HasMorePages = False
            PageCount = 0
            yPage = 1
        End If
    End Sub

    Private Sub CheckBox4_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox4.CheckedChanged
        TanninGet()
    End Sub

    ''' <summary>
    ''' Fills the class teacher column of yGrid for each of the student's three years, or blanks it
    ''' when CheckBox4 is off.
    ''' </summary>
    Private Sub TanninGet()
        Dim ClassNumber As Integer

        Rec = RecConv(SeitoNo, Gakunen - 1)
        If Rec > 0 Then
            FileGet(1, f1, Rec)
            SeitoData = f1
            For i = 1 To 3
                ' The class number is the hundreds part of that year's student code: 412 gives
                ' class 4, which with year index i - 1 selects the entry in Tannin.
                ClassNumber = SeitoData.GakuNo(i - 1) \ 100
                If CheckBox4.Checked Then
                    yGrid.Item(3, i - 1).Value = Tannin(i - 1, ClassNumber)
                Else
                    yGrid.Item(3, i - 1).Value = ""
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Opens the Card form visibly on the clicked student; clicks on the header row and codes whose
    ''' class or number is out of range do nothing.
    ''' </summary>
    Private Sub DataGridView1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        Dim SeitoNum As String
        Dim seitoCode As Integer
        Dim ClassNum As Integer
        Dim ban As Integer
        If e.RowIndex < 0 Then Exit Sub
        SeitoNum = DataGridView1.Item(0, e.RowIndex).Value
        If SeitoNum <> "" Then
            seitoCode = trsClassOrg(SeitoNum)
            ClassNum = seitoCode \ 100
            If ClassNum > 0 And ClassNum <= ClassMax Then
                ban = seitoCode Mod 100
                If ban > 0 And ban <= 99 Then
                    Card.Opacity = 100
                    Card.Show()
                    Card.ComboBox3.SelectedIndex = ClassNum - 1
                    Card.BanTxt.Text = ban
                End If
            End If
        End If
    End Sub
    Sub New()
        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
    End Sub

    ''' <summary>
    ''' Handles user edits of the code column by looking up the student and filling in the name, or
    ''' clearing both cells when no record exists.
    ''' </summary>
    Private Sub DataGridView1_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        If LoadOk Then
            ' LoadOk is cleared while this handler writes cells, because those writes raise this
            ' event again.
            LoadOk = False
            ' This local SeitoNo hides the field used by printing, but the field Rec is still
            ' overwritten below.
            Dim SeitoNo As Integer
            Dim column As Integer
            column = e.ColumnIndex
            Dim record As Integer
            record = e.RowIndex
            SeitoNo = trsClassOrg(DataGridView1(0, record).Value)
            If column = 0 Then
                Rec = RecConv(SeitoNo, Gakunen - 1)
                If Rec > 0 Then
                    FileGet(1, f1, Rec)
                    SeitoData = f1
                    DataGridView1(1, record).Value = TextUp(SeitoData.Seito)
                Else
                    DataGridView1(0, record).Value = ""
                    DataGridView1(1, record).Value = ""
                End If
            End If
            LoadOk = True
        End If
    End Sub
End Class
