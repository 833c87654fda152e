''' <summary>
''' 名簿・集計表 / 生徒一覧・集計・名簿 over the three cohorts of pDrive(1..3). ComboBox1: 0 生徒一覧
''' (DataGridView1 counts per class), 1 学級役員, 2 部活動, 3 中学校 (DataGridView1 counts per code of
''' the code table, a click lists the code's students in DataGridView2). Grade G's NAME and
''' ﾁﾖｳｻｼﾖ are open as files 27 + 3G + 1 and 27 + 3G + 2 while the form is open: AddSeito (部員の追加)
''' writes the club into the latter.
''' </summary>
Public Class meibo
    ''' <summary>
    ''' One student of one grade. Bu holds the three club slots of that grade's year, and Hr holds
    ''' its three homeroom-officer slots.
    ''' </summary>
    Structure Mem
        Dim G, No, Sex, Chu As Integer
        Dim Name As String
        Dim Bu(), Hr() As Integer
    End Structure
    ''' <summary>
    ''' Filled by DataRead; Disp and DataGridView1_CellClick build every grid from it.
    ''' </summary>
    Dim M As New List(Of Mem)
    ''' <summary>
    ''' Indexed by grade 1 to 3. It records which grades had their files opened, so FormClosed
    ''' closes only those.
    ''' </summary>
    Dim Opened(3) As Boolean
    ''' <summary>
    ''' Chosen by Button2_Click before printing and read by PrintPage.
    ''' </summary>
    Dim PrtGrid As DataGridView

    Private Sub meibo_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        For G As Integer = 1 To 3
            ' The file numbers are 31 and 32 for grade 1, 34 and 35 for grade 2, and 37 and 38 for
            ' grade 3.
            If Opened(G) Then FileClose(27 + 3 * G + 1, 27 + 3 * G + 2)
        Next
        Me.Dispose()
    End Sub

    Private Sub meibo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        For G As Integer = 1 To 3
            ' AndAlso skips the existence check when the grade has no drive.
            Opened(G) = pDrive(G) <> "" AndAlso System.IO.File.Exists(pDrive(G) & "NAME")
            If Opened(G) Then
                ' Record lengths match the structures, so FileGet at a record number reads one
                ' whole student.
                FileOpen(27 + 3 * G + 1, pDrive(G) & "NAME", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(SeitoData))
                FileOpen(27 + 3 * G + 2, pDrive(G) & "ﾁﾖｳｻｼﾖ", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(ChousaData))
            End If
        Next
        ' DataRead reads only the grades opened above, so it must come after the loop.
        DataRead()
        If M.Count = 0 Then MessageBox.Show("各学年（回生）の管理ファイルが見つかりません", "名簿・集計表")
        ' Changing the index raises SelectedIndexChanged, which runs Disp for the first display.
        ComboBox2.SelectedIndex = 0
    End Sub

    Private Sub DataRead()
        Dim rec As Integer
        ' Cleared so a reread after 部員の追加 does not duplicate students.
        M.Clear()
        For G As Integer = 1 To 3
            If Opened(G) Then
                ' Numbers are class × 100 + seat. pRec returns 0 or less for a number with no
                ' record.
                For no As Integer = 101 To 1099
                    rec = pRec(no, G - 1)
                    If rec > 0 Then
                        ' Both files are read at the same record number, so their records must
                        ' stay aligned.
                        FileGet(27 + 3 * G + 1, f1, rec) : FileGet(27 + 3 * G + 2, f2, rec)
                        SeitoData = f1 : ChousaData = f2
                        ' The year index selects this grade's slots. For grade 2, y = 1, so Bu
                        ' uses index 1 and Hr uses HomeRoom(3) to HomeRoom(5).
                        Dim y As Integer = G - 1
                        ' 空いた番号（性別のない記録）は数えない
                        If SeitoData.sex > 0 Then M.Add(New Mem With {.G = G, .No = no, .Sex = SeitoData.sex, .Chu = SeitoData.ChugakuCode,
                              .Name = TextUp(SeitoData.Seito),
                              .Bu = {ChousaData.Bukatudou(y), ChousaData.Bukatudou2(y), ChousaData.Bukatudou3(y)},
                              .Hr = {ChousaData.HomeRoom(y * 3), ChousaData.HomeRoom(y * 3 + 1), ChousaData.HomeRoom(y * 3 + 2)}})
                    End If
                Next
            End If
        Next
    End Sub

    ''' <summary>Codes of the student in table t (1 学級役員, 2 部活動, 3 中学校).</summary>
    Private Function Codes(ByVal s As Mem, ByVal t As Integer) As Integer()
        ' Table 3, or any other value, falls through to the single middle-school code.
        Select Case t
            Case 1 : Return s.Hr
            Case 2 : Return s.Bu
        End Select
        Return {s.Chu}
    End Function

    ''' <summary>
    ''' Joins the code names of the student's slots with ・. Empty names are skipped and repeats are
    ''' listed once, so clubs {5, 5, 7} give two names.
    ''' </summary>
    Private Function Names(ByVal s As Mem, ByVal t As Integer) As String
        Dim l As New List(Of String)
        For Each c As Integer In Codes(s, t)
            If GetCodeStr(c, t - 1) <> "" And Not l.Contains(GetCodeStr(c, t - 1)) Then l.Add(GetCodeStr(c, t - 1))
        Next
        Return String.Join("・", l)
    End Function

    Private Function InGrade(ByVal s As Mem) As Boolean
        ' Index 0 of ComboBox2 means all grades. Otherwise the index must equal the grade.
        Return ComboBox2.SelectedIndex = 0 Or ComboBox2.SelectedIndex = s.G
    End Function

    Private Sub SetColumns(ByVal Grid As DataGridView, ByVal ParamArray h() As String)
        Grid.Rows.Clear()
        Grid.Columns.Clear()
        For Each s As String In h
            ' Each column is keyed by its position as text.
            Grid.Columns.Add(CStr(Grid.Columns.Count), s)
            ' Text headings get width 110, and number headings get 50.
            Grid.Columns(Grid.Columns.Count - 1).Width = If(Array.IndexOf({"氏名", "名称", "部活動", "中学校", "学級役員"}, s) >= 0, 110, 50)
        Next
    End Sub

    Private Sub Disp() Handles ComboBox1.SelectedIndexChanged, ComboBox2.SelectedIndexChanged
        Dim t As Integer = ComboBox1.SelectedIndex
        ' Skips the event raised while either combo is still unselected.
        If t < 0 Or ComboBox2.SelectedIndex < 0 Then Exit Sub
        ' 部員の追加 applies only to the club table.
        Button1.Enabled = (t = 2)
        If t = 0 Then
            ' Counts by grade, class and sex bucket. Bucket 2 is for sex 2 and bucket 1 for any
            ' other value.
            Dim n(3, 10, 2) As Integer
            SetColumns(DataGridView1, "学年", "組", "男", "女", "計")
            SetColumns(DataGridView2, "学年", "組番", "氏名", "性別", "部活動", "中学校", "学級役員")
            For Each s As Mem In M
                If InGrade(s) Then
                    ' The class is the number divided by 100, so 312 goes to class 3.
                    n(s.G, s.No \ 100, If(s.Sex = 2, 2, 1)) += 1
                    DataGridView2.Rows.Add(s.G, trsStrClass(s.No), s.Name, GetSex(s.Sex, 1), Names(s, 2), Names(s, 3), Names(s, 1))
                End If
            Next
            For G As Integer = 1 To 3
                For c As Integer = 1 To 10
                    ' Lists only classes that have students.
                    If n(G, c, 1) + n(G, c, 2) > 0 Then DataGridView1.Rows.Add(G, ClassStr(c), n(G, c, 1), n(G, c, 2), n(G, c, 1) + n(G, c, 2))
                Next
            Next
            ' The list view is done; the code-table part below is not used.
            Exit Sub
        End If
        ' Counts by code and grade.
        Dim k(CodeMax(t - 1), 3) As Integer
        SetColumns(DataGridView1, "コード", "名称", "1年", "2年", "3年", "計")
        SetColumns(DataGridView2, "学年", "組番", "氏名", "性別")
        For Each s As Mem In M
            If InGrade(s) Then
                ' Distinct makes a student holding one code in two slots count once.
                For Each c As Integer In Codes(s, t).Distinct
                    ' Drops code 0 and codes beyond the table.
                    If c > 0 And c <= CodeMax(t - 1) Then k(c, s.G) += 1
                Next
            End If
        Next
        For c As Integer = 1 To CodeMax(t - 1)
            ' Shows a code that has a name or any count.
            If GetCodeStr(c, t - 1) <> "" Or k(c, 1) + k(c, 2) + k(c, 3) > 0 Then
                DataGridView1.Rows.Add(c, GetCodeStr(c, t - 1), k(c, 1), k(c, 2), k(c, 3), k(c, 1) + k(c, 2) + k(c, 3))
            End If
        Next
        ' Acts as a click on the first row, so DataGridView2 starts with that code's students.
        If DataGridView1.Rows.Count > 0 Then DataGridView1_CellClick(DataGridView1, New DataGridViewCellEventArgs(0, 0))
    End Sub

    ''' <summary>The students of the code of the row clicked.</summary>
    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        Dim t As Integer = ComboBox1.SelectedIndex
        ' The list view has no per-code list. A header click gives row -1.
        If t < 1 Or e.RowIndex < 0 Then Exit Sub
        Dim c As Integer = ikInt(DataGridView1(0, e.RowIndex).Value)
        DataGridView2.Rows.Clear()
        For Each s As Mem In M
            ' Matches when any of the student's slots holds the code.
            If InGrade(s) AndAlso Array.IndexOf(Codes(s, t), c) >= 0 Then
                DataGridView2.Rows.Add(s.G, trsStrClass(s.No), s.Name, GetSex(s.Sex, 1))
            End If
        Next
    End Sub

    ''' <summary>部員の追加: AddSeito adds a student to the club of the current row (Flag = code).</summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        Dim r As Integer = DataGridView1.CurrentRow.Index
        ' Flag and Tempstr pass the club code and name to AddSeito.
        Flag = ikInt(DataGridView1(0, r).Value)
        If Flag <= 0 Then Exit Sub
        Tempstr = CStr(DataGridView1(1, r).Value)
        AddSeito.ShowDialog()
        ' The code treats Flag = 1 after the dialog as a change to reload.
        If Flag <> 1 Then Exit Sub
        DataRead()
        Disp()
        ' Reselects the same row index and lists its members again.
        DataGridView1.CurrentCell = DataGridView1(0, r)
        DataGridView1_CellClick(DataGridView1, New DataGridViewCellEventArgs(0, r))
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click, Button3.Click
        ' Button2 prints the student list, and Button3 prints the count table.
        PrtGrid = If(sender Is Button2, DataGridView2, DataGridView1)
        TitleStr = Nendo & "　" & ComboBox1.Text & "　" & ComboBox2.Text
        ' In a code table, the title also names the selected code.
        If sender Is Button2 And ComboBox1.SelectedIndex > 0 And DataGridView1.CurrentRow IsNot Nothing Then
            TitleStr = TitleStr & "　" & CStr(DataGridView1(1, DataGridView1.CurrentRow.Index).Value)
        End If
        ' Resets the page state before PrtOption sets prtOK.
        PageCount = 0
        CL(0) = 0
        PrtOption.PrintDocument1 = PrintDocument1
        PrtOption.ShowDialog()
        If prtOK Then PrintDocument1.Print()
    End Sub

    Private Sub PrintDocument1_PrintPage(sender As Object, e As PrintPageEventArgs) Handles PrintDocument1.PrintPage
        SheetPrt(PrtGrid, sender, e)
    End Sub
End Class
