''' <summary>
''' アンケート処理: the answers of the grade's students (NAME #1) to up to 30 questions, typed or
''' pasted into the 回答 grid, counted per answer by class and sex on the 集計 tab, printed and
''' copied. A survey is kept in SeitoDrv as a text file "name.enq": one line per answering
''' student, the record number and the answers separated by tabs.
''' </summary>
Public Class enquete
    ''' <summary>
    ''' Question q sits in grid column Fixed + q - 1, so 問1 is column 4; Tally, open and save all
    ''' use this offset.
    ''' </summary>
    Const Fixed As Integer = 4                      ' columns before 問1: record (hidden), 組番, 氏名, 性別
    ''' <summary>
    ''' The survey name without ".enq"; it changes only when the chooser returns a name, so a
    ''' cancelled dialog keeps the current one.
    ''' </summary>
    Dim FileName As String = ""

    Private Sub enquete_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub enquete_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim rec As Integer
        MasterOpen()
        ' Each column is named after the column count at the time it is added, "0" to "3", which
        ' keeps the names distinct from the question columns added later.
        For Each h As String In {"", "組番", "氏名", "性別"}
            DataGridView1.Columns.Add(CStr(DataGridView1.Columns.Count), h)
            DataGridView1.Columns(DataGridView1.Columns.Count - 1).ReadOnly = True
            DataGridView1.Columns(DataGridView1.Columns.Count - 1).Frozen = True
        Next
        DataGridView1.Columns(0).Visible = False
        DataGridView1.Columns(2).Width = 120
        DataGridView1.Columns(3).Width = 40
        ' Tries every class-seat number of the grade; with ClassMax 3 that is 101 to 399. Numbers
        ' that RecConv maps to 0 get no row.
        For no As Integer = 101 To ClassMax * 100 + 99
            rec = RecConv(no, Gakunen - 1)
            If rec > 0 Then
                FileGet(1, f1, rec)
                SeitoData = f1
                ' The record number goes into hidden column 0, which the save and open code use as
                ' the student's key.
                DataGridView1.Rows.Add(rec, trsStrClass(no), Namae(rec), GetSex(SeitoData.sex, 1))
            End If
        Next
        For i As Integer = 1 To 30
            ComboBox1.Items.Add(i)
        Next
        ' Setting the index raises SelectedIndexChanged, which creates the ten starting question
        ' columns.
        ComboBox1.SelectedIndex = 9
    End Sub

    ''' <summary>設問数: adds or removes question columns, keeping the answers of those that stay.</summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        Dim n As Integer = ComboBox1.SelectedIndex + 1
        ' With only the four fixed columns, the first column added is headed 問1 (4 - 4 + 1).
        Do While DataGridView1.Columns.Count - Fixed < n
            DataGridView1.Columns.Add(CStr(DataGridView1.Columns.Count), "問" & (DataGridView1.Columns.Count - Fixed + 1))
            DataGridView1.Columns(DataGridView1.Columns.Count - 1).Width = 50
        Loop
        ' Columns come off the end, so only the highest questions lose their answers.
        Do While DataGridView1.Columns.Count - Fixed > n
            DataGridView1.Columns.RemoveAt(DataGridView1.Columns.Count - 1)
        Loop
    End Sub

    ''' <summary>
    ''' 集計: a row per question and answer, with the count in each class, of boys, of girls, in
    ''' all, and its share of those who answered the question. Numeric answers sort as numbers.
    ''' </summary>
    Private Sub Tally()
        ' The comparison is numeric only when both answers are numeric, so "9" sorts before "10".
        ' A pair with any non-numeric answer is compared by ordinal string order.
        Dim order As Comparison(Of String) = Function(x, y) If(IsNumeric(x) And IsNumeric(y), Val(x).CompareTo(Val(y)), String.CompareOrdinal(x, y))
        Dim a As String
        Dim m As Integer
        DataGridView2.Rows.Clear()
        DataGridView2.Columns.Clear()
        DataGridView2.Columns.Add("q", "設問")
        DataGridView2.Columns.Add("a", "回答")
        For c As Integer = 1 To ClassMax
            DataGridView2.Columns.Add("c" & c, ClassStr(c))
        Next
        For Each h As String In {"男", "女", "計", "％"}
            DataGridView2.Columns.Add(h, h)
        Next
        For Each col As DataGridViewColumn In DataGridView2.Columns
            col.Width = 50
            col.SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        For q As Integer = Fixed To DataGridView1.Columns.Count - 1
            ' Each answer gets ClassMax + 3 counters. Slots 0 to ClassMax-1 are classes, then
            ' boys, girls and the total, in the order of the tally columns.
            Dim n As New SortedDictionary(Of String, Integer())(Comparer(Of String).Create(order))
            m = 0
            For Each r As DataGridViewRow In DataGridView1.Rows
                a = Trim(CStr(r.Cells(q).Value) & "")
                If a = "" Then Continue For
                If Not n.ContainsKey(a) Then n.Add(a, New Integer(ClassMax + 2) {})
                ' The class slot is the number divided by 100, minus 1; 203 gives slot 1, the
                ' second class.
                n(a)(Bangou(r.Cells(0).Value) \ 100 - 1) += 1
                ' Any sex other than 女 is counted as a boy.
                n(a)(ClassMax + If(CStr(r.Cells(3).Value) = "女", 1, 0)) += 1
                n(a)(ClassMax + 2) += 1
                ' m counts only non-blank answers, so the ％ column is a share of those who
                ' answered that question. A question with no answers adds no rows, so m is never 0
                ' at the division.
                m += 1
            Next
            For Each a In n.Keys
                Dim row As New List(Of Object)({DataGridView1.Columns(q).HeaderText, a})
                For Each k As Integer In n(a)
                    row.Add(k)
                Next
                ' For example, 6 of 24 answers gives 25.0.
                row.Add(Format(n(a)(ClassMax + 2) / m * 100, "0.0"))
                DataGridView2.Rows.Add(row.ToArray)
            Next
        Next
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        ' The tally is rebuilt on every visit to the tab, so edits made on 回答 always show.
        If TabControl1.SelectedIndex = 1 Then Tally()
    End Sub

    ''' <summary>fileIO lists the .enq files of SeitoDrv; DataDrv is put back after it.</summary>
    Private Function ChooseFile(ByVal caption As String, ByVal btn As String) As String
        ' fileIO lists DataDrv, so DataDrv points at SeitoDrv only while the dialog is open.
        Dim d As String = DataDrv
        DataDrv = SeitoDrv
        FileExt = "enq"
        fileIO.TextBox1.Text = FileName
        fileIO.TextBox1.ReadOnly = (btn = "開く")
        fileIO.Button1.Text = btn
        fileIO.Text = caption
        fileIO.ShowDialog()
        DataDrv = d
        If IkFilename <> "" Then FileName = IkFilename
        Return IkFilename
    End Function

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If ChooseFile("アンケートを開く", "開く") = "" Then Exit Sub
        Dim ans As New Dictionary(Of Integer, String())
        Dim m As Integer = 1
        ' CR is removed before splitting on LF, so files with CRLF or LF line ends both read.
        For Each s As String In Split(Strings.Replace(txtFileOpen(SeitoDrv & FileName & ".enq"), vbCr, ""), vbLf)
            Dim f() As String = Split(s, vbTab)
            ' Lines without a positive record number, such as the blank last line, are skipped; a
            ' repeated record keeps its last line.
            If ikInt(f(0)) > 0 Then
                ans(ikInt(f(0))) = f
                ' UBound(f) is the number of answers on the line; "12<tab>a<tab>b" gives 2. The
                ' question count grows to fit and is capped at 30.
                m = Math.Min(30, Math.Max(m, UBound(f)))
            End If
        Next
        ComboBox1.SelectedIndex = m - 1
        For Each r As DataGridViewRow In DataGridView1.Rows
            For q As Integer = 1 To m
                ' Each cell is blanked first, so students missing from the file, or with shorter
                ' lines, show no leftover answers.
                r.Cells(Fixed + q - 1).Value = ""
                If ans.ContainsKey(r.Cells(0).Value) AndAlso q <= UBound(ans(r.Cells(0).Value)) Then r.Cells(Fixed + q - 1).Value = ans(r.Cells(0).Value)(q)
            Next
        Next
        Me.Text = "アンケート処理　" & FileName
        TabControl1.SelectedIndex = 0
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If ChooseFile("アンケートを保存", "保存") = "" Then Exit Sub
        Dim sb As New System.Text.StringBuilder
        For Each r As DataGridViewRow In DataGridView1.Rows
            Dim l As New List(Of String)({CStr(r.Cells(0).Value)})
            For q As Integer = Fixed To DataGridView1.Columns.Count - 1
                l.Add(Trim(CStr(r.Cells(q).Value) & ""))
            Next
            ' Rows whose answers are all blank are left out, so the file holds only the students
            ' who answered.
            If String.Join("", l.Skip(1)) <> "" Then sb.Append(String.Join(vbTab, l) & vbCrLf)
        Next
        txtFileSave(SeitoDrv & FileName & ".enq", sb.ToString)
        Me.Text = "アンケート処理　" & FileName
    End Sub

    ''' <summary>
    ''' Sets TitleStr as a side effect, so callers use it even when they ignore the grid it returns.
    ''' </summary>
    Private Function Grid() As DataGridView
        TitleStr = "アンケート　" & FileName & "（" & TabControl1.SelectedTab.Text & "）"
        Return If(TabControl1.SelectedIndex = 1, DataGridView2, DataGridView1)
    End Function

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Grid()
        PageCount = 0
        CL(0) = 0
        PrtOption.PrintDocument1 = PrintDocument1
        PrtOption.ShowDialog()
        ' Prints only when the options dialog set prtOK.
        If prtOK Then PrintDocument1.Print()
    End Sub

    Private Sub PrintDocument1_PrintPage(sender As Object, e As PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Each page asks Grid again, so it prints the tab selected when printing started.
        SheetPrt(Grid(), sender, e)
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        CopySheet(Grid())
    End Sub

    Private Sub コピーToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles コピーToolStripMenuItem.Click
        ' Clipboard edits always act on the answer grid, even when the tally tab is shown.
        CopyGrid(DataGridView1)
    End Sub

    Private Sub 切り取りToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 切り取りToolStripMenuItem.Click
        Cut(DataGridView1)
    End Sub

    Private Sub 貼り付けToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 貼り付けToolStripMenuItem.Click
        Paste(DataGridView1)
    End Sub
End Class
