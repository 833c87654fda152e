Public Class TrsHyoutei

    Private Sub TrsHyoutei_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub TrsHyoutei_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label3.Text = DataFolder(DataDrv)      '転送元
        Label4.Text = DataFolder(SeitoDrv)     '転送先
        Label6.Text = GakuStr(Gakunen) & "の評定・単位数を、科目名が調査書の科目名と同じ科目について転送します"
    End Sub

    ''' <summary>調査書科目 (1..KM_SU) whose name is the subject's 科目名 or 印刷科目名; 0 when none.</summary>
    Private Function ChoIndex(ByVal c As Integer) As Integer
        For m As Integer = 1 To KM_SU
            If Trim(ChousaKamoku(m)) <> "" And (Trim(ChousaKamoku(m)) = Kname(c) Or Trim(ChousaKamoku(m)) = KprtName(c)) Then Return m
        Next
        Return 0
    End Function

    ''' <summary>
    ''' Every term slot of the grade file whose subject is a 調査書科目 gives that subject this year's
    ''' 5-step grade (the grade of the last term that has one, through the slot's table in records
    ''' 666.. or OrgTrsH) and its credits from 科目名; the year's digit of Hdat/Htani is replaced.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim t, j, c, m, g, rec As Integer
        Dim last As Integer = 22 - GakkiType
        Dim p As Integer = CInt(10 ^ (3 - Gakunen))
        Dim code(last, 81), cho(last, 81), trs(last, 81, RankMax) As Integer
        Dim used(KM_SU) As Boolean

        If MessageBox.Show(Label3.Text & "の評定・単位数を" & Label4.Text & "の" & GakuStr(Gakunen) & "に転送します", "データ転送", MessageBoxButtons.YesNo) = DialogResult.No Then Exit Sub
        For t = 20 To last
            For j = 1 To supK(t)
                c = seisekiGet(t, j, 665)
                If c < 1 Or c > 400 Then Continue For
                If Kname(c) = "" Then Continue For
                m = ChoIndex(c)
                If m = 0 Then Continue For
                code(t, j) = c
                cho(t, j) = m
                used(m) = True
                For g = 1 To RankMax
                    trs(t, j, g) = OrgTrsH(g)
                    Dim v As Integer = seisekiGet(t, j, 665 + g)
                    If v > 0 And v <= 5 Then trs(t, j, g) = v
                Next
            Next
        Next

        Bar1.Visible = True
        Me.Cursor = Cursors.WaitCursor
        For rec = 1 To MaxNinzu
            Bar1.Value = CInt(rec / MaxNinzu * 100)
            If Bangou(rec) <= 0 Then Continue For
            Dim hd(KM_SU), ht(KM_SU) As Integer
            ' Later terms overwrite earlier ones, so the last graded term gives the year's grade.
            For t = 20 To last
                For j = 1 To supK(t)
                    m = cho(t, j)
                    If m = 0 Then Continue For
                    g = seisekiGet(t, j, rec) \ 1000
                    If g <= 0 Then Continue For
                    c = code(t, j)
                    ' One digit per year: credits above 9 cannot be packed.
                    ht(m) = Math.Min(Tani(c), 9)
                    hd(m) = If(g <= RankMax And HdispOK(c) <> "1", trs(t, j, g), 0)
                Next
            Next
            FileGet(2, f2, rec)
            ChousaData = f2
            For m = 1 To KM_SU
                If Not used(m) Then Continue For
                ChousaData.Hdat(m - 1) += (hd(m) - GetChoData(ChousaData.Hdat(m - 1), Gakunen)) * p
                ChousaData.Htani(m - 1) += (ht(m) - GetChoData(ChousaData.Htani(m - 1), Gakunen)) * p
            Next
            FilePut(2, ChousaData, rec)
        Next
        Me.Cursor = Cursors.Default
        Bar1.Visible = False
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
