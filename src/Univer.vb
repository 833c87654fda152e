''' <summary>
''' Shows one university's departments and lists the students who chose that university. Department
''' records come from random-access file 21, and the aggregate entry data comes from file 22 at the
''' same record number. A four-character code in TextBox1 drives Udisp, either on Enter or as soon
''' as exactly four characters are typed. Pressing Enter in TextBox2 searches the name index and
''' writes the found code into TextBox1, which then shows that university. Choosing an entry in
''' ComboBox1 runs FindIT, which scans every student record for choices of the displayed code. Copy
''' and print act on the grid of the selected tab.
''' </summary>
Public Class Univer
    ''' <summary>
    ''' Stays False until the end of Univer_Load. Udisp checks it, so text events fired before
    ''' loading has finished display nothing.
    ''' </summary>
    Dim LoadOK As Boolean = False

    ''' <summary>
    ''' The start record is the Urec left by UdataSerch for the code in Ucode. Fields are read into
    ''' UnvData and NyData before UdispData, which formats from those shared records.
    ''' </summary>
    Private Sub Udisp(ByVal c As String)
        If LoadOK Then
            ' Empty or non-numeric text, or a code whose Val is zero, shows nothing.
            If IsNumeric(c) AndAlso Val(c) <> 0 Then
                Ucode = CInt(c)
                UdataSerch()
                ' When no record is found, this falls back to record 1 and code 1005, and the scan
                ' below compares against that code.
                If Urec <= 0 Then Urec = 1 : Ucode = 1005
                FileGet(21, f21, Urec)                              '大学開催学科の読込み
                UnvData = f21                                       '大学開催学科のRECに移す
                TextBox2.Text = TextUp(UnvData.Uname)               '大学名の表示
                Label1.Text = kenname(ikInt(UnvData.KenCode))       '都道府県のセット
                ' r is the 1-based row number; the grid row it fills is r - 1.
                Dim r As Integer = 1, i As Integer
                DataGridView1.Rows.Clear()
                ' Records of one university must be contiguous in file 21. The scan stops at the
                ' first record with another Ucode, after 1001 records, or at the end of the file.
                For i = Urec To Math.Min(Urec + 1000, LOF(21) \ Len(UnvData))
                    FileGet(21, f21, i)                             '大学開催学科の読込み
                    UnvData = f21                                   '大学開催学科のRECに移す
                    If UnvData.Ucode <> Ucode Then Exit For         '検索の最後
                    ' File 22 is read at the same record number i, so files 21 and 22 must stay
                    ' record-parallel.
                    FileGet(22, f22, i)                             '入試集計データの取り出し
                    NyData = f22                                    '入試集計データの取り込み
                    With DataGridView1
                        ' Column 0 gets the row number through Str, which puts a leading space
                        ' before positive numbers.
                        .Rows.Add(Str(r))
                        ' UdispData fills row r - 1 and needs both UnvData and NyData loaded from
                        ' record i first.
                        UdispData(r - 1)
                    End With
                    r += 1
                Next
                ' r has been advanced once per row, so r - 1 is the row count; three matching
                ' records leave r at 4 and show 3.
                ToolStripLabel1.Text = "学科数＝" & (r - 1).ToString
                DataGridView2.Rows.Clear()                          '生徒の一覧表示のクリア
                ' Setting -1 fires SelectedIndexChanged, but FindIT ignores negative indexes. The
                ' student list therefore stays empty until a type is chosen again.
                ComboBox1.SelectedIndex = -1
            End If
        End If
    End Sub
    Private Sub Univer_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Dispose()
    End Sub

    ''' <summary>
    ''' Either failure closes the form: data that fails to open, or an index with no entries.
    ''' </summary>
    Private Sub Univer_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ToolBarPrint.Image = ikMAIN.ImageList1.Images(0)
        ToolBarCopy.Image = ikMAIN.ImageList1.Images(2)
        UnvOpen()                                               '大学の学科データのオープン()
        If UnvOpenFlag = False Then
            Close()
            Exit Sub
        End If
        UindexGet()                                             '大学名の取り出し
        If UdataCount = 0 Then
            Close()
        Else
            With DataGridView1
                ' Freezing faculty and department keeps them visible while the wide grid scrolls
                ' sideways.
                .Columns(1).Frozen = True   'Gcode + 学部名
                .Columns(2).Frozen = True   'Kcode + 学科名
            End With
            Udisp(TextBox1.Text)
        End If
        LoadOK = True
    End Sub

    ''' <summary>
    ''' yy is the grid row index. Each code field is written in front of its name, so CodeCopy can
    ''' later cut the codes off the left.
    ''' </summary>
    Private Sub UdispData(ByVal yy As Integer)
        Dim ms As String = ""
        With DataGridView1
            .Item(1, yy).Value = UnvData.Gcode & UnvData.Gname      '学部名の表示
            .Item(2, yy).Value = UnvData.Kcode & UnvData.Kname      '学科名の表示
            .Item(3, yy).Value = UnvData.Daycode & UnvData.ExName   '日程の表示
            .Item(4, yy).Value = UnvData.ExtypeCode & UnvData.Housiki   '入試方式
            .Item(5, yy).Value = UnvData.Ktypecode & UnvData.KeitouName   '大学系統
            .Item(7, yy).Value = UnvData.Teiin                      '定員の表示
            ' Hantei holds four 3-character thresholds back to back. For example, "050055060065"
            ' shows 050, 055, 060 and 065 in columns 8 to 11.
            .Item(8, yy).Value = Mid(UnvData.Hantei, 1, 3)          'Aランク min
            .Item(9, yy).Value = Mid(UnvData.Hantei, 4, 3)          'Bランク min
            .Item(10, yy).Value = Mid(UnvData.Hantei, 7, 3)         'Cランク min
            .Item(11, yy).Value = Mid(UnvData.Hantei, 10, 3)        'Dランク min
            '科目受付の表示
            For i = 1 To 5
                .Item(i + 11, yy).Value = ""

                ms = Mid(NyData.ky2Flag, i, 1)
                Select Case ms
                    Case "1"                                'DM受付あり(2次試験)
                        .Item(i + 11, yy).Value = "●"
                    Case "2"                                'DM試験なし(書類判定）
                        .Item(i + 11, yy).Value = "○"
                    Case Else                               '試験科目なし
                End Select
                .Item(i + 11, yy).Value = CType(.Item(i + 11, yy).Value, String)
            Next
            ' Elements 0 to 2 of exdate go to columns 17 to 19.
            .Item(17, yy).Value = UnvData.exdate(0) '出願締切
            .Item(18, yy).Value = UnvData.exdate(1) '選考日
            .Item(19, yy).Value = UnvData.exdate(2) '発表日
        End With
    End Sub

    ''' <summary>
    ''' Reads the name index as (name, record) pairs in file order. The first name containing U as a
    ''' substring wins, and its record is left in Urec. If nothing matches, Urec ends at 0. An empty
    ''' U matches the first entry, because InStr returns 1 for an empty search string.
    ''' </summary>
    Private Sub UnameSerch(ByVal U As String)         '大学名の検索
        Dim ff As Integer = FreeFile()
        Dim UnvName As String = ""
        FileOpen(ff, UnvDrv & "大学名.NDX", OpenMode.Input, OpenAccess.Read)
        Do Until EOF(ff)
            Input(ff, UnvName)                          '大学名の読込み
            Input(ff, Urec)                             '大学名
            If InStr(UnvName, U) > 0 Then
                FileClose(ff)
                Exit Sub
            End If
        Loop
        Urec = 0
        FileClose(ff)
    End Sub

    Private Sub TextBox2_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox2.KeyDown
        If e.KeyCode = Keys.Enter Then
            UnameSerch(TextUp(TextBox2.Text))
            ' On a match, the record's Ucode is put into TextBox1. The display only follows
            ' through TextBox1_TextChanged when that code is exactly four characters long; a
            ' failed search leaves everything unchanged.
            If Urec > 0 Then
                FileGet(21, f21, Urec)                              '大学開催学科の読込み
                UnvData = f21                                       '大学開催学科のRECに移す
                TextBox1.Text = UnvData.Ucode
            End If
        End If
    End Sub

    Private Sub コピーCToolStripButton_Click(sender As Object, e As EventArgs) Handles ToolBarCopy.Click
        ' The title combines the university name with the tab caption. Tabs other than 0 and 1
        ' copy nothing.
        TitleStr = TextBox2.Text & "(" & TabControl1.SelectedTab.Text & ")"
        Select Case TabControl1.SelectedIndex
            Case 0
                CopySheet(DataGridView1)
            Case 1
                CopySheet(DataGridView2)
        End Select
    End Sub

    Private Sub 印刷PToolStripButton_Click(sender As Object, e As EventArgs) Handles ToolBarPrint.Click
        CL(0) = 0
        TitleStr = TextBox2.Text & "(" & TabControl1.SelectedTab.Text & ")"
        PrtOption.PrintDocument1 = PrintDocument1
        PrtOption.ShowDialog()
        ' The page is printed only if the options dialog set prtOK.
        If prtOK Then PrintDocument1.Print()
    End Sub

    ''' <summary>
    ''' The grid printed follows the selected tab, the same way the copy button chooses it.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(sender As Object, e As Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Select Case TabControl1.SelectedIndex                           'タブを判定
            Case 0
                SheetPrt(DataGridView1, sender, e)
            Case 1
                SheetPrt(DataGridView2, sender, e)
        End Select
        ColBold(1) = 1
        ColBold(3) = 1
        RowBoldSet(0)
    End Sub

    ''' <summary>
    ''' Builds one tab-separated line: the university code, then the leading 2, 2, 1 and 1
    ''' characters of the faculty, department, schedule and method cells. These are the code
    ''' prefixes UdispData wrote in front of each name.
    ''' </summary>
    Private Sub CodeCopy()
        If DataGridView1.CurrentCell Is Nothing Then Exit Sub
        Dim i As Integer = DataGridView1.CurrentCell.RowIndex                   '行の取出し
        Dim ms As String = TextBox1.Text                                    'コード
        ms &= vbTab & Strings.Left(DataGridView1.Item(1, i).Value, 2)       '学部
        ms &= vbTab & Strings.Left(DataGridView1.Item(2, i).Value, 2)       '学科
        ms &= vbTab & Strings.Left(DataGridView1.Item(3, i).Value, 1)       '日程
        ms &= vbTab & Strings.Left(DataGridView1.Item(4, i).Value, 1)       '方式
        ' A busy clipboard raises ExternalException; it is swallowed, so the copy silently does
        ' nothing.
        Try
            Clipboard.SetDataObject(ms)                                     'クリップボードにコピー
        Catch ex As System.Runtime.InteropServices.ExternalException
        End Try
    End Sub

    Private Sub コードをコピーToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles コードをコピーToolStripMenuItem.Click
        CodeCopy()
    End Sub

    Private Sub TextBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox1.KeyDown
        If e.KeyCode = Keys.Enter Then
            Udisp(TextBox1.Text)                                            '大学の表示
        End If
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        FindIT()                                                        '生徒の検索
    End Sub

    ''' <summary>
    ''' Visits every class from 1 to ClassMax and every number from 1 to 100. Each student's 30
    ''' choice slots are checked against the displayed university code and the type chosen in
    ''' ComboBox1. nn counts the rows added across all students.
    ''' </summary>
    Private Sub FindIT()                                                '生徒の検索
        Dim ss As String
        Dim nn As Integer
        Dim nen As Integer, i As Integer, RR As Integer, rrr As Integer

        If ComboBox1.SelectedIndex >= 0 Then
            DataGridView2.Rows.Clear()              '表示クリア
            Bar1.Visible = True

            nn = 0
            For c = 1 To ClassMax   '余分に読み込み（Dの不在が無いため)
                nen = 1
                Do Until nen > 100 '平均を読み込む
                    ' For example, class 3 and number 7 give RR = 307. RecConv maps that, together
                    ' with the grade, to a record number, and a result of 0 or less means no
                    ' student there.
                    RR = c * 100 + nen                                         'RR=クラス
                    rrr = RecConv(RR, Gakunen - 1)                             '学年号をRRR=レコード番号
                    ' Progress is per class; class 2 of 8 shows 25.
                    Bar1.Value = CInt((c / ClassMax) * 100)
                    If rrr > 0 Then
                        ' Files 3, 2 and 24 are read at the same record rrr, so they must stay
                        ' record-parallel.
                        FileGet(3, f3, rrr)                                     '成績のとり込み
                        SeisekiData = f3
                        FileGet(2, f2, rrr)                                     '個人データのとり込み
                        ChousaData = f2
                        FileGet(24, f24, rrr)                                   '個人データのとり込み
                        PerSonEx = f24
                        For i = 0 To 29
                            UgkCode = PerSonEx.ExCode(i)
                            ' Index 0 means every type. Otherwise character 11 of the slot code
                            ' must equal the list index; a slot that does not match is skipped.
                            If ComboBox1.SelectedIndex > 0 And ComboBox1.SelectedIndex <> ikInt(Mid(UgkCode, 11, 1)) Then Continue For
                            ' The first four characters of a slot code are the university code,
                            ' compared as text with TextBox1.
                            ss = Strings.Left(UgkCode, 4)
                            If ss = TextBox1.Text Then
                                DataGridView2.Rows.Add(CStr(nn + 1))            'タイトル
                                UcodeToUname(UgkCode)                           '大学名の読み出し、
                                ' Takes 11 characters starting at position 8 of the Uname set by
                                ' UcodeToUname.
                                DataGridView2.Item(2, nn).Value = Mid(Uname, 8, 11)     '学部・学科
                                DataGridView2.Item(3, nn).Value = Unittei                      '日程
                                DataGridView2.Item(4, nn).Value = UHousiki

                                DataGridView2.Item(6, nn).Value = trsStrClass(Bangou(rrr))                      '組・番号
                                DataGridView2.Item(7, nn).Value = Namae(rrr)                                    '氏名
                                DataGridView2.Item(8, nn).Value = keitaiStr(UgkCode)                            '形態
                                DataGridView2.Item(9, nn).Value = kekkaStr(UgkCode)                             '合否
                                DataGridView2.Item(10, nn).Value = HanteiStr(UgkCode, rrr)                                  '判定
                                DataGridView2.Item(11, nn).Value = HyouteiStr(ChousaData.kav(0))                                  '評定
                                DataGridView2.Item(12, nn).Value = moshi3AVE(UnvData.BunRi, rrr)          'モシ3累計 文または理科

                                ' Values of zero or below are shown as blank cells instead of "0".
                                For jj = 1 To 5 'Formatでゼロの時空白にする！！
                                    If TsData(jj, 8) > 0 Then
                                        DataGridView2.Item(12 + jj, nn).Value = Format(TsData(jj, 8), "0")       '平均
                                    Else
                                        DataGridView2.Item(12 + jj, nn).Value = ""       '平均
                                    End If
                                Next
                                nn += 1
                            End If
                        Next
                    End If
                    nen += 1
                Loop
            Next
            Bar1.Visible = False
        End If
    End Sub

    Private Sub DataGridView2_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView2.CellDoubleClick
        Dim r As Integer = e.RowIndex                               '行数の取り出し
        If r < 0 Then Exit Sub
        Dim rec As Integer
        ' trsClassOrg turns the class-and-number text back into a number such as 307. Its class
        ' gives the list index 307 \ 100 - 1 = 2, and its remainder gives number 7.
        rec = trsClassOrg(DataGridView2.Item(6, r).Value)           'クラスconver
        ExDisp.Show()
        ExDisp.ComboBox1.SelectedIndex = rec \ 100 - 1
        ExDisp.BanTxt.Text = CType(rec Mod 100, String)
    End Sub

    ''' <summary>
    ''' Exactly four characters display the university at once. Longer text is cleared, which fires
    ''' this handler again with length 0 and does nothing.
    ''' </summary>
    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        Select Case Len(TextBox1.Text)
            Case 4
                Udisp(TextBox1.Text)                                    '大学の表示
            Case Is > 4
                TextBox1.Text = ""
        End Select
    End Sub

    Private Sub DataGridView1_Sorted(sender As Object, e As EventArgs) Handles DataGridView1.Sorted
    End Sub

    Private Sub DataGridView2_Sorted(sender As Object, e As EventArgs) Handles DataGridView2.Sorted
        ' Called after a sort, so column 0 is passed to NoDisp once the rows have been reordered.
        NoDisp(DataGridView2, 0)                                'NO修正
    End Sub
End Class
