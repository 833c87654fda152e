''' <summary>
''' Shows one grade's students in a grid with their numeric integrated-study evaluation code and its
''' text, and saves edits back to each student's record. A grade list and class radio buttons choose
''' which students appear, and every change of choice, check file, bulk write or code-list edit
''' rebuilds the grid through DataDisp. LoadOK is shared by DataDisp and the cell-change handler: it
''' is False while the grid is filled or a cell is rewritten, so those changes are not saved again
''' as user edits. Editing column 3 reads the student's record, sets its entry for the current
''' grade, and writes it back.
''' </summary>
Public Class frmsogo
#Region "開始"

    ''' <summary>
    ''' Stays False until Load has set up the grade and class, so the grade-list change fired during
    ''' Load does not fill the grid early.
    ''' </summary>
    Dim LoadOK As Boolean = False
    Dim gaku As Integer = Gakunen
    Private zx As Integer           '列数
    Private zy As Integer           '行数

    Private SelectClass As Integer      '表示クラス（０なら学年）
    Private cck(MaxNinzu) As Integer

    ''' <summary>
    ''' Cell last highlighted by BackPaint, kept so the next move or redisplay can repaint it.
    ''' </summary>
    Private xMove As Integer
    Private yMove As Integer

    ''' <summary>
    ''' Column given focus after each redisplay; it starts at the name column and follows the last
    ''' edited column.
    ''' </summary>
    Dim orgX As Integer = 2         'フォーカス移動元

    Private Sub frmsogo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'オープン
        ToolBarPrint.Image = ikMAIN.ImageList1.Images(0)        '印刷アイコン
        Label1.Text = CStr(Flag) & "人"
        MasterOpen()
        SogoOpen()

        ClassSetings(GroupBox1, 10, 0, ClassMax)        '表示クラス選択ラジオボタン
        For I As Integer = 0 To ClassMax
            AddHandler DispCL(I).CheckedChanged, AddressOf DispCL_CheckedChanged        'クラス選択時の動作を設定
        Next
        FileListCombo(ComboBox4, DataDrv, "*.chk")

        '-----------------------------------------------------------
        GakkiList.SelectedIndex = Gakunen - 1        'ここで全体クリック
        LoadOK = True

        If FixClass > 0 Then
            For I As Integer = 0 To ClassMax                'クラス固定時
                DispCL(I).Enabled = False
            Next
            DispCL(FixClass).Enabled = True
            SelectClass = FixClass
        Else
            For I As Integer = 0 To ClassMax                'クラス未固定時
                DispCL(I).Enabled = True
            Next
            SelectClass = 1         '全体表示しない
        End If

        ' SelectClass already equals this button's Tag, so the CheckedChanged handler does not
        ' redisplay; the grid is filled by the explicit call below.
        DispCL(SelectClass).Checked = True
        DataDisp()

        ToolStripButton1.Enabled = IkAccess
        GakkiList.Enabled = IkAccess

    End Sub

    Private Sub DispCL_CheckedChanged(sender As Object, e As EventArgs)         'クラス選択時のイベント
        Dim RB As RadioButton = New RadioButton
        Dim i As Integer
        ' Each radio button's Tag holds its class number, 0 being the whole grade.
        i = CInt(CType(sender, RadioButton).Tag)
        If i <> SelectClass Then        '選択クラスの変化
            SelectClass = i
            DataDisp()
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Rebuilds the grid for the selected grade and class; students whose CK entry is not positive
    ''' are left out.
    ''' </summary>
    Private Sub DataDisp()

        ' Also stops re-entry while a fill or a saving edit is already in progress.
        If LoadOK = False Then Exit Sub             '（　バックペイント　）
        BackClear(DataGridView1, xMove)
        LoadOK = False
        DataGridView1.Rows.Clear()

        Dim v1 As Integer
        Dim v2 As Integer
        Dim v3 As Integer
        Dim v4 As Integer
        Dim x As Integer
        Dim y As Integer
        Dim recno As Integer
        Dim j As Integer

        ' Records are numbered class*100 plus seat: class 2 covers 201 to 299, and with ClassMax 3
        ' the whole grade covers 101 to 399.
        Select Case SelectClass
            Case 0
                v1 = 101
                v2 = ClassMax * 100 + 99
                TitleStr = "総合的な学習の時間の評価" & " (" & gaku & "年全体)"
            Case > 0
                v1 = SelectClass * 100 + 1
                v2 = (SelectClass + 1) * 100 - 1
                TitleStr = "総合的な学習の時間の評価" & " (" & gaku & "年" & Classname(SelectClass) & "組)"

        End Select

        DataGridView1.Rows.Clear()
        For v3 = v1 To v2
            ' A result of 0 means no student is stored under that class and seat.
            x = RecConv(v3, gaku - 1)
            If x > 0 And CK(x) > 0 Then    '生徒検査
                FileGet(1, f1, x)
                SeitoData = f1

                Select Case SelectClass
                    Case > 0
                        ' In class mode column 1 shows the seat alone, so record number 203 shows
                        ' as 3.
                        DataGridView1.Rows.Add(x, v3 Mod 100, Namae(x))
                    Case 0
                        DataGridView1.Rows.Add(x, trsStrClass(v3), Namae(x))
                End Select

                v4 = SeitoData.sogo(gaku - 1)
                DataGridView1(3, y).Value = v4
                ' Text is shown only for codes 1 to 100; 0 or anything else leaves it blank.
                If v4 > 0 And v4 <= 100 Then
                    DataGridView1(4, y).Value = SogoText(gaku, v4)
                Else
                    DataGridView1(4, y).Value = ""
                End If
                y += 1
            End If
        Next

        If DataGridView1.Rows.Count > 0 Then
            ' Setting CurrentCell fires CurrentCellChanged, after which the highlight is reset to
            ' row 0 in the remembered column.
            DataGridView1.CurrentCell = DataGridView1(orgX, 0)
            yMove = 0
            xMove = orgX
            BackPaint(DataGridView1, xMove, yMove)
            DataGridView1.Focus()
        End If

        LoadOK = True
        Exit Sub

    End Sub

    Private Sub GakkiList_SelectedIndexChanged(sender As Object, e As EventArgs) Handles GakkiList.SelectedIndexChanged
        gaku = GakkiList.SelectedIndex + 1

        Dim x As String
        ' Entry 0 of the grade's text table holds the theme, shown on the button.
        x = SogoText(gaku, 0)
        If x = "" Then
            ToolStripButton1.Text = "未設定"
        Else
            ToolStripButton1.Text = SogoText(gaku, 0)
        End If

        DataDisp()

        Dim i As Integer

        '-------------------------------------------------
        '評価文設定
        ComboBox1.Items.Clear()
        ComboBox1.Items.Add("")
        ' Entries are added up to the first empty text, so each list index equals its evaluation
        ' code: Str(5) is " 5", and the right three characters give "  5.text".
        For i = 1 To 100
            If SogoText(gaku, i) = "" Then Exit For
            ComboBox1.Items.Add(Strings.Right("   " & Str(i), 3) & "." & SogoText(gaku, i))
        Next

    End Sub

    Private Sub DataGridView1_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        If LoadOK = False Then Exit Sub
        LoadOK = False

        Dim x As Integer
        Dim y As Integer

        ' Only column 3 is saved; edits in other columns just update orgX.
        x = e.ColumnIndex

        y = e.RowIndex
        If y < 0 Then Exit Sub
        Dim kid As Integer
        kid = ikInt(DataGridView1(0, y).Value)
        orgX = x

        If x = 3 Then
            Dim v As Short
            ' Text that is not a Short becomes 0.
            If Short.TryParse(DataGridView1(x, y).Value, v) = False Then v = 0

            FileGet(1, f1, kid)
            SeitoData = f1

            ' Codes outside 1 to 100 clear both cells and are stored as 0, so typing 150 stores 0.
            If v > 0 And v <= 100 Then
                DataGridView1(4, y).Value = SogoText(gaku, v)
            Else
                DataGridView1(3, y).Value = ""
                DataGridView1(4, y).Value = ""
                v = 0
            End If
            SeitoData.sogo(gaku - 1) = v
            FilePut(1, f1, kid)
        End If

        LoadOK = True


    End Sub

