''' <summary>
''' Shows the year's students in number order, each with the five deviation values of the mock-exam
''' round chosen in ComboBox1, and stores them in file #3. Choosing a round reloads the grid from
''' the records. Button1 overwrites cells from a comma-separated text file. Button2 writes every row
''' back to its record, so imported or pasted values reach the file only on that click. Each row's
''' Tag holds its record number, which links the grid to the file.
''' </summary>
Public Class moshiTrs

    Private Sub moshiTrs_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub moshiTrs_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The change from no selection runs DataDisp for round 0.
        ComboBox1.SelectedIndex = 0
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        DataDisp()
    End Sub

    ''' <summary>The year's students in number order with the round's deviations (slot = (round - 1) * 5 + subject - 1).</summary>
    Private Sub DataDisp()
        Dim c, n, rec, r, s, v As Integer
        DataGridView1.Rows.Clear()
        For c = 1 To ClassMax
            For n = 1 To 99
                ' The number is class × 100 + seat, so class 3 seat 7 is 307.
                rec = RecConv(c * 100 + n, Gakunen - 1)
                If rec <= 0 Then Continue For
                FileGet(3, f3, rec)
                SeisekiData = f3
                r = DataGridView1.Rows.Add(trsStrClass(c * 100 + n), Namae(rec))
                ' Button2 writes back through this record number.
                DataGridView1.Rows(r).Tag = rec
                For s = 0 To 4
                    ' The slot is round × 5 + subject, so round index 1, subject 2 is slot 7.
                    v = SeisekiData.SinkenMoshi(ComboBox1.SelectedIndex * 5 + s)
                    ' Values of 0 or less stay blank.
                    If v > 0 Then DataGridView1(s + 2, r).Value = v
                Next
            Next
        Next
    End Sub

    ''' <summary>
    ''' Reads a text file of lines "番号,国語,数学,英語,社会,理科" (番号 as 307 or the class name and
    ''' seat) into the grid; lines whose number is not listed are left out.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim a() As String
        Dim n, s As Integer
        Dim ofd As New OpenFileDialog
        ofd.Filter = "CSVファイル (*.csv;*.txt)|*.csv;*.txt|すべてのファイル (*.*)|*.*"
        If ofd.ShowDialog() <> DialogResult.OK Then Exit Sub
        For Each line As String In Split(Strings.Replace(txtFileOpen(ofd.FileName), vbCr, ""), vbLf)
            ' The padding gives short lines five value fields.
            a = Split(line & ",,,,,", ",")
            For Each row As DataGridViewRow In DataGridView1.Rows
                ' Both sides are converted by trsClassOrg, so 307 and a class-name form of the
                ' same student match.
                If trsClassOrg(row.Cells(0).Value) = trsClassOrg(a(0)) Then
                    For s = 0 To 4
                        row.Cells(s + 2).Value = Trim(a(s + 1))
                    Next
                    ' Counts matched lines. A line matching no row is skipped.
                    n += 1
                    Exit For
                End If
            Next
        Next
        ofd.Dispose()
        MessageBox.Show(n & "人のデータを読み込みました。書き込みで登録します。", "進研模試偏差値の取り込み")
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim rec, s As Integer
        For Each row As DataGridViewRow In DataGridView1.Rows
            rec = row.Tag
            ' The whole record is read first so its other fields survive the FilePut.
            FileGet(3, f3, rec)
            SeisekiData = f3
            For s = 0 To 4
                SeisekiData.SinkenMoshi(ComboBox1.SelectedIndex * 5 + s) = ikShort(row.Cells(s + 2).Value)
            Next
            FilePut(3, SeisekiData, rec)
        Next
        MessageBox.Show(ComboBox1.Text & "の偏差値を書き込みました", "進研模試偏差値の取り込み")
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    Private Sub DataGridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGridView1.KeyDown
        ' Delete clears the selected cells through Cut.
        If e.KeyCode = Keys.Delete Then Cut(DataGridView1)
    End Sub

    Private Sub コピーToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles コピーToolStripMenuItem.Click
        CopyGrid(DataGridView1)
    End Sub

    Private Sub 切り取りToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 切り取りToolStripMenuItem.Click
        Cut(DataGridView1)
    End Sub

    Private Sub 貼り付けToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 貼り付けToolStripMenuItem.Click
        Paste(DataGridView1)
    End Sub
End Class
