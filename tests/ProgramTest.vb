''' <summary>
''' Base of the tests that open the program's forms. WinForms hands an exception thrown in a
''' form's event handler (Load, a click, a cell edit) to Application.ThreadException, where
''' it would vanish: they are collected and fail the test at its end. Forms the test left
''' open are closed then, with their message boxes answered.
''' </summary>
Public MustInherit Class ProgramTest
    Implements IDisposable

    Private Shared ReadOnly Errors As New List(Of Exception)
    Private Shared hooked As Boolean

    Protected Sub New()
        If Not hooked Then
            hooked = True
            Application.SetUnhandledExceptionMode(UnhandledExceptionMode.CatchException)
            AddHandler Application.ThreadException, Sub(s, e) Errors.Add(e.Exception)
        End If
        Errors.Clear()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Using New Answer
            For Each f As Form In Application.OpenForms.Cast(Of Form).Reverse.ToList
                ' ikMAIN's FormClosed ends the application
                If TypeOf f Is ikMAIN Then f.Dispose() Else f.Close()
            Next
        End Using
        If Errors.Count > 0 Then
            Dim e = Errors(0)
            Errors.Clear()
            Throw New Exception("handler threw: " & e.ToString, e)
        End If
    End Sub
End Class
