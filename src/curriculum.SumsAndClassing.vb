''' <summary>
''' 選択科目・クラス分け：集計、検索、クラス分け、成績分布、オプション、選択確認票、学年変更。
''' Cdata(組, g * 31 + 科目番号) は群 g の科目の人数（組 0 は新クラス未定、ClassMax + 1 は計）。
''' </summary>
Partial Public Class curriculum

#Region " 集計 "
    Private Sub GridHead(ByVal Grid As DataGridView, ByVal heads As List(Of String))
        Grid.Rows.Clear()
        Grid.Columns.Clear()
        For i As Integer = 0 To heads.Count - 1
            Grid.Columns.Add("c" & i, heads(i))
            ' Sorting is turned off so the row order and each row's Tag stay as they were built.
            Grid.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
        Next
    End Sub

    Private Function ClassHeads(ByVal first As String, ByVal isNew As Boolean) As List(Of String)
        ' The first argument may hold several comma-separated headers. For example, "群,科目" with
        ' isNew gives 群, 科目, 未定, each class, then 計.
        Dim L As New List(Of String)(Split(first, ","))
        If isNew Then L.Add("未定")
        For c As Integer = 1 To ClassMax
            L.Add(ClassStr(c))
        Next
        L.Add("計")
        Return L
    End Function

    '群ごとの科目の人数を現クラス別か新クラス別に数える
    Private Sub Count(ByVal isNew As Boolean)
        Dim c, k As Integer
        ' Row 0 holds undecided students and row ClassMax + 1 holds totals. Each group takes a
        ' block of 31 columns, with column 0 of the block for no choice. Subject 27 of group 9 is
        ' at 306, within the upper bound of 310.
        ReDim Cdata(ClassMax + 1, 310)
        For Each r As Integer In AllRecs()
            ' In the new-class count an undecided student falls into row 0. In the current-class
            ' count the row comes from the class number in Bangou.
            c = If(isNew, NewClassOf(r), SeitoClass(r))
            GetKamoku(r)
            For g As Integer = 0 To 9
                ' Group A, subject 3, for example, counts at 1 * 31 + 3 = 34. Every group adds one
                ' count per student, even when there is no choice, so each block sums to the class
                ' size.
                k = g * 31 + Choice(g)
                Cdata(c, k) += 1
                Cdata(ClassMax + 1, k) += 1
            Next
        Next
    End Sub

    '科目別集計表：ChkGR(x, g) の群の科目ごとに、行の Tag は検索条件（群ごとの科目番号、-1 は未選択）
    Private Sub SumDisp(ByVal Grid As DataGridView, ByVal x As Integer, ByVal isNew As Boolean)
        Dim g, k, c As Integer
        Count(isNew)
        GridHead(Grid, ClassHeads("群,科目", isNew))
        For g = 0 To 9
            If ChkGR(x, g).Checked And MaxK(g) > 0 Then
                For k = 0 To MaxK(g)
                    Dim w As DataGridViewRow = Grid.Rows(Grid.Rows.Add())
                    ' The row's search condition sets only group g. The other groups stay at 0,
                    ' which FindBox reads as no condition, and no choice is stored as -1.
                    Dim cd(9) As Integer
                    cd(g) = If(k = 0, -1, k)
                    w.Tag = cd
                    w.Cells(0).Value = KGrid.Columns(g + 1).HeaderText
                    w.Cells(1).Value = If(k = 0, "（未選択）", Mei(g, k))
                    For c = If(isNew, 0, 1) To ClassMax + 1
                        ' In the current-class table class c is in column c + 1, after 群 and 科目.
                        ' In the new-class table 未定 takes column 2, so class c moves to column c +
                        ' 2.
                        w.Cells(c + If(isNew, 2, 1)).Value = Cdata(c, g * 31 + k)
                    Next
                Next
            End If
        Next
    End Sub

    'パターン集計：ChkGR(0, g) の群の選択の組み合わせごとの人数
    Private Sub PatternSum()
        Dim pat As New SortedDictionary(Of String, Integer())
        Dim key As String
        GridHead(sumGrid, ClassHeads("パターン", False))
        For Each r As Integer In AllRecs()
            GetKamoku(r)
            key = ""
            For g As Integer = 0 To 9
                ' The key has two digits per checked group and "--" for other groups. For example,
                ' type 1, no choice in A and nothing else checked gives "0100" followed by "--"
                ' for each remaining group. SortedDictionary orders the rows by this string.
                key &= If(ChkGR(0, g).Checked And MaxK(g) > 0, Format(Choice(g), "00"), "--")
            Next
            If Not pat.ContainsKey(key) Then pat(key) = New Integer(ClassMax + 1) {}
            ' Patterns are counted by current class only. Index 0 of each count array is never
            ' used.
            pat(key)(SeitoClass(r)) += 1
            pat(key)(ClassMax + 1) += 1
        Next
        For Each key In pat.Keys
            Dim cd(9) As Integer
            Dim s As String = ""
            For g As Integer = 0 To 9
                If Mid(key, g * 2 + 1, 2) <> "--" Then
                    cd(g) = ikInt(Mid(key, g * 2 + 1, 2))
                    s &= If(s = "", "", "・") & If(cd(g) = 0, "なし", Mei(g, cd(g)))
                    ' A pattern meaning no choice becomes -1, so double-clicking the row searches
                    ' for students who chose nothing in that group.
                    If cd(g) = 0 Then cd(g) = -1
                End If
            Next
            Dim w As DataGridViewRow = sumGrid.Rows(sumGrid.Rows.Add())
            w.Tag = cd
            w.Cells(0).Value = s
            For c As Integer = 1 To ClassMax + 1
                w.Cells(c).Value = pat(key)(c)
            Next
        Next
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If ComboBox1.SelectedIndex = 1 Then PatternSum() Else SumDisp(sumGrid, 0, False)
    End Sub

    '集計の行の生徒を検索する
    Private Sub sumGrid_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles sumGrid.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        Dim cd() As Integer = sumGrid.Rows(e.RowIndex).Tag
        ' The conditions are reset before the row's values are applied, so earlier conditions do
        ' not carry over. The search runs and tab 3 shows the result.
        Button4_Click(Nothing, Nothing)
        For g As Integer = 0 To 9
            ' Index -1 clears the box. FindDisp then turns it into 0, which matches students with
            ' no choice.
            FindBox(g).SelectedIndex = cd(g)
        Next
        Button2_Click(Nothing, Nothing)
        TabControl1.SelectedIndex = 3
    End Sub
