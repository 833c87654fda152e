''' <summary>
''' The class list beside a tool (ClassSeito): a click on a student puts the seat into the tool's
''' number box, and the tool shows the student.
''' </summary>
Public Class ClSeito
    Dim Cmb As ComboBox
    Dim Ban As TextBox
    Dim Cls As Integer
    ''' <summary>Seat(i) is the seat number of list item i.</summary>
    Dim Seat(99) As Integer

    ''' <summary>Lists class cb.SelectedIndex + 1 of grade index g, seat s selected.</summary>
    Public Sub ListDisp(ByVal cb As ComboBox, ByVal tb As TextBox, ByVal g As Integer, ByVal s As String)
        Dim i, rec As Integer
        Cmb = cb : Ban = tb
        Cls = cb.SelectedIndex + 1
        Me.Text = cb.Text
        ListBox1.Items.Clear()
        For i = 1 To 99
            rec = RecConv(Cls * 100 + i, g)
            If rec > 0 Then
                Seat(ListBox1.Items.Count) = i
                ListBox1.Items.Add(Strings.Right(" " & i, 2) & " " & Namae(rec))
                If i = ikInt(s) Then ListBox1.SelectedIndex = ListBox1.Items.Count - 1
            End If
        Next
    End Sub

    Private Sub ListBox1_Click(sender As Object, e As EventArgs) Handles ListBox1.Click
        If ListBox1.SelectedIndex < 0 Then Exit Sub
        ' The tool's class may have been changed since the list was made.
        Cmb.SelectedIndex = Cls - 1
        Ban.Text = CStr(Seat(ListBox1.SelectedIndex))
    End Sub
End Class

Partial Module Module1
    ''' <summary>
    ''' Opens the class list at (x, y) for the tool callerId (1 Hyouka 通知票, 2 Card, 3 kousatest
    ''' 個人票, 6 marktest, 9 kousatest 得点確認票, 11 ExDisp, 12 Center, 26 kyoukaTest 成績個人票): the class of the tool's
    ''' class box, ban the seat shown.
    ''' </summary>
    Public Sub ClassSeito(ByVal ban As String, ByVal callerId As Integer, ByVal x As Integer, ByVal y As Integer)
        Dim cb As ComboBox, tb As TextBox
        Dim g As Integer = Gakunen - 1
        Select Case callerId
            Case 1 : cb = Hyouka.ComboBox1 : tb = Hyouka.BanTxt
            Case 2 : cb = Card.ComboBox3 : tb = Card.BanTxt : g = Card.ComboBox1.SelectedIndex
            Case 3 : cb = kousatest.ComboBox6 : tb = kousatest.BanTxt
            Case 6 : cb = marktest.ComboBox10 : tb = marktest.BanTxt
            Case 9 : cb = kousatest.ComboBox7 : tb = kousatest.BanTxt2
            Case 11 : cb = ExDisp.ComboBox1 : tb = ExDisp.BanTxt
            Case 12 : cb = Center.ComboBox2 : tb = Center.BanTxt
            Case 26 : cb = kyoukaTest.ComboBox4 : tb = kyoukaTest.BanTxt
            Case Else : Exit Sub
        End Select
        ClSeito.ListDisp(cb, tb, g, ban)
        ClSeito.Location = New Point(x, y)
        If Not ClSeito.Visible Then ClSeito.Show(tb.FindForm())
    End Sub
End Module
