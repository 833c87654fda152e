''' <summary>
''' 整列: reorders the subject slots of test TestC. Flag is 1 when the slots were rewritten, else 0.
''' </summary>
Public Class Replace
    ''' <summary>Slot(i) is the slot shown at position i, 1 to N.</summary>
    Dim Slot() As Integer
    Dim N As Integer
    ''' <summary>The record that holds a slot's subject code: 670 for tests, 665 for the terms.</summary>
    Dim Kc As Integer

    Private Sub Replace_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub Replace_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim i, c As Integer
        Flag = 0
        Kc = If(TestC >= 20, 665, 670)
        ' As the tools list them: every slot up to the last one that holds a subject code.
        N = 0
        For i = supK(TestC) To 1 Step -1
            c = seisekiGet(TestC, i, Kc)
            If c > 0 And c <= 400 Then N = i : Exit For
        Next
        ReDim Slot(N)
        For i = 1 To N
            Slot(i) = i
            c = seisekiGet(TestC, i, Kc)
            If c < 0 Or c > 400 Then c = 0
            ListBox1.Items.Add(Kname(c))
        Next
        If N > 0 Then ListBox1.SelectedIndex = 0
    End Sub

    Private Sub SlotMove(d As Integer)
        Dim i As Integer = ListBox1.SelectedIndex
        If i < 0 Or i + d < 0 Or i + d >= N Then Exit Sub
        Dim s As Object = ListBox1.Items(i)
        ListBox1.Items(i) = ListBox1.Items(i + d)
        ListBox1.Items(i + d) = s
        Dim k As Integer = Slot(i + 1)
        Slot(i + 1) = Slot(i + d + 1)
        Slot(i + d + 1) = k
        ListBox1.SelectedIndex = i + d
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        SlotMove(-1)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        SlotMove(1)
    End Sub

    ''' <summary>
    ''' Rewrites the moved slots in the new order, the students' records and 661-670 alike; for a
    ''' term the lates move with their subject.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim i, r As Integer
        Dim v(N) As Integer
        For i = 1 To N
            If Slot(i) <> i Then Flag = 1
        Next
        If Flag = 1 Then
            Me.Cursor = Cursors.WaitCursor
            For r = 1 To 670
                If r > MaxNinzu And r < 661 Then r = 661
                For i = 1 To N : v(i) = seisekiGet(TestC, Slot(i), r) : Next
                For i = 1 To N
                    If Slot(i) <> i Then SeisekiWrite(TestC, i, r, v(i))
                Next
                If TestC >= 20 And r <= MaxNinzu Then
                    For i = 1 To N : v(i) = chikokuGet(TestC, Slot(i), r) : Next
                    For i = 1 To N
                        If Slot(i) <> i Then chikokuSave(TestC, i, r, v(i))
                    Next
                End If
            Next
            Me.Cursor = Cursors.Default
        End If
        Me.Close()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()
    End Sub
End Class
