Public Class TrsChk

    Private Sub TrsChk_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub TrsChk_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label3.Text = DataFolder(SeisekiDrv)   '転送元
        Label4.Text = DataFolder(SeitoDrv)     '転送先
        FileList(CheckedListBox1, SeisekiDrv, "*.chk")
    End Sub

    ''' <summary>
    ''' Copies the ticked check files into the management folder, replacing files of the same name.
    ''' Both folders number their records alike, so a check file keeps its meaning there.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If CheckedListBox1.CheckedItems.Count = 0 Then Exit Sub
        If MessageBox.Show(CheckedListBox1.CheckedItems.Count & "個の処理チェッカーファイルを" & Label4.Text & "に転送します" & vbCrLf &
                           "同じ名前のファイルは上書きされます", "データ転送", MessageBoxButtons.YesNo) = DialogResult.No Then Exit Sub
        For Each s As String In CheckedListBox1.CheckedItems
            System.IO.File.Copy(SeisekiDrv & s, SeitoDrv & s, True)
        Next
        MessageBox.Show(CheckedListBox1.CheckedItems.Count & "個のファイルを転送しました", "データ転送")
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
