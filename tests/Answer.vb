Imports System.Reflection

''' <summary>
''' Answers the message boxes the code under test shows while it is in use: a timer finds the
''' open MessageBox form (under Mono a Form in Application.OpenForms) and closes it with Reply
''' (OK where the box has no Yes/No). The texts seen are kept in Texts. A modal form named in
''' OnDialog is handed to that action instead, which must close it.
''' </summary>
Friend NotInheritable Class Answer
    Implements IDisposable

    Public ReadOnly Texts As New List(Of String)
    Public Reply As DialogResult
    Public OnDialog As New Dictionary(Of String, Action(Of Form))
    Private ReadOnly t As New Timer With {.Interval = 30}

    Public Sub New(Optional reply As DialogResult = DialogResult.Yes)
        Me.Reply = reply
        AddHandler t.Tick, AddressOf Tick
        t.Start()
    End Sub

    Private Sub Tick(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
            If f.GetType.Name = "MessageBoxForm" Then
                If Not f.Visible Then Continue For
                Dim bf = BindingFlags.NonPublic Or BindingFlags.Instance
                Texts.Add(CStr(f.GetType.GetField("msgbox_text", bf).GetValue(f)))
                Dim b = CType(f.GetType.GetField("msgbox_buttons", bf).GetValue(f), MessageBoxButtons)
                Select Case b
                    Case MessageBoxButtons.YesNo, MessageBoxButtons.YesNoCancel
                        f.DialogResult = Reply
                    Case MessageBoxButtons.OKCancel
                        f.DialogResult = If(Reply = DialogResult.No Or Reply = DialogResult.Cancel, DialogResult.Cancel, DialogResult.OK)
                    Case Else
                        f.DialogResult = DialogResult.OK
                End Select
            ElseIf f.Modal AndAlso OnDialog.ContainsKey(f.Name) Then
                Dim act = OnDialog(f.Name)
                OnDialog.Remove(f.Name)
                act(f)
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        t.Stop()
        t.Dispose()
    End Sub
End Class
