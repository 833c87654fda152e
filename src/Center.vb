'センター試験科目別得点入力用テーブル
Public Class Center
    ''' <summary>
    ''' Each 教科 name here is indexed 1 to 6, in step with CT_kamokusu and K_color; index 0 is a
    ''' blank placeholder.
    ''' </summary>
    Private CT_kyouka() As String = {"", "外国語", "国語", "数学", "地歴", "公民", "理科"}
    ''' <summary>
    ''' The 28 subjects are listed in 教科 order (2 foreign language, 4 国語, 4 数学, 6 地歴, 4 公民, 8 理科). A
    ''' subject's index here is also its slot in CenterData.Ten and its row + 1 in DataGridView1.
    ''' </summary>
    Private CT_kamoku() As String = {"", "英語筆記", "リスニング", "国語全体", "現代文", "古文", "漢文",
                                     "数学Ⅰ", "数学ⅠＡ", "数学Ⅱ", "数学ⅡＢ", "日本史Ｂ", "世界史Ｂ", "地理Ｂ",
                                     "日本史Ａ", "世界史Ａ", "地理Ａ", "現代社会", "倫理", "政治経済", "倫理・政経",
                                     "物理基礎", "化学基礎", "生物基礎", "地学基礎", "物理", "化学", "生物", "地学"}
    ''' <summary>
    ''' Full marks per subject, parallel to CT_kamoku. A score is accepted only when it lies between
    ''' 0 and this value; every sum and validity check in Keisan and BunpuDisp relies on it.
    ''' </summary>
    Private CT_haiten() As Integer = {0, 200, 50, 200, 100, 50, 50, 100, 100, 100, 100, 100, 100, 100,
                            100, 100, 100, 100, 100, 100, 100, 50, 50, 50, 50, 100, 100, 100, 100}
    ''' <summary>
    ''' Number of subjects in each 教科. Summing entries 1 to 6 gives CT_Max (28), and running sums
    ''' give the last subject index of each group.
    ''' </summary>
    Private CT_kamokusu() As Integer = {0, 2, 4, 4, 6, 4, 8}
    ''' <summary>
    ''' Stays 0 until Center_Load adds up CT_kamokusu, so any code that runs before the load handler
    ''' sees no subjects.
    ''' </summary>
    Private CT_Max As Integer = 0
    Private CT_kySU As Integer = 6
    ''' <summary>
    ''' Background colours indexed by 教科 number, shared by the input grid, the summary grid and the
    ''' class list.
    ''' </summary>
    Private K_color() As System.Drawing.Color = {Color.White, Color.Aqua, Color.LightYellow,
                                         Color.YellowGreen, Color.LightSteelBlue, Color.LightPink, Color.LightCyan}
    ''' <summary>
    ''' Display letter for the 文理 code kept in Ten(0): 1 maps to 文, 2 maps to 理.
    ''' </summary>
    Private Kata() As String = {"", "文", "理"}
    ''' <summary>
    ''' Re-entrancy guard. Handlers do nothing while it is False, so code that fills controls clears
    ''' it first to stop CheckedChanged and CellValueChanged events from writing back to the file.
    ''' </summary>
    Private LoadOK As Boolean
    ''' <summary>
    ''' Rec is the record number of the student now shown, and 0 or less when there is none. SaveRow
    ''' is the DataGridView1 row being saved, which maps to subject index SaveRow + 1.
    ''' </summary>
    Private Rec, SaveRow As Integer
    Private BunRi As Short
    ''' <summary>
    ''' -1 means no class is selected, 0 means all classes, and a positive value is a class number.
    ''' </summary>
    Private selectClass As Integer = -1
    ''' <summary>
    ''' Per-column flags for DataGridView3, set to 1 when at least one listed student has a score in
    ''' that column; CheckBox1 uses them to hide empty columns.
    ''' </summary>
    Private kDisp(50) As Integer
    ''' <summary>
    ''' Distribution accumulator indexed (column of DataGridView4, row of DataGridView4). Rows 43 to
    ''' 46 hold count, sum (then average), maximum and minimum.
    ''' </summary>
    Private BB(50, 50) As Double

    ''' <summary>
    ''' Resets every student record from 1 to MaxNinzu so that all 42 Ten slots, including the 文理
    ''' code in slot 0, are -1. Every reader treats a negative value as not entered.
    ''' </summary>
    Private Sub CtInit()                                                                    'フォーム処理
        For i = 1 To MaxNinzu
            CenterData = f25
            FilePut(25, CenterData, i)
            FileGet(25, f25, i)
            CenterData = f25
            For j = 0 To 41
                CenterData.Ten(j) = -1
            Next
            FilePut(25, CenterData, i)
        Next
    End Sub

    Private Sub Center_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
        ' Releases file number 25 so that the next open of this form can reopen center.DAT.
        FileClose(25)
    End Sub

    Private Sub Center_Load(sender As Object, e As EventArgs) Handles MyBase.Load       'フォーム処理
        ClassBoxSet(ComboBox2, 1, ClassMax)
        Me.Text = "第" & Kaisei & "回生　センター試験処理"
        For i = 1 To CT_kySU
            CT_Max += CT_kamokusu(i)
        Next
        ToolBarPrint.Image = ikMAIN.ImageList1.Images(0)
        ToolBarNew.Image = ikMAIN.ImageList1.Images(6)
        ToolBarCopy.Image = ikMAIN.ImageList1.Images(2)
        ToolStripButton1.Image = ikMAIN.ImageList1.Images(10)
        ' Closing first lets FileOpen succeed even if file 25 was left open elsewhere. The record
        ' length comes from the CenterData structure.
        FileClose(25)
        FileOpen(25, SeitoDrv & "center.DAT", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(CenterData))
        ' A zero-length file is new, so every record is created and filled with -1 before it is
        ' read.
        If LOF(25) = 0 Then
            CtInit()
        End If
        ' ix runs across all subjects in order, so row ix - 1 of DataGridView1 matches subject ix
        ' and is coloured by its 教科 i.
        Dim ix As Integer = 0
        For i = 1 To CT_kySU
            For j = 1 To CT_kamokusu(i)
                ix += 1
                With DataGridView1
                    .Rows.Add(CT_kyouka(i), CT_kamoku(ix))
                    .Rows.Item(ix - 1).DefaultCellStyle.BackColor = K_color(i)
                End With
            Next
        Next
        ' Row 2 is subject 3 (国語全体). Keisan computes it from 現代文, 古文 and 漢文, so it is hidden here
        ' and set read-only at the end of the load.
        DataGridView1.Rows(2).Visible = False
        DataGridView1.Columns(0).Visible() = False
        ' The rows of the summary grid line up with sumDisp: 0 English, 1 Japanese, 2 to 7 from
        ' Ten(35) to Ten(40), and 8 to 10 from Ten(31) to Ten(33).
        With DataGridView2.Rows
            .Clear()
            .Add("英語", "200")
            .Add("国語", "200")
            .Add("数学", "200")
            .Add("地歴", "100")
            .Add("公民", "100")
            .Add("地公", "100")
            .Add("理科", "100")
            .Add("理科", "200")
            .Add("平均％", "100")
            .Add("文/900", "900")
            .Add("理/900", "900")
            .Item(0).DefaultCellStyle.BackColor = K_color(1)
            .Item(1).DefaultCellStyle.BackColor = K_color(2)
            .Item(2).DefaultCellStyle.BackColor = K_color(3)
            .Item(3).DefaultCellStyle.BackColor = K_color(4)
            .Item(4).DefaultCellStyle.BackColor = K_color(5)
            .Item(5).DefaultCellStyle.BackColor = K_color(4)
            .Item(6).DefaultCellStyle.BackColor = K_color(6)
            .Item(7).DefaultCellStyle.BackColor = K_color(6)
        End With
        ComboBox1.SelectedIndex = 0
        ClassSetings(GroupBox2, 10, 0, ClassMax)
        ' Each class radio button is wired to the same handler; its Tag carries the class number.
        For i = 0 To ClassMax
            AddHandler DispCL(i).CheckedChanged, AddressOf DispCL_CheckedChanged
        Next

        With DataGridView3
            .Columns.Clear()
            .Columns.Add("0", "NO")
            .Columns.Add("1", "番号")
            .Columns.Add("2", "氏名")
            .Columns.Add("3", "文理区分")
            .Columns(0).Width = 40
            .Columns(1).Width = 40
            .Columns(2).Width = 115
            .Columns(3).Width = 25
            ' Subject columns start at index 4, so subject j sits in column 3 + j (4 to 31), and
            ' the three totals follow in columns CT_Max + 4 to CT_Max + 6 (32 to 34).
            ix = 0
            For i = 1 To CT_kySU
                For j = 1 To CT_kamokusu(i)
                    ix += 1
                    .Columns.Add(i + 3, CT_kamoku(ix))
                    .Columns(ix + 3).Width = 30
                    .Columns(ix + 3).DefaultCellStyle.BackColor = K_color(i)
                Next
            Next
            .Columns.Add("41", "平均％")
            .Columns.Add("42", "文/900")
            .Columns.Add("43", "理/900")
            .Columns(CT_Max + 4).Width = 40
            .Columns(CT_Max + 5).Width = 40
            .Columns(CT_Max + 6).Width = 40

            For i = 1 To .Columns.Count
                .Columns(i - 1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Next
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(3).Frozen = True
        End With

        With DataGridView4
            .Columns.Clear()
            .Columns.Add("0", "科目")
            .Columns.Add("1", "文系")
            .Columns.Add("2", "理系")
            .Columns.Add("3", "全体")
            .Columns.Add("4", "科目")
            ' Subject k is shown in column k + 4. Names of two characters or fewer get a trailing
            ' full-width space.
            For i = 1 To CT_Max
                Dim Ksimei As String = CT_kamoku(i)
                If Len(Ksimei) <= 2 Then
                    .Columns.Add(i + 4, Ksimei & "　")
                Else
                    .Columns.Add(i + 4, Ksimei)
                End If
                .Columns(i + 4).Width = 40
            Next
            .Rows.Add("配点", "900", "900", "900", "配点")
            For i = 1 To CT_Max
                .Item(4 + i, 0).Value = CT_haiten(i)
            Next
            .Rows.Add("900", "", "", "", "200")

            ' Rows 2 to 41 are score bands. For i = 40 the row reads 880～899 for totals and
            ' 195～199 for subjects. Row index = 42 - i, which matches the Bx formulas in
            ' BunpuDisp.
            For i = 40 To 1 Step -1
                .Rows.Add(i * 20 + 80 & "～" & i * 20 + 99, "", "", "", 5 * i - 5 & "～" & 5 * i - 1)
            Next
            ' Row 41 would read 0～4, but 0 has its own row (42), so the label is narrowed to 1～4.
            .Item(4, 41).Value = "1～4"
            .Rows.Add("  0～ 99", "", "", "", "0")
            .Rows.Add("人数", "", "", "", "人数")
            .Rows.Add("平均", "", "", "", "平均")
            .Rows.Add("最高", "", "", "", "最高")
            .Rows.Add("最低", "", "", "", "最低")
            For i = 1 To 5
                .Columns(i - 1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                Select Case i
                    Case 1, 5
                        .Columns(i - 1).Width = 70
                    Case 2, 3, 4
                        .Columns(i - 1).Width = 45
                End Select
            Next
            For i = 6 To .Columns.Count
                .Columns(i - 1).Width = 45
                .Columns(i - 1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Next
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        End With
        ' Selects the class of the first student number; minNo 101 gives index 0. Setting BanTxt
        ' after LoadOK becomes True fires TextChanged, which displays that first student.
        ComboBox2.SelectedIndex = minNo \ 100 - 1
        LoadOK = True : BanTxt.Text = minNo Mod 100
        BaseForm = 12
        DataGridView1.Rows(2).ReadOnly = True
    End Sub

    ''' <summary>
    ''' Switching radio buttons raises the event first for the button being cleared, whose Tag still
    ''' equals selectClass, so only the newly checked button triggers a redraw.
    ''' </summary>
    Private Sub DispCL_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)            '選択変更処理
        If LoadOK Then
            Dim CL As New RadioButton
            CL = CType(sender, RadioButton)
            Dim tag As Integer = CL.Tag
            If tag <> selectClass Then
                selectClass = tag
                ClassDisp(selectClass)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills DataGridView3 with one row per stored student in the class, or in all classes when Cl
    ''' is 0. ComboBox1 filters the rows: 1 shows only 文系, 2 only 理系, 3 only students with a 文/900
    ''' total, and 4 only those with a 理/900 total.
    ''' </summary>
    Private Sub ClassDisp(ByVal Cl As Integer)
        If Cl < 0 Then DataGridView3.Rows.Clear() : Exit Sub
        Dim ClMin, ClMax As Integer
        Dim reck As Integer = 0
        Dim Ten As Short
        Dim Rec2 As Integer
        kDisp = New Integer(50) {}
        DataGridView3.Rows.Clear()
        Select Case Cl
            Case 0
                ' Student numbers are class × 100 + seat, so class 3 scans 301 to 399 and "all"
                ' scans 101 to 1199.
                ClMin = 101 : ClMax = 1199
            Case > 0
                ClMin = Cl * 100 + 1 : ClMax = (Cl + 1) * 100 - 1
        End Select
        For i = ClMin To ClMax
            Rec2 = RecConv(i, Gakunen - 1)                                              '学年対応
            If Rec2 > 0 Then
                FileGet(25, f25, Rec2)
                CenterData = f25
                BunRi = CenterData.Ten(0)                                               '文理区分
                ' Students whose 文理 code is not 1 or 2 never appear, whatever the filter.
                If (BunRi = 1 Or BunRi = 2) AndAlso                                     '入力している 0:末入力 1:文系 2:理系
                    Not (ComboBox1.SelectedIndex = 1 And BunRi <> 1) AndAlso            '文系のみ表示
                    Not (ComboBox1.SelectedIndex = 2 And BunRi <> 2) AndAlso            '理系のみ表示
                    Not (ComboBox1.SelectedIndex = 3 And CenterData.Ten(32) < 0) AndAlso
                    Not (ComboBox1.SelectedIndex = 4 And CenterData.Ten(33) < 0) Then
                    DataGridView3.Rows.Add(CObj(reck + 1))
                    DataGridView3.Item(1, reck).Value = trsStrClass(i)
                    DataGridView3.Item(2, reck).Value = Namae(Rec2)
                    DataGridView3.Item(3, reck).Value = Kata(BunRi)
                    For j = 1 To CT_Max                                                 '科目得点
                        Ten = CenterData.Ten(j)
                        If Ten >= 0 Then
                            DataGridView3.Item(3 + j, reck).Value = Ten
                            kDisp(3 + j) = 1
                        End If
                    Next
                    ' Ten(31) to Ten(33) hold the average %, 文/900 and 理/900, placed after the 28
                    ' subject columns.
                    For j = 1 To 3 Step 1
                        Ten = CenterData.Ten(30 + j)
                        If Ten >= 0 Then
                            DataGridView3.Item(CT_Max + j + 3, reck).Value = Ten
                            kDisp(CT_Max + j + 3) = 1
                        End If
                    Next
                    reck += 1
                End If
            End If
        Next
        ' A column stays visible if any listed student has data in it, or whenever CheckBox1 is
        ' unchecked.
        For j = 1 To CT_Max + 3
            DataGridView3.Columns(j + 3).Visible = kDisp(j + 3) > 0 Or CheckBox1.Checked = False
        Next
    End Sub

    ''' <summary>
    ''' Loads the current student's record into the radio buttons and the input grid. LoadOK is
    ''' cleared while doing so, so the resulting CheckedChanged and CellValueChanged events do not
    ''' write back to the file.
    ''' </summary>
    Private Sub DataDisp()                                                              '個人毎得点表示処理
        If LoadOK Then
            LoadOK = False
            ' Class index 2 with BanTxt "15" gives 315; RecConv turns that into a record number.
            Dim Ban As Integer = (ComboBox2.SelectedIndex + 1) * 100 + ikInt(BanTxt.Text)
            Rec = RecConv(Ban, Gakunen - 1)
            LinkLabel1.Visible = Rec > 0
            Dim Ten As Short

            If Rec > 0 Then
                FileGet(25, f25, Rec)
                CenterData = f25

                LinkLabel1.Text = Namae(Rec)
                BunRi = CenterData.Ten(0)
                Select Case BunRi
                    Case 1
                        RadioButton1.Checked = True
                    Case 2
                        RadioButton2.Checked = True
                    Case Else
                        RadioButton3.Checked = True
                End Select
                ' Score entry is hidden until a 文理 category has been chosen.
                DataGridView1.Visible = (BunRi = 1 Or BunRi = 2)
                For i = 1 To CT_Max
                    Ten = CenterData.Ten(i)
                    DataGridView1.Item(2, i - 1).Value = ""
                    ' Out-of-range or negative stored values leave the cell blank.
                    If Ten >= 0 And Ten <= CT_haiten(i) Then
                        DataGridView1.Item(2, i - 1).Value = Ten
                    End If
                Next
                sumDisp()
            End If
            LoadOK = True
        End If
    End Sub

    Private Sub BanTxt_TextChanged(sender As Object, e As EventArgs) Handles BanTxt.TextChanged
        Dim Ban As Integer = (ComboBox2.SelectedIndex + 1) * 100 + ikInt(BanTxt.Text)
        ' Only numbers within minNo to maxNo are looked up. Partial typing such as an empty box
        ' gives the class × 100 value, which falls below that class's first student number.
        If Ban >= minNo And Ban <= maxNo Then DataDisp()
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ClassSeito(BanTxt.Text, 12, Location.X + Me.Width, Me.Top)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click   '前の生徒
        BackSeito(BanTxt, ComboBox2.SelectedIndex + 1)
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click   '次の生徒
        NextSeito(BanTxt, ComboBox2.SelectedIndex + 1)
    End Sub

    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        KataSave()
    End Sub

    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        KataSave()
    End Sub

    Private Sub RadioButton3_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton3.CheckedChanged
        KataSave()
    End Sub

    ''' <summary>
    ''' Writes the chosen 文理 code (1, 2, or 0 for the third button) to Ten(0) of the current record,
    ''' then moves focus to the first score cell.
    ''' </summary>
    Private Sub KataSave()                                  '文理区分手入力時の処理
        If LoadOK And Rec > 0 Then
            LoadOK = False
            FileGet(25, f25, Rec)
            CenterData = f25
            BunRi = 0
            If RadioButton1.Checked Then
                BunRi = 1
            ElseIf RadioButton2.Checked Then
                BunRi = 2
            End If
            CenterData.Ten(0) = BunRi
            FilePut(25, CenterData, Rec)
            DataGridView1.Focus()
            DataGridView1.CurrentCell = DataGridView1.Rows(0).Cells(2)
            DataGridView1.Visible = (BunRi = 1 Or BunRi = 2)
            LoadOK = True
        End If
    End Sub

    ''' <summary>
    ''' Stores one subject score for the current student, then recomputes the derived totals. A
    ''' value above the subject's full marks is rejected: the cell is blanked while LoadOK is False
    ''' and -1 (not entered) is stored instead.
    ''' </summary>
    Private Sub DataSave(x As Short)                        '得点入力
        If LoadOK And Rec > 0 Then
            LoadOK = False
            FileGet(25, f25, Rec)
            CenterData = f25
            If x > CT_haiten(SaveRow + 1) Then
                MessageBox.Show("不正なデータが入力されました", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                DataGridView1.Item(2, SaveRow).Value = ""
                x = -1
            End If
            CenterData.Ten(SaveRow + 1) = x
            FilePut(25, CenterData, Rec)
            ' Keisan rereads the record just written, so it always works from the stored scores.
            Call Keisan()                                   '科目得点までの計算
            LoadOK = True
        End If
    End Sub

    ''' <summary>
    ''' Derives every aggregate slot from the subject scores and writes the record back. Slot 3 is
    ''' Japanese, 34 English, 35 math, 36 to 38 the best 地歴, 公民 and combined score, 39 and 40
    ''' science, 31 the average %, and 32 and 33 the 文 and 理 totals out of 900.
    ''' </summary>
    Private Sub Keisan()
        Dim Ten(41) As Short
        Dim T1, T2, max1, max2 As Short
        Dim x As Integer
        FileGet(25, f25, Rec)
        CenterData = f25
        For i = 0 To CT_Max
            Ten(i) = CenterData.Ten(i)
        Next
        ' The Japanese total is the sum of any valid 現代文, 古文 and 漢文 scores; it stays -1 only if
        ' none was entered.
        T1 = 0 : T2 = 0    '２００点満点計算
        For i = 4 To 6
            T2 = Ten(i)
            If T2 >= 0 And T2 <= CT_haiten(i) Then
                T1 += T2
                max1 = 1
            End If
        Next
        If max1 = 1 Then
            CenterData.Ten(3) = T1
        Else
            CenterData.Ten(3) = -1
        End If
        T1 = 0 : T2 = 0 : max1 = 0
        CenterData.Ten(34) = -1
        ' English is scaled to 200 from whatever was entered. Writing 160/200 plus listening 40/50
        ' gives 200/250 × 200 = 160; writing alone gives 160/200 × 200 = 160.
        For i = 1 To 2
            T2 = Ten(i)
            If T2 >= 0 And T2 <= CT_haiten(i) Then
                T1 += T2
                max1 += CT_haiten(i)
            End If
        Next
        If max1 > 0 Then
            CenterData.Ten(34) = T1 / max1 * 200
        End If
        CenterData.Ten(35) = -1
        T1 = 0 : T2 = 0 : max1 = 0
        ' The math total counts only when exactly two of the four math subjects are valid, for
        ' example ⅠＡ 70 + ⅡＢ 60 = 130. Any other count leaves -1.
        For i = 7 To 10 Step 1
            T2 = Ten(i)
            If T2 >= 0 And T2 <= CT_haiten(i) Then
                T1 += T2
                max1 += 1
            End If
        Next
        If max1 = 2 Then
            CenterData.Ten(35) = T1
        End If
        CenterData.Ten(39) = -1
        CenterData.Ten(40) = -1
        T1 = 0 : T2 = 0 : max1 = 0 : max2 = -1
        CenterData.Ten(39) = -1
        ' The basic-science pair counts only when its full marks add to 100, meaning two 50-point
        ' subjects. Otherwise T1 becomes -1, which the advanced-science branch below relies on.
        For i = 21 To 24 Step 1
            x = Ten(i)
            If x >= 0 And x <= CT_haiten(i) Then
                T1 += x
                max1 += CT_haiten(i)
            End If
        Next
        If max1 = 100 Then
            CenterData.Ten(39) = T1
        Else
            T1 = -1 : CenterData.Ten(39) = T1
        End If
        max2 = 0
        For i = 25 To 28 Step 1
            x = Ten(i)
            If x >= 0 And x <= CT_haiten(i) Then
                T2 += x
                max2 += CT_haiten(i)
            End If
        Next
        CenterData.Ten(40) = -1
        ' With one 100-point science, slot 39 takes the better of the basic pair and that subject,
        ' and slot 40 adds them when a basic pair exists. For example, basics 40 + 35 = 75 and 物理
        ' 80 give slot 39 = 80 and slot 40 = 155. Two advanced subjects give slot 40 their sum.
        Select Case max2
            Case 0
                CenterData.Ten(40) = -1 : T2 = -1
            Case 100
                If T2 > T1 Then
                    CenterData.Ten(39) = T2
                End If
                If T1 > 0 Then
                    CenterData.Ten(40) = T1 + T2
                End If
            Case 200
                CenterData.Ten(40) = T2
            Case Else
                CenterData.Ten(40) = -1
        End Select

        ' The 地歴 result is the highest entered score among subjects 11 to 16, not a sum. It is
        ' written only when at least one of them is valid.
        CenterData.Ten(36) = -1 : T1 = 0 : T2 = 0 : max1 = -1
        For i = 11 To 16 Step 1
            x = Ten(i)
            If x >= 0 And x <= CT_haiten(i) Then
                T1 += x
                T2 += 1
            End If
            If x > max1 Then max1 = x
        Next
        If T2 > 0 Then
            CenterData.Ten(36) = max1
        End If
        CenterData.Ten(37) = -1
        T1 = 0 : T2 = 0 : max1 = -1
        For i = 17 To 20 Step 1
            x = Ten(i)
            If x >= 0 And x <= CT_haiten(i) Then
                T1 += x
                T2 += 1
            End If
            If x > max1 Then max1 = x
        Next
        If T2 > 0 Then
            CenterData.Ten(37) = max1
        End If
        CenterData.Ten(38) = -1
        T1 = 0 : T2 = 0 : max1 = -1
        ' Combined 地歴・公民 best across subjects 11 to 20, used by the 理 total.
        For i = 11 To 20 Step 1
            x = Ten(i)
            If x >= 0 And x <= CT_haiten(i) Then
                T1 += x
                T2 += 1
            End If
            If x > max1 Then max1 = x
        Next
        If T2 > 0 Then
            CenterData.Ten(38) = max1
        End If
        CenterData.Ten(31) = -1
        T1 = 0 : T2 = 0
        ' The average % uses every entered subject except slot 3, because slot 3 is itself the sum
        ' of slots 4 to 6. Assigning to a Short rounds the quotient.
        For i = 1 To CT_Max Step 1
            Select Case i
                Case 1 To 2, 4 To CT_Max
                    x = Ten(i)
                    If x >= 0 And x <= CT_haiten(i) Then '各科目点
                        T1 += x
                        T2 += CT_haiten(i)
                    End If
            End Select
        Next
        If T2 > 0 Then
            CenterData.Ten(31) = T1 / T2 * 100
        End If
        CenterData.Ten(32) = -1
        T1 = 0 : T2 = 0
        ' The 文 total needs all six parts present: Japanese, English, math (200 each), 地歴, 公民 and
        ' science-100 (100 each), giving 900.
        For i = 3 To 40 Step 1
            Select Case i
                Case 3, 34 To 37, 39
                    x = CenterData.Ten(i)
                    If x >= 0 Then
                        T1 += x
                        T2 += 1
                    End If
            End Select
        Next

        If T2 = 6 Then
            CenterData.Ten(32) = T1
        End If
        CenterData.Ten(33) = -1
        T1 = 0 : T2 = 0
        ' The 理 total needs all five parts present: Japanese, English, math, combined 地公 (100) and
        ' science-200, which also gives 900.
        For i = 3 To 40 Step 1
            Select Case i
                Case 3, 34, 35, 38, 40
                    x = CenterData.Ten(i)
                    If x >= 0 Then
                        T1 += x
                        T2 += 1
                    End If
            End Select
        Next

        If T2 = 5 Then
            CenterData.Ten(33) = T1
        End If
        FilePut(25, CenterData, Rec)
        sumDisp()

    End Sub
    ''' <summary>
    ''' Shows the derived values of the record currently in CenterData in column 2 of DataGridView2,
    ''' with "***" where a value is negative (not computed).
    ''' </summary>
    Private Sub sumDisp()
        Dim ten As Short = 0
        For i = 1 To 11
            DataGridView2.Item(2, i - 1).Value = "***"
        Next
        ten = CenterData.Ten(34)
        If ten >= 0 Then
            DataGridView2.Item(2, 0).Value = ten
        End If
        ten = CenterData.Ten(3)
        If ten >= 0 Then
            DataGridView2.Item(2, 1).Value = ten
        End If
        ' Ten(35) to Ten(40) map to rows 2 to 7, and Ten(31) to Ten(33) to rows 8 to 10.
        For i = 1 To 6
            ten = CenterData.Ten(34 + i)
            If ten >= 0 Then
                DataGridView2.Item(2, i + 1).Value = ten
            End If
        Next
        For i = 1 To 3
            ten = CenterData.Ten(30 + i)
            If ten >= 0 Then
                DataGridView2.Item(2, i + 7).Value = ten
            End If
        Next

    End Sub

    Private Sub DataGridView1_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        If LoadOK Then
            Dim x As Short
            SaveRow = e.RowIndex
            ' A cleared cell is saved as -1 (not entered).
            If CStr(DataGridView1.Item(2, SaveRow).Value) = "" Then
                x = -1
            Else
                x = ikShort(CStr(DataGridView1.Item(2, SaveRow).Value))
            End If
            DataSave(x)
        End If
    End Sub

    Private Sub DataGridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGridView1.KeyDown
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

    Private Sub ToolBarNew_Click(sender As Object, e As EventArgs) Handles ToolBarNew.Click
        If MessageBox.Show("センター試験データを初期化します。", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            CtInit()
            ' Blanking the text first makes TextChanged fire even if the number is unchanged, so
            ' the reset record is redisplayed.
            BanTxt.Text = "" : BanTxt.Text = minNo Mod 100
        End If
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        Select Case TabControl1.SelectedIndex
            Case 0
                ' Returning to the input tab clears the class selection, so selecting a class
                ' again raises CheckedChanged.
                If selectClass >= 0 Then DispCL(selectClass).Checked = False
                selectClass = -1
            Case 1
                ClassDisp(selectClass)
            Case 2
                BunpuDisp()
        End Select
        ToolBarPrint.Enabled = TabControl1.SelectedIndex > 0
        ToolBarCopy.Enabled = TabControl1.SelectedIndex > 0
    End Sub

    Private Sub TabControl1_TabIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.TabIndexChanged
    End Sub

    Private Sub ToolBarPrint_Click(sender As Object, e As EventArgs) Handles ToolBarPrint.Click
        UpMerge = 20
        BtmMerge = 20
        ' CL marks which classes to print. Setting CL(0) to 1 switches printing to the per-class
        ' loop below, while selectClass 0 (all) leaves CL(0) at 0 and prints the current grid
        ' once.
        CL = New Integer(ClassMax) {}
        PageCount = 0
        Select Case TabControl1.SelectedIndex
            Case 1
                If selectClass > 0 Then CL(selectClass) = 1 : CL(0) = 1
                If selectClass >= 0 Then
                    TitleStr = "第" & Kaisei & "回生　センター試験(" & TabControl1.SelectedTab.Text & ")" &
                        " [" & ComboBox1.Text & "] " & DispCL(selectClass).Text
                    PrtOption.PrintDocument1 = PrintDocument1
                Else
                    MessageBox.Show("印刷するデータがありません", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information) : Exit Sub
                End If
            Case 2
                TitleStr = "第" & Kaisei & "回生　センター試験(" & TabControl1.SelectedTab.Text & ")"
                PrtOption.PrintDocument1 = PrintDocument1
        End Select
        PrtOption.ShowDialog()
        If prtOK Then
            Select Case TabControl1.SelectedIndex
                Case 1
                    Select Case CL(0)
                        Case 0
                            PrintDocument1.Print()
                        Case 1
                            ' For each marked class the list is rebuilt with the current filter
                            ' and printed as a separate job. selectClass is left on the last class
                            ' printed.
                            For i = 1 To ClassMax
                                If CL(i) = 1 Then
                                    selectClass = i
                                    TitleStr = "第" & Kaisei & "回生　センター試験(" & TabControl1.SelectedTab.Text & ")" &
                        " [" & ComboBox1.Text & "] " & DispCL(selectClass).Text
                                    ClassDisp(selectClass)
                                    PrintDocument1.Print()
                                End If
                            Next
                    End Select
                Case 2
                    PrintDocument1.Print()
            End Select
        End If
    End Sub

    Private Sub PrintDocument1_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage                 '印刷実行
        Select Case CType(TabControl1.SelectedIndex, Integer)
            Case 1
                ' Sets bold markers for SheetPrt on column ix + 4, where ix is the running subject
                ' count, so each marked column is the first one after a 教科 group ends.
                ColBold(2) = 1 : ColBold(3) = 1 : ColBold(4) = 1 : ColBold(CT_Max + 4) = 1
                RowBoldSet(0)
                Dim ix As Integer = 0
                For i = 1 To CT_kySU
                    ix += CT_kamokusu(i)
                    ColBold(ix + 4) = 1
                Next
                Call SheetPrt(DataGridView3, sender, e)
            Case 2
                ColBold(1) = 1 : ColBold(4) = 1 : ColBold(5) = 1
                ' Rows 1 and 43 and every fourth band row (6, 10 … 38) are marked bold for the
                ' distribution sheet.
                RowBold(1) = 1 : RowBold(43) = 1
                For i = 1 To 9
                    RowBold(4 * i + 2) = 1
                Next
                Dim ix As Integer = 0
                For i = 1 To CT_kySU
                    ix += CT_kamokusu(i)
                    ColBold(ix + 5) = 1
                Next
                Call SheetPrt(DataGridView4, sender, e)
        End Select
    End Sub

    ''' <summary>
    ''' Builds the distribution table over all MaxNinzu records. Columns 1 to 3 hold the 900-point
    ''' totals (文, 理 and all students, each by its own category total), and column k + 4 holds
    ''' subject k. Only students with 文理 code 1 or 2 are counted.
    ''' </summary>
    Private Sub BunpuDisp()                                                     '得点分布表処理
        BB = New Double(50, 50) {}
        Dim Bx As Integer
        Dim Ten As Short
        For i = 1 To 50
            ' The minimum starts at 999 so the first real score replaces it; a column still at 999
            ' had no data and is displayed blank.
            BB(i, 46) = 999 'Min 最低点 初期設定で高い点数を設定している
        Next
        For i = 1 To MaxNinzu
            FileGet(25, f25, i)
            CenterData = f25
            BunRi = CenterData.Ten(0)
            If (BunRi > 0) And (BunRi <= 2) Then
                Ten = CenterData.Ten(31 + BunRi)
                If Ten >= 0 And Ten <= 900 Then
                    Select Case Ten
                        Case 900
                            Bx = 1
                        Case Is < 100
                            Bx = 42
                        Case Else
                            ' 640 gives 46 - 32 = 14, the row labelled 640～659. Totals under 100
                            ' share row 42, and 900 goes to row 1.
                            Bx = 46 - Int(Ten / 20)
                    End Select
                    BB(BunRi, Bx) += 1 : BB(3, Bx) += 1 '各分布表に得点分布を計算
                    BB(BunRi, 43) += 1 : BB(BunRi, 44) += Ten
                    BB(3, 43) += 1 : BB(3, 44) += Ten
                    If Ten > BB(BunRi, 45) Then BB(BunRi, 45) = Ten
                    If Ten < BB(BunRi, 46) Then BB(BunRi, 46) = Ten
                    If Ten > BB(3, 45) Then BB(3, 45) = Ten
                    If Ten < BB(3, 46) Then BB(3, 46) = Ten
                End If
                For k = 1 To CT_Max
                    Ten = CenterData.Ten(k)
                    If Ten >= 0 And Ten <= CT_haiten(k) Then
                        Select Case Ten
                            Case 0
                                Bx = 42
                            Case 200
                                Bx = 1
                            Case Else
                                ' 73 gives 41 - 14 = 27, the 70～74 row. A score of 0 uses row 42,
                                ' and 200 uses row 1.
                                Bx = 41 - Int(Ten / 5)
                        End Select
                        BB(k + 4, Bx) += 1 : BB(k + 4, 43) += 1 : BB(k + 4, 44) += Ten
                        If Ten > BB(k + 4, 45) Then BB(k + 4, 45) = Ten
                        If Ten < BB(k + 4, 46) Then BB(k + 4, 46) = Ten
                    End If
                Next
            End If
        Next
        ' Turns the sum in row 44 into an average for each column that has a count.
        For i = 0 To DataGridView4.Columns.Count - 1                                        '平均の計算
            Select Case CType(i, Integer)
                Case 1, 2, 3, 5 To DataGridView4.Columns.Count
                    If BB(i, 43) > 0 Then
                        BB(i, 44) = BB(i, 44) / BB(i, 43)
                    End If
            End Select
        Next
        For j = 1 To 46                                                                     '表示処理
            For i = 0 To DataGridView4.Columns.Count - 1
                Select Case CType(i, Integer)
                    Case 1, 2, 3, 5 To DataGridView4.Columns.Count
                        DataGridView4.Item(i, j).Value = ""
                        If BB(i, j) >= 0 Then
                            Select Case CType(j, Integer)
                                Case 43 To 46
                                    If BB(i, 43) > 0 Then
                                        Select Case j
                                            Case 44
                                                DataGridView4.Item(i, j).Value = Format(BB(i, j), "0.0")
                                            Case 46
                                                If BB(i, j) = 999 Then
                                                    DataGridView4.Item(i, j).Value = ""
                                                Else
                                                    DataGridView4.Item(i, j).Value = BB(i, j)
                                                End If
                                            Case Else
                                                DataGridView4.Item(i, j).Value = BB(i, j)
                                        End Select
                                    End If
                                ' Band rows show only non-zero counts. Rows 43 to 46 stay blank
                                ' for columns with no students.
                                Case 1 To 42
                                    If BB(i, j) > 0 Then
                                        DataGridView4.Item(i, j).Value = BB(i, j)
                                    End If
                                Case Else
                                    DataGridView4.Item(i, j).Value = BB(i, j)
                            End Select
                        End If
                End Select
            Next
        Next
    End Sub

    Private Sub ToolBarCopy_Click(sender As Object, e As EventArgs) Handles ToolBarCopy.Click
        Select Case TabControl1.SelectedIndex
            Case 1
                If selectClass >= 0 Then
                    TitleStr = "第" & Kaisei & "回生　センター試験(" &
                        TabControl1.SelectedTab.Text & ") " & DispCL(selectClass).Text
                    Call CopySheet(DataGridView3)
                End If
            Case 2
                TitleStr = "第" & Kaisei & "回生　センター試験(" & TabControl1.SelectedTab.Text & ") "
                Call CopySheet(DataGridView4)
        End Select
    End Sub

    Private Sub DataGridView3_Sorted(sender As Object, e As EventArgs) Handles DataGridView3.Sorted
        ' Renumbers the NO column after a sort so it follows the new row order.
        For i = 1 To DataGridView3.Rows.Count
            DataGridView3.Item(0, i - 1).Value = i
        Next
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        If LoadOK Then ClassDisp(selectClass)
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        If LoadOK Then
            For j = 1 To CT_Max + 3
                DataGridView3.Columns(j + 3).Visible = kDisp(j + 3) > 0 Or CheckBox1.Checked = False
            Next
        End If
    End Sub

    ''' <summary>
    ''' Writes derived Center scores into the same record number of the file opened as number 3, but
    ''' only for students with a 文理 code. Japanese, math and English are halved from 200 to 100.
    ''' </summary>
    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click        '管理ファイルへ転送
        If MessageBox.Show("センター試験の各教科平均％を管理ファイルへ転送します", Text, MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.Yes Then
            FileClose(3)
            FileOpen(3, SeitoDrv & "FILE", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(SeisekiData))
            For i = 1 To MaxNinzu
                FileGet(25, f25, i)
                CenterData = f25
                BunRi = CenterData.Ten(0)
                If (BunRi > 0) And (BunRi <= 2) Then '文理区分
                    FileGet(3, f3, i)
                    SeisekiData = f3
                    SeisekiData.Center(0) = 0
                    SeisekiData.Center(1) = CenterData.Ten(31)
                    SeisekiData.Center(2) = If(CenterData.Ten(3) < 0, -1, CenterData.Ten(3) / 2)
                    SeisekiData.Center(3) = If(CenterData.Ten(35) < 0, -1, CenterData.Ten(35) / 2) '数学ＩＡ２の平均を２００点に直す
                    SeisekiData.Center(4) = If(CenterData.Ten(34) < 0, -1, CenterData.Ten(34) / 2)
                    ' The social-studies value is the mean of 地歴 and 公民 when both are positive,
                    ' otherwise the 地歴 best, or the combined best when 地歴 is missing. 理系 students
                    ' always use the combined best when it is positive.
                    If CenterData.Ten(36) > 0 Then
                        If CenterData.Ten(37) > 0 Then
                            SeisekiData.Center(5) = (CenterData.Ten(36) + CenterData.Ten(37)) / 2
                        Else
                            SeisekiData.Center(5) = CenterData.Ten(36)
                        End If
                    Else
                        SeisekiData.Center(5) = CenterData.Ten(38)
                    End If
                    If BunRi = 2 And CenterData.Ten(38) > 0 Then SeisekiData.Center(5) = CenterData.Ten(38)
                    ' A 200-point science total is halved; otherwise the 100-point science score
                    ' is used as it is.
                    If CenterData.Ten(40) > 0 Then
                        SeisekiData.Center(6) = CenterData.Ten(40) / 2 '理科 200点に直す
                    Else
                        SeisekiData.Center(6) = CenterData.Ten(39) '理科
                    End If
                    FilePut(3, SeisekiData, i)
                End If
            Next
        End If
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox2.SelectedIndexChanged
        ' Choosing a class beyond the last class of maxNo (for example class 9 when maxNo is 845)
        ' jumps back to the first class.
        If ComboBox2.SelectedIndex + 1 > maxNo \ 100 Then ComboBox2.SelectedIndex = minNo \ 100 - 1
        DataDisp()
    End Sub
End Class
