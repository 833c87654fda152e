''' <summary>
''' Edits a random-access file of 1000 fixed-length records (file number 23, opened on load and used
''' by every method), each holding four category slots A–D. ComboBox1 picks which slot every Bunrui
''' access uses. ListBox1 picks a block of 100 records, and ComboBox2 sets how many rows of that
''' block the grid shows. Grid edits are written straight back to the record. DispOK is cleared
''' while code fills controls or saves, so the change events this raises do not reload or save
''' again.
''' </summary>
Public Class SenmonMake
    Dim DispOK As Boolean
    Dim SaveRow As Integer
    Dim SaveCol As Integer

    Private Sub SenmonMake_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub Senmon_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ToolBarPrint.Image = ikMAIN.ImageList1.Images(0)
        ToolBarCopy.Image = ikMAIN.ImageList1.Images(2)
        ToolBarNew.Image = ikMAIN.ImageList1.Images(6)
        DispOK = False
        ' Closes number 23 first so reopening the form does not fail on a handle that is still
        ' open; records are 256 bytes.
        FileClose(23)
        FileOpen(23, UnvDrv & "専門.DAT", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 256)

        ' An empty file gets 1000 blank coded records before anything is read from it.
        If LOF(23) = 0 Then
            SenmonInit()
        End If

        ComboBox2.Items.Clear()
        For i = 10 To 100 Step 10
            ComboBox2.Items.Add(i)
        Next
        ' Index 4 is 50 rows. DispOK is still False here, so DataDisp does nothing yet.
        ComboBox2.SelectedIndex = 4

        DispOK = True

        ' Set after DispOK is True so the handler fills ListBox1, whose index change then runs
        ' DataDisp.
        ComboBox1.SelectedIndex = 0
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        If DispOK Then
            ListBox1.Items.Clear()
            ' ListBox1 positions map to record blocks of 100. In case 2 the two empty entries keep
            ' 予備校 at position 8, records 801–900.
            Select Case ComboBox1.SelectedIndex
                Case 0
                    ListBox1.Items.Add("国公立(医療以外)")
                    ListBox1.Items.Add("工業・農業")
                    ListBox1.Items.Add("理容・美容")
                    ListBox1.Items.Add("栄養・調理")
                    ListBox1.Items.Add("教育・社会福祉")
                    ListBox1.Items.Add("商業実務・情報")
                    ListBox1.Items.Add("服装・家政")
                    ListBox1.Items.Add("文化・教養・語学")
                    ListBox1.Items.Add("芸能・その他")
                Case 1
                    ListBox1.Items.Add("看護")
                    ListBox1.Items.Add("医療")
                Case 2
                    ListBox1.Items.Add("公務員")
                    ListBox1.Items.Add("民間就職①")
                    ListBox1.Items.Add("民間就職②")
                    ListBox1.Items.Add("民間就職③")
                    ListBox1.Items.Add("民間就職④")
                    ListBox1.Items.Add("民間就職⑤")
                    ListBox1.Items.Add("")
                    ListBox1.Items.Add("")
                    ListBox1.Items.Add("予備校")
                Case 3
                    ListBox1.Items.Add("留学・その他")
                Case Else
            End Select
            ListBox1.SelectedIndex = 0
        End If
    End Sub
    ''' <summary>
    ''' The first pass extends the file to 1000 records; the second reads each one back and rewrites
    ''' all four slots with a code and empty fields.
    ''' </summary>
    Private Sub SenmonInit()
        Dim cd As String = ""
        For j = 1 To 1000
            FilePut(23, Senmon, j)
        Next j
        For j = 1 To 1000
            FileGet(23, f23, j)
            Senmon = CType(f23, SenmonGakko)
            For i = 0 To 3
                Select Case i
                    Case 0
                        cd = "A"
                    Case 1
                        cd = "B"
                    Case 2
                        cd = "C"
                    Case 3
                        cd = "D"
                End Select
                ' Str adds a leading space that Trim removes, and Right pads to three digits: for
                ' j=7 and i=2 the code is C007.
                cd = cd & Microsoft.VisualBasic.Right("000" & Trim(Str(j)), 3)
                Senmon.Bunrui(i).code = cd
                Senmon.Bunrui(i).Namae = ""
                Senmon.Bunrui(i).KenCode = ""
                Senmon.Bunrui(i).Bikou = ""
            Next i
            FilePut(23, Senmon, j)
        Next j
    End Sub

    Private Sub 新規作成NToolStripButton_Click(sender As Object, e As EventArgs) Handles ToolBarNew.Click
        If MessageBox.Show("専門学校マスターを新規作成します。", "専門学校作成", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            SenmonInit()
        End If
    End Sub
    Private Sub DataDisp()
        Dim StartKoza As Integer
        Dim EndKoza As Integer
        Dim kenCode As Integer
        Dim cnt As Integer = 0
        If DispOK Then
            DispOK = False
            ' For example, block 2 with 50 rows shows records 201–250.
            StartKoza = ListBox1.SelectedIndex * 100 + 1
            EndKoza = StartKoza + ikInt(ComboBox2.Text) - 1
            DataGridView1.Rows.Clear()
            For i = StartKoza To EndKoza
                FileGet(23, f23, i)
                Senmon = CType(f23, SenmonGakko)
                ' Each row is added first, and its cells are then filled by the running counter
                ' cnt, not by the record number.
                DataGridView1.Rows.Add(Str(cnt))
                DataGridView1.Item(0, cnt).Value = Senmon.Bunrui(ComboBox1.SelectedIndex).code
                Tempstr = Senmon.Bunrui(ComboBox1.SelectedIndex).Namae
                DataGridView1.Item(1, cnt).Value = Tempstr

                kenCode = ikInt(Senmon.Bunrui(ComboBox1.SelectedIndex).KenCode)
                ' Out-of-range codes show as 0, so kenname is only indexed from 0 to 47.
                If kenCode <= 0 Or kenCode > 47 Then
                    kenCode = 0
                End If
                DataGridView1.Item(2, cnt).Value = kenCode
                DataGridView1.Item(3, cnt).Value = kenname(kenCode)
                cnt = cnt + 1
            Next i
            DispOK = True
        End If
    End Sub

    Private Sub コピーCToolStripButton_Click(sender As Object, e As EventArgs) Handles ToolBarCopy.Click
        CopySheet(DataGridView1)
    End Sub

    Private Sub PrintDocument1_PrintPage(sender As Object, e As Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ColBold(1) = 1
        ColBold(3) = 1
        RowBoldSet(0)
        SheetPrt(DataGridView1, sender, e)
    End Sub

    Private Sub 印刷PToolStripButton_Click(sender As Object, e As EventArgs) Handles ToolBarPrint.Click
        ' The print title joins the category text and the block text.
        TitleStr = "専門学校マスター" & ComboBox1.Text & ListBox1.Text
        CL(0) = 0
        PrtOption.PrintDocument1 = PrintDocument1
        PrtOption.ShowDialog()
        ' Printing happens only if the options dialog left prtOK set.
        If prtOK Then
            PrintDocument1.Print()
        End If
    End Sub

    Private Sub DataGridView1_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        If DispOK Then
            DispOK = False
            SaveRow = e.RowIndex
            SaveCol = e.ColumnIndex

            Dim KoNumber As Integer
            Dim InpName As String

            Dim kenCode As Integer

            ' The record number comes from characters 2–4 of the code column, so B205 gives record
            ' 205.
            KoNumber = ikInt(Mid(DataGridView1.Item(0, SaveRow).Value, 2, 3))
            InpName = DataGridView1.Item(SaveCol, SaveRow).Value

            FileGet(23, f23, KoNumber)
            Senmon = CType(f23, SenmonGakko)

            Select Case SaveCol
                Case 1
                    Senmon.Bunrui(ComboBox1.SelectedIndex).Namae = InpName
                    FilePut(23, Senmon, KoNumber)
                ' An invalid prefecture code is stored as an empty string and shown with
                ' kenname(0). Unlike the display path, 0 is accepted here.
                Case 2
                    kenCode = ikInt(InpName)
                    If kenCode < 0 Or kenCode > 47 Then
                        kenCode = 0
                        InpName = ""
                    End If
                    Senmon.Bunrui(ComboBox1.SelectedIndex).KenCode = InpName
                    FilePut(23, Senmon, KoNumber)
                    ' Writing back to the grid while DispOK is False keeps this handler from
                    ' running again.
                    DataGridView1.Item(2, SaveRow).Value = InpName
                    DataGridView1.Item(3, SaveRow).Value = kenname(kenCode)
                ' Edits to the code or prefecture-name columns are not saved.
                Case Else
            End Select

            DispOK = True
        End If
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        DataDisp()
    End Sub

    Private Sub ComboBox2_TextChanged(sender As Object, e As EventArgs) Handles ComboBox2.TextChanged
        Dim IntVal As Integer
        IntVal = ikInt(ComboBox2.Text)
        ' Resetting to 50 raises TextChanged again, so the grid reloads from the valid value as
        ' well as from this call.
        If IntVal <= 0 Or IntVal > 100 Then
            ComboBox2.Text = "50"
        End If
        DataDisp()
    End Sub

    Private Sub DataGridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGridView1.KeyDown
        ' Delete clears the selection through the same Cut routine as the menu.
        If e.KeyCode = Keys.Delete Then
            Cut(DataGridView1)
        End If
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