#End Region

#Region " 検索 "
    Private Function FindBox(ByVal g As Integer) As ComboBox
        Return {CmbRuikei, CmbA, CmbB, CmbC, CmbD, CmbE, CmbF, CmbG, CmbH, CmbI}(g)
    End Function

    '条件（性別と、群ごとの科目：AND か OR、空欄は未選択）に合う生徒。unset では新クラス未決定の生徒
    Private Sub FindDisp(ByVal unset As Boolean)
        Dim hit, any As Boolean
        Dim k As Integer
        FindGrid.Rows.Clear()
        For Each r As Integer In AllRecs()
            GetKamoku(r)
            hit = Not CheckBox1.Checked : any = False
            For g As Integer = 0 To 9
                k = FindBox(g).SelectedIndex
                If k <> 0 Then
                    any = True
                    ' A selected index equals the subject number. Only -1 reaches this line as a
                    ' negative value, and it becomes 0 so that it matches no choice.
                    k = Math.Max(k, 0)
                    ' In OR mode hit starts False and any matching group sets it. In AND mode it
                    ' starts True and any mismatch clears it.
                    If CheckBox1.Checked Then hit = hit Or Choice(g) = k Else hit = hit And Choice(g) = k
                End If
            Next
            ' With no group condition every student passes, and only the sex filter below applies.
            If Not any Then hit = True
            If CmbSex.SelectedIndex > 0 And SeitoSex(r) <> CmbSex.SelectedIndex Then hit = False
            ' The undecided search ignores every other condition, including sex.
            If unset Then hit = NewClassOf(r) = 0
            If hit Then RowSet(FindGrid, r)
        Next
        Label2.Text = "該当人数 " & FindGrid.Rows.Count & "人"
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        FindDisp(False)
    End Sub

    '新クラス未決定者
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        FindDisp(True)
        TabControl1.SelectedIndex = 3
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        For g As Integer = 0 To 9
            FindBox(g).SelectedIndex = 0
        Next
        CmbSex.SelectedIndex = 0
        CheckBox1.Checked = False
    End Sub

    '該当者をマーク（FCK）する
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        For Each w As DataGridViewRow In FindGrid.Rows
            ' Marks are added to any earlier ones and are not cleared here. The confirmation-sheet
            ' print reads them.
            FCK(w.Tag) = 1
        Next
        MessageBox.Show(FindGrid.Rows.Count & "人をマークしました", Button3.Text)
    End Sub

    '該当者を ComboBox7 の新クラスに固定する
    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        If MessageBox.Show(FindGrid.Rows.Count & "人を新クラス " & ComboBox7.Text & " に固定します", Button16.Text, MessageBoxButtons.YesNo) <> DialogResult.Yes Then Exit Sub
        For Each w As DataGridViewRow In FindGrid.Rows
            GetClass(w.Tag)
            ' The box lists classes from 1, so index + 1 is the class number.
            cldata.NewClass = ComboBox7.SelectedIndex + 1
            cldata.NewBan = 0
            cldata.Fix = 1
            FilePut(17, cldata, CInt(w.Tag))
        Next
    End Sub

    Private Sub FindGrid_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles FindGrid.CellValueChanged
        If LoadOK And e.RowIndex >= 0 Then ChoiceSave(FindGrid, e.ColumnIndex, e.RowIndex)
    End Sub

    '生徒のクラスの一覧へ
    Private Sub FindGrid_DoubleClick(sender As Object, e As EventArgs) Handles FindGrid.DoubleClick
        If FindGrid.CurrentRow Is Nothing Then Exit Sub
        Dim r As Integer = FindGrid.CurrentRow.Tag
        ' The target is the current-class list of the student's own class, with the student's row
        ' made current.
        ShowClass(0, SeitoClass(r))
        For Each w As DataGridViewRow In ClGrid.Rows
            If w.Tag = r Then ClGrid.CurrentCell = w.Cells(1)
        Next
    End Sub

    Private Sub ShowClass(ByVal isNew As Integer, ByVal c As Integer)
        If c < 1 Or c > ClassMax Then Exit Sub
        ' LoadOK is off while both boxes change, so their handler does not redraw twice. One
        ' redraw follows, either directly or through the tab change handler.
        LoadOK = False
        ComboBox3.SelectedIndex = isNew
        ComboBox2.SelectedIndex = c - 1
        LoadOK = True
        If TabControl1.SelectedIndex = 1 Then ClassDisp() Else TabControl1.SelectedIndex = 1
    End Sub
