''' <summary>
''' Picks a subject of 科目名: its code comes back in xData, 0 on cancel. For a test (TestC below
''' 20) the full mark typed in 配点 comes back in Haiten.
''' </summary>
Public Class kSet
    ''' <summary>Code(i) is the subject code of list item i.</summary>
    Dim Code(19) As Integer

    Private Sub kSet_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub kSet_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        xData = 0
        Label1.Visible = (TestC < 20)
        TextBox1.Visible = (TestC < 20)
        TextBox1.Text = CStr(Haiten)
        For i As Integer = 1 To Ky_SU
            ComboBox1.Items.Add(KyoukaName(i))
        Next
        ' A subject folder opens at its own 教科.
        If kyc > 0 And kyc <= Ky_SU Then
            ComboBox1.SelectedIndex = kyc - 1
        ElseIf Ky_SU > 0 Then
            ComboBox1.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>The 20 codes of 教科 k are 20 × (k − 1) + 1 … 20 × k, as Kcode writes them.</summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        Dim k As Integer
        ListBox1.Items.Clear()
        For j As Integer = 1 To 20
            k = 20 * ComboBox1.SelectedIndex + j
            If Kname(k) <> "" Then
                Code(ListBox1.Items.Count) = k
                ListBox1.Items.Add(Kname(k))
            End If
        Next
    End Sub

    Private Sub ListBox1_DoubleClick(sender As Object, e As EventArgs) Handles ListBox1.DoubleClick
        Button1.PerformClick()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If ListBox1.SelectedIndex < 0 Then Exit Sub
        xData = Code(ListBox1.SelectedIndex)
        If TextBox1.Visible Then Haiten = ikInt(TextBox1.Text)
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
