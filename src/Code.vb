''' <summary>
''' コード表: edits the code tables of IKDrv that CodeFileOpen and SogoOpen read (line n = code n;
''' 総合 line 0 = the theme), the 所見 phrases, and the 教科名 of 教科科目.txt. Each edit is written
''' at once and the module's tables are read again, so the tools beside it show the new names.
''' The caller's Flag picks the table: 0 学級役員, 1 部活動, 2 中学校 (as GetCodeStr), 3 総合 of
''' this grade, 6 所見.
''' </summary>
Public Class Code
    Dim LoadOK As Boolean
    ''' <summary>The files of the tables of ComboBox1, index 0 to 6; 7 教科名 is eChoKamokuSave's.</summary>
    ReadOnly TableFile() As String = {"役員.txt", "部活動.txt", "中学校.txt", "総合1.txt", "総合2.txt", "総合3.txt", "所見.txt"}

    Private Sub Code_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub Code_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Select Case Flag
            Case 0 To 2
                ComboBox1.SelectedIndex = Flag
            Case 3
                ComboBox1.SelectedIndex = 2 + Math.Max(1, Math.Min(3, Gakunen))
            Case 6
                ComboBox1.SelectedIndex = 6
            Case Else
                ComboBox1.SelectedIndex = 0
        End Select
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        Dim t As Integer = ComboBox1.SelectedIndex
        Dim a() As String
        Dim i As Integer
        Select Case t
            Case 0 : a = HrName
            Case 1 : a = BukatsuName
            Case 2 : a = ChugakuName
            Case 3 To 5
                ReDim a(100)
                For i = 0 To 100 : a(i) = SogoText(t - 2, i) : Next
            Case 6
                ' One phrase a line; line 1 is code 1.
                ReDim a(100)
                Dim s() As String = Split(Strings.Replace(txtFileOpen(IKDrv & TableFile(6)), vbCr, ""), vbLf)
                For i = 1 To Math.Min(100, s.Length) : a(i) = s(i - 1) : Next
            Case Else
                a = KyoukaName
                ReDim Preserve a(Ky_SU)
        End Select
        LoadOK = False
        DataGridView1.Rows.Clear()
        ' Code 0 means "none" and is not shown; a 総合 table's line 0 is its theme.
        For i = If(t >= 3 And t <= 5, 0, 1) To UBound(a)
            DataGridView1.Rows.Add(If(t >= 3 And t <= 5 And i = 0, "テーマ", CStr(i)), a(i))
        Next
        LoadOK = True
    End Sub

    Private Sub DataGridView1_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        If Not LoadOK Then Exit Sub
        Dim t As Integer = ComboBox1.SelectedIndex
        If t = 7 Then
            KyoukaName(e.RowIndex + 1) = Trim(CStr(DataGridView1(1, e.RowIndex).Value))
            eChoKamokuSave()
            Exit Sub
        End If
        Dim sb As New System.Text.StringBuilder
        For Each row As DataGridViewRow In DataGridView1.Rows
            sb.Append(Trim(CStr(row.Cells(1).Value)) & vbCrLf)
        Next
        txtFileSave(IKDrv & TableFile(t), sb.ToString)
        CodeFileOpen()
    End Sub
End Class
