''' <summary>
''' 入力データチェック: the grade's 受験校 codes (ExData.DAT #24) that the masters do not hold: a
''' university code not in 大学.DAT (#21), a 学部・学科 (with 日程・方式 when entered) it does not
''' list, a 専門学校 code (A-D) with no name in 専門.DAT (#23), and 形態 or 合否 out of range.
''' </summary>
Public Class UnvMissdata

    Private Sub UnvMissdata_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub UnvMissdata_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        UnvOpen()
        If UnvOpenFlag = False Then Me.Close() : Exit Sub
        UindexGet()
        For Each h As String In {"組番", "氏名", "NO", "コード", "名称", "内容"}
            DataGridView1.Columns.Add(CStr(DataGridView1.Columns.Count), h)
        Next
        DataGridView1.Columns(1).Width = 120
        DataGridView1.Columns(2).Width = 40
        DataGridView1.Columns(4).Width = 200
        DataGridView1.Columns(5).Width = 300
        Dim rec As Integer
        Dim code, msg As String
        For no As Integer = 101 To ClassMax * 100 + 99
            rec = RecConv(no, Gakunen - 1)
            If rec <= 0 Then Continue For
            FileGet(24, f24, rec)
            PerSonEx = f24
            For i As Integer = 0 To 29
                code = TextUp(PerSonEx.ExCode(i))
                If code = "" Then Continue For
                msg = CodeCheck(code)
                If Not (Mid(code, 11, 1) >= "1" And Mid(code, 11, 1) <= "6") Then msg &= "形態が不正です。"
                If Not (Mid(code, 12, 1) = "" Or (Mid(code, 12, 1) >= "1" And Mid(code, 12, 1) <= "4")) Then msg &= "合否が不正です。"
                If msg <> "" Then
                    UcodeToUname(code)
                    DataGridView1.Rows.Add(trsStrClass(no), Namae(rec), i + 1, code, Uname, msg)
                End If
            Next
        Next
        Label1.Text = "該当 " & DataGridView1.Rows.Count & " 件"
    End Sub

    ''' <summary>"" when the masters hold the school of the code, else what is missing.</summary>
    Private Function CodeCheck(ByVal code As String) As String
        Select Case Strings.Left(code, 1)
            Case "A", "B", "C", "D"
                UcodeToUname(code)
                If Uname = "" Then Return "専門学校マスターにありません。"
            Case "1" To "9"
                Ucode = ikInt(Strings.Left(code, 4))
                UdataSerch()
                If Urec <= 0 Then Return "大学コードが大学マスターにありません。"
                For r As Integer = Urec To UdataCount
                    FileGet(21, f21, r)
                    UnvData = f21
                    If UnvData.Ucode <> Ucode Then Exit For
                    ' 日程 and 方式 may be left blank for 推薦 entries.
                    If UnvData.Gcode = Mid(code, 5, 2) And UnvData.Kcode = Mid(code, 7, 2) And
                       (Trim(Mid(code, 9, 1)) = "" Or UnvData.Daycode = Mid(code, 9, 1)) And
                       (Trim(Mid(code, 10, 1)) = "" Or UnvData.ExtypeCode = Mid(code, 10, 1)) Then Return ""
                Next
                Return "学部・学科・日程・方式が大学マスターにありません。"
            Case Else
                Return "コードが不正です。"
        End Select
        Return ""
    End Function

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        TitleStr = "受験校データの入力チェック"
        PageCount = 0
        CL(0) = 0
        PrtOption.PrintDocument1 = PrintDocument1
        PrtOption.ShowDialog()
        If prtOK Then PrintDocument1.Print()
    End Sub

    Private Sub PrintDocument1_PrintPage(sender As Object, e As PrintPageEventArgs) Handles PrintDocument1.PrintPage
        SheetPrt(DataGridView1, sender, e)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        TitleStr = "受験校データの入力チェック"
        CopySheet(DataGridView1)
    End Sub
End Class
