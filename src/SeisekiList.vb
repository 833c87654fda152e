''' <summary>
''' Shows one test's results for every class of a grade in a grid, either as side-by-side class
''' blocks or as a single list, and prints or copies that grid. Changing the view mode rebuilds the
''' columns with WakuDisp and then fills them through DataDisp or ListDisp, while changing the name
''' option refills the grid without rebuilding it. DataDisp walks each class's student numbers,
''' formats each score or rank entry and stores the text in DataStr by record, which ListDisp reads
''' later. So the list view shows only what an earlier DataDisp pass stored. Counts, totals and
''' averages go to rows under each class block and to the status bar, and printing folds the status
''' bar into the page title.
''' </summary>
Public Class SeisekiList
    ''' <summary>
    ''' KamokuC and TestC are read once, when the form is created. SelectTest then picks numeric
    ''' scores (1 to 19) or rank entries (20 to 22) throughout the form.
    ''' </summary>
    Dim SelectKamoku As Integer = KamokuC
    Dim SelectTest As Integer = TestC
    Dim WakuIndex As Integer = 0
    ''' <summary>
    ''' Display text for each record index t returned by RecConv. DataDisp writes it and ListDisp
    ''' reads it. It is never cleared here, so a record keeps text from an earlier pass when the
    ''' current pass skips it.
    ''' </summary>
    Dim DataStr(MaxNinzu) As String
    ''' <summary>
    ''' In per-class mode each class takes three adjacent columns starting at 3*(clsi-1): number,
    ''' name and data. For example, class 2 uses columns 3, 4 and 5. There are 55 fixed rows, and
    ''' the name column width is set later by DataDisp. In list mode there are MaxNinzu rows, each
    ''' numbered in column 0.
    ''' </summary>
    Public Sub WakuDisp()
        Dim clsi As Integer
        Dim dNo As Integer
        Grid1.Columns.Clear()
        Grid1.Rows.Clear()
        dNo = ToolDisp.SelectedIndex
        Select Case dNo
            Case 0
                For clsi = 1 To ClassMax
                    Grid1.Columns.Add("0", Classname(clsi) & "組")
                    Grid1.Columns.Add("1", "")
                    Grid1.Columns.Add("2", "")
                    Grid1.Columns(3 * (clsi - 1)).Width = 35
                    Grid1.Columns(3 * (clsi - 1) + 2).Width = 55
                    Grid1.Columns(3 * (clsi - 1)).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    ' Rank entries are left-aligned and numeric scores are centred. Any other
                    ' SelectTest keeps the default alignment.
                    Select Case SelectTest
                        Case Is >= 20
                            Grid1.Columns(3 * (clsi - 1) + 2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                        Case 1 To 19
                            Grid1.Columns(3 * (clsi - 1) + 2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    End Select
                Next clsi
                For clsi = 1 To 55
                    Grid1.Rows.Add()
                Next
            Case 1
                Grid1.Columns.Add("0", "NO")
                Grid1.Columns.Add("1", "番号")
                Grid1.Columns.Add("2", "生徒氏名")
                Grid1.Columns.Add("3", "データ")
                Grid1.Columns(0).Width = 40
                Grid1.Columns(1).Width = 40
                Grid1.Columns(2).Width = 120
                Grid1.Columns(3).Width = 60
                Grid1.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                Grid1.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                For clsi = 1 To MaxNinzu
                    Grid1.Rows.Add(Str(clsi))
                Next clsi
        End Select
        Grid1.AllowUserToAddRows = False
        ' Sorting is turned off so that rows stay in student-number order and the summary rows
        ' stay under each class block.
        For clsi = 1 To Grid1.Columns.Count
            Grid1.Columns(clsi - 1).SortMode = DataGridViewColumnSortMode.NotSortable
        Next clsi
    End Sub
    Private Sub SeisekiList_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub
    Private Sub SeisekiList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ToolBarPrint.Image = ikMAIN.ImageList1.Images(0)
        ToolBarCopy.Image = ikMAIN.ImageList1.Images(2)
        ' Setting these indexes raises their SelectedIndexChanged handlers when the value changes.
        ' The grid is therefore built and filled here, ending with the short-name layout.
        ToolDisp.SelectedIndex = 0
        ToolStripComboBox1.SelectedIndex = 1
        Me.Text = TitleStr & " 成績一覧表"
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Select Case ToolDisp.SelectedIndex
            Case 0
                Dim nc As Integer
                For nc = 1 To Grid1.Columns.Count
                    ' nc is 1-based, so nc Mod 3 = 0 marks the third column of each class block,
                    ' which is the data column. Every other column is marked in UpLine before
                    ' SheetPrt runs.
                    If nc Mod 3 = 0 Then
                        ColBold(nc) = 1
                    Else
                        UpLine(nc) = 1
                    End If
                Next
        End Select
        RowBoldSet(0)
        SheetPrt(Grid1, sender, e)
    End Sub

    Private Sub 印刷PToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolBarPrint.Click
        PageCount = 0
        Select Case SelectTest
            ' Rank tests print on B4 landscape paper with their own margins.
            Case 20 To 22
                PaperSizeSet(PrintDocument1, System.Drawing.Printing.PaperKind.B4)
                PrintDocument1.DefaultPageSettings.Landscape = True
                Leftmerge = 60
                UpMerge = 5
                BtmMerge = 5
        End Select
        Dim SavedTitle As String = TitleStr
        ' The shared TitleStr is swapped for the form title plus the three status-bar totals. It
        ' is restored afterwards whether or not the dialog leads to printing.
        TitleStr = Me.Text & "/" & ToolStripStatusLabel1.Text & "/" & ToolStripStatusLabel2.Text & "/" & ToolStripStatusLabel3.Text
        CL(0) = 0
        PrtOption.PrintDocument1 = PrintDocument1
        PrtOption.ShowDialog()
        ' Printing runs only when prtOK is true after the options dialog closes.
        If prtOK Then
            PrintDocument1.Print()
        End If
        TitleStr = SavedTitle
    End Sub

    Private Sub コピーCToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolBarCopy.Click
        CopySheet(Grid1)
    End Sub

    Private Sub ToolStripComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox1.SelectedIndexChanged
        ' WakuIndex 0 shows full names and 1 shows the first four characters. The name column
        ' width 115 - 50*WakuIndex gives 115 or 65.
        WakuIndex = ToolStripComboBox1.SelectedIndex
        Select Case ToolDisp.SelectedIndex
            Case 0
                DataDisp()
            Case 1
                ListDisp()
        End Select
    End Sub
    ''' <summary>
    ''' Fills the per-class grid built by WakuDisp. AveTnum row 0 holds counts and row 1 holds sums.
    ''' Its column 0 covers the whole grade and column clsi covers one class.
    ''' </summary>
    Private Sub DataDisp()
        Dim s As Integer
        Dim t As Integer
        Dim AveTnum(1, ClassMax) As Single
        Dim clsi As Integer
        Dim GrL As Integer
        Dim EnableSheet(ClassMax) As Integer
        Dim EndRow As Integer = 0
        Dim tk As Integer
        Dim st As Integer
        Dim ctk As Integer
        For clsi = 1 To ClassMax
            Grid1.Columns(3 * (clsi - 1) + 1).Width = 115 - 50 * WakuIndex
        Next clsi
        ' tkBtm starts low and ends as the highest counted value, and tkTop starts high and ends
        ' as the lowest. The status bar shows them as 最高 and 最低.
        Dim tkBtm As Integer = -1
        Dim tkTop As Integer = 999
        For clsi = 1 To ClassMax
            GrL = 0
            ' Student codes combine class and number, so class 3, number 7 gives 307. Only codes
            ' for which RecConv returns a record above 0 get a row, so rows within a block are
            ' packed without gaps.
            For st = 1 To 99
                s = clsi * 100 + st
                t = RecConv(s, Gakunen - 1)
                If t > 0 Then
                    Grid1.Item(3 * (clsi - 1), GrL).Value = Str(st)
                    GrL = GrL + 1
                    If GrL > EndRow Then EndRow = GrL
                    s = Tokuten(t)
                    ' 3*clsi-1 equals 3*(clsi-1)+2, which is the class's data column; tk-1 is its
                    ' name column.
                    tk = 3 * clsi - 1
                    ctk = WakuIndex
                    Select Case ctk
                        Case 0
                            Grid1.Item(tk - 1, GrL - 1).Value = Namae(t)
                        Case 1
                            Grid1.Item(tk - 1, GrL - 1).Value = Microsoft.VisualBasic.Strings.Left(Namae(t), 4)
                    End Select
                    Select Case SelectTest
                        Case 1 To 19
                            ' Only scores from 0 to Haiten are counted and shown. Values of -2 or
                            ' lower show as absent. Anything else leaves both the cell and
                            ' DataStr(t) untouched.
                            If s >= 0 And s <= Haiten Then
                                AveTnum(0, 0) = AveTnum(0, 0) + 1
                                AveTnum(1, 0) = AveTnum(1, 0) + s
                                AveTnum(0, clsi) = AveTnum(0, clsi) + 1
                                AveTnum(1, clsi) = AveTnum(1, clsi) + s
                                If s > tkBtm Then tkBtm = s
                                If s < tkTop Then tkTop = s
                                Grid1.Item(tk, GrL - 1).Value = s
                                DataStr(t) = Str(s)
                                EnableSheet(clsi) = 1
                            ElseIf s <= -2 Then
                                Grid1.Item(tk, GrL - 1).Value = "欠席"
                                DataStr(t) = "欠席"
                            End If
                        Case 20 To 22
                            Dim str1 As String = ""
                            ' s packs a rank and a count as rank*1000 + count. For example, 3012
                            ' gives ten = 3 and chi = 12.
                            Dim ten As Short = Int(s / 1000)
                            Dim chi As Short = s Mod 1000
                            Select Case RankType
                                Case 0
                                    If Rank100 > 0 Then
                                        ' With Rank100 set, the rank is rescaled to 100. For
                                        ' example, RankMax 5 and rank 3 give 60, shown
                                        ' right-aligned in three characters.
                                        ten = ten * (100 / RankMax)
                                        If ten > 0 Then
                                            str1 = Microsoft.VisualBasic.Right("   " & Str(ten), 3)
                                        Else
                                            str1 = "   "
                                        End If
                                    Else
                                        ' Cases are tried in order. Ranks up to RankOut get
                                        ' circled digits, and only 1 to 4 have one, so a higher
                                        ' rank in that range stays empty. Ranks of 10 or more use
                                        ' two half-width characters, and other ranks use a
                                        ' full-width digit.
                                        Select Case ten
                                            Case Is <= 0
                                                str1 = "  "
                                            Case 1 To RankOut
                                                If ten = 1 Then str1 = "①"
                                                If ten = 2 Then str1 = "②"
                                                If ten = 3 Then str1 = "③"
                                                If ten = 4 Then str1 = "④"
                                            Case RankMax + 1                ' "*", as 評価・欠時入力 takes it
                                                str1 = " *"
                                            Case Is >= 10
                                                str1 = Microsoft.VisualBasic.Right("  " & Str(ten), 2)
                                            Case Else
                                                str1 = Trim(StrConv(Microsoft.VisualBasic.Str(ten), VbStrConv.Wide))
                                        End Select
                                    End If
                                Case 1
                                    Select Case ten
                                        Case Is <= 0
                                            str1 = "  "
                                        Case 1
                                            str1 = "①"
                                        Case Else
                                            str1 = Trim(StrConv(Microsoft.VisualBasic.Str(ten), VbStrConv.Wide))
                                    End Select
                            End Select
                            ' The count shows as the last two characters of Str(chi), so 12 gives
                            ' "(12)" and 5 gives "( 5)". A count of zero shows empty brackets.
                            If chi > 0 Then
                                str1 = str1 & "(" & Microsoft.VisualBasic.Right(Str(chi), 2) & ")"
                            Else
                                str1 = str1 & "(  )"
                            End If
                            ' Only ranks of the scale (not "*") go into the count, total, highest and lowest.
                            If ten > 0 And Int(s / 1000) <= RankMax Then
                                AveTnum(0, 0) = AveTnum(0, 0) + 1
                                AveTnum(1, 0) = AveTnum(1, 0) + ten
                                AveTnum(0, clsi) = AveTnum(0, clsi) + 1
                                AveTnum(1, clsi) = AveTnum(1, clsi) + ten
                                If ten > tkBtm Then tkBtm = ten
                                If ten < tkTop Then tkTop = ten
                            End If
                            ' The chikokuSU value for the record is appended after the brackets.
                            If chikokuSU(t) > 0 Then
                                str1 = str1 & Trim(Str(chikokuSU(t)))
                            End If
                            ' Only a "  " rank with no count and no chikokuSU matches this. That
                            ' entry is blanked and does not make its class visible.
                            If str1 = "  (  )" Then str1 = ""
                            If str1 <> "" Then EnableSheet(clsi) = 1
                            Grid1.Item(tk, GrL - 1).Value = str1
                            DataStr(t) = str1
                    End Select
                End If
            Next st
        Next clsi
        ' The summary block starts at the next multiple of 5 past the last data row. For example,
        ' EndRow 37 puts 人数, 合計 and 平均 in rows 40 to 42, and EndRow 40 puts them in rows 45 to 47.
        GrL = Int(EndRow / 5) * 5 + 5
        For clsi = 1 To ClassMax
            ' A class with nothing shown has all three of its columns hidden.
            If EnableSheet(clsi) = 0 Then
                Grid1.Columns((clsi - 1) * 3).Visible = False
                Grid1.Columns((clsi - 1) * 3 + 1).Visible = False
                Grid1.Columns((clsi - 1) * 3 + 2).Visible = False
            Else
                Grid1.Item((clsi - 1) * 3 + 1, GrL).Value = "人数"
                Grid1.Item((clsi - 1) * 3 + 1, GrL + 1).Value = "合計"
                Grid1.Item((clsi - 1) * 3 + 1, GrL + 2).Value = "平均"
                Grid1.Item((clsi - 1) * 3 + 2, GrL).Value = AveTnum(0, clsi)
                Grid1.Item((clsi - 1) * 3 + 2, GrL + 1).Value = AveTnum(1, clsi)
                ' The average is written only when the count is above 0, with one decimal. For
                ' example, a sum of 356 over 5 students gives 71.2.
                If AveTnum(0, clsi) > 0 Then Grid1.Item((clsi - 1) * 3 + 2, GrL + 2).Value = Format(AveTnum(1, clsi) / AveTnum(0, clsi), "0.0")
            End If
        Next

        ' When nothing was counted, the status labels keep their earlier text.
        If AveTnum(0, 0) > 0 Then
            ToolStripStatusLabel1.Text = "人数=" & AveTnum(0, 0)
            ToolStripStatusLabel2.Text = "合計=" & AveTnum(1, 0)
            ToolStripStatusLabel3.Text = "平均=" & Format(AveTnum(1, 0) / AveTnum(0, 0), "0.0")
            ToolStripStatusLabel4.Text = "最高=" & tkBtm
            ToolStripStatusLabel5.Text = "最低=" & tkTop
        End If
        ' s is reused as a 1-based row counter. Rows from index GrL+3 onward are hidden, which
        ' leaves the three summary rows visible.
        For s = GrL + 4 To Grid1.Rows.Count
            Grid1.Rows(s - 1).Visible = False
        Next s
    End Sub

    Private Sub ToolDisp_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ToolDisp.SelectedIndexChanged
        ' The columns must be rebuilt before filling, because the two modes use different column
        ' layouts and row counts.
        WakuDisp()
        Select Case ToolDisp.SelectedIndex
            Case 0
                DataDisp()
            Case 1
                ListDisp()
        End Select
    End Sub
    ''' <summary>
    ''' Walks the same student codes as DataDisp but lists only records whose DataStr text is not
    ''' empty, packed from the top. Column 0 keeps the row numbers that WakuDisp wrote.
    ''' </summary>
    Private Sub ListDisp()
        Dim st As Integer
        Dim s As Integer
        Dim t As Integer
        Dim clsi As Integer
        Dim GrL As Integer

        GrL = 0
        For clsi = 1 To ClassMax
            For st = 1 To 99
                s = clsi * 100 + st
                t = RecConv(s, Gakunen - 1)
                If t > 0 AndAlso DataStr(t) <> "" Then
                    GrL = GrL + 1
                    Grid1(1, GrL - 1).Value = trsStrClass(s)
                    Select Case WakuIndex
                        Case 0
                            Grid1.Item(2, GrL - 1).Value = Namae(t)
                        Case 1
                            Grid1.Item(2, GrL - 1).Value = Microsoft.VisualBasic.Strings.Left(Namae(t), 4)
                    End Select
                    Grid1.Item(3, GrL - 1).Value = DataStr(t)
                End If
            Next st
        Next clsi
        ' Only the name column width follows WakuIndex here.
        Grid1.Columns(2).Width = 115 - 50 * WakuIndex
        ' Unused rows are only hidden here. WakuDisp recreates every row the next time the view
        ' mode changes.
        For clsi = GrL + 1 To Grid1.Rows.Count
            Grid1.Rows(clsi - 1).Visible = False
        Next clsi
    End Sub

    Private Sub ToolDisp_Click(sender As Object, e As EventArgs) Handles ToolDisp.Click

    End Sub
End Class
