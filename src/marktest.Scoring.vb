Partial Public Class marktest
    Inherits System.Windows.Forms.Form

    '-------------------------------------------------------------------------------
    '   カードファイルの作成と採点
    '-------------------------------------------------------------------------------

    ''' <summary>
    ''' Writes a new card file: the header 601 (title, 50 questions), the five cards 661 to 665
    ''' blank, and every student 1 to MaxNinzu blank with -1 (not entered) for the scores.
    ''' </summary>
    Private Sub CardInit(ByVal fn As String)
        FileClose(19)
        FileOpen(19, fn, OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 256)

        ' Blank answers are spaces, as MarkSave writes them.
        MarkData = New mark
        MarkData.ans = Space(100)
        MarkData.result = Space(100)
        MarkData.temp = Space(44)
        MarkData.markTen = -1
        MarkData.writeTen = -1
        MarkData.goukei = -1
        For i As Integer = 1 To MaxNinzu
            FilePut(19, MarkData, i)
        Next

        MarkData.markTen = 0
        MarkData.writeTen = 0
        MarkData.goukei = 0
        For i As Integer = 661 To 665
            FilePut(19, MarkData, i)
        Next

        MarkData.ans = IkFilename
        MarkData.markTen = 50
        FilePut(19, MarkData, 601)
    End Sub

    ''' <summary>
    ''' Grades record r against the cards. 正解 holds the answers and 配点 the points of each
    ''' question. Questions with the same mark on the 順不動 card take their answers in any
    ''' order; questions with the same mark on the 完解 card score only when all of them are
    ''' right. result gets "o" (right) or "x" per question; a card with no marks stays -1.
    ''' </summary>
    Private Sub Saiten(ByVal r As Integer)
        Dim ok(Exsu), ok2(Exsu) As Boolean
        Dim a, g, rest, res As String
        Dim p, t As Integer

        FileGet(19, f19, r)
        MarkData = f19
        Dim ans As String = MarkData.ans

        If Trim(ans) = "" Then
            MarkData.result = ""
            MarkData.markTen = -1
            MarkData.goukei = -1
            FilePut(19, MarkData, r)
            Exit Sub
        End If

        For i As Integer = 1 To Exsu
            a = Mid(ans, i, 1)
            ok(i) = a <> " " And a = Mid(AnsCard, i, 1)
        Next

        '順不動: the first question of a group collects the group's answers.
        For i As Integer = 1 To Exsu
            g = Mid(JunCard, i, 1)
            If g <> " " And InStr(JunCard, g) = i Then
                rest = ""
                For j As Integer = i To Exsu
                    If Mid(JunCard, j, 1) = g Then rest &= Mid(AnsCard, j, 1)
                Next
                For j As Integer = i To Exsu
                    If Mid(JunCard, j, 1) = g Then
                        a = Mid(ans, j, 1)
                        p = InStr(rest, a)
                        ok(j) = a <> " " And p > 0
                        If ok(j) Then rest = rest.Remove(p - 1, 1)
                    End If
                Next
            End If
        Next

        '完解: one wrong answer in a group takes the points of the whole group.
        res = ""
        t = 0
        For i As Integer = 1 To Exsu
            ok2(i) = ok(i)
            g = Mid(KankaiCard, i, 1)
            If g <> " " Then
                For j As Integer = 1 To Exsu
                    If Mid(KankaiCard, j, 1) = g And Not ok(j) Then ok2(i) = False
                Next
            End If
            If ok2(i) Then
                res &= "o"
                t += ikInt(Mid(HaitenCard, i, 1))
            Else
                res &= "x"
            End If
        Next

        MarkData.result = res
        MarkData.markTen = t
        MarkData.goukei = t
        If MarkData.writeTen > 0 Then MarkData.goukei = t + MarkData.writeTen
        FilePut(19, MarkData, r)
    End Sub

    '-------------------------------------------------------------------------------
    '   個人票
    '-------------------------------------------------------------------------------

    Private Sub KojinDisp()
        If LoadOK = False Then Exit Sub

        Dim r As Integer = RecConv((ComboBox10.SelectedIndex + 1) * 100 + ikInt(BanTxt.Text), Gakunen - 1)
        Dim g, m, w, j As Integer
        Dim cs As Single

        LinkLabel1.Text = ""
        Label6.Text = ""
        For i As Integer = 1 To Exsu
            cGrid(i, 0).Value = IIf(Mid(KankaiCard, i, 1) <> " ", "完", "") & IIf(Mid(JunCard, i, 1) <> " ", "順", "")
            cGrid(i, 1).Value = Mid(HaitenCard, i, 1)
            cGrid(i, 2).Value = Mid(AnsCard, i, 1)
            cGrid(i, 3).Value = ""
            cGrid(i, 4).Value = ""
        Next
        ' A row holding the current cell cannot be hidden.
        cGrid.CurrentCell = Nothing
        For i As Integer = 0 To 2
            cGrid.Rows(i).Visible = CheckBox1.Checked
        Next
        If r <= 0 Then Exit Sub

        FileGet(19, f19, r)
        MarkData = f19
        LinkLabel1.Text = Namae(r)
        For i As Integer = 1 To Exsu
            cGrid(i, 3).Value = Mid(MarkData.ans, i, 1)
            cGrid(i, 4).Value = Strings.Replace(Strings.Replace(Mid(MarkData.result, i, 1), "o", "○"), "x", "×")
        Next
        g = MarkData.goukei
        m = MarkData.markTen
        w = Math.Max(MarkData.writeTen, 0)
        cs = MarkData.CS
        If g < 0 Then Exit Sub

        ' The rank counts the totals above this one in the distribution DataRead keeps.
        DataRead()
        j = 1
        For t As Integer = g + 1 To Haiten
            j += JunCul(t)
        Next
        Label6.Text = "合計" & g & "点(マーク" & m & " 記述" & w & ")  順位" & j & "/" & ninzu & "  注意係数" & Format(cs, "0.00")
    End Sub

    Private Sub BanTxt_TextChanged(sender As Object, e As EventArgs) Handles BanTxt.TextChanged
        KojinDisp()
    End Sub

    Private Sub BanTxt_KeyDown(sender As Object, e As KeyEventArgs) Handles BanTxt.KeyDown
        Select Case e.KeyCode
            Case Keys.Up
                NextSeito(BanTxt, ComboBox10.SelectedIndex + 1)
            Case Keys.Down
                BackSeito(BanTxt, ComboBox10.SelectedIndex + 1)
        End Select
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        KojinDisp()
    End Sub

    '-------------------------------------------------------------------------------
    '   統計・成績ファイルへの転送
    '-------------------------------------------------------------------------------

    Private Sub StatDisp()
        DataRead()
        sGrid.Rows.Clear()
        If ninzu > 0 Then sGrid.Rows.Add(ninzu, Format(Ave, "0.0"), Format(SD, "0.0"), maxten, minten)
    End Sub

    ''' <summary>
    ''' Lists every subject slot of the test TC; the list index + 1 is the slot.
    ''' </summary>
    Private Sub trsKamoku()
        Dim c As Short
        KListBox.Items.Clear()
        For i As Integer = 1 To supK(TC)
            c = seisekiGet(TC, i, 670)
            If c > 0 And c < 400 Then
                KListBox.Items.Add(i & " " & Kname(c))
            Else
                KListBox.Items.Add(i & " ")
            End If
        Next
    End Sub

    Private Sub ComboBox6_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox6.SelectedIndexChanged
        TC = TcodeGet(ComboBox6.SelectedIndex + 1)
        TestC = TC
        trsKamoku()
    End Sub

    ''' <summary>
    ''' Writes each student's total into the chosen slot of the test (-1 where there is none) and
    ''' the slot's figures ten times their value: 662 count, 664 SD, 665 average, 666 max, 667
    ''' min, 668 full marks.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Dim k As Integer = KListBox.SelectedIndex + 1
        If k <= 0 Then
            MessageBox.Show("転送先の科目を、左のリストをクリックして指定して下さい", TabControl1.SelectedTab.Text)
            Exit Sub
        End If
        If MessageBox.Show(ComboBox6.Text & "の" & KListBox.Text & "へ合計点を転送します", TabControl1.SelectedTab.Text, MessageBoxButtons.OKCancel) <> Windows.Forms.DialogResult.OK Then Exit Sub

        StatDisp()
        For i As Integer = 1 To MaxNinzu
            If Bangou(i) > 0 And cck(i) > 0 Then SeisekiWrite(TC, k, i, Tokuten(i))
        Next
        If ninzu > 0 Then
            SeisekiWrite(TC, k, 662, ninzu * 10)
            SeisekiWrite(TC, k, 664, Int(SD * 10 + 0.5))
            SeisekiWrite(TC, k, 665, Int(Ave * 10 + 0.5))
            SeisekiWrite(TC, k, 666, maxten * 10)
            SeisekiWrite(TC, k, 667, minten * 10)
        End If
        SeisekiWrite(TC, k, 668, Goukeiten * 10)
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        StatDisp()
    End Sub

    '-------------------------------------------------------------------------------
    '   設問分析
    '-------------------------------------------------------------------------------

    ''' <summary>
    ''' Per question: the answer, the share of right answers, and how many marked 1 to 9 and 0,
    ''' over the graded cards of class cls (0 = all).
    ''' </summary>
    Private Sub Bunseki(ByVal cls As Integer)
        Dim cnt(Exsu, 10) As Integer
        Dim nn, k As Integer

        For r As Integer = 1 To MaxNinzu
            If Bangou(r) > 0 AndAlso cck(r) > 0 AndAlso (cls = 0 OrElse Bangou(r) \ 100 = cls) Then
                FileGet(19, f19, r)
                MarkData = f19
                If MarkData.markTen >= 0 Then
                    nn += 1
                    For i As Integer = 1 To Exsu
                        If Mid(MarkData.result, i, 1) = "o" Then cnt(i, 0) += 1
                        k = InStr("1234567890", Mid(MarkData.ans, i, 1))
                        If k > 0 Then cnt(i, k) += 1
                    Next
                End If
            End If
        Next

        For i As Integer = 1 To Exsu
            Grid3(1, i - 1).Value = Mid(AnsCard, i, 1)
            For k = 0 To 10
                Grid3(k + 2, i - 1).Value = ""
            Next
            If nn > 0 Then
                Grid3(2, i - 1).Value = Format(cnt(i, 0) / nn * 100, "0.0")
                For k = 1 To 10
                    Grid3(k + 2, i - 1).Value = cnt(i, k) & vbCrLf & Format(cnt(i, k) / nn * 100, "0") & "%"
                Next
            End If
        Next
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Bunseki(0)
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        Bunseki(Math.Max(SelectClass, 0))
    End Sub

    '-------------------------------------------------------------------------------
    '   S-P表
    '-------------------------------------------------------------------------------

    ''' <summary>
    ''' The S-P chart of class cls (0 = all; at most 60 students with a graded card) over the
    ''' questions ComboBox7 to ComboBox8: students and questions in order of their right answers,
    ''' the S curve shaded, and Sato's caution index of each student (kept in its record as CS)
    ''' and of each question. Indices of 0.5 and over are listed in ListBox1 and ListBox2.
    ''' </summary>
    Private Sub MakeSP(ByVal cls As Integer)
        Dim q1 As Integer = ComboBox7.SelectedIndex
        Dim m As Integer = ComboBox8.SelectedIndex - q1 + 1
        Dim rec(60), y(60), x(120) As Integer
        Dim n, r, rs, re, s, q As Integer
        Dim A, B, C, xa, ya As Double
        Dim cs As Single

        Grid4.Rows.Clear()
        While Grid4.Columns.Count > 5
            Grid4.Columns.RemoveAt(5)
        End While
        ListBox1.Items.Clear()
        ListBox2.Items.Clear()
        Label4.Text = ""
        If q1 < 1 Or m < 1 Then Exit Sub

        ReDim SP(60, 120)
        If cls = 0 Then
            rs = 101
            re = ClassMax * 100 + 99
        Else
            rs = cls * 100 + 1
            re = cls * 100 + 99
        End If
        For i As Integer = rs To re
            r = RecConv(i, Gakunen - 1)
            If r > 0 AndAlso cck(r) > 0 AndAlso n < 60 Then
                FileGet(19, f19, r)
                MarkData = f19
                If MarkData.markTen >= 0 Then
                    n += 1
                    rec(n) = r
                    For j As Integer = 1 To m
                        If Mid(MarkData.result, q1 + j - 1, 1) = "o" Then
                            SP(n, j) = 1
                            y(n) += 1
                            x(j) += 1
                        End If
                    Next
                End If
            End If
        Next
        If n = 0 Then Exit Sub

        ' Sort orders, most right answers first; ties keep their order.
        Dim qo(m - 1), kq(m - 1), so(n - 1), ks(n - 1) As Integer
        For j As Integer = 0 To m - 1
            qo(j) = j + 1
            kq(j) = -x(j + 1) * 1000 + j
            xa += x(j + 1) / m
        Next
        For i As Integer = 0 To n - 1
            so(i) = i + 1
            ks(i) = -y(i + 1) * 1000 + i
            ya += y(i + 1) / n
        Next
        Array.Sort(kq, qo)
        Array.Sort(ks, so)

        For u As Integer = 0 To m - 1
            Grid4.Columns(Grid4.Columns.Add("q" & u, CStr(q1 + qo(u) - 1))).Width = 28
        Next

        For t As Integer = 0 To n - 1
            s = so(t)
            A = 0
            B = 0
            For u As Integer = 0 To y(s) - 1
                A += x(qo(u))
            Next
            For j As Integer = 1 To m
                B += SP(s, j) * x(j)
            Next
            C = y(s) * xa
            cs = 0
            If A - C <> 0 Then cs = (A - B) / (A - C)

            FileGet(19, f19, rec(s))
            MarkData = f19
            MarkData.CS = cs
            FilePut(19, MarkData, rec(s))

            Grid4.Rows.Add(trsStrClass(Bangou(rec(s))), Namae(rec(s)), MarkData.markTen, y(s), Format(cs, "0.00"))
            For u As Integer = 0 To m - 1
                If SP(s, qo(u)) = 1 Then Grid4(5 + u, t).Value = "○"
                If u < y(s) Then Grid4(5 + u, t).Style.BackColor = Color.LightYellow
            Next
            If cs >= 0.5 Then ListBox1.Items.Add(trsStrClass(Bangou(rec(s))) & " " & Namae(rec(s)) & " " & Format(cs, "0.00"))
        Next

        For u As Integer = 0 To m - 1
            q = qo(u)
            A = 0
            B = 0
            For t As Integer = 0 To x(q) - 1
                A += y(so(t))
            Next
            For i As Integer = 1 To n
                B += SP(i, q) * y(i)
            Next
            C = x(q) * ya
            If A - C <> 0 AndAlso (A - B) / (A - C) >= 0.5 Then
                ListBox2.Items.Add("問" & (q1 + q - 1) & " " & Format((A - B) / (A - C), "0.00"))
            End If
        Next
        Label4.Text = n & "人 " & m & "問 (注意係数0.5以上: 右上 生徒、右下 問題)"
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        MakeSP(ComboBox5.SelectedIndex)
    End Sub

    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        For c As Integer = 1 To ClassMax
            MakeSP(c)
        Next
        MakeSP(ComboBox5.SelectedIndex)
    End Sub

    '-------------------------------------------------------------------------------
    '   カードの読み取り・処理チェッカー・タブ
    '-------------------------------------------------------------------------------

    Private Sub New50_Click(sender As Object, e As EventArgs) Handles New50.Click
        Me.Close()
        CardSt = 1
        ReadExe()
    End Sub

    ''' <summary>
    ''' The older reader types each card as a line "番号,解答" into TextBox3.
    ''' </summary>
    Private Sub oldCard_Click(sender As Object, e As EventArgs) Handles oldCard.Click
        GroupBox3.Visible = True
        ToolBarCardRead.Visible = False
        ToolBarNew.Visible = False
        ToolBarOpen.Visible = False
        ToolBarPrint.Visible = False
        ToolBarCopy.Visible = False
        TextBox3.Focus()
    End Sub

    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        Dim r As Integer
        Dim ss As String
        ListBox3.Items.Clear()
        ListBox4.Items.Clear()
        For Each line As String In TextBox3.Lines
            ss = Trim(line)
            r = frmSerial.CardPut(19, ss)
            If r > 0 Then
                ListBox3.Items.Add(trsStrClass(Bangou(r)) & " " & Namae(r))
            ElseIf ss <> "" Then
                ListBox4.Items.Add(ss)
            End If
        Next
        Label8.Text = "取り込んだカード " & ListBox3.Items.Count & "枚"
        DataReadFlag = False
        ClassDisp()
    End Sub

    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        TextBox3.Clear()
        TextBox3.Focus()
    End Sub

    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        Button1_Click(sender, e)
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox2.SelectedIndexChanged
        CkFileOpen(DataDrv & ComboBox2.Text)
        For i As Integer = 1 To MaxNinzu
            cck(i) = CK(i)
        Next
        DataReadFlag = False
        ClassDisp()
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        Select Case TabControl1.SelectedIndex
            Case 1
                ClassDisp()
            Case 3
                If LoadOK Then StatDisp()
            Case 6
                KojinDisp()
        End Select
    End Sub

    '-------------------------------------------------------------------------------
    '   印刷・コピー
    '-------------------------------------------------------------------------------

    Private Function TabGrid() As DataGridView
        Select Case TabControl1.SelectedIndex
            Case 0 : Return Grid0
            Case 1 : Return Grid1
            Case 2 : Return Grid2
            Case 3 : Return sGrid
            Case 4 : Return Grid3
            Case 5 : Return Grid4
            Case Else : Return cGrid
        End Select
    End Function

    Private Sub ToolBarCopy_Click(sender As Object, e As EventArgs) Handles ToolBarCopy.Click
        TitleStr = MarkFileTitle & "(" & TabControl1.SelectedTab.Text & ")"
        CopySheet(TabGrid())
    End Sub

    ''' <summary>
    ''' The 個人票 tab prints Kosuu sheets a page, from the student shown (RadioButton1) or for
    ''' every student of the checker (RadioButton2); the other tabs print their table.
    ''' </summary>
    Private Sub ToolBarPrint_Click(sender As Object, e As EventArgs) Handles ToolBarPrint.Click
        Dim pd As Printing.PrintDocument = PrintDocument1
        Dim c, r As Integer

        ReDim CL(ClassMax)
        PageCount = 0
        TitleStr = MarkFileTitle & "(" & TabControl1.SelectedTab.Text & ")"
        If TabControl1.SelectedIndex = 6 Then
            DataRead()
            prCount = 0
            c = (ComboBox10.SelectedIndex + 1) * 100 + ikInt(BanTxt.Text)
            For i As Integer = 101 To ClassMax * 100 + 99
                r = RecConv(i, Gakunen - 1)
                If r > 0 AndAlso cck(r) > 0 AndAlso (RadioButton2.Checked OrElse (i >= c And prCount < Kosuu)) Then
                    prCount += 1
                    prSeitoStr(prCount) = i
                End If
            Next
            pd = PrintDocument2
        End If
        PrtOption.PrintDocument1 = pd
        PrtOption.ShowDialog()
        If Not prtOK Then Exit Sub
        ' The 個人票 pages are drawn by showing each student in turn: the student shown before comes back.
        c = ComboBox10.SelectedIndex
        Dim ban As String = BanTxt.Text
        pd.Print()
        ComboBox10.SelectedIndex = c
        BanTxt.Text = ban
    End Sub

    Private Sub PrintDocument1_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        SheetPrt(TabGrid(), sender, e)
    End Sub

    Private Sub PrintDocument2_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) Handles PrintDocument2.PrintPage
        Dim Lr As Integer = UpMerge - tm
        Dim k As Integer
        Dim DStr As String

        PageCount += 1
        For jj As Integer = 1 To Kosuu
            k = (PageCount - 1) * Kosuu + jj
            If k <= prCount Then
                ' Each entry is the class followed by a two-digit number, so "312" is class 3,
                ' number 12; setting BanTxt shows that student in cGrid.
                DStr = prSeitoStr(k)
                ComboBox10.SelectedIndex = ikInt(Strings.Left(DStr, Len(DStr) - 2)) - 1
                BanTxt.Text = Strings.Right(DStr, 2)
                KojinSheet(TitleStr & " " & ComboBox10.Text & BanTxt.Text & "番 " & LinkLabel1.Text & "  " & Label6.Text, cGrid, Lr, e)
                Lr += CInt(e.MarginBounds.Bottom / Kosuu)
            End If
        Next
        e.HasMorePages = PageCount * Kosuu < prCount
        If Not e.HasMorePages Then PageCount = 0
    End Sub

End Class
