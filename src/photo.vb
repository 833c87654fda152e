''' <summary>
''' The student's photo beside the tool; PhotoDisp fills it, the tools close it.
''' </summary>
Public Class photo
End Class

Partial Module Module1
    ''' <summary>
    ''' Shows the photo of record rec of file #1 (photoDrv &amp; ID &amp; ".jpg", as frmPhoto reads
    ''' them) in the photo window, first placed at the right of the active tool, which keeps the
    ''' focus. A student without a photo file shows an empty window under the name.
    ''' </summary>
    Public Sub PhotoDisp(ByVal rec As Integer)
        If rec <= 0 Then Exit Sub
        Dim f As Form = Form.ActiveForm
        FileGet(1, f1, rec)
        SeitoData = f1
        Dim filename As String = photoDrv & SeitoData.ID & ".jpg"
        photo.Text = TextUp(SeitoData.Seito)
        If photo.PictureBox1.Image IsNot Nothing Then photo.PictureBox1.Image.Dispose()
        photo.PictureBox1.Image = Nothing
        If System.IO.File.Exists(filename) Then photo.PictureBox1.Image = Image.FromFile(filename)
        If Not photo.Visible Then
            If f IsNot Nothing Then photo.Location = New Point(f.Right, f.Top)
            photo.Show()
            If f IsNot Nothing Then f.Activate()
        End If
    End Sub
End Module