#Region "印刷"

    Private Sub 印刷PToolStripButton_Click(sender As Object, e As EventArgs) Handles ToolBarPrint.Click

        ' CL flags which classes to print; PrtOption is given this form's PrintDocument and may
        ' change the flags before prtOK is checked.
        ReDim CL(ClassMax)
        PageCount = 0

        CL(0) = 0                   '全体
        If SelectClass > 0 Then
            CL(0) = 1
            CL(SelectClass) = 1

        End If

        '------------------------------------------------
        Dim C As Integer = SelectClass
        PrtOption.PrintDocument1 = PrintDocument1       'プリント設定
        PrtOption.ShowDialog()

        '-------------------------------------------------
        '印刷
        If prtOK = True Then

            Select Case C
                Case 0
                    PrintDocument1.Print()
                Case > 0
                    ' Each flagged class is displayed and printed in turn, so afterwards the grid
                    ' and SelectClass show the last printed class.
                    For I = 1 To ClassMax
                        If CL(I) = 1 Then
                            SelectClass = I
                            DataDisp()
                            PrintDocument1.Print()
                        End If
                    Next

            End Select

        End If
    End Sub


    Private Sub PrintDocument1_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        ' Columns 1 and 3 and row 0 are printed bold, and SheetPrt then draws the grid.
        ColBold(1) = 1
        ColBold(3) = 1
        RowBoldSet(0)

        SheetPrt(DataGridView1, sender, e)

    End Sub
