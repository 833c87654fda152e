''' <summary>
''' 各種証明書: 在学証明書, 卒業見込証明書 and 卒業証明書, in Japanese or English (CheckBox1), one page
''' per student, from NAME (#1: Seito, sex, IntoDate, GradDate), ｺﾒﾝﾄ4.DAT (#14: Birth, roma) and the
''' school settings (School*, eSchool*). The rows selected in the class list are ticked first in
''' PrtOption, where the students are chosen and the preview is offered.
''' </summary>
Public Class shoumei
    ''' <summary>
    ''' Record numbers chosen for printing, in page order. Button1_Click fills the list and
    ''' PrintDocument1_PrintPage reads one entry per page.
    ''' </summary>
    Dim PrRecs As New List(Of Integer)
    ''' <summary>
    ''' Position in PrRecs of the next page to print. PrintPage sets it back to 0 after the last
    ''' page so that the next print starts from the first record.
    ''' </summary>
    Dim PrIdx As Integer

    Private Sub shoumei_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub shoumei_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The blank header belongs to column 0, which is hidden below. That column carries the
        ' student number that Button1_Click reads back.
        For Each h As String In {"", "番号", "氏名", "ローマ字", "生年月日", "入学年月日", "卒業年月日"}
            DataGridView1.Columns.Add(CStr(DataGridView1.Columns.Count), h)
        Next
        DataGridView1.Columns(0).Visible = False
        DataGridView1.Columns(1).Width = 50
        DataGridView1.Columns(2).Width = 120
        DataGridView1.Columns(3).Width = 150
        DataGridView1.Columns(6).Width = 160
        RadioButton1.Checked = True
        ClassBoxSet(ComboBox1, 1, ClassMax)
        If FixClass > 0 And FixClass <= ClassMax Then
            ComboBox1.SelectedIndex = FixClass - 1
        ElseIf ClassMax > 0 Then
            ComboBox1.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>Column 0 holds the student number (class * 100 + seat), hidden.</summary>
    Private Sub DataDisp() Handles ComboBox1.SelectedIndexChanged
        Dim no, rec As Integer
        DataGridView1.Rows.Clear()
        For b As Integer = 1 To 99
            ' The class comes from the combo box position and the seat from b. For example,
            ' SelectedIndex 1 with seat 5 gives 205.
            no = (ComboBox1.SelectedIndex + 1) * 100 + b
            rec = RecConv(no, Gakunen - 1)
            ' A row is added only when RecConv maps the number to a positive record and that
            ' record has a name. Empty seats leave no gap in the grid.
            If rec > 0 AndAlso Namae(rec) <> "" Then
                FileGet(1, f1, rec) : SeitoData = f1
                FileGet(14, f14, rec) : dd4 = f14
                DataGridView1.Rows.Add(no, b, TextUp(SeitoData.Seito), TextUp(dd4.roma), NengouTrs(dd4.Birth, 1),
                                       TextUp(SeitoData.IntoDate), TextUp(SeitoData.GradDate) & " " & TextUp(SeitoData.GradType))
            End If
        Next
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' ReDim without Preserve resets every FCK entry to zero, so choices from an earlier print
        ' do not carry over. Only entries above zero are printed later.
        ReDim FCK(UBound(Bangou))
        prCount = 0
        For Each r As DataGridViewRow In DataGridView1.SelectedRows
            prCount += 1
            prSeitoStr(prCount) = CStr(r.Cells(0).Value)
        Next
        CL(0) = 2
        PrtOption.PrintDocument1 = PrintDocument1
        PrtOption.ShowDialog()
        ' If the dialog leaves prtOK unset, nothing is printed.
        If Not prtOK Then Exit Sub
        PrRecs.Clear()
        ' Every possible number in every class is scanned in order, so pages come out by class and
        ' then by seat, whatever order the rows were selected in. For example, ClassMax 3 scans
        ' 101 to 399.
        For no As Integer = 101 To ClassMax * 100 + 99
            Dim rec As Integer = RecConv(no, Gakunen - 1)
            If rec > 0 AndAlso FCK(rec) > 0 Then PrRecs.Add(rec)
        Next
        ' Print is not started with an empty list, because PrintPage reads PrRecs(PrIdx)
        ' unconditionally.
        If PrRecs.Count = 0 Then Exit Sub
        PrIdx = 0
        PrintDocument1.Print()
    End Sub

    ''' <summary>A date written as text in the records ("令和7年3月1日" as Master writes it, or "2025/03/01").</summary>
    Private Function TextDate(ByVal s As String) As Object
        ' Narrowing turns full-width digits into half-width ones so that IsDate and the \d pattern
        ' can match them.
        s = StrConv(s, VbStrConv.Narrow)
        If IsDate(s) Then Return CDate(s)
        Dim m = System.Text.RegularExpressions.Regex.Match(s, "(令和|平成|昭和)(元|\d+)年(\d+)月(\d+)日")
        ' Text that cannot be read is returned unchanged as a string. Callers test IsDate to
        ' decide whether to reformat it.
        If Not m.Success Then Return s
        Dim y As Integer = If(m.Groups(2).Value = "元", 1, CInt(m.Groups(2).Value))
        ' IndexOf gives 0 to 2 and Choose counts from 1, hence the +1. For example, 令和7年3月1日 gives
        ' 7 + 2018 = 2025, so the result is 2025-03-01, and 元 counts as year 1.
        y += Choose(Array.IndexOf({"令和", "平成", "昭和"}, m.Groups(1).Value) + 1, 2018, 1988, 1925)
        Return New Date(y, CInt(m.Groups(3).Value), CInt(m.Groups(4).Value))
    End Function

    Private Sub PrintDocument1_PrintPage(sender As Object, e As PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim g As Graphics = e.Graphics
        PrinterPage(g)
        Dim x As Single = Leftmerge - lm + 40
        Dim w As Single = e.PageBounds.Width - Leftmerge - RightMerge - 80
        Dim y As Single = UpMerge - tm + 80
        Dim eng As Boolean = CheckBox1.Checked
        ' kind indexes the three-element Title and Body arrays: 0 is enrollment, 1 is expected
        ' graduation and 2 is graduation.
        Dim kind As Integer = If(RadioButton1.Checked, 0, If(RadioButton2.Checked, 1, 2))
        Dim fT As New Font(PrtFont.Name, 24, FontStyle.Bold)
        Dim fB As New Font(PrtFont.Name, 14)
        Dim center As New StringFormat With {.Alignment = StringAlignment.Center}
        Dim rec As Integer = PrRecs(PrIdx)
        FileGet(1, f1, rec) : SeitoData = f1
        FileGet(14, f14, rec) : dd4 = f14
        ' grad holds a Date when the text parses and the raw text otherwise. Either way it is
        ' joined into the body text.
        Dim grad As Object = TextDate(TextUp(SeitoData.GradDate))
        Dim issue As Date = DateTimePicker1.Value.Date
        Dim Title, Lines, Body, Sign As String
        If eng Then
            Title = {"CERTIFICATE OF ENROLLMENT", "CERTIFICATE OF EXPECTED GRADUATION", "CERTIFICATE OF GRADUATION"}(kind)
            Lines = "Name:  " & TextUp(dd4.roma) & vbCrLf & vbCrLf &
                    "Sex:  " & If(SeitoData.sex = 2, "Female", If(SeitoData.sex = 1, "Male", "")) & vbCrLf & vbCrLf &
                    "Date of Birth:  " & NengouTrs(dd4.Birth, 3)
            Dim course As String = "the " & eSchoolKatei & " " & eSchoolGakka & " course of " & eSchoolName
            If IsDate(grad) Then grad = NengouTrs(grad, 3)
            Body = "This is to certify that the above-named student " &
                   {"is currently enrolled in the " & Choose(Math.Max(1, Math.Min(3, Gakunen)), "first", "second", "third") & " year of " & course & ".",
                    "is expected to graduate from " & course & " on " & grad & ".",
                    "graduated from " & course & " on " & grad & "."}(kind)
            Sign = "Date of Issue:  " & NengouTrs(issue, 3) & vbCrLf & vbCrLf & vbCrLf &
                   eSchoolMaster & vbCrLf & "Principal" & vbCrLf & eSchoolSet & " " & eSchoolName & vbCrLf & eSchoolAdd
        Else
            Title = {"在 学 証 明 書", "卒 業 見 込 証 明 書", "卒 業 証 明 書"}(kind)
            Lines = "氏　　名　　" & TextUp(SeitoData.Seito) & vbCrLf & vbCrLf &
                    "生年月日　　" & NengouTrs(dd4.Birth, 1) & "生" & vbCrLf & vbCrLf &
                    "入学年月日　" & TextUp(SeitoData.IntoDate)
            If IsDate(grad) Then grad = NengouTrs(grad, 1)
            Body = "　上記の者は、" & {"本校" & SchoolKatei & SchoolGakka & "第" & Gakunen & "学年に在学していることを証明する。",
                                   grad & "本校" & SchoolKatei & SchoolGakka & "を卒業見込みであることを証明する。",
                                   grad & "本校" & SchoolKatei & SchoolGakka & "を卒業したことを証明する。"}(kind)
            Sign = NengouTrs(issue, 1) & vbCrLf & vbCrLf & vbCrLf &
                   SchoolAdd & vbCrLf & SchoolSet & SchoolName & vbCrLf & "校長　" & SchoolMaster
        End If
        g.DrawString(Title, fT, Brushes.Black, New RectangleF(x, y, w, 60), center)
        y += 160
        g.DrawString(Lines, fB, Brushes.Black, x + 40, y)
        ' The body starts below the measured height of Lines plus 80, so a longer block pushes it
        ' down.
        y += g.MeasureString(Lines, fB).Height + 80
        g.DrawString(Body, fB, Brushes.Black, New RectangleF(x, y, w, 200))
        y += 260
        ' The signature block starts one third of the way across the printable width.
        g.DrawString(Sign, fB, Brushes.Black, x + w / 3, y)
        PrIdx += 1
        e.HasMorePages = PrIdx < PrRecs.Count
        ' Resetting here lets the same PrRecs list be printed again from its first page.
        If Not e.HasMorePages Then PrIdx = 0
    End Sub
End Class
