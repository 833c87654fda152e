''' <summary>
''' A form for a monthly schedule. Changing the year or month list runs DataDisp, which loads
''' entries keyed "yyyymmdd" or "yyyymm**" through ReadFromCSV and ht. It builds one row per day
''' plus a month-note row, marks holidays, then colours the rows. Edits to the text column are
''' written back at once through SaveSchedule. A second tab searches every line of scFile for a
''' substring, and a third edits the eight row colours and the title stored in Schedule.ini. The
''' flags DispOK and SaveOK stop the grids from loading or saving while the form is still being
''' built or filled.
''' </summary>
Public Class Schedule

    ''' <summary>
    ''' Eight ARGB colours: index 0 is for holidays and 1 to 7 are for Sunday to Saturday, matching
    ''' the index order of youbi and the values Weekday returns.
    ''' </summary>
    Public bColor(7) As Integer
    Dim iniColor As String = IKDrv & "Schedule.ini"
    ''' <summary>
    ''' Built-in colours in the same index order as bColor, used as the ini fallback argument and by
    ''' the reset button.
    ''' </summary>
    Dim orgColor As Color() = {Color.Cyan, Color.Pink, Color.White, Color.White, Color.White, Color.White, Color.White, Color.GreenYellow}
    ''' <summary>
    ''' False until Schedule_Load has filled both lists, so the first list selection does not run
    ''' DataDisp with no month chosen.
    ''' </summary>
    Dim DispOK As Boolean = False
    ''' <summary>
    ''' Cleared while DataDisp fills DataGridView1 so that the CellValueChanged events it raises do
    ''' not save anything.
    ''' </summary>
    Dim SaveOK As Boolean = False
    Dim mm, yy As Integer
    ''' <summary>
    ''' Number of days in the shown month, set by DataDisp and used by BackDisp to skip the trailing
    ''' month-note row.
    ''' </summary>
    Dim msu As Integer
    ''' <summary>
    ''' Holds the file lines read by Find, starting at index 1, and grows by 1000 entries when it is
    ''' full.
    ''' </summary>
    Dim scContents(1000) As String
    Dim ScTitle As String
    ''' <summary>
    ''' Index 0 is the holiday label and 1 to 7 are Sunday to Saturday; the first character of each
    ''' name goes into the weekday column.
    ''' </summary>
    Dim youbi() As String = {"祝日", "日曜日", "月曜日", "火曜日", "水曜日", "木曜日", "金曜日", "土曜日"}

    Private Sub Schedule_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Disposes the form once it has closed, so it is opened again as a new instance.
        Call Dispose()
    End Sub

    Private Sub Schedule_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Call ciniRead()
        TextBox2.Text = ScTitle
        Me.Text = ScTitle
        '
        mList.Items.Clear()
        For i As Integer = 1 To 12
            ' Str adds a leading space for positive numbers, and taking the right two characters
            ' pads to width two, so 1 gives " 1" and 12 gives "12".
            mList.Items.Add(Microsoft.VisualBasic.Right("  " & Str(i), 2) & "月")
        Next

        yy = ikMAIN.MonthCalendar1.SelectionStart.Year
        mm = ikMAIN.MonthCalendar1.SelectionStart.Month
        yList.Items.Clear()
        ' Offers seven years centred on the year selected in the main calendar, so index 3 is that
        ' year.
        For i As Integer = yy - 3 To yy + 3
            yList.Items.Add(i & "年")
        Next
        ' The holiday column is filled by HolidayDisp and only the entry column may be edited, and
        ' only when IkAccess is true.
        DataGridView1.Columns(2).ReadOnly = True
        DataGridView1.Columns(3).ReadOnly = Not IkAccess
        ' DispOK is still False here, so this selection does not draw anything; the month
        ' selection after it then runs DataDisp once, because Clear left the month list with no
        ' selection.
        yList.SelectedIndex = 3
        DispOK = True
        mList.SelectedIndex = mm - 1

        Dim n As Integer = ikMAIN.MonthCalendar1.SelectionStart.Day
        ' Scrolls to the selected day; row index is day minus one.
        DataGridView1.FirstDisplayedScrollingRowIndex = n - 1
        DataGridView1(0, n - 1).Selected = True
        DataGridView2.Rows.Clear()
        For i As Integer = 0 To 7
            DataGridView2.Rows.Add(youbi(i))
        Next

        ' Column 0 holds the raw yyyymmdd key, which is kept only for sorting and stays hidden.
        DataGridView3.Columns(0).Visible = False

    End Sub

    Private Sub ciniRead()


        For i As Integer = 0 To 7
            ' Reads each colour by its weekday name from the カレンダー section, passing the matching
            ' orgColor ARGB value along with it.
            bColor(i) = IniFileRead("カレンダー", youbi(i), orgColor(i).ToArgb, iniColor)
        Next
        ScTitle = IniFileRead("カレンダー", "表題", "行事予定表", iniColor)
    End Sub

    Private Sub DataDisp()
        If DispOK Then
            SaveOK = False
            ' The year is the first four characters of the list text, such as "2024年"; the month
            ' is the list index plus one.
            yy = ikInt(Microsoft.VisualBasic.Left(yList.Text, 4))
            mm = mList.SelectedIndex + 1
            Call ReadFromCSV(scFile)
            '
            Dim d As Integer
            Dim ref As String
            ' Day 0 of the next month is the last day of this month, so for February 2024 the date
            ' string ends in "29" and msu becomes 29.
            Dim TLJ As String = DateSerial(yy, mm + 1, 0)
            DataGridView1.Rows.Clear()
            msu = ikInt(Microsoft.VisualBasic.Right(TLJ, 2))
            For d = 1 To msu
                ' The key is the day as yyyymmdd, such as "20240305", which is the form looked up
                ' in ht.
                ref = yy.ToString("0000") & mm.ToString("00") & d.ToString("00")
                Dim Day As Integer = Microsoft.VisualBasic.Weekday(yy & "/" & mm & "/" & d)
                DataGridView1.Rows.Add(Str(d), Microsoft.VisualBasic.Left(youbi(Day), 1))
                If ht.ContainsKey(ref) Then
                    DataGridView1(3, d - 1).Value = ht.Item(ref)
                Else
                    DataGridView1(3, d - 1).Value = ""
                End If
            Next d
            ' HolidayDisp must run before BackDisp, because BackDisp gives holiday colouring to
            ' any row whose holiday column is not empty.
            HolidayDisp()
            BackDisp()
            ' The month-note row is added after BackDisp, so it keeps the default colour; its key
            ' ends in "**" instead of a day.
            DataGridView1.Rows.Add("**", "", "")
            ref = yy.ToString("0000") & mm.ToString("00") & "**"
            If ht.ContainsKey(ref) Then
                ' After the loop d equals msu + 1, so d - 1 is the index of the "**" row that was
                ' just added.
                DataGridView1(3, d - 1).Value = ht.Item(ref)
            End If
            DataGridView1.Focus()
            ' Saving is turned back on only after every cell has been filled.
            SaveOK = True
        End If
    End Sub

    Private Sub BackDisp()
        For d As Integer = 1 To msu
            Dim Day As Integer = Microsoft.VisualBasic.Weekday(yy & "/" & mm & "/" & d)
            ' Each row first gets its weekday colour, and a holiday name in column 2 then replaces
            ' it with the bColor(0) holiday colour.
            DataGridView1.Rows(d - 1).DefaultCellStyle.BackColor = Color.FromArgb(bColor(Day))
            If CStr(DataGridView1(2, d - 1).Value) = "" Then
            Else
                DataGridView1.Rows(d - 1).DefaultCellStyle.BackColor = Color.FromArgb(bColor(0))
            End If
        Next d
    End Sub

    Private Sub HolidayDisp()

        ' Rows are indexed by day minus one, and column 1 holds the weekday initial, where "日" is
        ' Sunday and "月" is Monday; a holiday on a Sunday marks the next row as 振替休日.
        Select Case mm
            Case 1
                DataGridView1(2, 0).Value = "元日"
                If CStr(DataGridView1(1, 0).Value) = "日" Then DataGridView1(2, 1).Value = "振替休日"
                Dim cnt As Integer = 0
                ' Counts Mondays down the rows and stops at the second one.
                For i As Integer = 1 To DataGridView1.Rows.Count
                    If CStr(DataGridView1(1, i - 1).Value) = "月" Then
                        cnt += 1
                        If cnt = 2 Then
                            DataGridView1(2, i - 1).Value = "成人の日"
                            Exit For
                        End If
                    End If
                Next
            Case 2
                DataGridView1(2, 10).Value = "建国記念の日"
                If CStr(DataGridView1(1, 10).Value) = "日" Then DataGridView1(2, 11).Value = "振替休日"
            Case 3
                ' Only the years listed get a vernal equinox date, on day 21 or day 20; any other
                ' year gets no entry in March.
                Select Case yy
                    Case 2011, 2014, 2015, 2018, 2019, 2022, 2023, 2027
                        DataGridView1(2, 20).Value = "春分の日"
                        If CStr(DataGridView1(1, 20).Value) = "日" Then DataGridView1(2, 21).Value = "振替休日"
                    Case 2012, 2013, 2016, 2017, 2020, 2021, 2024, 2025, 2026, 2028, 2029, 2030
                        DataGridView1(2, 19).Value = "春分の日"
                        If CStr(DataGridView1(1, 19).Value) = "日" Then DataGridView1(2, 20).Value = "振替休日"
                End Select
            Case 4
                DataGridView1(2, 28).Value = "昭和の日"
                If CStr(DataGridView1(1, 28).Value) = "日" Then DataGridView1(2, 29).Value = "振替休日"
            Case 5
                DataGridView1(2, 2).Value = "憲法記念日"
                DataGridView1(2, 3).Value = "みどりの日"
                DataGridView1(2, 4).Value = "子供の日"
                ' If any of 3 to 5 May falls on a Sunday, 6 May is marked as the substitute
                ' holiday.
                If _
                    CStr(DataGridView1(1, 2).Value) = "日" Or _
                    CStr(DataGridView1(1, 3).Value) = "日" Or _
                    CStr(DataGridView1(1, 4).Value) = "日" Then DataGridView1(2, 5).Value = "振替休日"
            Case 7
                Dim cnt As Integer = 0
                For i As Integer = 1 To DataGridView1.Rows.Count
                    If CStr(DataGridView1(1, i - 1).Value) = "月" Then
                        cnt += 1
                        If cnt = 3 Then
                            DataGridView1(2, i - 1).Value = "海の日"
                            Exit For
                        End If
                    End If
                Next
            Case 9
                Dim cnt As Integer = 0
                Dim cnt2, i As Integer
                For i = 1 To DataGridView1.Rows.Count
                    If CStr(DataGridView1(1, i - 1).Value) = "月" Then
                        cnt += 1
                        If cnt = 3 Then
                            DataGridView1(2, i - 1).Value = "敬老の日"
                            ' Keeps the row of the third Monday so it can be compared with the
                            ' equinox row below.
                            cnt2 = i - 1
                            Exit For
                        End If
                    End If
                Next
                ' The autumn equinox is day 22 in the listed years and day 23 otherwise; cnt is
                ' reused to hold its row index.
                Select Case yy
                    Case 2012, 2016, 2020, 2028
                        DataGridView1(2, 21).Value = "秋分の日"
                        cnt = 21
                        If CStr(DataGridView1(1, 21).Value) = "日" Then DataGridView1(2, 22).Value = "振替休日"
                    Case Else
                        DataGridView1(2, 22).Value = "秋分の日"
                        cnt = 22
                        If CStr(DataGridView1(1, 22).Value) = "日" Then DataGridView1(2, 23).Value = "振替休日"
                End Select
                ' A single weekday between the two holidays is also marked; in 2015 the third
                ' Monday is row 20 and the equinox row 22, so row 21 (22 September) is marked.
                If cnt - cnt2 = 2 Then DataGridView1(2, cnt2 + 1).Value = "国民の祝日"
            Case 10
                Dim cnt As Integer = 0
                For i As Integer = 1 To DataGridView1.Rows.Count
                    If CStr(DataGridView1(1, i - 1).Value) = "月" Then
                        cnt += 1
                        If cnt = 2 Then
                            DataGridView1(2, i - 1).Value = "体育の日"
                            Exit For
                        End If
                    End If
                Next
            Case 11
                DataGridView1(2, 2).Value = "文化の日"
                If CStr(DataGridView1(1, 2).Value) = "日" Then DataGridView1(2, 3).Value = "振替休日"
                DataGridView1(2, 22).Value = "勤労感謝の日"
                If CStr(DataGridView1(1, 22).Value) = "日" Then DataGridView1(2, 23).Value = "振替休日"
            Case 12
                DataGridView1(2, 22).Value = "天皇誕生日"
                If CStr(DataGridView1(1, 22).Value) = "日" Then DataGridView1(2, 23).Value = "振替休日"
        End Select
    End Sub

    Private Sub PrintDocument1_PrintPage(sender As Object, e As Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Sets the print bold flags, then marks columns 1 and 2 and the last row, the month-note
        ' row, with 1 before printing the calendar grid.
        RowBoldSet(0)
        Select Case TabControl1.SelectedIndex
            Case 0
                ColBold(1) = 1
                ColBold(2) = 1
                RowBold(DataGridView1.Rows.Count - 1) = 1
                Call SheetPrt(DataGridView1, sender, e)
            Case 1
                Call SheetPrt(DataGridView3, sender, e)
        End Select
    End Sub

    Private Sub コピーToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles コピーToolStripMenuItem.Click
        Call CopyGrid(DataGridView1)
    End Sub

    Private Sub 切り取りToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 切り取りToolStripMenuItem.Click
        Call Cut2(DataGridView1)
    End Sub

    Private Sub 貼り付けToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 貼り付けToolStripMenuItem.Click
        Call Paste2(DataGridView1)
    End Sub

    Private Sub DataGridView1_CellValueChanged(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        If SaveOK Then
            ' Day rows hold Str(d) in column 0, such as " 5", which is turned into "05"; the note
            ' row's "**" is not above zero and stays as it is, giving a key such as "202403**".
            Dim ref As String = DataGridView1(0, e.RowIndex).Value
            If ikInt(ref) > 0 Then ref = (e.RowIndex + 1).ToString("00")
            Dim val As String = DataGridView1(3, e.RowIndex).Value
            Dim key As String = yy.ToString("0000") & mm.ToString("00") & ref
            Call SaveSchedule(val, key)
        End If
    End Sub

    Private Sub ContextMenuStrip1_Opened(sender As Object, e As System.EventArgs) Handles ContextMenuStrip1.Opened
        貼り付けToolStripMenuItem.Enabled = IkAccess
        切り取りToolStripMenuItem.Enabled = IkAccess
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        For i As Integer = 0 To 7
            ' Only changes the colour grid; nothing is stored until Button1 saves it.
            DataGridView2.Rows(i).DefaultCellStyle.BackColor = orgColor(i)
        Next
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' Saves the colours first so that BackDisp repaints with the new bColor values, then goes
        ' back to the calendar tab.
        Call ciniSave()
        BackDisp()
        TabControl1.SelectedIndex = 0
    End Sub

    Private Sub ciniSave()
        For i As Integer = 0 To 7
            ' Each colour is taken from the background of its row in the colour grid and written
            ' under the weekday name as an ARGB integer.
            bColor(i) = DataGridView2.Rows(i).DefaultCellStyle.BackColor.ToArgb
            IniFileWrite("カレンダー", youbi(i), bColor(i), iniColor)
        Next
        IniFileWrite("カレンダー", "表題", TextBox2.Text, iniColor)
        ScTitle = TextBox2.Text
        Me.Text = TextBox2.Text
    End Sub

    Private Sub DataGridView2_CellDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellDoubleClick
        ' A double-click on the header row gives -1 and is ignored.
        Dim rc As Integer = e.RowIndex
        If rc < 0 Then Exit Sub
        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            DataGridView2.Rows(rc).DefaultCellStyle.BackColor = ColorDialog1.Color
        End If
    End Sub

    Private Function trsymd(temp As String) As String
        ' Turns a line starting "yyyymmdd" into "yyyy/mm/dd" so that IsDate and Weekday can read
        ' it.
        Return Microsoft.VisualBasic.Left(temp, 4) & "/" & Mid(temp, 5, 2) & "/" & Mid(temp, 7, 2)
    End Function

    Private Sub Find()
        Dim inputLine As String
        Dim sr As New System.IO.StreamReader(scFile)
        Dim cnt As Integer = 0
        Try

            Do
                ' The loop always reads at least once; for an empty file ReadLine returns Nothing
                ' and cnt stays 0, so the grid is left unchanged.
                inputLine = sr.ReadLine()
                'ファイルの終わりまで繰り返す
                If inputLine Is Nothing Then
                Else
                    cnt += 1
                    If cnt > UBound(scContents) Then ReDim Preserve scContents(cnt + 1000)
                    scContents(cnt) = inputLine
                End If
            Loop Until sr.Peek() = -1

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            sr.Close()
        End Try
        If cnt > 0 Then
            DataGridView3.Rows.Clear()
            Dim w As String
            Dim n As Integer = 0
            For i As Integer = 1 To cnt
                Dim Line As String = scContents(i)
                ' Skips the first nine characters, the eight-character key and the character after
                ' it, and searches only the entry text.
                w = Mid(Line, 10)
                If InStr(w, TextBox1.Text) > 0 Then
                    ' A month note ("yyyymm**") has no weekday: Day 0, no weekday text and no colour.
                    Dim Day As Integer = If(IsDate(trsymd(Line)), Microsoft.VisualBasic.Weekday(trsymd(Line)), 0)
                    DataGridView3.Rows.Add(Microsoft.VisualBasic.Left(Line, 8), "", Microsoft.VisualBasic.Left(Line, 4), Mid(Line, 5, 2) & "/" & Mid(Line, 7, 2), If(Day > 0, Microsoft.VisualBasic.Left(youbi(Day), 1), ""), w)
                    ' n is the index of the row just added; rows are only numbered after the sort
                    ' below.
                    If Day > 0 Then DataGridView3.Rows(n).DefaultCellStyle.BackColor = Color.FromArgb(bColor(Day))
                    n += 1
                End If
            Next
            ' カラム内のデータを入れ替える
            DataGridView3.Sort(DataGridView3.Columns(0), System.ComponentModel.ListSortDirection.Ascending)
            ' Numbers the rows after sorting by key, so the numbers follow date order instead of
            ' file order.
            For i As Integer = 1 To n
                DataGridView3(1, i - 1).Value = i
            Next

        End If
    End Sub

    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        If TextBox1.Text = "" Then
        Else
            Call Find()
        End If
    End Sub

    Private Sub 印刷ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 印刷ToolStripMenuItem.Click
        ' Clears the page counter and CL(0) before each print job.
        PageCount = 0 : CL(0) = 0
        Select Case TabControl1.SelectedIndex
            Case 0
                TitleStr = yList.Text & mList.Text & Text
            Case 1
                TitleStr = Text & "(" & TextBox1.Text & ")検索結果"
        End Select
        PrtOption.PrintDocument1 = PrintDocument1
        PrtOption.ShowDialog()
        ' Prints only if prtOK is True after the options dialog closes.
        If prtOK Then
            PrintDocument1.Print()
        End If
    End Sub

    Private Sub yList_SelectedIndexChanged_1(sender As System.Object, e As System.EventArgs) Handles yList.SelectedIndexChanged
        Call DataDisp()
    End Sub

    Private Sub mList_SelectedIndexChanged_1(sender As System.Object, e As System.EventArgs) Handles mList.SelectedIndexChanged
        Call DataDisp()
    End Sub

    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click
        Select Case mm
            ' Moving back from January goes to December of the previous listed year; in the first
            ' listed year it does nothing. When the year changes, DataDisp runs twice: once for
            ' the new year and once for the new month.
            Case Is > 1
                mList.SelectedIndex = mm - 2
            Case 1
                If yList.SelectedIndex > 0 Then
                    yList.SelectedIndex -= 1
                    mList.SelectedIndex = 11
                End If
        End Select
    End Sub

    Private Sub Button6_Click(sender As System.Object, e As System.EventArgs) Handles Button6.Click
        Select Case mm
            Case Is < 12
                ' mm is one more than the list index, so setting the index to mm selects the next
                ' month.
                mList.SelectedIndex = mm
            Case 12
                If yList.SelectedIndex < yList.Items.Count - 1 Then
                    yList.SelectedIndex += 1
                    mList.SelectedIndex = 0
                End If
        End Select
    End Sub

    Private Sub 終了ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 終了ToolStripMenuItem.Click
        Close()
    End Sub

    Private Sub 編集ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 編集ToolStripMenuItem.Click
        Select Case TabControl1.SelectedIndex
            Case 0
                TitleStr = yList.Text & mList.Text & Me.Text
                Call CopySheet(DataGridView1)
            Case 1
                TitleStr = Text & "(" & TextBox1.Text & ")検索結果"
                Call CopySheet(DataGridView3)
        End Select
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        Dim TabN As Integer = TabControl1.SelectedIndex
        編集ToolStripMenuItem.Enabled = TabN <= 1
        印刷ToolStripMenuItem.Enabled = TabN <= 1
        ' On entering the colour tab it reloads the saved colours, so any picks that were not
        ' saved are discarded.
        If TabN = 2 Then
            For i As Integer = 0 To 7
                DataGridView2.Rows(i).DefaultCellStyle.BackColor = Color.FromArgb(bColor(i))
            Next
        End If
    End Sub

    Private Sub TextBox1_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox1.TextChanged
        ' An empty search box disables searching, and Button4_Click checks for empty text again.
        Button4.Enabled = Not (TextBox1.Text = "")
    End Sub
End Class