#End Region


#Region "切り貼り"

    Private Sub コピーToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles コピーToolStripMenuItem.Click
        CopyGrid(DataGridView1)
    End Sub

    Private Sub 切り取りToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 切り取りToolStripMenuItem.Click
        Cut(DataGridView1)
    End Sub

    Private Sub 貼り付けToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 貼り付けToolStripMenuItem.Click
        Paste(DataGridView1)
    End Sub

#End Region


    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        ' Flag 3 sets the mode for the Code dialog, where the evaluation texts are edited; the
        ' theme and grid are reloaded from the edited table afterwards.
        Flag = 3
        Code.Opacity = 100
        Code.ShowDialog()
        ToolStripButton1.Text = SogoText(gaku, 0)     'テーマ表示

        DataDisp()          '評価文再読み込み

    End Sub

    '出欠データ変更
    Private Sub ComboBox4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox4.SelectedIndexChanged

        ' The chosen check file changes CK, which decides who DataDisp lists, so the count label
        ' and grid are refreshed.
        CkFileOpen(DataDrv & ComboBox4.Text)
        Label1.Text = CStr(Flag) & "人"

        DataDisp()

    End Sub

    '一括登録
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If MessageBox.Show(
                "表示されている生徒全員に、評価" & vbCrLf &
                "「" & ComboBox1.Text & "」" & vbCrLf &
                "を書き込みます", "一括書き込み",
          MessageBoxButtons.YesNo) = DialogResult.No Then Exit Sub

        ' The list index is stored as the code, since index 0 is blank and entry n is code n; the
        ' button is enabled only for index above 0.
        Dim v As Integer = ComboBox1.SelectedIndex
        Dim i As Integer
        Dim kid As Integer
        ' Only the rows now in the grid are written, each through its own record read and write,
        ' and the grid is then rebuilt to show the new text.
        For i = 1 To DataGridView1.Rows.Count
            kid = ikInt(DataGridView1(0, i - 1).Value)
            FileGet(1, f1, kid)
            SeitoData = f1
            SeitoData.sogo(gaku - 1) = v
            FilePut(1, f1, kid)
        Next
        DataDisp()
    End Sub

    Private Sub DataGridView1_CurrentCellChanged(sender As Object, e As EventArgs) Handles DataGridView1.CurrentCellChanged

        If DataGridView1.CurrentCell Is Nothing Then Exit Sub
        ' Restores the previous cell's highlight before the new position is recorded.
        BackPaint(DataGridView1, xMove, yMove)
        xMove = DataGridView1.CurrentCell.ColumnIndex
        yMove = DataGridView1.CurrentCell.RowIndex

    End Sub

    Private Sub DataGridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGridView1.KeyDown
        ' Delete clears the selected cells the same way the Cut menu does.
        If e.KeyCode = Keys.Delete Then Cut(DataGridView1)
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        Button1.Enabled = ComboBox1.SelectedIndex > 0


    End Sub

    Private Sub GakkiList_Click(sender As Object, e As EventArgs) Handles GakkiList.Click

    End Sub
End Class
