''' <summary>
''' 座席表: a class's seating plan, made, saved as a .zsk file in DataDrv and printed. The file is
''' the one frmPhoto reads: the integers class, 0, 0, columns, rows, 0, 0, the three strings
''' 表題 / 教室 / 担当, the count of seated students, then the record numbers column by column
''' (rows values per column, front row first; 0 = empty seat). Row 1 of the grid is the front.
''' </summary>
Public Class zaseki
    ''' <summary>Record of the student at column i, row j (0-based); 0 for an empty seat.</summary>
    Dim seki(10, 29) As Integer
    Dim DispOK As Boolean

    Private Sub zaseki_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub zaseki_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ClassBoxSet(ComboBox1, 1, ClassMax)
        For i As Integer = 4 To 11
            ComboBox2.Items.Add(i)
        Next
        For i As Integer = 1 To 30
            ComboBox3.Items.Add(i)
        Next
        ComboBox2.SelectedIndex = 2
        ComboBox3.SelectedIndex = 6
        If FixClass > 0 And FixClass <= ClassMax Then
            ComboBox1.SelectedIndex = FixClass - 1
        ElseIf ClassMax > 0 Then
            ComboBox1.SelectedIndex = 0
        End If
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        TextBox1.Text = ComboBox1.Text & " 座席表"
    End Sub

    ''' <summary>Columns × rows of the grid; seats outside it are kept until the file is saved.</summary>
    Private Sub Waku() Handles ComboBox2.SelectedIndexChanged, ComboBox3.SelectedIndexChanged
        If ComboBox2.SelectedIndex < 0 Or ComboBox3.SelectedIndex < 0 Then Exit Sub
        DispOK = False
        DataGridView1.Columns.Clear()
        For i As Integer = 1 To ComboBox2.SelectedIndex + 4
            DataGridView1.Columns.Add(CStr(i), CStr(i))
            DataGridView1.Columns(i - 1).Width = 110
            DataGridView1.Columns(i - 1).SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        DataGridView1.Rows.Add(ComboBox3.SelectedIndex + 1)
        Disp()
    End Sub

    Private Sub Disp()
        DispOK = False
        For i As Integer = 0 To DataGridView1.Columns.Count - 1
            For j As Integer = 0 To DataGridView1.Rows.Count - 1
                DataGridView1(i, j).Value = SeatStr(seki(i, j))
            Next
        Next
        DispOK = True
    End Sub

    Private Function SeatStr(ByVal rec As Integer) As String
        If rec < 1 Or rec > UBound(Bangou) Then Return ""
        If Bangou(rec) <= 0 Then Return ""
        Return trsStrClass(Bangou(rec)) & " " & Namae(rec)
    End Function

    ''' <summary>
    ''' A typed seat number places that student of the class; a class and seat (e.g. 305, or as
    ''' trsStrClass shows it) places a student of another class; blank empties the seat.
    ''' </summary>
    Private Sub DataGridView1_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        If Not DispOK Or e.RowIndex < 0 Then Exit Sub
        Dim s As String = Trim(CStr(DataGridView1(e.ColumnIndex, e.RowIndex).Value) & "")
        If s.Contains(" ") Then s = Strings.Left(s, s.IndexOf(" "))
        Dim no As Integer = trsClassOrg(s)
        If no > 0 And no < 100 Then no += (ComboBox1.SelectedIndex + 1) * 100
        Dim rec As Integer = RecConv(no, Gakunen - 1)
        ' A student placed here leaves the seat held before.
        For i As Integer = 0 To 10
            For j As Integer = 0 To 29
                If rec > 0 And seki(i, j) = rec Then seki(i, j) = 0
            Next
        Next
        seki(e.ColumnIndex, e.RowIndex) = rec
        Disp()
    End Sub

    ''' <summary>番号順: the class in number order, column by column from the front.</summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim n, rec As Integer
        Dim ic As Integer = DataGridView1.Columns.Count, jc As Integer = DataGridView1.Rows.Count
        ReDim seki(10, 29)
        For b As Integer = 1 To 99
            rec = RecConv((ComboBox1.SelectedIndex + 1) * 100 + b, Gakunen - 1)
            If rec > 0 Then
                If n >= ic * jc Then
                    MessageBox.Show("座席が足りません", "座席表")
                    Exit For
                End If
                seki(n \ jc, n Mod jc) = rec
                n += 1
            End If
        Next
        Waku()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        FileExt = "zsk"
        fileIO.TextBox1.Text = ""
        fileIO.TextBox1.ReadOnly = True
        fileIO.Button1.Text = "開く"
        fileIO.Text = "座席表を開く"
        fileIO.ShowDialog()
        If IkFilename = "" Then Exit Sub
        Dim fn As Integer = FreeFile()
        Dim c, z, imax, jmax As Integer
        Dim s1 As String = "", s2 As String = "", s3 As String = ""
        ReDim seki(10, 29)
        FileOpen(fn, DataDrv & IkFilename & ".zsk", OpenMode.Input)
        Input(fn, c) : Input(fn, z) : Input(fn, z)
        Input(fn, imax) : Input(fn, jmax) : Input(fn, z) : Input(fn, z)
        Input(fn, s1) : Input(fn, s2) : Input(fn, s3) : Input(fn, z)
        For i As Integer = 0 To imax - 1
            For j As Integer = 0 To jmax - 1
                If EOF(fn) Then Exit For
                Input(fn, z)
                If i <= 10 And j <= 29 Then seki(i, j) = z
            Next
        Next
        FileClose(fn)
        If c >= 1 And c <= ClassMax Then ComboBox1.SelectedIndex = c - 1
        TextBox1.Text = s1 : TextBox2.Text = s2 : TextBox3.Text = s3
        If imax >= 4 And imax <= 11 Then ComboBox2.SelectedIndex = imax - 4
        If jmax >= 1 And jmax <= 30 Then ComboBox3.SelectedIndex = jmax - 1
        Waku()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim imax As Integer = DataGridView1.Columns.Count, jmax As Integer = DataGridView1.Rows.Count
        Dim n As Integer
        FileExt = "zsk"
        fileIO.TextBox1.Text = ComboBox1.Text
        fileIO.TextBox1.ReadOnly = False
        fileIO.Button1.Text = "保存"
        fileIO.Text = "座席表の保存"
        fileIO.ShowDialog()
        If IkFilename = "" Then Exit Sub
        Dim v(jmax - 1) As Object
        For i As Integer = 0 To imax - 1
            For j As Integer = 0 To jmax - 1
                If seki(i, j) > 0 Then n += 1
            Next
        Next
        Dim fn As Integer = FreeFile()
        FileOpen(fn, DataDrv & IkFilename & ".zsk", OpenMode.Output)
        WriteLine(fn, ComboBox1.SelectedIndex + 1, 0, 0, imax, jmax, 0, 0, TextBox1.Text, TextBox2.Text, TextBox3.Text, n)
        For i As Integer = 0 To imax - 1
            For j As Integer = 0 To jmax - 1
                v(j) = seki(i, j)
            Next
            WriteLine(fn, v)
        Next
        FileClose(fn)
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        TitleStr = TextBox1.Text & "　" & TextBox2.Text & "　" & TextBox3.Text & "　（１行目が前）"
        PageCount = 0
        CL(0) = 0
        PrtOption.PrintDocument1 = PrintDocument1
        PrtOption.ShowDialog()
        If prtOK Then PrintDocument1.Print()
    End Sub

    Private Sub PrintDocument1_PrintPage(sender As Object, e As PrintPageEventArgs) Handles PrintDocument1.PrintPage
        SheetPrt(DataGridView1, sender, e)
    End Sub
End Class
