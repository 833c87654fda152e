''' <summary>
''' 卒業生台帳: the students of the grade who hold a 卒業生番号 (ChousaData.GradNo, given by
''' Master's 卒業生番号), in number order, with what the register keeps of them from NAME (#1),
''' ﾁﾖｳｻｼﾖ (#2) and ｺﾒﾝﾄ4.DAT (#14). Printed over pages and copied as a table.
''' </summary>
Public Class GradPaper

    Private Sub GradPaper_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub GradPaper_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        For Each h As String In {"卒業番号", "組番", "氏名", "ふりがな", "性別", "生年月日", "保護者氏名", "住所", "入学年月日", "卒業年月日", "進路先"}
            DataGridView1.Columns.Add(CStr(DataGridView1.Columns.Count), h)
        Next
        DataGridView1.Columns(2).Width = 120
        DataGridView1.Columns(3).Width = 140
        DataGridView1.Columns(7).Width = 240
        DataGridView1.Columns(10).Width = 180
        ' Each record number from 1 on is read at the same position from files 2, 1 and 14; only
        ' students whose GradNo is not blank get a row.
        For rec As Integer = 1 To UBound(Bangou)
            If Bangou(rec) > 0 Then
                FileGet(2, f2, rec) : ChousaData = f2
                If TextUp(ChousaData.GradNo) <> "" Then
                    FileGet(1, f1, rec) : SeitoData = f1
                    FileGet(14, f14, rec) : dd4 = f14
                    ' Column 0 holds GradNo as ikInt returns it rather than the raw text, and the
                    ' Sort below orders the rows on that column.
                    DataGridView1.Rows.Add(ikInt(ChousaData.GradNo), trsStrClass(Bangou(rec)), TextUp(SeitoData.Seito), TextUp(SeitoData.kana),
                                           GetSex(SeitoData.sex, 1), NengouTrs(dd4.Birth, 1), TextUp(ChousaData.parentmei),
                                           TextUp(SeitoData.Address) & TextUp(SeitoData.Address2), TextUp(SeitoData.IntoDate),
                                           TextUp(SeitoData.GradDate) & " " & TextUp(SeitoData.GradType),
                                           TextUp(ChousaData.sinrosaki1) & TextUp(ChousaData.sinrosaki2) & TextUp(ChousaData.sinrosaki3))
                End If
            End If
        Next
        DataGridView1.Sort(DataGridView1.Columns(0), System.ComponentModel.ListSortDirection.Ascending)
        Label1.Text = "卒業生 " & DataGridView1.Rows.Count & " 名"
        ' Eleven columns are laid across a landscape page.
        PrintDocument1.DefaultPageSettings.Landscape = True
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' TitleStr is shared with SheetPrt, which prints it as the heading.
        TitleStr = "卒業生台帳　" & Nendo & "　第" & Kaisei & "回生"
        ' PageCount and CL(0) are reset so each print run starts again from the first page.
        PageCount = 0
        CL(0) = 0
        PrtOption.PrintDocument1 = PrintDocument1
        PrtOption.ShowDialog()
        ' Printing happens only when PrtOption set prtOK.
        If prtOK Then PrintDocument1.Print()
    End Sub

    Private Sub PrintDocument1_PrintPage(sender As Object, e As PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' SheetPrt draws one page of the grid for each call.
        SheetPrt(DataGridView1, sender, e)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' The title is set here too, because CopySheet reads TitleStr and Button1 may not have
        ' run.
        TitleStr = "卒業生台帳　" & Nendo & "　第" & Kaisei & "回生"
        CopySheet(DataGridView1)
    End Sub
End Class
