' Searches the current grade's students with several filters, lists the matches in fGrid, and
' turns a list into marks in FCK. Button4_Click walks every class and number, maps each to a
' record with RecConv, reads that record from files 1 and 2, and drops a student at the first
' filter that fails. Button5_Click then marks the listed records in FCK and redraws through
' SelectDisp and MarkDisp. Each filter control ticks its ckDisp box when set, Grid2 edits rebuild
' FCK from class numbers looked up in Grid1, and the layout controls redraw through ClassDisp and
' SelectDisp.
Partial Public Class seitoList
    Inherits System.Windows.Forms.Form


    '--- KLASS並び　で　表示　個人単位
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim Pr, Pc, idNum, Rc1 As Integer
        fGrid.Rows.Clear()

        Dim Kcount2 As Integer = 0


        Label1.Text = ""
        ' Kar holds one row's cells: 0 is first the kana for matching and then the sex name, 1 the
        ' school, 2 the clubs, 3 and 4 the officer posts, 5 T番, 6 the address, 7 the phone, 8
        ' TokkiData and 9 the kana as shown.
        Dim Kar(100) As String

        'カナの編集　吾郎の場合　ゴロウ
        Dim KanaKs As String = StrConv(TxtKana.Text, VbStrConv.Wide)
        ' The search kana is made full-width katakana, the same form Kar(0) is given below, so
        ' half-width or hiragana input can still match.
        KanaKs = StrConv(KanaKs, VbStrConv.Katakana)

        Bar1.Visible = True
        For Pr = 1 To ClassMax
            For Pc = 1 To 99
                '-------------------------------------------------------------------------------------------
                '--- 組　と　番号　idNum を　作成 -----------
                idNum = Pr * 100 + Pc
                ' The id packs class and number, so class 3 number 12 gives 312; RecConv gives the
                ' record number for it in the current grade, and zero or less means no student
                ' there.
                Rc1 = RecConv(idNum, Gaku - 1)

                If Rc1 > 0 Then
                    ' Progress is students listed so far over MaxNinzu with integer division, so
                    ' 50 of 200 gives 25.
                    Bar1.Value = ((Kcount2 * 100) \ MaxNinzu)
                    Bar1.PerformStep()

                    ' Both files are read at the same record number Rc1: file 1 into SeitoData,
                    ' and file 2 later into ChousaData.
                    FileGet(1, f1, Rc1)
                    SeitoData = f1
                    FileGet(2, f2, Rc1)

                    Kar(9) = TextUp(SeitoData.kana)
                    Kar(0) = StrConv(TextUp(SeitoData.kana), VbStrConv.Wide)
                    Kar(0) = StrConv(Kar(0), VbStrConv.Katakana)

                    'カナ
                    If (TxtKana.Text <> "") And (InStr(Kar(0), KanaKs) <= 0) Then
                        GoTo aa1_skip
                    End If

                    '性別
                    Dim Skip As Integer = pSex(idNum, Gaku - 1)
                    ' Only sex codes 0 to 2 go on, since they index cmbSex.Items directly; filter
                    ' index 0 means any sex.
                    If Skip < 0 Or Skip > 2 Then GoTo aa1_skip
                    Kar(0) = cmbSex.Items(Skip).ToString

                    If (cmbSex.SelectedIndex > 0) And (cmbSex.SelectedIndex <> Skip) Then GoTo aa1_skip

                    '-------------------------------------
                    ChousaData = f2

                    '### 出身校
                    Skip = SeitoData.ChugakuCode
                    ' School codes out of range fall back to entry 0 for display, and the school
                    ' filter then compares against 0.
                    If Skip < 0 Or Skip > CodeMax(2) Then Skip = 0
                    Kar(1) = ChugakuName(Skip)
                    If (CmbChu.SelectedIndex > 0) And (Skip <> CmbChu.SelectedIndex) Then GoTo aa1_skip

                    '### 部活
                    Kar(2) = ""
                    ' Up to three clubs per grade are joined with "/" and the trailing slash is
                    ' cut off; codes outside 1 to CodeMax(1) are not shown.
                    Skip = ChousaData.Bukatudou(Gaku - 1)
                    If Skip > 0 And Skip <= CodeMax(1) Then
                        Kar(2) += BukatsuName(Skip) + "/"
                    End If
                    Skip = ChousaData.Bukatudou2(Gaku - 1)
                    If Skip > 0 And Skip <= CodeMax(1) Then
                        Kar(2) += BukatsuName(Skip) + "/"
                    End If
                    Skip = ChousaData.Bukatudou3(Gaku - 1)
                    If Skip > 0 And Skip <= CodeMax(1) Then
                        Kar(2) += BukatsuName(Skip) + "/"
                    End If
                    If Microsoft.VisualBasic.Right(Kar(2), 1) = "/" Then
                        Kar(2) = Microsoft.VisualBasic.Left(Kar(2), Kar(2).Length - 1)
                    End If
                    If CmbBuka.SelectedIndex > 0 Then
                        ' The club filter passes if any of the three raw codes equals the combo
                        ' index, so a club's position in the combo must equal its code.
                        If ChousaData.Bukatudou(Gaku - 1) <> CmbBuka.SelectedIndex And
                            ChousaData.Bukatudou2(Gaku - 1) <> CmbBuka.SelectedIndex And
                            ChousaData.Bukatudou3(Gaku - 1) <> CmbBuka.SelectedIndex Then
                            GoTo aa1_skip
                        End If
                    End If

                    '### 学級役員
                    Skip = ChousaData.HomeRoom((Gaku - 1) * 3)
                    Kar(3) = GetCodeStr(Skip, 0)
                    If (CmbYaku.SelectedIndex > 0) And (CmbYaku.SelectedIndex <> Skip) Then GoTo aa1_skip
                    '
                    Skip = ChousaData.HomeRoom((Gaku - 1) * 3 + 1)
                    Kar(4) = GetCodeStr(Skip, 0)
                    If (CmbYaku2.SelectedIndex > 0) And (CmbYaku2.SelectedIndex <> Skip) Then GoTo aa1_skip

                    '====================子供=================

                    '####  44 T番
                    Kar(5) = TextUp(SeitoData.Tban)
                    ' The T番, address and phone filters are substring tests against the TextUp
                    ' output of each field.
                    If (TextBox3.Text <> "") And (InStr(Kar(5), TextBox3.Text) = 0) Then
                        GoTo aa1_skip
                    End If
                    '#### 住所

                    Kar(6) = TextUp(SeitoData.Address) +
                    TextUp(SeitoData.Address2) + "  "
                    If (TextBox2.Text <> "") And (InStr(Kar(6), TextBox2.Text) = 0) Then
                        GoTo aa1_skip
                    End If

                    '#### 電話 45
                    Kar(7) = TextUp(SeitoData.Tell)
                    If (TextBox4.Text <> "") And (InStr(Kar(7), TextBox4.Text) = 0) Then
                        GoTo aa1_skip
                    End If

                    '-------------------------------------

                    Kar(8) = TextUp(ChousaData.TokkiData)
                    ' CmbAtoZ index 1 keeps only students with any TokkiData; higher indexes need
                    ' the first character of the combo text to appear in it.
                    If (CmbAtoZ.SelectedIndex = 1) And (Kar(8) = "") Then GoTo aa1_skip
                    If CmbAtoZ.SelectedIndex > 1 And InStr(Kar(8), Microsoft.VisualBasic.Left(CmbAtoZ.Text, 1)) = 0 Then GoTo aa1_skip


                    '----------------------------------------------------------------------
                    '### ----- 出力
                    fGrid.Rows.Add(Kcount2 + 1, trsStrClass(idNum), Namae(Rc1), Kar(9), Kar(0), Kar(1), Kar(2), Kar(3), Kar(4), Kar(5), Kar(6), Kar(7), Kar(8))
                    Kcount2 += 1
