''' <summary>
''' 出願台帳: every 受験校 code of the grade's students (ExData.DAT #24, 30 slots each) with its
''' names from the university master (UcodeToUname), 形態 and 合否, sorted per university
''' (ComboBox1 0) or per student (1); ComboBox2 keeps one 形態 (index = the code's 11th character,
''' 0 all). Printed over pages and copied as a table.
''' </summary>
Public Class UnvList

    Private Sub UnvList_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub UnvList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The master must open (UnvOpenFlag) before UindexGet and the UcodeToUname lookups in
        ' DataDisp; otherwise the form closes.
        UnvOpen()
        If UnvOpenFlag = False Then Me.Close() : Exit Sub
        UindexGet()
        ' These ten headers match the ten values in each row array that DataDisp builds.
        For Each h As String In {"組番", "氏名", "コード", "大学・学校名", "学部", "学科", "日程", "方式", "形態", "合否"}
            DataGridView1.Columns.Add(CStr(DataGridView1.Columns.Count), h)
        Next
        DataGridView1.Columns(1).Width = 120
        DataGridView1.Columns(3).Width = 160
        DataGridView1.Columns(5).Width = 120
        ' ComboBox2 is set first, so the guard in DataDisp holds off the build until ComboBox1 is
        ' set too.
        ComboBox2.SelectedIndex = 0
        ComboBox1.SelectedIndex = 0
    End Sub

    Private Sub DataDisp() Handles ComboBox1.SelectedIndexChanged, ComboBox2.SelectedIndexChanged
        If ComboBox1.SelectedIndex < 0 Or ComboBox2.SelectedIndex < 0 Then Exit Sub
        ' Keys never repeat: each is the 4-digit student number plus the 2-digit slot. In
        ' university order, the first 10 code characters go in front. Worked example: code
        ' "123401011021" in slot 2 of student 305 gives the key "1234010110030502".
        Dim rows As New SortedList(Of String, Object())(StringComparer.Ordinal)
        Dim rec As Integer
        Dim code, key As String
        For no As Integer = 101 To ClassMax * 100 + 99
            rec = RecConv(no, Gakunen - 1)
            If rec > 0 Then
                FileGet(24, f24, rec)
                PerSonEx = f24
                For i As Integer = 0 To 29
                    code = TextUp(PerSonEx.ExCode(i))
                    If code = "" Then Continue For
                    ' ComboBox2's index stands for the 形態 digit, so index 3 keeps only codes whose
                    ' 11th character is 3.
                    If ComboBox2.SelectedIndex > 0 And ComboBox2.SelectedIndex <> ikInt(Mid(code, 11, 1)) Then Continue For
                    UcodeToUname(code)
                    key = Format(no, "0000") & Format(i, "00")
                    If ComboBox1.SelectedIndex = 0 Then key = Strings.Left(code & Space(10), 10) & key
                    ' A university code found in full gives 大学 7 + 学部 4 + 学科 6 characters.
                    If IsNumeric(Strings.Left(code, 1)) And Len(Uname) >= 17 Then
                        ' Uname is split into 大学 (characters 1-7), 学部 (8-11) and 学科 (12 to the
                        ' end).
                        rows.Add(key, {trsStrClass(no), Namae(rec), code, TextUp(Strings.Left(Uname, 7)), TextUp(Mid(Uname, 8, 4)), TextUp(Mid(Uname, 12)),
                                       Unittei, UHousiki, keitaiStr(code), kekkaStr(code)})
                    Else
                        ' 専門学校 codes, and names too short to split, put the whole Uname in one
                        ' cell and leave the other name cells empty.
                        rows.Add(key, {trsStrClass(no), Namae(rec), code, Uname, "", "", "", "", keitaiStr(code), kekkaStr(code)})
                    End If
                Next
            End If
        Next
        DataGridView1.Rows.Clear()
        For Each r As Object() In rows.Values
            DataGridView1.Rows.Add(r)
        Next
        ' The count is the number of codes listed, not the number of students.
        Label1.Text = rows.Count & " 件"
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        TitleStr = "出願台帳（" & ComboBox1.Text & "・" & ComboBox2.Text & "）"
        PageCount = 0
        CL(0) = 0
        PrtOption.PrintDocument1 = PrintDocument1
        PrtOption.ShowDialog()
        If prtOK Then PrintDocument1.Print()
    End Sub

    Private Sub PrintDocument1_PrintPage(sender As Object, e As PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' No row is made bold here, because this table has no total row.
        SheetPrt(DataGridView1, sender, e)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        TitleStr = "出願台帳（" & ComboBox1.Text & "・" & ComboBox2.Text & "）"
        CopySheet(DataGridView1)
    End Sub
End Class
