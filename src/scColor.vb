''' <summary>
''' Lets the user choose background colours for three calendar rows and keep them as ARGB integers
''' under the カレンダー section of an INI file. Stored values are read into fields when the form is
''' built. Load paints one grid row per value. Double-clicking a row recolours it. Button1 copies
''' the row colours back and writes them before closing. Button2 closes without writing. Button3
''' restores the built-in defaults on screen only.
''' </summary>
Public Class scColor

    Private iniColor As String = IKDrv & "Schedule.ini"
    Dim orgColor() As System.Drawing.Color = {Color.GreenYellow, Color.Pink, Color.Cyan}
    ''' <summary>
    ''' Indexes 0 to 2 match orgColor and the grid rows, with each default passed as ARGB to the
    ''' read call.
    ''' </summary>
    Dim bColor() As Integer = {IniFileRead("カレンダー", "土曜日", orgColor(0).ToArgb, iniColor), IniFileRead("カレンダー", "日曜日", orgColor(1).ToArgb, iniColor), IniFileRead("カレンダー", "祝日", orgColor(2).ToArgb, iniColor)}
    Private Sub scColor_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub scColor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        DataGridView1.Rows.Clear()
        DataGridView1.Rows.Add("土曜日")
        DataGridView1.Rows.Add("日曜日")
        DataGridView1.Rows.Add("祝日")

        ' Row I-1 takes bColor(I-1), so I=1 paints the first row with the first stored colour.
        For I As Integer = 1 To 3
            DataGridView1.Rows(I - 1).DefaultCellStyle.BackColor = System.Drawing.Color.FromArgb(bColor(I - 1))
        Next

    End Sub
    Private Sub ciniSave()
        For i As Integer = 0 To 2
            ' The painted row colours are the only source of the saved values, so the row order
            ' must stay matched to the three keys written below.
            bColor(i) = DataGridView1.Rows(i).DefaultCellStyle.BackColor.ToArgb
        Next
        IniFileWrite("カレンダー", "土曜日", bColor(0), iniColor)
        IniFileWrite("カレンダー", "日曜日", bColor(1), iniColor)
        IniFileWrite("カレンダー", "祝日", bColor(2), iniColor)

    End Sub
    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick

        Dim i As Integer = e.RowIndex
        ' A double-click on the column header gives RowIndex -1, which has no row to recolour.
        If i < 0 Then Exit Sub

        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            DataGridView1.Rows(i).DefaultCellStyle.BackColor = ColorDialog1.Color
        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Call ciniSave()
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        ' Only the grid changes here, so the defaults reach the INI file only if Button1 saves
        ' them afterwards.
        For I As Integer = 1 To 3
            DataGridView1.Rows(I - 1).DefaultCellStyle.BackColor = orgColor(I - 1)
        Next

    End Sub
End Class
