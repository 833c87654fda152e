''' <summary>
''' 印刷の指示。呼び出し元が PrintDocument1 と CL(0) を決めてから ShowDialog し、prtOK が True なら印刷する。
''' CL(0) = 0 は表示中の内容、1 は印刷するクラスを CL(1～ClassMax) に、2 は印刷する生徒を FCK に選ぶ
''' （prSeitoStr(1～prCount) の生徒と FCK の生徒に初めからチェック）。
''' プレビューを選ぶと、呼び出し元の Print で描かれたページを PrintPreviewDialog1 に表示する。
''' </summary>
Public Class PrtOption
    Private Rec As New List(Of Integer)         '生徒を選ぶときの各行のレコード番号
    Private MyPc As PreviewPrintController      'プレビューで PrintDocument1 に付けた PrintController
    Private OrgPc As PrintController            'その前の PrintController
    Private Pages As New List(Of PreviewPageInfo)
    Private PageNo As Integer

    ''' <summary>
    ''' Runs on every show because the form instance is reused, so prtOK, the list and Rec are reset
    ''' from the last use. Hiding also fires this event, which is why it returns when not visible.
    ''' </summary>
    Private Sub PrtOption_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Not Visible Then Exit Sub
        prtOK = False
        CheckedListBox1.Items.Clear()
        Rec.Clear()
        Select Case CL(0)
            Case 1
                Label1.Text = "印刷するクラスを選んでください"
                For i As Integer = 1 To ClassMax
                    CheckedListBox1.Items.Add(ClassStr(i), CL(i) = 1)
                Next
            Case 2
                Label1.Text = "印刷する生徒を選んでください"
                For c As Integer = 1 To ClassMax
                    ' Each seat key is the class times 100 plus the number, so class 2 number 5 is
                    ' 205. Seats with no record or an empty Namae are skipped, which keeps Rec(i)
                    ' aligned with list item i.
                    For b As Integer = c * 100 + 1 To c * 100 + 99
                        Dim r As Integer = RecConv(b, Gakunen - 1)
                        If r > 0 AndAlso Namae(r) <> "" Then
                            Dim ck As Boolean = FCK(r) > 0
                            For i As Integer = 1 To prCount
                                ' A student listed in prSeitoStr is ticked even when FCK for that
                                ' student is 0.
                                If ikInt(prSeitoStr(i)) = b Then ck = True
                            Next
                            CheckedListBox1.Items.Add(ClassStr(c) & (b Mod 100) & "番 " & Namae(r), ck)
                            Rec.Add(r)
                        End If
                    Next
                Next
            Case Else
                Label1.Text = "表示中の内容を印刷します"
        End Select
        CheckedListBox1.Visible = CL(0) = 1 Or CL(0) = 2
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click, Button2.Click
        If CL(0) = 2 Then Array.Clear(FCK, 0, FCK.Length)      '一覧にない生徒（空席など）は印刷しない
        For i As Integer = 0 To CheckedListBox1.Items.Count - 1
            Dim v As Integer = If(CheckedListBox1.GetItemChecked(i), 1, 0)
            ' In class mode, item i is class i+1 because the items were added in order from 1 to
            ' ClassMax. In student mode, Rec maps the item to its record.
            If CL(0) = 1 Then CL(i + 1) = v Else FCK(Rec(i)) = v
        Next
        ' Button2 is the preview button. The caller's Print calls then render into images instead
        ' of going to the printer, and the Idle handler shows those images later.
        If sender Is Button2 Then
            OrgPc = PrintDocument1.PrintController
            MyPc = New PreviewPrintController
            PrintDocument1.PrintController = MyPc
            AddHandler Application.Idle, AddressOf ShowPreview     '何も印刷されなくても元の PrintController に戻す
        End If
        prtOK = True
        Close()
    End Sub

    ' プレビューでは、呼び出し元の Print ごとのページをためておき、呼び出し元の処理が終わってから表示する
    Private Sub PrintDocument1_EndPrint(sender As Object, e As PrintEventArgs) Handles PrintDocument1.EndPrint
        ' Only acts while the preview controller is installed, so ordinary printing passes through
        ' untouched.
        If MyPc Is Nothing OrElse PrintDocument1.PrintController IsNot MyPc Then Exit Sub
        Pages.AddRange(MyPc.GetPreviewPageInfo())
        MyPc = New PreviewPrintController       '次の Print が今のページを捨てないよう
        PrintDocument1.PrintController = MyPc
    End Sub

    Private Sub ShowPreview(sender As Object, e As EventArgs)
        ' Modal stays True until ShowDialog returns, and Idle can fire before that. Waiting here
        ' lets the caller run its Print loop first.
        If Modal Then Exit Sub          '閉じた後も ShowDialog から戻るまでは（呼び出し元が印刷する前）
        RemoveHandler Application.Idle, AddressOf ShowPreview
        ' The original controller is restored before the preview opens, so any later printing goes
        ' to the printer.
        PrintDocument1.PrintController = OrgPc
        MyPc = Nothing
        If Pages.Count = 0 Then Exit Sub
        PageNo = 0
        ' The preview pages use the same page size and orientation as the pages that were
        ' captured.
        PrintDocument2.DefaultPageSettings = PrintDocument1.DefaultPageSettings
        PrintPreviewDialog1.Document = PrintDocument2
        PrintPreviewDialog1.PrintPreviewControl.StartPage = 0
        PrintPreviewDialog1.ShowDialog()
        Pages.Clear()
    End Sub

    Private Sub PrintDocument2_PrintPage(sender As Object, e As PrintPageEventArgs) Handles PrintDocument2.PrintPage
        ' Each captured image is stretched to the full page bounds.
        e.Graphics.DrawImage(Pages(PageNo).Image, 0, 0, e.PageBounds.Width, e.PageBounds.Height)
        PageNo += 1
        e.HasMorePages = PageNo < Pages.Count
        ' Resetting to 0 lets printing from the preview dialog start again at the first page.
        If Not e.HasMorePages Then PageNo = 0
    End Sub
End Class