#End Region

#Region " クラス分け "
    Private Sub ComboBox4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox4.SelectedIndexChanged
        If LoadOK Then ClassGridShow()
    End Sub

    '新クラス編成表（組・対象・男・女・計・固定・類型別・平均）か新クラス科目別集計表
    Private Sub ClassGridShow()
        Dim c, r As Integer
        Dim n(ClassMax + 1, 4) As Integer
        Dim s(ClassMax + 1) As Long
        LoadOK = False
        For Each r In AllRecs()
            c = NewClassOf(r)
            ' Every student is counted twice, in the row for their new class and in the totals
            ' row.
            For Each i As Integer In {c, ClassMax + 1}
                ' Column 1 counts boys, column 2 girls, column 3 everyone and column 4 fixed
                ' students. Column 0 counts only students with a score, for the average.
                If SeitoSex(r) = 1 Or SeitoSex(r) = 2 Then n(i, SeitoSex(r)) += 1
                n(i, 3) += 1
                ' cldata still holds this student's record, loaded by NewClassOf above.
                n(i, 4) += cldata.Fix
                If SeitoAC(r) > 0 Then n(i, 0) += 1 : s(i) += SeitoAC(r)
            Next
        Next
        If ComboBox4.SelectedIndex = 1 Then
            SumDisp(ClassGrid, 1, True)
        Else
            Count(True)
            Dim h As New List(Of String)(Split("組,対象,男,女,計,固定", ","))
            For k As Integer = 1 To MaxK(0)
                h.Add(Mei(0, k))
            Next
            h.Add("平均")
            GridHead(ClassGrid, h)
            ' The plain 対象 column is replaced by a check box column at the same position.
            ClassGrid.Columns.RemoveAt(1)
            ClassGrid.Columns.Insert(1, New DataGridViewCheckBoxColumn With {.HeaderText = "対象"})
            For c = 1 To ClassMax + 2
                ' With ClassMax = 6, rows c = 1 to 6 are classes, c = 7 shows 未定 (x = 0) and c = 8
                ' shows 計 (x = 7).
                Dim x As Integer = If(c <= ClassMax, c, If(c = ClassMax + 1, 0, ClassMax + 1))     '組、未定、計の行
                Dim w As DataGridViewRow = ClassGrid.Rows(ClassGrid.Rows.Add())
                w.Cells(0).Value = If(x = 0, "未定", If(x > ClassMax, "計", ClassStr(x)))
                ' Only class rows can be ticked, and their ticks come from ClTarget.
                w.Cells(1).Value = c <= ClassMax AndAlso ClTarget(x)
                w.Cells(1).ReadOnly = c > ClassMax
                For i As Integer = 1 To 4
                    w.Cells(i + 1).Value = n(x, i)
                Next
                For k As Integer = 1 To MaxK(0)
                    ' Cdata(x, k) is group 0, the type, so these columns give the number of each
                    ' type in the class.
                    w.Cells(5 + k).Value = Cdata(x, k)
                Next
                ' Scores are stored ×10. A sum of 1234 over 3 students prints as 41.13.
                w.Cells(6 + MaxK(0)).Value = If(n(x, 0) > 0, Format(s(x) / n(x, 0) / 10, "0.00"), "")
            Next
            For c = 0 To ClassGrid.Columns.Count - 1
                ClassGrid.Columns(c).ReadOnly = c <> 1
            Next
        End If
        ' The number decided is the total minus the undecided row.
        Label4.Text = "決定 " & (n(ClassMax + 1, 3) - n(0, 3)) & "人"
        Label6.Text = "未決定 " & n(0, 3) & "人"
        LoadOK = True
    End Sub

    Private Sub ClassGrid_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles ClassGrid.CellContentClick
        ' The check box is committed at once so CellValueChanged fires on the click, not only when
        ' the cell loses focus.
        If e.ColumnIndex = 1 And ComboBox4.SelectedIndex = 0 Then ClassGrid.CommitEdit(DataGridViewDataErrorContexts.Commit)
    End Sub

    Private Sub ClassGrid_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles ClassGrid.CellValueChanged
        ' Only the first ClassMax rows are classes, and row i is class i + 1.
        If Not LoadOK Or e.RowIndex < 0 Or e.RowIndex >= ClassMax Or e.ColumnIndex <> 1 Or ComboBox4.SelectedIndex <> 0 Then Exit Sub
        ClTarget(e.RowIndex + 1) = ClassGrid(1, e.RowIndex).Value
    End Sub

    Private Sub ClassGrid_DoubleClick(sender As Object, e As EventArgs) Handles ClassGrid.DoubleClick
        ' Double-clicking a class row opens that class in the new-class list.
        If ClassGrid.CurrentRow IsNot Nothing And ComboBox4.SelectedIndex = 0 Then ShowClass(1, ClassGrid.CurrentRow.Index + 1)
    End Sub

    ' 決定する類型（CBoxBunri）の未決定者を、成績の高い順に、対象クラスのうち
    ' 人数が最少＋誤差以内で、対象となる群で同じ科目の生徒と同性の生徒が最も少ないクラスへ入れる
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        Dim cls As New List(Of Integer)
        Dim size(ClassMax), sx(ClassMax, 2) As Integer
        Dim cand As New List(Of Integer)
        Dim c, v, best, bestV, minS, i As Integer
        For c = 1 To ClassMax
            If ClTarget(c) Then cls.Add(c)
        Next
        If cls.Count = 0 Then MessageBox.Show("新クラス編成表で対象クラスを選んでください", GroupBox3.Text) : Exit Sub
        Count(True)
        For Each r As Integer In AllRecs()
            c = NewClassOf(r)
            size(c) += 1
            ' Mod 3 keeps any sex code within the array bounds of 0 to 2.
            sx(c, SeitoSex(r) Mod 3) += 1
            GetKamoku(r)
            ' Only undecided students are candidates, and either every type or just the type
            ' chosen in CBoxBunri.
            If c = 0 And (CBoxBunri.SelectedIndex = 0 Or kamoku.Ruikei = CBoxBunri.SelectedIndex) Then cand.Add(r)
        Next
        ' Candidates are placed from the highest score down, so the strongest students are spread
        ' first.
        cand.Sort(Function(a, b) SeitoAC(b).CompareTo(SeitoAC(a)))
        Cancel = False
        Bar1.Visible = True
        For Each r As Integer In cand
            GetKamoku(r)
            minS = Integer.MaxValue
            For Each c In cls
                minS = Math.Min(minS, size(c))
            Next
            best = 0 : bestV = Integer.MaxValue
            For Each c In cls
                ' A class is eligible only if it is at most ComboBox6's index above the smallest
                ' target class. With tolerance 1 and sizes 30 and 31, both are eligible.
                If size(c) <= minS + ComboBox6.SelectedIndex Then
                    ' The score is the number of same-sex students plus, for each checked group,
                    ' the students who chose the same subject. For example, 10 of the same sex and
                    ' 5 with the same subject give 15.
                    v = sx(c, SeitoSex(r) Mod 3)
                    For g As Integer = 0 To 9
                        If ChkGR(1, g).Checked Then v += Cdata(c, g * 31 + Choice(g))
                    Next
                    ' The lowest score wins, and equal scores go to the smaller class. The first
                    ' eligible class always wins its comparison because bestV starts at the
                    ' largest integer.
                    If v < bestV Or (v = bestV AndAlso size(c) < size(best)) Then best = c : bestV = v
                End If
            Next
            GetClass(r)
            cldata.NewClass = best
            cldata.NewBan = 0
            FilePut(17, cldata, r)
            ' The counts are updated at once so the next candidate sees this placement.
            size(best) += 1
            sx(best, SeitoSex(r) Mod 3) += 1
            For g As Integer = 0 To 9
                Cdata(best, g * 31 + Choice(g)) += 1
            Next
            i += 1
            Bar1.Value = i * 100 \ cand.Count
            ' DoEvents lets Button7 or Button11 set Cancel while the loop runs. The placements
            ' already written stay in place.
            Application.DoEvents()
            If Cancel Then Exit For
        Next
        Bar1.Visible = False
        ClassGridShow()
    End Sub

    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click, Button7.Click
        Cancel = True
    End Sub

    '決定クラスの消去（固定した生徒は残す）
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Dim c As Integer = CmbCL.SelectedIndex
        If MessageBox.Show(CmbCL.Text & "の" & CmbSei.Text & "の新クラスを消去します", GroupBox2.Text, MessageBoxButtons.YesNo) <> DialogResult.Yes Then Exit Sub
        For Each r As Integer In AllRecs()
            GetClass(r)
            ' Index 0 of CmbCL and of CmbSei matches every class and both sexes. Otherwise the
            ' class must equal the index and the sex code must equal the sex index. Fixed students
            ' are never cleared.
            If cldata.NewClass > 0 And cldata.Fix = 0 And (c = 0 Or cldata.NewClass = c) And (CmbSei.SelectedIndex = 0 Or SeitoSex(r) = CmbSei.SelectedIndex) Then
                cldata.NewClass = 0
                cldata.NewBan = 0
                FilePut(17, cldata, r)
            End If
        Next
        ClassGridShow()
    End Sub
