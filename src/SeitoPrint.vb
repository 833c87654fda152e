''' <summary>
''' 項目別印刷 / 住所録等の作成: the master fields ticked in CheckedListBox1, a row per student of
''' the class, printed per class. Reads the open management files #1 NAME, #2 ﾁﾖｳｻｼﾖ, #14 ｺﾒﾝﾄ4.DAT.
''' </summary>
Public Class SeitoPrint

    Private Sub SeitoPrint_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub SeitoPrint_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ClassBoxSet(ComboBox1, 1, ClassMax)
        CheckedListBox1.Items.AddRange(New Object() {"ﾌﾘｶﾅ", "性別", "生年月日", "〒", "住所", "住所2", "電話番号",
                                                      "保護者名", "保護者ﾌﾘｶﾅ", "出身中学校", "部活動"})
        ' Ticks items 3 to 6 by default, which are 〒, 住所, 住所2 and 電話番号.
        For i As Integer = 3 To 6
            CheckedListBox1.SetItemChecked(i, True)
        Next
        ' Setting SelectedIndex raises SelectedIndexChanged, which fills the grid through
        ' DataDisp.
        If FixClass > 0 And FixClass <= ClassMax Then
            ComboBox1.SelectedIndex = FixClass - 1
        ElseIf ClassMax > 0 Then
            ComboBox1.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>The field k of CheckedListBox1 of the student just read.</summary>
    Private Function Field(ByVal k As Integer) As String
        ' g picks the current grade's entry in the club arrays.
        Dim g As Integer = Gakunen - 1
        Select Case k
            ' k follows the item order set in Load. Any other k gives an empty string.
            Case 0 : Return TextUp(SeitoData.kana)
            Case 1 : Return GetSex(SeitoData.sex, 1)
            Case 2 : Return NengouTrs(dd4.Birth, 1)
            Case 3 : Return Trim(SeitoData.Tban)
            Case 4 : Return TextUp(SeitoData.Address)
            Case 5 : Return TextUp(SeitoData.Address2)
            Case 6 : Return TextUp(SeitoData.Tell)
            Case 7 : Return TextUp(ChousaData.parentmei)
            Case 8 : Return TextUp(ChousaData.parentkana)
            Case 9 : Return GetCodeStr(SeitoData.ChugakuCode, 2)
            Case 10
                ' Trim drops only the outer spaces, so with one club "A  " becomes "A".
                Return Trim(GetCodeStr(ChousaData.Bukatudou(g), 1) & " " & GetCodeStr(ChousaData.Bukatudou2(g), 1) &
                            " " & GetCodeStr(ChousaData.Bukatudou3(g), 1))
        End Select
        Return ""
    End Function

    ''' <summary>
    ''' Columns are rebuilt from the ticked items, so a change of ticks shows only after Button1 or
    ''' a class change.
    ''' </summary>
    Private Sub DataDisp() Handles ComboBox1.SelectedIndexChanged, Button1.Click
        Dim rec As Integer
        Dim c As Integer = ComboBox1.SelectedIndex + 1
        DataGridView1.Columns.Clear()
        DataGridView1.Columns.Add("0", "番号")
        DataGridView1.Columns.Add("1", "氏名")
        DataGridView1.Columns(0).Width = 40
        DataGridView1.Columns(1).Width = 120
        For Each k As Integer In CheckedListBox1.CheckedIndices
            DataGridView1.Columns.Add(CStr(k + 2), CStr(CheckedListBox1.Items(k)))
            DataGridView1.Columns(DataGridView1.Columns.Count - 1).Width = If(k = 4 Or k = 5, 240, If(k = 2, 140, 100))
        Next
        ' With no class selected, c is 0 and only the headers are shown.
        If c < 1 Then Exit Sub
        For b As Integer = 1 To 99
            rec = RecConv(c * 100 + b, Gakunen - 1)
            If rec > 0 Then
                ' All three files are read at the same record before the values are copied into
                ' the shared variables that Field reads.
                FileGet(1, f1, rec) : FileGet(2, f2, rec) : FileGet(14, f14, rec)
                SeitoData = f1 : ChousaData = f2 : dd4 = f14
                Dim r As New List(Of Object) From {b, TextUp(SeitoData.Seito)}
                For Each k As Integer In CheckedListBox1.CheckedIndices
                    r.Add(Field(k))
                Next
                DataGridView1.Rows.Add(r.ToArray)
            End If
        Next
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim org As Integer = ComboBox1.SelectedIndex
        ' ReDim zeroes CL. CL(0) = 1 selects class mode, and the current class starts ticked.
        ReDim CL(ClassMax)
        CL(0) = 1
        CL(org + 1) = 1
        PrtOption.PrintDocument1 = PrintDocument1
        PrtOption.ShowDialog()
        If Not prtOK Then Exit Sub
        For i As Integer = 1 To ClassMax
            If CL(i) = 1 Then
                ' Changing the class refills the grid through DataDisp before Print, and SheetPrt
                ' then prints that grid.
                ComboBox1.SelectedIndex = i - 1
                TitleStr = Gakunen & "年" & ComboBox1.Text & "　" & Me.Text
                PageCount = 0
                PrintDocument1.Print()
            End If
        Next
        ' Puts back the class that was shown before printing.
        ComboBox1.SelectedIndex = org
    End Sub

    Private Sub PrintDocument1_PrintPage(sender As Object, e As PrintPageEventArgs) Handles PrintDocument1.PrintPage
        SheetPrt(DataGridView1, sender, e)
    End Sub
End Class
