''' <summary>
''' 受験結果のまとめ: counts of the grade's 受験校 codes (ExData.DAT #24) by 合否 (the code's 12th
''' character), in rows by 形態 (11th character, ComboBox1 0) or by university / school (the
''' first 4 characters, 1), for the whole grade or one class (ComboBox2).
''' </summary>
Public Class SinroData

    ''' <summary>
    ''' The form is disposed when it closes, so any state shown in it does not carry over once it is
    ''' closed.
    ''' </summary>
    Private Sub SinroData_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' UnvOpen must set UnvOpenFlag before UindexGet runs and before DataDisp looks names up
    ''' through UcodeToUname; when it fails, the form closes before any columns exist.
    ''' </summary>
    Private Sub SinroData_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        UnvOpen()
        If UnvOpenFlag = False Then Me.Close() : Exit Sub
        UindexGet()
        ' Grid columns: 0 row label, 1 出願, 2 ○, 3 ◎, 4 合格計, 5 ×, 6 ※, 7 未入力. Each column's name is
        ' its own index as a string.
        For Each h As String In {"", "出願", "○合格", "◎進学先", "合格計", "×不合格", "※未受験", "未入力"}
            DataGridView1.Columns.Add(CStr(DataGridView1.Columns.Count), h)
            DataGridView1.Columns(DataGridView1.Columns.Count - 1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Next
        DataGridView1.Columns(0).Width = 200
        DataGridView1.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        ClassBoxSet(ComboBox2, 0, ClassMax)
        ' ComboBox2 is set first, so the DataDisp call it raises meets ComboBox1 still at -1 and
        ' exits at the guard; the table is then built once, when ComboBox1 is set.
        ComboBox2.SelectedIndex = 0
        ComboBox1.SelectedIndex = 0
    End Sub

    ''' <summary>n(0) 出願, n(1..4) 合否 1 ○ 2 × 3 ◎ 4 ※, n(5) 合否 not entered, for each row key.</summary>
    Private Sub DataDisp() Handles ComboBox1.SelectedIndexChanged, ComboBox2.SelectedIndexChanged
        If ComboBox1.SelectedIndex < 0 Or ComboBox2.SelectedIndex < 0 Then Exit Sub
        ' Ordinal order sorts the rows by key: 形態 keys "1".."7", or 4-character school codes, with
        ' digits before the letters A-D.
        Dim n As New SortedList(Of String, Integer())(StringComparer.Ordinal)
        Dim names As New Dictionary(Of String, String)
        Dim rec, k As Integer
        Dim code, key As String
        ' Student numbers are class × 100 + number, for example 305 for class 3, number 5. RecConv
        ' returns 0 or less when there is no such student, and no \ 100 picks out the class that
        ' ComboBox2 selects.
        For no As Integer = 101 To ClassMax * 100 + 99
            rec = RecConv(no, Gakunen - 1)
            If rec <= 0 Or (ComboBox2.SelectedIndex > 0 And no \ 100 <> ComboBox2.SelectedIndex) Then Continue For
            FileGet(24, f24, rec)
            PerSonEx = f24
            For i As Integer = 0 To 29
                code = TextUp(PerSonEx.ExCode(i))
                If code = "" Then Continue For
                If ComboBox1.SelectedIndex = 0 Then
                    ' 形態 keys are single characters, so the string comparison keeps "1".."6". Any
                    ' other value goes to "7" (形態不明), which sorts after them.
                    key = CStr(ikInt(Mid(code, 11, 1)))
                    If key < "1" Or key > "6" Then key = "7"
                    names(key) = If(key = "7", "形態不明", keitaiStr(code))
                Else
                    key = Strings.Left(code, 4)
                    ' A school's name is looked up only for its first code. For a university code,
                    ' the first 7 characters of Uname hold the university part. An empty Uname
                    ' leaves the bare 4-character code as the label.
                    If Not names.ContainsKey(key) Then
                        UcodeToUname(code)
                        names(key) = If(Uname = "", key, If(IsNumeric(Strings.Left(code, 1)), TextUp(Strings.Left(Uname, 7)), Uname))
                    End If
                End If
                If Not n.ContainsKey(key) Then n.Add(key, New Integer(5) {})
                ' Worked example: 合否 "3" adds 1 to n(key)(0) and to n(key)(3) (◎). A blank or any
                ' other value adds to n(key)(5). So 出願 always equals n(1) + n(2) + n(3) + n(4) +
                ' n(5).
                k = ikInt(Mid(code, 12, 1))
                n(key)(0) += 1
                n(key)(If(k >= 1 And k <= 4, k, 5)) += 1
            Next
        Next
        Dim t(5) As Integer
        DataGridView1.Rows.Clear()
        For Each key In n.Keys
            ' The counters go out in display order: ○, ◎, their sum, ×, ※, 未入力. For example, 2 ○
            ' and 1 ◎ give a 合格計 of 3.
            DataGridView1.Rows.Add(names(key), n(key)(0), n(key)(1), n(key)(3), n(key)(1) + n(key)(3), n(key)(2), n(key)(4), n(key)(5))
            For k = 0 To 5
                t(k) += n(key)(k)
            Next
        Next
        ' The 計 row is always added last, even when there are no codes; PrintPage relies on this
        ' to print it in bold.
        DataGridView1.Rows.Add("計", t(0), t(1), t(3), t(1) + t(3), t(2), t(4), t(5))
        DataGridView1.Columns(0).HeaderText = If(ComboBox1.SelectedIndex = 0, "形態", "大学・学校名")
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' TitleStr, PageCount and CL(0) are shared print state. They are reset here, before
        ' PrintDocument1.Print raises PrintPage.
        TitleStr = "受験結果のまとめ（" & ComboBox1.Text & "・" & ComboBox2.Text & "）"
        PageCount = 0
        CL(0) = 0
        PrtOption.PrintDocument1 = PrintDocument1
        PrtOption.ShowDialog()
        If prtOK Then PrintDocument1.Print()
    End Sub

    Private Sub PrintDocument1_PrintPage(sender As Object, e As PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' The last grid row is the 計 row that DataDisp adds.
        RowBold(DataGridView1.Rows.Count - 1) = 1
        SheetPrt(DataGridView1, sender, e)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' TitleStr is set again here because the copy can be made without printing first.
        TitleStr = "受験結果のまとめ（" & ComboBox1.Text & "・" & ComboBox2.Text & "）"
        CopySheet(DataGridView1)
    End Sub
End Class
