''' <summary>
''' 保健処理: the health record Helth (#44 ﾎｹﾝ.DAT) of each student of a class, the fields Card
''' and Chousasho show, edited in a grid (each edit writes the record) and printed per class.
''' The ○ columns are HearingRight0/HearingLeft0: anything typed there stores 2, which
''' Chousasho prints as ○; blank stores 0.
''' </summary>
Public Class Hoken
    ''' <summary>
    ''' DispOK stays False while DataDisp refills the grid, so the CellValueChanged events raised by
    ''' Rows.Add write nothing back to the file.
    ''' </summary>
    Dim DispOK As Boolean

    Private Sub Hoken_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub Hoken_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MasterOpen()
        ' Each column is named by its own index as text, so the column numbers used below (9 and
        ' 11 for ○, 12 and 13 for the wide text columns) follow this header order.
        For Each h As String In {"", "番号", "氏名", "検査日", "身長", "体重", "視力右", "視力左", "聴力右", "○", "聴力左", "○", "特記事項", "備考"}
            DataGridView1.Columns.Add(CStr(DataGridView1.Columns.Count), h)
            DataGridView1.Columns(DataGridView1.Columns.Count - 1).Width = 70
        Next
        DataGridView1.Columns(0).Visible = False
        DataGridView1.Columns(1).ReadOnly = True
        DataGridView1.Columns(2).ReadOnly = True
        DataGridView1.Columns(1).Width = 40
        DataGridView1.Columns(2).Width = 110
        DataGridView1.Columns(9).Width = 30
        DataGridView1.Columns(11).Width = 30
        DataGridView1.Columns(12).Width = 200
        DataGridView1.Columns(13).Width = 200
        ClassBoxSet(ComboBox1, 1, ClassMax)
        ' A FixClass outside 1 to ClassMax falls back to the first class. With ClassMax 0 nothing
        ' is selected, so DataDisp never runs on load.
        If FixClass > 0 And FixClass <= ClassMax Then
            ComboBox1.SelectedIndex = FixClass - 1
        ElseIf ClassMax > 0 Then
            ComboBox1.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>Column 0 holds the record (hidden), 1 the seat, 2 the name.</summary>
    Private Sub DataDisp() Handles ComboBox1.SelectedIndexChanged
        Dim rec As Integer
        DispOK = False
        DataGridView1.Rows.Clear()
        For b As Integer = 1 To 99
            ' Each seat's key is class * 100 + seat. For example, the third class (index 2) at
            ' seat 5 gives 305. A RecConv result of 0 or less leaves that seat without a row.
            rec = RecConv((ComboBox1.SelectedIndex + 1) * 100 + b, Gakunen - 1)
            If rec > 0 Then
                FileGet(44, HD, rec)
                Helth = HD
                DataGridView1.Rows.Add(rec, b, Namae(rec), TextUp(Helth.kensa), TextUp(Helth.pHeight), TextUp(Helth.pWeight),
                                       TextUp(Helth.EyeRight), TextUp(Helth.EyeLeft), TextUp(Helth.HearingRight),
                                       If(Helth.HearingRight0 > 1, "○", ""), TextUp(Helth.HearingLeft), If(Helth.HearingLeft0 > 1, "○", ""),
                                       TextUp(Helth.toku), TextUp(Helth.Bikou))
            End If
        Next
        DispOK = True
    End Sub

    Private Sub DataGridView1_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        ' Edits during a refill and header-row events are ignored.
        If Not DispOK Or e.RowIndex < 0 Then Exit Sub
        Dim rec As Integer = ikInt(DataGridView1(0, e.RowIndex).Value)
        ' Appending "" turns a cleared cell's Nothing into an empty string, so a blank edit stores
        ' "" or 0.
        Dim s As String = Trim(CStr(DataGridView1(e.ColumnIndex, e.RowIndex).Value) & "")
        ' The record is re-read first so that only the edited field changes. A column with no Case
        ' below writes the record back unchanged.
        FileGet(44, HD, rec)
        Helth = HD
        Select Case e.ColumnIndex
            Case 3 : Helth.kensa = s
            Case 4 : Helth.pHeight = s
            Case 5 : Helth.pWeight = s
            Case 6 : Helth.EyeRight = s
            Case 7 : Helth.EyeLeft = s
            Case 8 : Helth.HearingRight = s
            Case 9 : Helth.HearingRight0 = If(s <> "", 2, 0)
            Case 10 : Helth.HearingLeft = s
            Case 11 : Helth.HearingLeft0 = If(s <> "", 2, 0)
            Case 12 : Helth.toku = s
            Case 13 : Helth.Bikou = s
        End Select
        FilePut(44, Helth, rec)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim org As Integer = ComboBox1.SelectedIndex
        ReDim CL(ClassMax)
        CL(0) = 1
        ' org + 1 turns the 0-based list index into the class number, so the shown class starts
        ' marked for printing.
        CL(org + 1) = 1
        PrtOption.PrintDocument1 = PrintDocument1
        PrtOption.ShowDialog()
        If Not prtOK Then Exit Sub
        For i As Integer = 1 To ClassMax
            If CL(i) = 1 Then
                ' Changing the selection reloads the grid through DataDisp, so each print job
                ' shows that class's students. PageCount restarts for each class.
                ComboBox1.SelectedIndex = i - 1
                TitleStr = Gakunen & "年" & ComboBox1.Text & "　保健データ"
                PageCount = 0
                PrintDocument1.Print()
            End If
        Next
        ' Putting back the original index reloads the class that was shown before printing.
        ComboBox1.SelectedIndex = org
    End Sub

    Private Sub PrintDocument1_PrintPage(sender As Object, e As PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Every page comes from the grid as it stands at that moment.
        SheetPrt(DataGridView1, sender, e)
    End Sub
End Class
