''' <summary>
''' Edits course records kept in a random-access file, 20 records per subject area, and copies each
''' edited value into the shared arrays that the grid is built from. On load the form opens the
''' file, fills the combo with area names and picks an area, which rebuilds the grid's 20 rows from
''' those arrays. Each cell edit or checker-file pick goes through DataSave, which reads one record,
''' changes the field chosen by the column, updates the matching array and writes the record back.
''' LoadOK keeps DataSave from running during load and while DataSave itself writes into grid cells.
''' The file stays open until the form closes.
''' </summary>
Public Class Kcode

    Private Kc As Integer       '教科コード
    Private zx, zy As Integer
    Private SaveData As String
    Private LoadOK As Boolean = False
    Private fileID As Integer
    Private filename As String = DataDrv & "科目名"
    Private k As KamokuData = New KamokuData
    ''' <summary>
    ''' A boxed ValueType copy of k that FileGet fills; DataSave unboxes it back into k after each
    ''' read.
    ''' </summary>
    Dim k1 As ValueType = CType(k, ValueType)
    Private xMove, yMove As Integer

    Private Sub Kcode_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Closes the record file that stayed open for the life of the form.
        FileClose(fileID)
        Me.Dispose()
    End Sub
    Private Sub Kcode_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim i As Integer

        ToolBarPrint.Image = ikMAIN.ImageList1.Images(0)
        ToolBarCopy.Image = ikMAIN.ImageList1.Images(2)

        'kamoku.dat を読み込む
        LoadOK = False
        KamokuDataOpen()

        fileID = FreeFile()
        ' The record length is Len(k), so record number n is the nth KamokuData record, counting
        ' from 1.
        FileOpen(fileID, filename, OpenMode.Random, OpenAccess.ReadWrite,
                 OpenShare.Shared, Len(k))

        '教科コンボボックスの処理
        For i = 1 To Ky_SU
            ToolComboBox1.Items.Add(KyoukaName(i))
        Next
        Kc = kyc
        ' A kyc of zero or less falls back to the first area, so SelectedIndex is never set below
        ' 0.
        If kyc <= 0 Then Kc = 1    '例外処理

        ' Setting the index builds the grid while LoadOK is still False, so no save runs during
        ' the first fill.
        ToolComboBox1.SelectedIndex = Kc - 1
        ToolComboBox1.Enabled = IkAccess
        LoadOK = True   'データの書き込みは可
    End Sub
    Private Sub PrintDocument1_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) _
        Handles PrintDocument1.PrintPage

        RowBoldSet(0)       ' 科目名タイトルを太字にする
        ColBold(1) = 1
        ColBold(2) = 1      '科目名と表示名を太字にする

        SheetPrt(Grid1, sender, e)
    End Sub
    '
    '   データの書き込み処理
    '
    Private Sub Grid1_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) _
        Handles Grid1.CellValueChanged
        If LoadOK = False Then Return
        zx = e.ColumnIndex
        zy = e.RowIndex
        SaveData = Grid1(zx, zy).Value
        DataSave()
    End Sub
    Private Sub DataSave()
        ' DataSave writes back into Grid1 cells, and clearing LoadOK stops those writes from
        ' re-entering through CellValueChanged.
        LoadOK = False
        ' Maps area and row to a record number. For example, Kc = 2 and zy = 3 give 20 + 3 + 1 =
        ' 24, and row 0 of area 1 gives record 1.
        Dim i As Integer = (Kc - 1) * 20 + zy + 1
        FileGet(fileID, k1, i)
        k = CType(k1, KamokuData)

        Select Case zx
            Case 1  '科目名
                k.name = SaveData
                Kname(i) = TextUp(k.name)   '大文字に変換

                ' Removing a course name also clears its checker file in the grid, the record and
                ' CKF. Otherwise column 4 shows the stored CKF value.
                If Kname(i) = "" Then   '科目名無しの場合は、チェッカーファイル名も消去
                    Grid1(4, zy).Value = ""
                    k.ckf = ""
                    CKF(i) = ""
                Else
                    Grid1(4, zy).Value = CKF(i)     'デフォルトチェッカーファイル名を設定
                End If
            Case 2  '表示科目名
                k.PrtName = SaveData
                KprtName(i) = TextUp(k.PrtName)
            Case 3  '単位
                ' Wide digits are narrowed before conversion, and the parsed number is written
                ' back so the cell shows it.
                k.tani = ikInt(StrConv(SaveData, VbStrConv.Narrow))
                Grid1(zx, zy).Value = k.tani
                Tani(i) = k.tani
            Case 4  'チェッカーファイル名
                If SaveData = "" Then
                    k.ckf = ""
                    Grid1(zx, zy).Value = ""
                    CKF(i) = ""
                Else
                    k.ckf = SaveData
                    Grid1(zx, zy).Value = k.ckf
                    CKF(i) = TextUp(k.ckf)
                End If
            Case 5  '必修
                k.ck = ikShort(SaveData)
                kDispOK(i) = k.ck
            Case 6  '５段階評定をつけない
                k.h = SaveData
                HdispOK(i) = SaveData
        End Select
        ' The whole record is written back. For a column outside 1–6 it goes back unchanged.
        FilePut(fileID, k, i)
        LoadOK = True
    End Sub
    '
    '   マウスによる移動の表示＆クリック処理
    '
    Private Sub Grid1_CurrentCellChanged(sender As Object, e As EventArgs) _
        Handles Grid1.CurrentCellChanged
        '   マウスによる画面の背景色処理
        If Grid1.CurrentCell Is Nothing Then Return
        ' Passes the previous cell position before storing the new one.
        BackPaint(Grid1, xMove, yMove)
        xMove = Grid1.CurrentCell.ColumnIndex
        yMove = Grid1.CurrentCell.RowIndex
    End Sub
    Private Sub Grid1_DoubleClick(sender As Object, e As EventArgs) _
        Handles Grid1.DoubleClick
        '
        '   クリックされたアドレスを求める
        '
        zx = Grid1.CurrentCell.ColumnIndex
        zy = Grid1.CurrentCell.RowIndex

        ' Only column 4 reacts. If IkFilename is empty after the dialog closes, nothing is saved.
        ' Otherwise the name plus .CHK is saved through DataSave, using the zx and zy set here.
        Select Case zx
            Case 4  ' チェックカーファイル名の呼び出し
                DataDrv = SeisekiDrv
                FileExt = "chk"
                fileIO.TextBox1.Text = ""
                fileIO.TextBox1.ReadOnly = True
                fileIO.Button1.Text = "開く"
                fileIO.Text = "処理チェッカーファイルを開く"
                fileIO.ShowDialog()
                If IkFilename = "" Then
                    Exit Sub
                End If
                SaveData = IkFilename & ".CHK"
                DataSave()
        End Select
    End Sub
    '
    '   切り取り・コピー・貼り付け処理（ContextMenuStrip)
    '
    Private Sub コピーToolStripMenuItem_Click(sender As Object, e As EventArgs) _
        Handles コピーToolStripMenuItem.Click
        CopyGrid(Grid1)
    End Sub
    Private Sub 切り取りToolStripMenuItem_Click(sender As Object, e As EventArgs) _
        Handles 切り取りToolStripMenuItem.Click
        Cut2(Grid1)
    End Sub
    Private Sub 貼り付けToolStripMenuItem_Click(sender As Object, e As EventArgs) _
        Handles 貼り付けToolStripMenuItem.Click
        Paste2(Grid1)
    End Sub
    '
    '          印刷処理
    '
    Private Sub 印刷PToolStripButton_Click(sender As Object, e As EventArgs) _
        Handles ToolBarPrint.Click
        '
        '   印刷オプション画面で、印刷プレビュー、印刷・キャンセルを選択する
        '           タイトル、日付、ページ数設定
        '
        PageCount = 0   '頁数カウンタークリア
        TitleStr = "成績処理科目名一覧表(" & ToolComboBox1.Text & ")"
        CL(0) = 0       '左端は０

        PrtOption.PrintDocument1 = Me.PrintDocument1
        PrtOption.ShowDialog()           '印刷オプション設定
        ' Prints only when prtOK is true after the options dialog closes.
        If prtOK Then PrintDocument1.Print()   'プリンタに出力
    End Sub
    '
    '       コピーＣボタンのクリック
    '
    Private Sub コピーCToolStripButton_Click(sender As Object, e As EventArgs) _
        Handles ToolBarCopy.Click
        '
        '   クリップボードへのコピー
        '
        TitleStr = "(" & ToolComboBox1.Text & ")科目名一覧"
        CopySheet(Grid1)
    End Sub
    '
    '       教科名コンボボックス操作（画面の書き替え）
    '
    Private Sub ToolComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles ToolComboBox1.SelectedIndexChanged

        Dim row As DataGridViewRow
        ' Here k is a record number and hides the KamokuData field of the same name.
        Dim k As Integer

        Kc = ToolComboBox1.SelectedIndex + 1

        ' Clears the highlight before the rows are removed.
        BackClear(Grid1, xMove)  '選択解除
        Grid1.Rows.Clear()

        For j As Integer = 1 To 20
            ' Uses the same mapping as DataSave. For example, Kc = 1 and j = 1 give record 1.
            k = 20 * (Kc - 1) + j
            row = New DataGridViewRow
            row.CreateCells(Grid1)
            With row
                .Cells(0).Value = KyoukaName(Kc)    '教科名
                .Cells(1).Value = Kname(k)          '科目名
                .Cells(2).Value = KprtName(k)       '印刷科目名
                For n As Integer = 3 To 6
                    .Cells(n).Value = ""            'ブランクに初期化
                Next
                ' Zero units, a zero required flag and any HdispOK other than "1" are left blank.
                If Tani(k) > 0 Then .Cells(3).Value = Tani(k)
                If Kname(k) = "" Then
                    .Cells(4).Value = ""
                Else
                    .Cells(4).Value = CKF(k)        'ブランクでない時は、データ有り
                End If
                If kDispOK(k) > 0 Then .Cells(5).Value = kDispOK(k)
                If HdispOK(k) = "1" Then .Cells(6).Value = HdispOK(k)
            End With
            Grid1.Rows.Add(row)
        Next
        ' Resets the selection to row 0, column 1 and stores it in xMove and yMove, so the next
        ' CurrentCellChanged repaints the right cell.
        Grid1.CurrentCell = Grid1(1, 0)
        yMove = 0
        xMove = 1
        BackPaint(Grid1, xMove, yMove)   ' A1 のバックカラーを変更
        Grid1.Columns(6).HeaderText = "５段階評定を" & vbCrLf & "付けない"
    End Sub
    Private Sub ToolComboBox1_Click(sender As Object, e As EventArgs) _
        Handles ToolComboBox1.Click
    End Sub
End Class
