Public Class ekamoku
    ''' <summary>
    ''' Selects which list the grid edits: 0 is the eKyoukaName list with Ky_SU rows and 1 is the
    ''' eChousaKamoku list with KM_SU rows. DataSave reads it, so it must still hold the old index
    ''' when DataSave runs.
    ''' </summary>
    Private kType As Integer = 0
    ''' <summary>
    ''' Set by cell edits and cleared by DataSave whether the user saves or declines, so a declined
    ''' change is not asked about again.
    ''' </summary>
    Private SaveFlag As Boolean = False
    ''' <summary>
    ''' Stays False while the grid is being filled, so the rows that Rows.Add creates do not count
    ''' as user edits.
    ''' </summary>
    Private LoadOK As Boolean = False
    Private Sub ekamoku_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Offers to save pending edits before the form is disposed.
        Call DataSave()
        Me.Dispose()
    End Sub


    Private Sub ekamoku_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ToolBarPrint.Image = ikMAIN.ImageList1.Images(0)
        ToolBarSave.Image = ikMAIN.ImageList1.Images(10)
        Call ChoKamokuOpen()
        ' Setting the index raises SelectedIndexChanged when the value changes, and that handler
        ' fills the grid from data opened just before.
        ToolStripComboBox1.SelectedIndex=0
    End Sub

    Private Sub DataSave()
        If SaveFlag Then
            If MsgBox("データが変更されています。変更を保存しますか", vbYesNo) = vbYes Then
                Select Case kType
                    Case 0
                        For i As Integer = 1 To Ky_SU
                            ' Arrays start at 1 and grid rows at 0, so row 0 goes to element 1.
                            ' Column 1 holds the editable value.
                            eKyoukaName(i) = TextUp(CStr(Grid1.Item(1, i - 1).Value))
                        Next
                    Case 1
                        For i As Integer = 1 To KM_SU
                            eChousaKamoku(i) = TextUp(CStr(Grid1.Item(1, i - 1).Value))
                        Next
                End Select
                ' Runs only after a Yes answer.
                Call eChoKamokuSave()
            End If
        End If
        SaveFlag = False
    End Sub

    Private Sub ToolStripComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ToolStripComboBox1.SelectedIndexChanged
        ' Runs before kType changes, so pending edits are written to the list the grid was loaded
        ' from.
        Call DataSave()
        kType=ToolStripComboBox1.SelectedIndex
        LoadOK=False
        Grid1.Rows.Clear()
        Grid1.Columns(0).HeaderText=ToolStripComboBox1.Text
        Select Case kType
            Case 0
                For i As Integer = 1 To Ky_SU
                    Grid1.Rows.Add(KyoukaName(i),eKyoukaName(i))
                Next
            Case 1
                For i As Integer = 1 To KM_SU
                    Grid1.Rows.Add(ChousaKamoku(i),eChousaKamoku(i))
                Next
        End Select
        ' Turned on only after every row is added, so later cell changes mark the data dirty.
        LoadOK = True
    End Sub

    Private Sub 上書き保存SToolStripButton_Click(sender As Object, e As EventArgs) Handles ToolBarSave.Click
        Call DataSave()
    End Sub

    Private Sub 印刷PToolStripButton_Click(sender As Object, e As EventArgs) Handles ToolBarPrint.Click
        PageCount = 0
        TitleStr = "英語表記(" & ToolStripComboBox1.Text & ")"
        CL(0) = 0
        With PrtOption
            .PrintDocument1 = PrintDocument1 
            .ShowDialog()
        End With        
        ' Printing starts only if the options dialog set prtOK.
        If prtOK Then PrintDocument1.Print()
    End Sub

    Private Sub PrintDocument1_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Call RowBoldSet(0)
        Call SheetPrt(Grid1, sender, e)      'シートの印刷
    End Sub

    Private Sub コピーToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles コピーToolStripMenuItem.Click
        Call CopyGrid(Grid1)
    End Sub

    Private Sub 切り取りToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 切り取りToolStripMenuItem.Click
        Call Cut(Grid1)
    End Sub

    Private Sub 貼り付けToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 貼り付けToolStripMenuItem.Click
        Call Paste(Grid1)
    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolBarSample.Click
        Dim FileName As String = IKDrv & "eKamoku.xls"
        ' Opens the local sample file with its associated program. If the file is missing, offers
        ' to open the download page.
        If System.IO.File.Exists(FileName) Then
            System.Diagnostics.Process.Start(FileName)
        Else
            If MsgBox("NorreRexのホームページから、「eKamoku.xls」をダウンロードして下さい", vbOKCancel + vbInformation) = vbOK Then
                System.Diagnostics.Process.Start("http://download.example/download.html")
            End If
        End If
    End Sub

    Private Sub Grid1_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles Grid1.CellValueChanged
        ' Changes made while the grid is loading are ignored.
        If LoadOK Then SaveFlag = True
    End Sub


 End Class
