''' <summary>
''' 成績カード / 成績推移カード: one student's scores in every test of the year and the term
''' grades, a row per subject and a column per test or term, from the open grade files. The
''' callers pick the student with ComboBox1 (class index, 0 = class 1) and BanTxt (seat).
''' </summary>
Public Class sCard
    ''' <summary>Test or term (1-22) of grid column c + 1.</summary>
    Dim Tc As New List(Of Integer)
    ''' <summary>Subject code → slot, for each test column.</summary>
    Dim Slots As New List(Of Dictionary(Of Integer, Integer))
    ''' <summary>Subject code of each grid row but the last (順位).</summary>
    Dim Codes As New List(Of Integer)
    ''' <summary>Records printed, in number order, and the one the next page prints.</summary>
    Dim PrRecs As New List(Of Integer)
    Dim PrIdx As Integer

    Private Sub sCard_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' The columns are the tests of the grade (TcodeGet order) and the terms that hold at least
    ''' one subject: code at 670 for tests, at 665 for terms.
    ''' </summary>
    Private Sub sCard_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim t, k, c, pos As Integer
        Dim ts As New List(Of Integer)
        ClassBoxSet(ComboBox1, 1, ClassMax)
        pos = 1
        Do While TcodeGet(pos) > 0
            ts.Add(TcodeGet(pos)) : pos += 1
        Loop
        For t = 20 To 22 - GakkiType
            ts.Add(t)
        Next
        DataGridView1.ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.True
        DataGridView1.Columns.Add("0", "科目")
        DataGridView1.Columns(0).Frozen = True
        For Each t In ts
            Dim d As New Dictionary(Of Integer, Integer)
            For k = 1 To supK(t)
                c = seisekiGet(t, k, If(t >= 20, 665, 670))
                If c > 0 And c <= 400 AndAlso Not d.ContainsKey(c) Then
                    d.Add(c, k)
                    If Not Codes.Contains(c) Then Codes.Add(c)
                End If
            Next
            If d.Count > 0 Then
                Tc.Add(t) : Slots.Add(d)
                DataGridView1.Columns.Add(CStr(t), Tname(t))
                DataGridView1.Columns(Tc.Count).Width = 100
                DataGridView1.Columns(Tc.Count).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            End If
        Next
        Codes.Sort()
        For Each c In Codes
            DataGridView1.Rows.Add(Kname(c))
        Next
        DataGridView1.Rows.Add("順位")
        If FixClassOnly And FixClass > 0 Then
            ComboBox1.SelectedIndex = FixClass - 1
            ComboBox1.Enabled = False
        ElseIf ClassMax > 0 Then
            ComboBox1.SelectedIndex = 0
        End If
    End Sub

    Private Function SelRec() As Integer
        If ComboBox1.SelectedIndex < 0 Then Return 0
        Return RecConv((ComboBox1.SelectedIndex + 1) * 100 + ikInt(BanTxt.Text), Gakunen - 1)
    End Function

    Private Sub DataDisp() Handles ComboBox1.SelectedIndexChanged, BanTxt.TextChanged
        Dim rec As Integer = SelRec()
        Label1.Text = If(rec > 0, Namae(rec), "")
        Fill(rec)
    End Sub

    ''' <summary>
    ''' Scores: -1 blank, -2 欠, below -2 shown as (|v| - 9000) as kousatest does. Terms hold
    ''' grade × 1000 + absences; RankMax + 1 is "*".
    ''' </summary>
    Private Sub Fill(ByVal rec As Integer)
        Dim c, r, v, g As Integer
        Dim s As String
        For c = 0 To Tc.Count - 1
            For r = 0 To Codes.Count - 1
                s = ""
                If rec > 0 AndAlso Slots(c).ContainsKey(Codes(r)) Then
                    v = seisekiGet(Tc(c), Slots(c)(Codes(r)), rec)
                    If Tc(c) >= 20 Then
                        g = v \ 1000
                        If g > 0 Then s = If(g = RankMax + 1, "*", CStr(g))
                        If v > 0 And v Mod 1000 > 0 Then s = s & "／" & (v Mod 1000)
                    ElseIf v >= 0 Then
                        s = CStr(v)
                    ElseIf v = -2 Then
                        s = "欠"
                    ElseIf v < -2 Then
                        s = "(" & (Math.Abs(v) - 9000) & ")"
                    End If
                End If
                DataGridView1(c + 1, r).Value = s
            Next
            s = ""
            If rec > 0 And Tc(c) < 19 AndAlso JuniGet(Tc(c), rec, 0) > 0 Then
                s = JuniGet(Tc(c), rec, 0) & "/" & JuniGet(Tc(c), rec, 1)
            End If
            DataGridView1(c + 1, Codes.Count).Value = s
        Next
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        BackSeito(BanTxt, ComboBox1.SelectedIndex + 1)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        NextSeito(BanTxt, ComboBox1.SelectedIndex + 1)
    End Sub

    ''' <summary>The student shown is ticked; PrtOption lets more be ticked, one page each.</summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Array.Clear(FCK, 0, FCK.Length)
        prCount = 0
        If SelRec() > 0 Then prCount = 1 : prSeitoStr(1) = CStr(Bangou(SelRec()))
        CL(0) = 2
        PrtOption.PrintDocument1 = PrintDocument1
        PrtOption.ShowDialog()
        If prtOK Then PrintDocument1.Print()
    End Sub

    Private Sub PrintDocument1_BeginPrint(sender As Object, e As PrintEventArgs) Handles PrintDocument1.BeginPrint
        PrRecs.Clear() : PrIdx = 0
        For r As Integer = 1 To Math.Min(UBound(FCK), UBound(Bangou))
            If FCK(r) > 0 And Bangou(r) > 0 Then PrRecs.Add(r)
        Next
        PrRecs.Sort(Function(a, b) Bangou(a).CompareTo(Bangou(b)))
    End Sub

    Private Sub PrintDocument1_PrintPage(sender As Object, e As PrintPageEventArgs) Handles PrintDocument1.PrintPage
        If PrRecs.Count = 0 Then Exit Sub
        Dim rec As Integer = PrRecs(PrIdx)
        Fill(rec)
        KojinSheet(Nendo & " 成績カード　" & Gakunen & "年 " & trsStrClass(Bangou(rec)) & "番　" & Namae(rec),
                   DataGridView1, UpMerge - tm, e)
        PrIdx += 1
        e.HasMorePages = PrIdx < PrRecs.Count
    End Sub

    Private Sub PrintDocument1_EndPrint(sender As Object, e As PrintEventArgs) Handles PrintDocument1.EndPrint
        Fill(SelRec())
    End Sub
End Class