#End Region

#Region " 成績分布 "
    Private Sub CmbGaku_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbGaku.SelectedIndexChanged, CmbSeiseki.SelectedIndexChanged
        If Not LoadOK Then Exit Sub
        ScoreGet()
        BunpuDisp()
    End Sub

    '新クラスごとの成績（平均×10）の分布：最高点までを10段階に
    Private Sub BunpuDisp()
        Dim n(10, ClassMax + 1), cnt(ClassMax + 1) As Integer
        Dim s(ClassMax + 1) As Long
        Dim c, b, mx As Integer
        Label7.Text = CmbGaku.Text & " " & CmbSeiseki.Text
        GridHead(seisekiGrid, ClassHeads("成績", True))
        For Each r As Integer In AllRecs()
            mx = Math.Max(mx, SeitoAC(r))
        Next
        ' The band width is the highest score divided by 10, rounded up, and at least 1. With a
        ' highest score of 43 it is 5, so 43 falls in band 8 and 45 in band 9.
        Dim w As Integer = Math.Max(1, (mx + 9) \ 10)
        For Each r As Integer In AllRecs()
            If SeitoAC(r) > 0 Then
                c = NewClassOf(r)
                ' Min(9, …) keeps the highest score inside the top band.
                b = Math.Min(9, SeitoAC(r) \ w)
                For Each i As Integer In {c, ClassMax + 1}
                    n(b, i) += 1 : cnt(i) += 1 : s(i) += SeitoAC(r)
                Next
            End If
        Next
        For b = 9 To 0 Step -1
            ' Band b is labelled from b * w / 10 in real units. With w = 5 band 8 shows 4.0～. The
            ' top band is the first row.
            seisekiGrid.Rows.Add(Format(b * w / 10, "0.0") & "～")
        Next
        seisekiGrid.Rows.Add("人数")
        seisekiGrid.Rows.Add("平均")
        For c = 0 To ClassMax + 1
            For b = 0 To 9
                ' Column 1 is 未定 (c = 0) and column ClassMax + 2 is 計. Row 9 - b turns the band
                ' number into a row, so high bands come first.
                seisekiGrid(c + 1, 9 - b).Value = n(b, c)
            Next
            seisekiGrid(c + 1, 10).Value = cnt(c)
            If cnt(c) > 0 Then seisekiGrid(c + 1, 11).Value = Format(s(c) / cnt(c) / 10, "0.00")
        Next
        If mx = 0 Then Label7.Text &= "（成績がありません）"
        seisekiGrid.AutoResizeColumns()
    End Sub

    Private Sub seisekiGrid_DoubleClick(sender As Object, e As EventArgs) Handles seisekiGrid.DoubleClick
        ' Column 1 (未定) gives 0, which ShowClass rejects.
        If seisekiGrid.CurrentCell IsNot Nothing Then ShowClass(1, seisekiGrid.CurrentCell.ColumnIndex - 1)
    End Sub

    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click, Button14.Click
        For i As Integer = 0 To CheckedListBox1.Items.Count - 1
            CheckedListBox1.SetItemChecked(i, sender Is Button13)
        Next
    End Sub

    ' 調整：対象クラスのうち平均の最も高いクラスと低いクラスの間で、性別と対象となる群の科目が同じ
    ' （固定していない）生徒を、平均の差が最も小さくなるように入れ替える。差が縮まなくなるまで（1000回まで）
    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        Dim nc As New Dictionary(Of Integer, Integer), key As New Dictionary(Of Integer, String)
        Dim cls As New List(Of Integer)
        Dim hi, lo, a, b As Integer
        Dim d, dd As Double
        ' Only the classes ticked in CheckedListBox1 take part, and the item at index i is class i
        ' + 1.
        For Each i As Integer In CheckedListBox1.CheckedIndices
            cls.Add(i + 1)
        Next
        If cls.Count < 2 Then Exit Sub
        For Each r As Integer In AllRecs()
            nc(r) = NewClassOf(r)
            ' Only unfixed students with a score in a ticked class may move. cldata.Fix comes from
            ' the NewClassOf call on the line above.
            If cldata.Fix = 0 And SeitoAC(r) > 0 And cls.Contains(nc(r)) Then
                GetKamoku(r)
                ' Two students can be swapped only if this key matches, meaning the same sex and
                ' the same subject in every checked group. The group counts of both classes then
                ' stay the same.
                key(r) = CStr(SeitoSex(r))
                For g As Integer = 0 To 9
                    If ChkGR(1, g).Checked Then key(r) &= "," & Choice(g)
                Next
            End If
        Next
        Cancel = False
        For n As Integer = 1 To 1000
            Dim sum As New Dictionary(Of Integer, Double), num As New Dictionary(Of Integer, Integer)
            For Each c As Integer In cls
                sum(c) = 0 : num(c) = 0
            Next
            For Each r As Integer In key.Keys
                ' The averages cover only movable students, not the whole class.
                sum(nc(r)) += SeitoAC(r) : num(nc(r)) += 1
            Next
            hi = 0 : lo = 0
            For Each c As Integer In cls
                If num(c) = 0 Then Continue For
                If hi = 0 OrElse sum(c) / num(c) > sum(hi) / num(hi) Then hi = c
                If lo = 0 OrElse sum(c) / num(c) < sum(lo) / num(lo) Then lo = c
            Next
            ' hi equals lo when at most one class has movable students, and then there is nothing
            ' to swap.
            If hi = lo Then Exit For
            d = sum(hi) / num(hi) - sum(lo) / num(lo)
            a = 0 : b = 0
            For Each x As Integer In key.Keys
                If nc(x) <> hi Then Continue For
                For Each y As Integer In key.Keys
                    If nc(y) = lo AndAlso key(x) = key(y) AndAlso SeitoAC(x) > SeitoAC(y) Then
                        ' This is the gap after a possible swap. For example, hi has 300 over 5
                        ' and lo has 200 over 5, so d = 20. Swapping a 70 for a 50 gives 280/5 -
                        ' 220/5 = 12.
                        dd = Math.Abs((sum(hi) - SeitoAC(x) + SeitoAC(y)) / num(hi) - (sum(lo) + SeitoAC(x) - SeitoAC(y)) / num(lo))
                        ' A swap is taken only if it makes the gap smaller than the current one,
                        ' and the best such pair is kept.
                        If dd < d Then d = dd : a = x : b = y
                    End If
                Next
            Next
            ' The loop stops when no pair narrows the gap, or after 1000 swaps.
            If a = 0 Then Exit For
            ' nc is updated as well as the file, so the next round's sums see the swap.
            nc(a) = lo : nc(b) = hi
            For Each r As Integer In {a, b}
                GetClass(r)
                cldata.NewClass = nc(r)
                cldata.NewBan = 0
                FilePut(17, cldata, r)
            Next
            Application.DoEvents()
            If Cancel Then Exit For
        Next
        BunpuDisp()
    End Sub
