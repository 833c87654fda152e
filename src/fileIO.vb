''' <summary>
''' The file chooser of the tools. The caller sets FileExt, Text, TextBox1 (text and ReadOnly) and
''' Button1.Text, then ShowDialog; the chosen name without its extension comes back in IkFilename,
''' "" on cancel. The files listed are those of DataDrv with the extension FileExt.
''' </summary>
Public Class fileIO

    ' A new form each time, so a ReadOnly or a name left by one caller does not reach the next.
    Private Sub fileIO_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub fileIO_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        IkFilename = ""
        FileList(ListBox1, DataDrv, "*." & FileExt)
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        If ListBox1.SelectedIndex >= 0 Then TextBox1.Text = System.IO.Path.GetFileNameWithoutExtension(ListBox1.Text)
    End Sub

    Private Sub ListBox1_DoubleClick(sender As Object, e As EventArgs) Handles ListBox1.DoubleClick
        Button1.PerformClick()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If Trim(TextBox1.Text) = "" Then Exit Sub
        IkFilename = Trim(TextBox1.Text)
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
