''' <summary>
''' Fills the about dialog's labels from the assembly's info on load and closes it on OK.
''' </summary>
Public Class AboutBox

    Private Sub AboutBox_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        With My.Application.Info
            ' An empty title falls back to the assembly name.
            LabelProductName.Text = If(.Title <> "", .Title, .AssemblyName)
            LabelVersion.Text = "バージョン " & .Version.ToString
            LabelCopyright.Text = .Copyright
        End With
    End Sub

    Private Sub OKButton_Click(sender As Object, e As EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub
End Class