#End Region

#Region " オプション "
    '事前にクラスを決定しておく生徒
    Private Sub FixDisp()
        LoadOK = False
        fixGrid.Rows.Clear()
        For Each r As Integer In AllRecs()
            ' cldata comes from NewClassOf, so only students with a class who are also fixed are
            ' listed.
            If NewClassOf(r) > 0 And cldata.Fix = 1 Then fixGrid.Rows.Add(Bangou(r), Namae(r), cldata.NewClass)
        Next
        LoadOK = True
    End Sub

    Private Sub fixGrid_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles fixGrid.CellValueChanged
        If Not LoadOK Or e.RowIndex < 0 Then Exit Sub
        Dim w As DataGridViewRow = fixGrid.Rows(e.RowIndex)
        ' The number in column 0 is converted back to a record, and the name is refreshed with
        ' LoadOK off so the refresh does not re-enter this handler.
        Dim r As Integer = RecConv(trsClassOrg(CStr(w.Cells(0).Value)), Gakunen - 1)
        Dim c As Integer = ikInt(w.Cells(2).Value)
        LoadOK = False
        w.Cells(1).Value = If(r > 0, Namae(r), "")
        LoadOK = True
        ' A row is written only when it has a known student and a class from 0 to ClassMax.
        If r = 0 Or CStr(w.Cells(2).Value) = "" Or c < 0 Or c > ClassMax Then Exit Sub
        GetClass(r)
        cldata.NewClass = c
        cldata.NewBan = 0
        ' Entering 0 clears the class and unfixes the student. Any other class fixes the student
        ' there.
        cldata.Fix = If(c > 0, 1, 0)
        FilePut(17, cldata, r)
        ' The rebuild is deferred until this event has returned, so the rows are not cleared while
        ' the grid is still handling this cell.
        If c = 0 Then BeginInvoke(New MethodInvoker(AddressOf FixDisp))
    End Sub

    Private Sub Button17_Click(sender As Object, e As EventArgs) Handles Button17.Click
        If fixGrid.CurrentRow Is Nothing Then Exit Sub
        ' Setting the class cell to 0 goes through fixGrid_CellValueChanged, which unfixes the
        ' student.
        fixGrid.CurrentRow.Cells(2).Value = 0
    End Sub

    '新クラス番号の変更
    Private Sub Button19_Click(sender As Object, e As EventArgs) Handles Button19.Click
        Dim map(ClassMax) As Integer
        For c As Integer = 1 To ClassMax
            map(c) = ikInt(DataGridView1(1, c - 1).Value)
            ' IndexOf finds the first slot holding this value, so a smaller index means a
            ' duplicate. For map(1) = 2 and map(2) = 2, the check at c = 2 finds 1 and refuses.
            ' Slot 0 holds 0 and never matches.
            If map(c) < 1 Or map(c) > ClassMax Or Array.IndexOf(map, map(c)) < c Then
                MessageBox.Show("変更後のクラスは 1～" & ClassMax & " を重ならないように入れてください", Label19.Text) : Exit Sub
            End If
        Next
        For Each r As Integer In AllRecs()
            If NewClassOf(r) > 0 Then
                ' cldata was loaded by NewClassOf in the condition, and each student is remapped
                ' once from the class they held before.
                cldata.NewClass = map(cldata.NewClass)
                FilePut(17, cldata, r)
            End If
        Next
        For c As Integer = 1 To ClassMax
            ' The table is reset to the identity mapping, because the records now use the new
            ' numbers.
            DataGridView1(1, c - 1).Value = c
        Next
        MessageBox.Show("新クラス番号を変更しました", Label19.Text)
    End Sub
