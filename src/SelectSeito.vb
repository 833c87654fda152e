''' <summary>
''' Form that shows a list of rows in Grid1 and lets the user open a photo by double-clicking a row,
''' copy or print the grid, or mark the listed entries in the seitoList dialog. Double-click and
''' marking both turn the column 1 value into a record number through trsClassOrg and RecConv with
''' Gakunen - 1. Printing and marking pass their settings to other forms through shared variables.
''' </summary>
Public Class SelectSeito
    Private Sub Grid1_DoubleClick(sender As Object, e As EventArgs) Handles Grid1.DoubleClick
        ' A double-click outside any cell leaves CurrentCell empty, so nothing is shown.
        If Grid1.CurrentCell Is Nothing Then Exit Sub
        Dim SC As String = Grid1.Item(1, Grid1.CurrentCell.RowIndex).Value
        Dim NO As Integer = RecConv(trsClassOrg(SC), Gakunen - 1)
        ' Record numbers of 0 or less show no photo, although the marking code below still flags
        ' record 0.
        If NO <= 0 Then Exit Sub
        Select Case BaseForm
            Case 1
            Case 2
            Case 3
            Case 4
            Case 5
            Case 6
            Case 7
            Case 8
            Case 9
        End Select
        Call PhotoDisp(NO)
    End Sub
    Private Sub SelectSeito_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' The shared photo form closes together with this one.
        My.Forms.photo.Close()
        Dispose()
    End Sub


#Region " コピーC"
    Private Sub コピーCToolStripButton_Click(sender As Object, e As EventArgs) Handles ToolBarCopy.Click
        Call CopySheet(Grid1)
    End Sub
#End Region

#Region "印刷P"
    Private Sub 印刷PToolStripButton_Click(sender As Object, e As EventArgs) Handles ToolBarPrint.Click
        ' Print settings are reset before PrtOption runs, and PrtOption sets prtOK to decide
        ' whether printing starts. TopMost is turned off so the dialog can come to the front.
        TitleStr = Text
        TopMost = False
        PageCount = 0
        CL(0) = 0
        My.Forms.PrtOption.PrintDocument1 = PrintDocument1
        My.Forms.PrtOption.ShowDialog()
        If prtOK = True Then PrintDocument1.Print()
        TopMost = True
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' The header row and columns 1 and 2 print in bold.
        Call RowBoldSet(0)
        ColBold(1) = 1
        ColBold(2) = 1
        Call SheetPrt(Grid1, sender, e)
    End Sub
#End Region

#Region "マルマーク"
    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolBarMark.Click
        TopMost = False
        ' A new flag array is made with indices 0 to 500, and each row's record number is set to 1
        ' so seitoList can mark those entries.
        FCK = New Byte(500) {}
        Dim r As Integer
        Dim tRowCount As Integer = Grid1.Rows.Count
        Dim NO As Integer
        For r = 1 To tRowCount
            NO = RecConv(trsClassOrg(CStr(Grid1.Item(1, r - 1).Value)), Gakunen - 1)
            If NO >= 0 Then FCK(NO) = 1
        Next
        SelectOnly = False
        My.Forms.seitoList.ShowDialog()
        TopMost = True
    End Sub
#End Region

    Private Sub SelectSeito_Load(sender As Object, e As EventArgs) Handles Me.Load
        ToolBarPrint.Image = My.Forms.ikMAIN.ImageList1.Images(0)
        ToolBarCopy.Image = My.Forms.ikMAIN.ImageList1.Images(2)
        ToolBarMark.Image = My.Forms.ikMAIN.ImageList1.Images(12)

    End Sub
End Class
