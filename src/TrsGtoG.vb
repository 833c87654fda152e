Public Class TrsGtoG
    ' Tests and terms in the order of CheckedListBox1.
    Private Tests As New List(Of Integer)

    Private Sub TrsGtoG_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub TrsGtoG_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim i, t As Integer
        Label4.Text = DataFolder(GakuDrv)      '転送先
        ' The subject folders under the grade folder that hold grade files.
        For i = 1 To Ky_SU
            If System.IO.File.Exists(GakuDrv & KyoukaName(i) & "\ﾃｲｷ") Then ComboBox1.Items.Add(KyoukaName(i))
        Next
        ComboBox1.SelectedIndex = Math.Max(ComboBox1.Items.IndexOf(KyoukaStr), Math.Min(0, ComboBox1.Items.Count - 1))
        i = 1
        Do While TcodeGet(i) > 0
            Tests.Add(TcodeGet(i))
            i += 1
        Loop
        For t = 20 To 22 - GakkiType
            Tests.Add(t)
        Next
        For Each t In Tests
            CheckedListBox1.Items.Add(Tname(t), True)
        Next
    End Sub

    ''' <summary>
    ''' Copies the slots of the ticked tests and terms whose subject belongs to the folder's 教科
    ''' (codes (教科 - 1) * 20 + 1 .. 教科 * 20) into the grade folder: to the slot with the same
    ''' subject code there, else to the first empty slot; then the 教科's 科目名 records.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim i, j, s, t, c, cr, k, n, skip As Integer
        Dim org As String = DataDrv
        Dim src As String
        Dim recs As New List(Of Integer)
        Dim tl, cl As New List(Of Integer)
        Dim vl As New List(Of Integer())
        Dim used As New List(Of Integer)

        If ComboBox1.SelectedIndex < 0 Then Exit Sub
        If MessageBox.Show(ComboBox1.Text & "のデータを" & Label4.Text & "に転送します", "データ転送", MessageBoxButtons.YesNo) = DialogResult.No Then Exit Sub
        src = GakuDrv & ComboBox1.Text & "\"
        k = Array.IndexOf(KyoukaName, ComboBox1.Text, 1)
        For i = 1 To MaxNinzu
            recs.Add(i)
        Next
        For i = 661 To 670
            recs.Add(i)
        Next
        Bar1.Visible = True
        Me.Cursor = Cursors.WaitCursor

        ' Reads the subject's slots from the subject folder: v(rec) values, v(670 + rec) lates.
        DataDrv = src
        SeisekiOpen()
        For i = 0 To Tests.Count - 1
            Bar1.Value = CInt(i / Tests.Count * 50)
            If Not CheckedListBox1.GetItemChecked(i) Then Continue For
            t = Tests(i)
            cr = If(t >= 20, 665, 670)
            For j = 1 To supK(t)
                c = seisekiGet(t, j, cr)
                If c <= (k - 1) * 20 Or c > k * 20 Then Continue For
                Dim v(1340) As Integer
                For Each r As Integer In recs
                    v(r) = seisekiGet(t, j, r)
                    If t >= 20 And r <= MaxNinzu Then v(670 + r) = chikokuGet(t, j, r)
                Next
                tl.Add(t) : cl.Add(c) : vl.Add(v)
            Next
        Next

        DataDrv = GakuDrv
        SeisekiOpen()
        For n = 0 To tl.Count - 1
            Bar1.Value = CInt(50 + n / Math.Max(1, tl.Count) * 50)
            t = tl(n)
            cr = If(t >= 20, 665, 670)
            ' Downwards, so j ends at the first empty slot; a slot with the same code ends the loop
            ' with s > 0 and wins.
            j = 0
            For s = supK(t) To 1 Step -1
                If used.Contains(t * 100 + s) Then Continue For
                c = seisekiGet(t, s, cr)
                If c <= 0 Then j = s
                If c = cl(n) Then Exit For
            Next
            If s > 0 Then j = s
            If j = 0 Then skip += 1 : Continue For
            used.Add(t * 100 + j)
            For Each r As Integer In recs
                SeisekiWrite(t, j, r, vl(n)(r))
                If t >= 20 And r <= MaxNinzu Then chikokuSave(t, j, r, vl(n)(670 + r))
            Next
        Next

        Dim kd As New KamokuData
        Dim kb As ValueType = kd
        Dim fa As Integer = FreeFile()
        FileOpen(fa, src & "科目名", OpenMode.Random, OpenAccess.Read, OpenShare.Shared, Len(kd))
        Dim fb As Integer = FreeFile()
        FileOpen(fb, GakuDrv & "科目名", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(kd))
        For i = (k - 1) * 20 + 1 To k * 20
            FileGet(fa, kb, i)
            FilePut(fb, kb, i)
        Next
        FileClose(fa, fb)

        DataDrv = org
        SeisekiOpen()
        KamokuDataOpen()
        Me.Cursor = Cursors.Default
        Bar1.Visible = False
        MessageBox.Show(tl.Count - skip & "科目のデータを転送しました" & If(skip > 0, vbCrLf & "空きがなく転送できなかった科目：" & skip, ""), "データ転送")
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