#End Region

#Region " 選択確認票・学年変更 "
    Private Sub KakuninShow()
        ' The student number is built from the class in ComboBox9 and the seat number in BanTxt.
        KakuninShow(RecConv((ComboBox9.SelectedIndex + 1) * 100 + ikInt(BanTxt.Text), Gakunen - 1))
        ' Rec, set by the overload below, is 0 or less when no student matched, and then no photo
        ' is shown.
        If Rec > 0 And CheckBox9.Checked Then PhotoDisp(Rec)
    End Sub

    '生徒 r の選択を pGrid に
    Private Sub KakuninShow(ByVal r As Integer)
        ' Rec keeps the student shown, and SeitoData stays loaded for KakuninPrt.
        Rec = r
        pGrid.Rows.Clear()
        Label15.Text = ""
        If r <= 0 Then Exit Sub
        FileGet(1, f1, r)
        SeitoData = f1
        Label15.Text = Namae(r)
        GetKamoku(r)
        pGrid.Rows.Add()
        For g As Integer = 0 To 9
            pGrid(g, 0).Value = Mei(g, Choice(g))
        Next
        pGrid.AutoResizeColumns()
    End Sub

    Private Sub BanTxt_TextChanged(sender As Object, e As EventArgs) Handles BanTxt.TextChanged, ComboBox9.SelectedIndexChanged
        If LoadOK Then KakuninShow()
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        BackSeito(BanTxt, ComboBox9.SelectedIndex + 1)
    End Sub

    Private Sub Button18_Click(sender As Object, e As EventArgs) Handles Button18.Click
        NextSeito(BanTxt, ComboBox9.SelectedIndex + 1)
    End Sub

    '管理ファイル（Seting）の学年を変える
    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        Dim g As Integer = ComboBox5.SelectedIndex + 1
        ' An index of -1 gives 0 here and is refused.
        If g < 1 Then Exit Sub
        If MessageBox.Show("管理ファイルの学年を " & ComboBox5.Text & " に変更します", TabPage9.Text, MessageBoxButtons.YesNo) <> DialogResult.Yes Then Exit Sub
        Dim k As New KanriFile
        Dim fk As ValueType = k
        Dim fn As Integer = FreeFile()
        FileOpen(fn, SeitoDrv & "Seting", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(k))
        ' Only gaku is changed. The rest of record 1 is read and written back as it was.
        FileGet(fn, fk, 1)
        k = fk
        k.gaku = g
        FilePut(fn, k, 1)
        FileClose(fn)
        Gakunen = g
        GetRecord()
        ' Class, sex and scores are reloaded, because record numbers and scores both depend on the
        ' year.
        SeitoGet()
        LblGaku.Text = "現在の学年：" & GakuStr(Gakunen)
    End Sub
#End Region
End Class