' Every failed filter jumps here, so the row is not added and Kcount2 is not raised.
aa1_skip:
                End If

            Next

        Next


        Label1.Text = Kcount2 & "人"
        ' Marking is offered only once at least one student is listed.
        Button5.Enabled = (Kcount2 > 0)

        Bar1.Visible = False

    End Sub

    '### マークをつけて終了
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Dim i As Integer
        Dim MaxP As Integer = fGrid.Rows.Count

        ' ReDim without Preserve clears every earlier mark before the listed rows are marked.
        ReDim FCK(500)
        For i = 1 To MaxP
            ' trsClassOrg turns the column 1 text written by trsStrClass back into the
            ' class*100+number id.
            Dim p As Integer = trsClassOrg(fGrid.Item(1, i - 1).Value)
            Dim Rc1 As Integer = RecConv(p, Gaku - 1)
            FCK(Rc1) = 1
        Next
        SelectDisp()
        MarkDisp()
    End Sub

    Private Sub cmbSex_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSex.SelectedIndexChanged
        ' Index 0 of each filter combo means no filter, so the ckDisp box for that column is
        ' ticked only for a real choice, and findClear follows each change.
        ckDisp(4).Checked = (cmbSex.SelectedIndex >= 1)
        findClear()
    End Sub

    Private Sub CmbChu_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbChu.SelectedIndexChanged
        ckDisp(5).Checked = (CmbChu.SelectedIndex >= 1)
        findClear()
    End Sub

    Private Sub CmbAtoZ_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbAtoZ.SelectedIndexChanged
        ckDisp(DispKoumokuSu).Checked = (CmbAtoZ.SelectedIndex >= 1)
        findClear()
    End Sub

    Private Sub CmbBuka_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbBuka.SelectedIndexChanged
        ckDisp(6).Checked = (CmbBuka.SelectedIndex >= 1)
        findClear()
    End Sub

    Private Sub CmbYaku_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbYaku.SelectedIndexChanged
        ckDisp(7).Checked = (CmbYaku.SelectedIndex >= 1)
        findClear()
    End Sub

    Private Sub CmbYaku2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbYaku2.SelectedIndexChanged
        ckDisp(8).Checked = (CmbYaku2.SelectedIndex >= 1)
        findClear()
    End Sub

    Private Sub TextBox3_TextChanged(sender As Object, e As EventArgs) Handles TextBox3.TextChanged
        ckDisp(9).Checked = (TextBox3.Text <> "")
        findClear()
    End Sub

    Private Sub TextBox2_TextChanged(sender As Object, e As EventArgs) Handles TextBox2.TextChanged
        ckDisp(10).Checked = (TextBox2.Text <> "")
        findClear()
    End Sub

    Private Sub TextBox4_TextChanged(sender As Object, e As EventArgs) Handles TextBox4.TextChanged
        ckDisp(11).Checked = (TextBox4.Text <> "")
        findClear()
    End Sub

    Private Sub TxtKana_TextChanged(sender As Object, e As EventArgs) Handles TxtKana.TextChanged
        ' Unlike the other filters, a kana change only ticks its box and does not call findClear.
        ckDisp(3).Checked = (TxtKana.Text <> "")
    End Sub

    Private Sub fGrid_Sorted(sender As Object, e As EventArgs) Handles fGrid.Sorted
        ' Column 0 holds the running numbers written by Button4_Click, which a sort moves out of
        ' order, so it is passed to NoDisp after each sort.
        NoDisp(fGrid, 0)
    End Sub

    '###-----　構成 個人
    Private Sub Grid2_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles Grid2.CellValueChanged
        ' Runs only once loading is done, and only for edits in column 1, the class-number column.
        If loadOK AndAlso e.ColumnIndex = 1 Then

            ' Marks are rebuilt from nothing out of every Grid2 row.
            ReDim FCK(500)
            Dim OKm As Integer = 0
            For Pr = 1 To MaxNinzu
                Dim str As String = TextUp(Grid2(1, Pr - 1).Value)
                Dim ClassInt As Integer = trsClassOrg(str)
                ' The id splits into class and number, so 312 gives class 3 and number 12.
                Dim pn As Integer = ClassInt \ 100
                Dim rc = ClassInt Mod 100
                Dim CountConv As Integer = RecConv(ClassInt, Gaku - 1)
                ' Rows whose id has no record get columns 1 and 2 blanked.
                If CountConv <= 0 Then
                    Grid2(2, Pr - 1).Value = ""
                    Grid2(1, Pr - 1).Value = ""
                    Continue For
                End If

                '***************************************
                For Pc = 1 To Grid1.Rows.Count
                    ' Grid1 uses three columns per class: column 3*pn-3 holds the number and
                    ' 3*pn-2 the value copied to Grid2, so class 2 reads columns 3 and 4.
                    Dim trs1 As String = Grid1(3 * pn - 3, Pc - 1).Value
                    If rc = ikInt(trs1) Then
                        Grid2(2, Pr - 1).Value = Grid1(3 * pn - 2, Pc - 1).Value
                        FCK(CountConv) = 1
                        OKm += 1
                    End If
                Next
            Next
            ' Shows how many Grid2 rows found a match in Grid1.
            ToolStripStatusLabel2.Text = OKm
        End If

    End Sub

    Private Sub CmbHeight_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbHeight.SelectedIndexChanged, CmbClass.SelectedIndexChanged, CmbKosuu.SelectedIndexChanged, CmbHaba.SelectedIndexChanged, CheckBox1.CheckedChanged
        ' Any layout control change rebuilds the class display and then the selection shown on it.
        ClassDisp()
        SelectDisp()
    End Sub
End Class
