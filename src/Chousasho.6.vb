Partial Public Class Chousasho
    Inherits System.Windows.Forms.Form

    Private Sub RadioButton2_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton2.CheckedChanged
        CheckBox1.Visible = RadioButton2.Checked
    End Sub


    ''' <summary>
    ''' Counts display lines for text wrapped at w characters; CRLF and any typed "/" both count as
    ''' breaks. E.g. w=10, 15 letters with no breaks gives 2.
    ''' </summary>
    Private Function GetLineCount(temp As String, w As Integer) As Integer
        GetLineCount = 0
        Dim GL As Integer

        temp = temp.Replace(vbCrLf, "/")

        ' Text containing a blank line gets one extra line here.
        If InStr(temp, "//") > 0 Then
            GetLineCount = GetLineCount + 1
        End If

        Do While Len(temp) > w Or InStr(temp, "/") > 0

            ' Drops a break left at the front so it doesn't count as an empty line.
            If Strings.Left(temp, 1) = "/" Then temp = Strings.Right(temp, Len(temp) - 1)

            GL = InStr(Strings.Left(temp, w), "/")

            Select Case GL
                Case 0
                    GetLineCount = GetLineCount + 1
                    If Len(temp) > w Then
                        temp = Strings.Right(temp, Len(temp) - w)
                    Else
                        temp = ""
                    End If

                Case Is > 0
                    GetLineCount = GetLineCount + 1

                    If Len(temp) > w Then
                        temp = Strings.Right(temp, Len(temp) - GL)
                    Else
                        temp = ""
                    End If

            End Select
        Loop

        ' What is left is a final partial line.
        If Len(temp) > 0 Then GetLineCount = GetLineCount + 1


    End Function


    Private Sub DataGridView1_CurrentCellChanged(sender As System.Object, e As System.EventArgs) Handles DataGridView1.CurrentCellChanged

        ' CurrentCell can be Nothing, e.g. when the grid has no rows; the row index is read below.
        If DataGridView1.CurrentCell Is Nothing Then Exit Sub

        SeitoNo = trsClassOrg(DataGridView1(0, DataGridView1.CurrentCell.RowIndex).Value)

        Call TanninGet()

    End Sub

    Private Sub TextBox3_GotFocus(sender As Object, e As System.EventArgs)
        TextBox3.BackColor = Color.Yellow
    End Sub

    Private Sub TextBox3_LostFocus(sender As Object, e As System.EventArgs)
        TextBox3.BackColor = Color.White
    End Sub

    Private Sub RadioButton9_CheckedChanged(sender As System.Object, e As System.EventArgs)

        If RadioButton9.Checked Then
            PrintDocument2.PrinterSettings.Duplex = Printing.Duplex.Vertical
            ' Unchecking restores simplex but leaves PaperType at 4.
            PaperType = 4
        Else
            PrintDocument2.PrinterSettings.Duplex = Printing.Duplex.Simplex
        End If
    End Sub


    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs)

        ' 6 is DialogResult.Yes.
        If MessageBox.Show("推薦調査票の文面（下記）を保存します", "推薦調査票", MessageBoxButtons.YesNo) = 6 Then
            txtFileSave(ufilename, TextBox3.Text)
        End If


    End Sub


End Class
