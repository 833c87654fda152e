''' <summary>
''' Edits the university master. ReadAll loads each record of 大学.DAT (file 21), with its 入試科目 record
''' at the same number in file 22, into AllU and AllN, and lists each university once. Choosing a
''' university or typing a 4-digit code shows its records in the grid through UDisp. 登録 replaces
''' that code's records with the grid rows, and 削除 removes them. Both then call WriteAll, which
''' rebuilds both files and 大学名.NDX from the lists and reloads them. UDisp and Button1_Click map the
''' same 24 grid columns in opposite directions, so the two must change together.
''' </summary>
Public Class UnvMake
    ' The whole master in file order: file 21 and file 22 record by record; a university's
    ' records stay together in code order, as UindexGet and Univer expect.
    Private AllU As New List(Of UnvRecord)
    ''' <summary>
    ''' AllN(i) is the 入試科目 record of AllU(i). Every insert and remove changes both lists, so their
    ''' indices stay aligned.
    ''' </summary>
    Private AllN As New List(Of NyRecord)

    Private Sub UnvMake_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub UnvMake_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If UnvDrv = "" OrElse Not System.IO.Directory.Exists(UnvDrv) Then
            MessageBox.Show("大学マスターのフォルダをプロパティで指定して下さい", "大学マスター作成")
            ' Closed once the dialog runs: closing inside Load would dispose it before ShowDialog shows it.
            BeginInvoke(New MethodInvoker(AddressOf Close))
            Exit Sub
        End If
        ' An empty 大学.DAT is created so the master can be built from nothing.
        If Not System.IO.File.Exists(UnvDrv & "大学.DAT") Then System.IO.File.Create(UnvDrv & "大学.DAT").Close()
        ReadAll()
    End Sub

    ''' <summary>Reads files 21 and 22 into AllU/AllN and lists the universities.</summary>
    Private Sub ReadAll()
        Dim r As Integer
        UnvOpen()
        UindexGet()
        AllU.Clear()
        AllN.Clear()
        ListBox1.Items.Clear()
        For r = 1 To UdataCount
            FileGet(21, f21, r)
            UnvData = f21
            ' Copying the structure copies only the reference to the exdate array, so the array is
            ' cloned to give each record in AllU its own.
            UnvData.exdate = CType(UnvData.exdate.Clone(), String())
            FileGet(22, f22, r)
            NyData = f22
            AllU.Add(UnvData)
            AllN.Add(NyData)
            ' A university is listed only where its code differs from the previous record's, so it
            ' appears once however many records it has.
            If r = 1 OrElse AllU(r - 2).Ucode <> UnvData.Ucode Then ListBox1.Items.Add(Format(UnvData.Ucode, "0000") & " " & TextUp(UnvData.Uname))
        Next
    End Sub

    ''' <summary>Rewrites files 21 and 22 from AllU/AllN and 大学名.NDX (name, first record of each university).</summary>
    Private Sub WriteAll()
        Dim r As Integer
        FileClose(21, 22)
        ' The files are deleted first because writing fewer records into the old files would leave
        ' the old tail behind.
        System.IO.File.Delete(UnvDrv & "大学.DAT")
        System.IO.File.Delete(UnvDrv & "入試科目.DAT")
        System.IO.File.Create(UnvDrv & "大学.DAT").Close()
        UnvOpen()
        Dim ff As Integer = FreeFile()
        FileOpen(ff, UnvDrv & "大学名.NDX", OpenMode.Output)
        For r = 1 To AllU.Count
            FilePut(21, AllU(r - 1), r)
            FilePut(22, AllN(r - 1), r)
            ' The index gets one line per university: its upper-cased name and its first record
            ' number, found by the same change-of-code test as in ReadAll.
            If r = 1 OrElse AllU(r - 2).Ucode <> AllU(r - 1).Ucode Then WriteLine(ff, TextUp(AllU(r - 1).Uname), r)
        Next
        FileClose(ff)
        ' Reloading refreshes ListBox1 and brings the lists back in step with the files.
        ReadAll()
    End Sub

    Private Sub Remove(ByVal code As Integer)
        ' The loop runs backwards so that RemoveAt does not shift the records still to be checked.
        For r As Integer = AllU.Count - 1 To 0 Step -1
            If AllU(r).Ucode = code Then
                AllU.RemoveAt(r)
                AllN.RemoveAt(r)
            End If
        Next
    End Sub

    ''' <summary>Shows the records of university code: one row per 学部・学科・日程・方式.</summary>
    Private Sub UDisp(ByVal code As Integer)
        Dim i As Integer
        DataGridView1.Rows.Clear()
        TextBox2.Text = ""
        TextBox3.Text = ""
        For r As Integer = 0 To AllU.Count - 1
            If AllU(r).Ucode <> code Then Continue For
            With AllU(r)
                ' The name and 県 boxes take the values of the last matching record; 登録 writes the
                ' same values into every record of a code.
                TextBox2.Text = TextUp(.Uname)
                TextBox3.Text = TextUp(.KenCode)
                Dim v As New List(Of String) From {.Gcode, .Gname, .Kcode, .Kname, .Daycode, .ExName, .ExtypeCode, .Housiki, .Ktypecode, .KeitouName, CStr(.Teiin)}
                For i = 0 To 3
                    ' Hantei holds 4 fields of 3 characters each, read at positions 1, 4, 7 and
                    ' 10.
                    v.Add(Mid(.Hantei, i * 3 + 1, 3))
                Next
                ' 入試科目 国 数 英 地歴 理: "1" ● (試験あり), "2" ○ (書類判定).
                For i = 1 To 5
                    v.Add(Strings.Replace(Strings.Replace(Mid(AllN(r).ky2Flag, i, 1), "1", "●"), "2", "○"))
                Next
                v.AddRange({ .exdate(0), .exdate(1), .exdate(2), .BunRi})
                DataGridView1.Rows.Add(v.Select(Function(s) TextUp(s)).ToArray())
            End With
        Next
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        ' Setting TextBox1 raises TextChanged, which shows the records.
        If ListBox1.SelectedIndex >= 0 Then TextBox1.Text = Strings.Left(ListBox1.Text, 4)
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        ' Redrawing waits until exactly 4 characters are entered, so a partly typed code does not
        ' trigger it.
        If Len(TextBox1.Text) = 4 Then UDisp(ikInt(TextBox1.Text))
    End Sub

    Private Sub TextBox3_TextChanged(sender As Object, e As EventArgs) Handles TextBox3.TextChanged
        Label4.Text = kenname(ikInt(TextBox3.Text))
    End Sub

    ''' <summary>登録: the grid's rows replace the university's records.</summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim i As Integer
        Dim code As Integer = ikInt(TextBox1.Text)
        If code < 1000 Or code > 9999 Then
            MessageBox.Show("大学コードは1000～9999の4桁の数字です", "大学マスター作成")
            Exit Sub
        End If
        ' The old records are removed first, then the new ones are inserted before the first
        ' record with a higher code. Worked example: with 1001 and 1005 present, registering 1003
        ' inserts before the first 1005 record, which keeps the master in code order.
        Remove(code)
        Dim at As Integer = AllU.FindIndex(Function(x) x.Ucode > code)
        If at < 0 Then at = AllU.Count
        For Each row As DataGridViewRow In DataGridView1.Rows
            ' The grid's empty new-entry row is skipped.
            If row.IsNewRow Then Continue For
            Dim c(23) As String
            For i = 0 To 23
                c(i) = Trim(CStr(row.Cells(i).Value))
            Next
            Dim u As New UnvRecord
            Dim ny As New NyRecord
            ' exdate must have 3 elements before c(20)..c(22) are stored in it.
            ReDim u.exdate(2)
            u.Ucode = code
            u.Uname = TextBox2.Text
            u.KenCode = TextBox3.Text
            u.Gcode = c(0) : u.Gname = c(1)
            u.Kcode = c(2) : u.Kname = c(3)
            u.Daycode = c(4) : u.ExName = c(5)
            u.ExtypeCode = c(6) : u.Housiki = c(7)
            u.Ktypecode = c(8) : u.KeitouName = c(9)
            u.Teiin = ikShort(c(10))
            u.Hantei = ""
            For i = 11 To 14
                ' Each 判定 field is padded or cut to 3 characters; for example, "A" becomes "A  ".
                u.Hantei &= Strings.Left(c(i) & "   ", 3)
            Next
            ny.ky2Flag = ""
            For i = 15 To 19
                ' Each flag is one character: ● becomes "1", ○ becomes "2", an empty cell becomes
                ' " ", and longer text keeps only its first character.
                ny.ky2Flag &= Strings.Left(Strings.Replace(Strings.Replace(c(i), "●", "1"), "○", "2") & " ", 1)
            Next
            u.exdate(0) = c(20) : u.exdate(1) = c(21) : u.exdate(2) = c(22)
            u.BunRi = c(23)
            AllU.Insert(at, u)
            AllN.Insert(at, ny)
            ' Moving the insert point forward keeps the grid's row order in the master.
            at += 1
        Next
        WriteAll()
        UDisp(code)
        MessageBox.Show(TextBox1.Text & " " & TextBox2.Text & "を登録しました", "大学マスター作成")
    End Sub

    ''' <summary>削除: removes every record of the university.</summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim code As Integer = ikInt(TextBox1.Text)
        ' Nothing happens for a code that has no records.
        If Not AllU.Exists(Function(x) x.Ucode = code) Then Exit Sub
        If MessageBox.Show(TextBox1.Text & " " & TextBox2.Text & "を削除します", "大学マスター作成", MessageBoxButtons.YesNo) = DialogResult.No Then Exit Sub
        Remove(code)
        WriteAll()
        ' Calling UDisp after the removal empties the grid and the name boxes.
        UDisp(code)
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    Private Sub DataGridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGridView1.KeyDown
        ' The Delete key does the same as 切り取り.
        If e.KeyCode = Keys.Delete Then Cut(DataGridView1)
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
