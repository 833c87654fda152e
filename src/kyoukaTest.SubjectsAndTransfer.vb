Partial Public Class kyoukaTest
    Inherits System.Windows.Forms.Form

    Private Sub kyoukaTest_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    ''' <summary>処理科目の指定：行は考査（Tag = 考査番号）、列 j は考査の科目枠 j（レコード 670 の科目コード）</summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Builds one row per test by calling TcodeGet with p = 1, 2, 3 … until it returns 0 or
        ' less; each row's Tag keeps the test number t for later clicks.
        Dim p, t, j, c, r As Integer
        kGrid.Rows.Clear()
        p = 1
        t = TcodeGet(p)
        Do While t > 0
            r = kGrid.Rows.Add(Tname(t))
            kGrid.Rows(r).Tag = t
            ' Grid column j is slot j itself, because column 0 holds the test name; at most 30
            ' slots are shown, fewer when supK(t) is smaller.
            For j = 1 To Math.Min(30, supK(t))
                c = seisekiGet(t, j, 670)
                ' ほかの教科の科目は *** で示す
                If c > 0 And c < 400 Then
                    ' Codes fall into blocks of 20 per subject area; for example c = 45 gives
                    ' Int(44/20)+1 = 3, which matches only when ComboBox1 index 2 is selected.
                    If Int((c - 1) / 20) + 1 = ComboBox1.SelectedIndex + 1 Then kGrid(j, r).Value = Kname(c) Else kGrid(j, r).Value = "***"
                End If
            Next
            p += 1
            t = TcodeGet(p)
        Loop
        ' Clears the earlier picks, since they may point to slots of another subject area.
        Button1_Click(sender, e)
        FileDisp()
    End Sub

    Private Sub kGrid_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles kGrid.CellClick
        ' Ignores the header row (-1) and the test-name column 0.
        If e.RowIndex < 0 Or e.ColumnIndex < 1 Then Exit Sub
        Dim s As String = CStr(kGrid(e.ColumnIndex, e.RowIndex).Value)
        Dim t As Integer = CInt(kGrid.Rows(e.RowIndex).Tag)
        ' ListBox2 は「考査,科目枠」、ListBox5 は科目コード。同じ科目は２度選べない
        Dim key As String = t & "," & e.ColumnIndex
        ' ListBox1, ListBox2 and ListBox5 get one item each per pick, so items with the same index
        ' describe the same subject.
        If s = "" Or s = "***" Or ListBox2.Items.Contains(key) Then Exit Sub
        ListBox1.Items.Add(Tname(t) & " " & s)
        ListBox2.Items.Add(key)
        ListBox5.Items.Add(seisekiGet(t, e.ColumnIndex, 670))
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' All three lists are cleared together to keep their indexes aligned.
        ListBox1.Items.Clear()
        ListBox2.Items.Clear()
        ListBox5.Items.Clear()
    End Sub

    ''' <summary>選んだ科目で K_su, TC, KC, KKC, Hai, WK を決め、集計して評価の算出へ</summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim i As Integer
        Dim a() As String
        ' The picked subjects fill the arrays from index 1 to K_su, in the order they were
        ' clicked.
        K_su = ListBox1.Items.Count
        If K_su = 0 Then Exit Sub
        For i = 1 To K_su
            a = ListBox2.Items(i - 1).ToString.Split(","c)
            TC(i) = CInt(a(0))
            KC(i) = CInt(a(1))
            KKC(i) = CInt(ListBox5.Items(i - 1))
            KamokuName(i) = ListBox1.Items(i - 1).ToString
            ' 配点はレコード 668 の 10 倍値、重みは 669 の 100 倍値（ないときは 100 点、重み 1）
            Hai(i) = seisekiGet(TC(i), KC(i), 668) \ 10
            If Hai(i) <= 0 Then Hai(i) = 100
            WK(i) = seisekiGet(TC(i), KC(i), 669)
            ' A weight outside 1..1000 becomes 100, which Grid1 shows as 1; a stored 150 shows as
            ' 1.5.
            If WK(i) <= 0 Or WK(i) > 1000 Then WK(i) = 100
        Next
        Hai(K_su + 2) = 100
        ' 処理対象は主画面が開いた在籍.chk の生徒
        ReDim cck(MaxNinzu)
        For i = 1 To MaxNinzu
            cck(i) = CK(i)
        Next

        ' loadOK stays False while the layout and Grid1 are built and becomes True before
        ' DataRead.
        loadOK = False
        TableLayoutPanel2.Visible = False
        TableLayoutPanel1.Dock = DockStyle.Fill
        TableLayoutPanel1.Visible = True
        ' WakuSet runs first because it builds the columns from K_su and KamokuName, which
        ' DataLoad's results are shown in.
        WakuSet()
        DataLoad()
        For i = 1 To K_su
            ' A subject with no students shows blank average, maximum and minimum but still shows
            ' its points and weight.
            If Nin(i) > 0 Then
                Grid1.Rows.Add(KamokuName(i), Nin(i), Format(Ave(i), "0.0"), Max(i), Min(i), Hai(i), WK(i) / 100)
            Else
                Grid1.Rows.Add(KamokuName(i), 0, "", "", "", Hai(i), WK(i) / 100)
            End If
        Next
        loadOK = True
        DataRead()
        If CmbGakki.Items.Count > 0 Then CmbGakki.SelectedIndex = 0
        If ComboBox3.SelectedIndex >= 0 Then
            BaseOpen(ComboBox3.Text)
            TabControl1.SelectedIndex = 1
        End If
    End Sub

    ''' <summary>
    ''' Grid1 は科目ごとの行（重みだけ編集）、hGrid は評価ごとの行と人数・合計・平均の行、
    ''' DataGridView1 と AveGrid は 0 番号、1 氏名、2～K_su+1 科目、合計、得点％、偏差値、評価、特記
    ''' </summary>
    Private Sub WakuSet()
        Dim i, c As Integer
        Grid1.Rows.Clear()
        ' Columns 0 to 5 are read-only, so only column 6 (the weight) can be edited.
        For i = 0 To 5
            Grid1.Columns(i).ReadOnly = True
        Next
        hGrid.Rows.Clear()
        For i = 1 To RankMax
            ' Rank rows run downward; with RankMax 5 they read 5, 4, 3, 2, 1, and the three
            ' summary rows after them take indexes RankMax to RankMax+2.
            hGrid.Rows.Add("", RankMax - i + 1)
        Next
        hGrid.Rows.Add("", "人数")
        hGrid.Rows.Add("", "合計")
        hGrid.Rows.Add("", "平均")
        For i = 0 To 5
            ' Only column 2 of hGrid can be edited.
            hGrid.Columns(i).ReadOnly = i <> 2
        Next
        For i = RankMax To RankMax + 2
            hGrid.Rows(i).ReadOnly = True
        Next

        DataGridView1.Columns.Clear()
        AveGrid.Columns.Clear()
        fGrid.Columns.Clear()
        DataGridView1.Columns.Add("0", "番号")
        DataGridView1.Columns.Add("1", "生徒氏名")
        For i = 1 To K_su
            DataGridView1.Columns.Add(CStr(i + 1), KamokuName(i))
        Next
        For Each s As String In {"合計", "得点％", "偏差値", "評価", "特記"}
            DataGridView1.Columns.Add(s, s)
        Next
        For c = 0 To DataGridView1.Columns.Count - 1
            DataGridView1.Columns(c).SortMode = DataGridViewColumnSortMode.NotSortable
            DataGridView1.Columns(c).Width = If(c = 1, 115, If(c = 0, 50, 60))
            If c > 1 Then DataGridView1.Columns(c).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            ' fGrid and AveGrid copy DataGridView1's columns by index, and AveGrid also copies the
            ' widths, so the grids line up.
            fGrid.Columns.Add(CStr(c), DataGridView1.Columns(c).HeaderText)
            AveGrid.Columns.Add(CStr(c), "")
            AveGrid.Columns(c).Width = DataGridView1.Columns(c).Width
            AveGrid.Columns(c).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Next
        DataGridView1.Columns(1).Frozen = True
        AveGrid.Rows.Add("", "クラス平均")
        AveGrid.Rows.Add("", "学年平均")
    End Sub

    ''' <summary>pData の後で、生徒 r の行を G に加える。-2 は欠、-9000 台は (得点)</summary>
    Private Sub pDisp(r As Integer, G As DataGridView)
        Dim i, n As Integer
        Dim s As Single = 0
        ' A single-class view of DataGridView1 shows only the seat, for example 305 becomes 5.
        If SelectClass > 0 And G Is DataGridView1 Then
            n = G.Rows.Add(Bangou(r) Mod 100, Namae(r))
        Else
            n = G.Rows.Add(trsStrClass(Bangou(r)), Namae(r))
        End If
        For i = 1 To K_su
            ' Only scores of 0 and up enter the total; -1 leaves the cell blank, and a code such
            ' as -9045 shows "(45)" without being added.
            Select Case Dat(i)
                Case Is >= 0
                    G(i + 1, n).Value = Dat(i)
                    s += Dat(i)
                Case -1
                Case -2
                    G(i + 1, n).Value = "欠"
                Case Else
                    G(i + 1, n).Value = "(" & (Math.Abs(Dat(i)) - 9000) & ")"
            End Select
        Next
        ' Total, percent and deviation are filled only when Dat(0) > 0, and the evaluation only
        ' when EQ(r) > 0.
        If Dat(0) > 0 Then
            G(K_su + 2, n).Value = s
            G(K_su + 3, n).Value = Format(Dat(K_su + 2), "0.0")
            G(K_su + 4, n).Value = Format(Dat(K_su + 3), "0.0")
            If EQ(r) > 0 Then G(K_su + 5, n).Value = EQ(r)
        End If
        FileGet(2, f2, r)
        ChousaData = f2
        G(K_su + 6, n).Value = TextUp(ChousaData.TokkiData)
    End Sub

    ''' <summary>転送先：学期の科目枠（レコード 665 の科目コード）。「枠番号 科目名」</summary>
    Private Sub CmbGakki_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbGakki.SelectedIndexChanged
        Dim j, c As Integer
        Listkamoku.Items.Clear()
        For j = 1 To 81
            ' Term index 0 reads test number 20, index 1 reads 21, and so on; 81 slots are
            ' scanned.
            c = seisekiGet(20 + CmbGakki.SelectedIndex, j, 665)
            If c > 0 And c <= 400 Then
                Listkamoku.Items.Add(Format(j, "00") & " " & Kname(c))
                ' Preselects the slot holding the same subject code as the first picked subject.
                If c = KKC(1) Then Listkamoku.SelectedIndex = Listkamoku.Items.Count - 1
            End If
        Next
    End Sub

    ''' <summary>評価を選んだ学期の科目枠に書く。評価は千の位、欠時数（下３桁）はそのまま</summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim r, q, n As Integer
        Dim v As Short
        If CmbGakki.SelectedIndex < 0 Or Listkamoku.SelectedIndex < 0 Then
            MessageBox.Show("転送先の学期と科目を選んで下さい", Text)
            Exit Sub
        End If
        Dim t As Integer = 20 + CmbGakki.SelectedIndex
        ' The slot number is read back from the two-digit prefix written by
        ' CmbGakki_SelectedIndexChanged.
        Dim k As Integer = ikInt(Microsoft.VisualBasic.Left(Listkamoku.Text, 2))
        If MessageBox.Show("評価を" & CmbGakki.Text & "の「" & Mid(Listkamoku.Text, 4) & "」に転送します", Text, MessageBoxButtons.YesNo) = DialogResult.No Then Exit Sub
        For r = 1 To MaxNinzu
            If Bangou(r) > 0 And cck(r) > 0 Then
                ' pData runs for each student before EQ(r) is read.
                pData(r)
                q = EQ(r)
                ' Students without an evaluation are not written and not counted.
                If q > 0 Then
                    v = seisekiGet(t, k, r)
                    If v < 0 Then v = 0
                    ' Only the thousands part changes; for example a stored 4012 with q = 5
                    ' becomes 5012, and a negative stored value is first taken as 0.
                    SeisekiWrite(t, k, r, q * 1000 + v Mod 1000)
                    n += 1
                End If
            End If
        Next
        MessageBox.Show(n & "人の評価を転送しました", Text)
    End Sub
End Class
