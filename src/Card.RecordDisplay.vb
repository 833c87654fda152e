' Shows one record from several record-based files on the form, works out credit totals and
' attendance figures from it, and writes back the edits made in the grids and boxes. Waku builds
' the fixed rows of every grid and must run before DataDisp, because DataDisp writes into rows
' KM_SU to KM_SU+3 and into Grid3, Grid4 and Grid5 rows by index. DataDisp reads the same record
' number Rec from files 1, 2, 4, 11 to 14 and 44 into shared fields (SeitoData, ChousaData, Sogo,
' dd1 to dd4, Helth). The event handlers and tokkiSave read Rec and SeitoData.ID from those
' fields. LoadOK and DispOK are cleared while DataDisp fills the controls, so the change handlers
' and tokkiSave do nothing during that fill.
Partial Public Class Card
    Inherits Form

    Private Sub DataDisp()
        Dim i, j, k, T1, T2, T3, T4, total As Integer
        Dim Kamo(3) As Integer
        Dim DrvName, TokkiFlags As String
        ' DataDisp returns at once unless LoadOK is true. It then clears both flags so that
        ' CellValueChanged ignores its own cell writes. The flags are set again at the end even
        ' when no record is found.
        If LoadOK = False Then Exit Sub
        LoadOK = False : DispOK = False
        BackClear(DataGridView1, xMove)
        ' The student number is built from class and seat number, for example class 3 and seat 12
        ' give 312. RecConv turns it into a record number, and a value of zero or less means there
        ' is no record, so the tabs are hidden.
        Ban = SelectClass * 100 + ikInt(BanTxt.Text)
        Rec = RecConv(Ban, ComboBox1.SelectedIndex)
        TabControl1.Visible = (Rec > 0)
        LinkLabel1.Visible = (Rec > 0)
        If Rec > 0 Then
            ' Every file is read at the same record number, so the files have to stay aligned
            ' record for record.
            FileGet(1, f1, Rec) : FileGet(2, f2, Rec) : FileGet(4, f4, Rec)
            FileGet(11, f11, Rec) : FileGet(12, f12, Rec) : FileGet(13, f13, Rec) : FileGet(14, f14, Rec)
            FileGet(44, HD, Rec)

            Helth = HD
            SeitoData = f1 : ChousaData = f2
            Sogo = f4
            dd1 = f11 : dd2 = f12 : dd3 = f13 : dd4 = f14

            LinkLabel1.Text = TextUp(SeitoData.Seito)

            hGrid(1, 1).Value = TextUp(Helth.pHeight)
            hGrid(1, 2).Value = TextUp(Helth.pWeight)
            hGrid(1, 3).Value = TextUp(Helth.EyeRight)
            hGrid(1, 4).Value = TextUp(Helth.EyeLeft)
            hGrid(1, 5).Value = TextUp(Helth.HearingRight)
            hGrid(1, 6).Value = TextUp(Helth.HearingLeft)
            TextToku.Text = TextUp(Helth.toku)
            TextBikou.Text = TextUp(Helth.Bikou)
            hGrid(1, 0).Value = TextUp(Helth.kensa)

            Dim FilePass As String
            FilePass = SeitoDrv & SeitoData.ID & "就職.txt"
            TextCOM.Text = txtFileOpen(FilePass)

            i = ChousaData.ABCD_nin
            ' An index outside 0 to 3 falls back to 0, so an out-of-range stored value cannot
            ' throw on SelectedIndex.
            If (i < 0) Or (i > 3) Then i = 0
            ComboBox2.SelectedIndex = i
            ABCDE()

            Dim WorkStr As String
            WorkStr = TextUp(SeitoData.GradType)
            ' Each subject row holds packed values for grades and credits, and GetChoData takes
            ' out the part for year j.
            For i = 1 To KM_SU
                T2 = ChousaData.Hdat(i - 1)
                T3 = ChousaData.Htani(i - 1)
                Dim flag As Boolean
                flag = False
                total = 0
                For j = 1 To 3
                    T1 = GetChoData(T2, j)
                    T4 = GetChoData(T3, j)
                    ' A grade of 1 cancels that year's credits in years 1 and 2. In year 3 the
                    ' credits are kept only when iniData(5) is "1" and the student is not marked
                    ' 卒業. For example, with grade 1 in year 3, iniData(5) "1" and GradType "在学",
                    ' T4 is kept.
                    If T1 = 1 Then
                        Select Case j
                            Case 1, 2
                                T4 = 0
                            Case 3
                                If iniData(5) <> "1" Or WorkStr = "卒業" Then T4 = 0
                        End Select
                    End If

                    ' Year j puts its grade in column 2j+1 and its credits in column 2j+2, so
                    ' years 1 to 3 use columns 3/4, 5/6 and 7/8. Column 9 holds the row total and
                    ' column 10 the remark.
                    If (T1 > 0) Then
                        DataGridView1(2 * j + 1, i - 1).Value = T1 : flag = True
                    Else
                        ' When there is no grade but there are credits, the cell shows 認定 only
                        ' when iniData(4) is "1".
                        If ((T4 > 0) And (iniData(4) = "1")) Then
                            DataGridView1(2 * j + 1, i - 1).Value = "認定"
                        Else
                            DataGridView1(2 * j + 1, i - 1).Value = ""
                        End If
                    End If
                    If (T1 > 0) Or (T4 > 0) Then
                        DataGridView1(2 * j + 2, i - 1).Value = T4
                        flag = True : total = total + T4
                        ' Kamo(1..3) add up credits per year and Kamo(0) adds up all subject
                        ' credits.
                        Kamo(j) = Kamo(j) + T4 : Kamo(0) = Kamo(0) + T4
                    Else
                        DataGridView1(2 * j + 2, i - 1).Value = ""
                    End If
                Next
                If flag Then
                    DataGridView1(9, i - 1).Value = total
                Else
                    DataGridView1(9, i - 1).Value = ""
                End If
                DataGridView1(10, i - 1).Value = ""
                ' The remark file for a row is named from the student ID, the subject label in
                ' column 2 and ".DAT".
                DrvName = SeitoDrv & SeitoData.ID & CStr(DataGridView1(2, i - 1).Value) & ".DAT"
                If CStr(DataGridView1(2, i - 1).Value) <> "" Then
                    DataGridView1(10, i - 1).Value = txtFileOpen(DrvName)
                End If
            Next
            ' Row KM_SU shows the subject totals per year, with "／" for a year that has none.
            For j = 1 To 3
                If Kamo(j) > 0 Then
                    DataGridView1(2 * j + 2, KM_SU).Value = Kamo(j)
                Else
                    DataGridView1(2 * j + 2, KM_SU).Value = "／"
                End If
            Next
            DataGridView1(9, KM_SU).Value = Kamo(0)

            total = 0
            ' Row KM_SU+1 takes per-year values from SeitoData.total and counts only values from 1
            ' to 49. These values are also added into Kamo so that the final row includes them.
            For i = 1 To 3
                DataGridView1(2 * i + 1, KM_SU + 1).Value = ""
                DataGridView1(2 * i + 1, KM_SU + 1).ReadOnly = True
                T2 = SeitoData.total(i - 1) : DataGridView1(2 * i + 1, KM_SU + 1).Value = "／"
                If (T2 > 0) And (T2 < 50) Then
                    DataGridView1(2 * i + 2, KM_SU + 1).Value = T2 : Kamo(i) = Kamo(i) + T2 : total = total + T2
                Else
                    DataGridView1(2 * i + 2, KM_SU + 1).Value = "／"
                End If
            Next
            DataGridView1(9, KM_SU + 1).Value = total

            ' Column 2 of the summary rows holds the label text that Waku set, so that label also
            ' names the remark file.
            DrvName = SeitoDrv & SeitoData.ID & CStr(DataGridView1(2, KM_SU + 1).Value) & ".DAT"
            If CStr(DataGridView1(2, KM_SU + 1).Value) <> "" Then
                DataGridView1(10, KM_SU + 1).Value = txtFileOpen(DrvName)
            End If

            total = 0
            For i = 1 To 3
                DataGridView1(2 * i + 1, KM_SU + 2).Value = ""
                DataGridView1(2 * i + 1, KM_SU + 2).ReadOnly = True
                ' Row KM_SU+2 is filled the same way from SeitoData.ryuu, except that a zero total
                ' shows as "／".
                T2 = SeitoData.ryuu(i - 1)
                If (T2 > 0) And (T2 < 50) Then
                    DataGridView1(2 * i + 2, KM_SU + 2).Value = T2 : Kamo(i) = Kamo(i) + T2 : total = total + T2
                Else
                    DataGridView1(2 * i + 2, KM_SU + 2).Value = "／"
                End If
            Next
            If total > 0 Then
                DataGridView1(9, KM_SU + 2).Value = total
            Else
                DataGridView1(9, KM_SU + 2).Value = "／"
            End If
            DrvName = SeitoDrv & SeitoData.ID & CStr(DataGridView1(2, KM_SU + 2).Value) & ".DAT"
            If CStr(DataGridView1(2, KM_SU + 2).Value) <> "" Then
                DataGridView1(10, KM_SU + 2).Value = txtFileOpen(DrvName)
            End If

            ' Kamo(0) is worked out again from the year sums, which now include both summary rows.
            ' For example, years of 30, 28 and 27 plus 1, 1 and 1 give 31, 29 and 28, for 88 in
            ' total.
            Kamo(0) = 0
            For j = 1 To 3
                If Kamo(j) > 0 Then
                    DataGridView1(2 * j + 2, KM_SU + 3).Value = Kamo(j)
                    Kamo(0) = Kamo(0) + Kamo(j)
                Else
                    DataGridView1(2 * j + 2, KM_SU + 3).Value = "／"
                End If
            Next
            DataGridView1(9, KM_SU + 3).Value = Kamo(0)

            ' kyAve fills av with values ten times too large, so dividing by 10 gives one decimal
            ' place. For example, 42 shows as "4.2", and av(0) is the overall figure.
            kyAve()
            For i = 1 To Ky_SU
                If av(i) > 0 Then
                    Grid2(1, i - 1).Value = Format(av(i) / 10, "0.0")
                Else
                    Grid2(1, i - 1).Value = ""
                End If
            Next
            Label3.Text = Format(av(0) / 10, "0.0")

            ' Grid3 columns 1 to 3 are the years. Each year uses three absent entries: 3i for
            ' suspension days (row 1), 3i+2 for study-abroad days (row 2) and 3i+1 for absences
            ' (row 4), following the row order set by Waku.
            For i = 0 To 2
                Grid3(i + 1, 0).Value = SeitoData.abDay(i)
            Next
            For i = 0 To 2
                Grid3(i + 1, 1).Value = SeitoData.absent(3 * i)
            Next
            For i = 0 To 2
                Grid3(i + 1, 2).Value = SeitoData.absent(3 * i + 2)
            Next
            For i = 0 To 2
                Grid3(i + 1, 4).Value = SeitoData.absent(3 * i + 1)
            Next
            For i = 0 To 2
                T1 = ikInt(SeitoData.abDay(i))
                T2 = SeitoData.absent(3 * i)
                T3 = SeitoData.absent(3 * i + 2)
                ' Required days are class days minus suspension and abroad days, and attended days
                ' are required days minus absences. For example, 200 - 5 - 0 = 195 required, and
                ' with 3 absences that gives 192 attended.
                T4 = T1 - T2 - T3
                If T4 > 0 Then
                    Grid3(i + 1, 3).Value = T4
                    Grid3(i + 1, 5).Value = T4 - SeitoData.absent(3 * i + 1)
                Else
                    Grid3(i + 1, 3).Value = 0
                    Grid3(i + 1, 5).Value = 0
                End If
            Next
            TextDisp(11).Text = TextUp(dd4.Bikou_AB(0))
            TextDisp(12).Text = TextUp(dd4.Bikou_AB(1))
            TextDisp(13).Text = TextUp(dd4.Bikou_AB(2))

            TextBox14.Text = TextUp(SeitoData.IntoDate)
            TextBox15.Text = TextUp(SeitoData.Into)
            TextBox16.Text = TextUp(SeitoData.GradDate)
            TextBox17.Text = TextUp(SeitoData.GradType)
            TextBox18.Text = dd4.Birth
            TextBox5.Text = TextUp(ChousaData.dumy)
            Label9.Text = "(" & NengouTrs(dd4.Birth, 1) & ")"

            ' Codes are clamped before use. A middle-school code of 0 gives SelectedIndex -1 (no
            ' selection), and code 5 selects item 4.
            i = SeitoData.sex
            If (i < 0) Or (i > 2) Then i = 0
            ComboBox5.SelectedIndex = i
            i = SeitoData.ChugakuCode
            If (i < 0) Or (i > 100) Then i = 0
            ComboBox4.SelectedIndex = i - 1
            ' A kitei value of 999 means the box is unchecked, and any other value checks it.
            CheckBox2.Checked = (SeitoData.kitei <> 999)
            TextBox19.Text = TextUp(SeitoData.Tban)
            TextBox20.Text = TextUp(SeitoData.Address)
            TextBox8.Text = TextUp(SeitoData.Address2)
            TextBox21.Text = TextUp(SeitoData.Tell)
            TextBox22.Text = TextUp(ChousaData.parentmei)
            TextBox23.Text = TextUp(ChousaData.parentkana)
            Txtkana.Text = TextUp(SeitoData.kana)
            TxtName.Text = TextUp(SeitoData.Seito)
            TextBox4.Text = TextUp(dd4.chugakumei)
            TextBox3.Text = TextUp(ChousaData.sinrosaki1)
            TextBox9.Text = TextUp(ChousaData.sinrosaki2)
            TextBox10.Text = TextUp(ChousaData.sinrosaki3)
            TextBox6.Text = TextUp(dd4.kana)
            TextBox7.Text = TextUp(dd4.namae)

            ' Grid4 has nine rows, three slots for each of three years. Int(i / 3) gives the year
            ' index, for example 5 gives 1, and i Mod 3 chooses which club field to use.
            For i = 0 To 8
                ' Codes outside 0 to CodeMax become 0, which keeps the lookups into HrName and
                ' BukatsuName in range.
                j = ChousaData.HomeRoom(i) : If (j < 0) Or (j > CodeMax(0)) Then j = 0
                Grid4(1, i).Value = j
                Grid4(2, i).Value = HrName(j)
                Select Case i
                    Case 0, 3, 6
                        j = ChousaData.Bukatudou(Int(i / 3))
                        If (j < 0) Or (j > CodeMax(1)) Then j = 0
                        Grid4(3, i).Value = j
                        Grid4(4, i).Value = BukatsuName(j)
                    Case 1, 4, 7
                        j = ChousaData.Bukatudou2(Int(i / 3))
                        If (j < 0) Or (j > CodeMax(1)) Then j = 0
                        Grid4(3, i).Value = j
                        Grid4(4, i).Value = BukatsuName(j)
                    Case 2, 5, 8
                        j = ChousaData.Bukatudou3(Int(i / 3))
                        If (j < 0) Or (j > CodeMax(1)) Then j = 0
                        Grid4(3, i).Value = j
                        Grid4(4, i).Value = BukatsuName(j)
                End Select
            Next
            LabelToku.Text = ""
            WorkStr = ""
            Dim Ntemp As String = ""
            Dim YearStr As String = ""
            Dim temp As String
            ' This builds one summary line per year from the row label in column 0 plus each
            ' non-empty homeroom name with its Hrninki prefix. A year whose three names are all
            ' empty adds no line.
            For i = 1 To 3 ' 1..3学年
                Ntemp = ""
                For j = 1 To 3
                    k = (i - 1) * 3 + j - 1
                    YearStr = CStr(Grid4(0, k).Value) & " "
                    temp = Grid4(2, k).Value
                    If temp <> "" Then
                        Ntemp = Ntemp + Hrninki(j) + temp
                    End If
                Next
                If Ntemp <> "" Then
                    WorkStr = WorkStr & YearStr & Ntemp & vbCrLf
                End If
            Next
            LabelToku.Text = WorkStr
            TextDisp(24).Text = TextUp(dd1.Toku) & TextUp(dd1.toku2)
            TextDisp(25).Text = TextUp(dd2.Toku) & TextUp(dd2.toku2)
            TextDisp(26).Text = TextUp(dd3.Toku) & TextUp(dd3.toku2)

            TextDisp(29).Text = Sogo.contents
            TextDisp(30).Text = Sogo.hyouka

            ' A sogo code from 1 to 100 shows the heading SogoText(i+1, 0) and the text
            ' SogoText(i+1, j). Any other code clears the row.
            For i = 0 To 2
                j = SeitoData.sogo(i)
                If (j < 0) Or (j > 100) Then j = 0
                If (j > 0) Then
                    Grid5(2, i).Value = j
                    Grid5(1, i).Value = SogoText(i + 1, 0)
                    Grid5(3, i).Value = SogoText(i + 1, j)
                Else
                    Grid5(1, i).Value = ""
                    Grid5(2, i).Value = "" : Grid5(3, i).Value = ""
                End If
            Next
            ' These fields pass through TxtTrs, which cuts the text at the first NUL and trims
            ' trailing spaces.
            TextDisp(1).Text = TxtTrs(dd1.study)
            TextDisp(2).Text = TxtTrs(dd1.bukatus)
            TextDisp(3).Text = TxtTrs(dd1.extra)
            TextDisp(4).Text = TxtTrs(dd2.study)
            TextDisp(5).Text = TxtTrs(dd2.bukatus)
            TextDisp(6).Text = TxtTrs(dd2.extra)
            TextDisp(7).Text = TxtTrs(dd3.study)
            TextDisp(8).Text = TxtTrs(dd3.bukatus)
            TextDisp(9).Text = TxtTrs(dd3.extra)

            TextDisp(10).Text = ""
            FilePass = SeitoDrv & SeitoData.ID & "特記事項.DAT"
            TextDisp(10).Text = txtFileOpen(FilePass)

            If CheckBox1.Checked Then
                PhotoDisp(Rec)
            Else
                photo.Close()
            End If
            ' --- 特記事項からコード抽出
            WorkStr = "入学"
            ' Each letter in TokkiFlags checks the box at its AtoZ position. The letter "t"
            ' switches the label to 退学・転学.
            TokkiFlags = TextUp(ChousaData.TokkiData)
            If InStr(TokkiFlags, "t") > 0 Then
                Label27.Text = "退学・転学"
            Else
                Label27.Text = "卒業"
            End If
            ' Displaying the record can write file 1: flag "u" or "s" overwrites Into when the
            ' textbox differs. If both flags are set, "s" wins.
            If InStr(TokkiFlags, "u") > 0 And InStr(TokkiFlags, "s") = 0 And TextBox15.Text <> "転入学" Then
                SeitoData.Into = "転入学" : FilePut(1, SeitoData, Rec)
            End If
            If InStr(TokkiFlags, "s") > 0 And TextBox15.Text <> "編入学" Then
                SeitoData.Into = "編入学" : FilePut(1, SeitoData, Rec)
            End If

            ' All 26 boxes are cleared first, so letters from the previous record do not carry
            ' over. Characters not found in AtoZ are skipped.
            For i = 1 To 26 ' --- Clear
                CkTokki(i).Checked = False
            Next
            For i = 1 To Len(TokkiFlags)
                WorkStr = Mid(TokkiFlags, i, 1)
                j = AtoZ.IndexOf(WorkStr)
                ' tokkiSave writes box i as Chr(i + 96), so the stored letters and the boxes match
                ' only when AtoZ lists a to z in that order.
                If j >= 0 Then CkTokki(j + 1).Checked = True
            Next
        End If
        DispOK = True : LoadOK = True
    End Sub
    ''' <summary>
    ''' TxtTrs cuts text at the first NUL character and then trims trailing spaces. For example,
    ''' "ABC" followed by two NULs gives "ABC", and a NUL in first place gives "".
    ''' </summary>
    Private Function TxtTrs(temp As String) As String
        Dim i, ch As Integer
        For i = 1 To Len(temp)
            ch = Asc(Mid(temp, i, 1))
            If ch = 0 Then
                If i = 1 Then temp = "" : Exit For
                temp = Microsoft.VisualBasic.Left(temp, i - 1)
                Exit For
            End If
        Next
        TxtTrs = RTrim(temp)
    End Function
    ''' <summary>
    ''' Waku builds KM_SU subject rows plus four summary rows at KM_SU to KM_SU+3. It uses English
    ''' labels when eDisp is true. LoadOK is cleared here so that building the rows does not trigger
    ''' saves.
    ''' </summary>
    Private Sub Waku()
        Dim i, k, j As Integer
        LoadOK = False : DataGridView1.Rows.Clear()
        For i = 1 To KM_SU
            Dim an As New DataGridViewRow
            an.CreateCells(DataGridView1)
            With an
                Select Case eDisp
                    Case True : .Cells(2).Value = eChousaKamoku(i)
                    Case Else : .Cells(2).Value = ChousaKamoku(i)
                End Select
            End With
            DataGridView1.Rows.Add(an)
        Next
        Select Case eDisp
            Case True
                DataGridView1.Rows.Add("", "", "Total Subject")
                DataGridView1.Rows.Add("", "", "Period for Integrated Studies")
                DataGridView1.Rows.Add("", "", "Studying Abroad")
                DataGridView1.Rows.Add("", "", "TOTAL Credits")
            Case Else
                DataGridView1.Rows.Add("", "", "教科・科目の単位数")
                DataGridView1.Rows.Add("", "", "総合的な学習の時間の単位数")
                DataGridView1.Rows.Add("", "", "留学による単位数")
                DataGridView1.Rows.Add("", "", "修得単位数の合計")
        End Select
        ' The subject-total and grand-total rows are calculated, so they are read-only. Column 2
        ' of the summary rows is locked because it holds the label that also names the remark
        ' file.
        DataGridView1.Rows(KM_SU).ReadOnly = True
        DataGridView1.Rows(KM_SU + 3).ReadOnly = True
        For i = 1 To 3
            DataGridView1(2, KM_SU + i).ReadOnly = True
        Next
        Grid2.Rows.Clear() : k = 0
        ' k steps through the subject rows by curriculum area, so the KamokuCount values must add
        ' up to no more than KM_SU. The hidden column 0 stores the area number, the first row of
        ' each area shows the area name, and even-numbered areas are shaded.
        For i = 1 To Ky_SU
            Grid2.Rows.Add(KyoukaName(i))
            For j = 1 To KamokuCount(i)
                DataGridView1(0, k).Value = i
                If j = 1 Then
                    Select Case eDisp
                        Case False
                            DataGridView1(1, k).Value = KyoukaName(i)
                        Case True
                            DataGridView1(1, k).Value = eKyoukaName(i)
                    End Select
                End If
                If i Mod 2 = 0 Then
                    DataGridView1.Rows(k).DefaultCellStyle.BackColor = Color.WhiteSmoke
                End If
                k = k + 1
            Next
        Next
        DataGridView1.AllowUserToAddRows = False
        DataGridView1.Columns(0).Visible = False

        Grid3.Rows.Clear()
        ' The order of these six rows matches the row indices that DataDisp writes to in Grid3.
        Grid3.Rows.Add("授　　業　　日　　数")
        Grid3.Rows.Add("出席停止・忌引き等の日数")
        Grid3.Rows.Add("留学中の 授 業 日 数")
        Grid3.Rows.Add("出席しなければならない日数")
        Grid3.Rows.Add("欠　　席　　日　　数")
        Grid3.Rows.Add("出　　席　　日　　数")
        Grid3.AllowUserToAddRows = False

        Grid4.Rows.Clear()
        ' Nine rows, three per year, with the second year shaded. Column 0 holds the "n年" label
        ' that DataDisp reads back for its summary.
        For i = 0 To 8
            Grid4.Rows.Add(CStr(Int(i / 3) + 1) & "年")
            If i = 3 Or i = 4 Or i = 5 Then
                Grid4.Rows(i).DefaultCellStyle.BackColor = Color.SeaShell
            End If
        Next
        Grid4.AllowUserToAddRows = False

        Grid5.Rows.Clear()
        ' Rows are made 80 pixels high and columns 1 and 3 wrap, so the long SogoText descriptions
        ' fit.
        For i = 1 To 3
            Grid5.Rows.Add(GakuStr(i))
            Grid5.Rows(i - 1).Height = 80
        Next
        Grid5.AllowUserToAddRows = False
        Grid5.Columns(1).DefaultCellStyle.WrapMode = DataGridViewTriState.True
        Grid5.Columns(3).DefaultCellStyle.WrapMode = DataGridViewTriState.True

    End Sub
    Private Sub DataGridView1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        Dim D As Integer
        Dim DrvName, temp As String
        ' Only the remark column of rows that have a label opens the input box. The note is saved
        ' to the same file that DataDisp reads for that row.
        If e.ColumnIndex = 10 AndAlso e.RowIndex >= 0 Then
            D = e.RowIndex
            DrvName = DataGridView1(2, D).Value
            If DrvName <> "" Then
                ' InputBox returns "" on Cancel, so empty text saves nothing and the note stays.
                temp = InputBox("【" & DrvName & "】の備考を登録して下さい。", "備考登録", DataGridView1(10, D).Value)
                If temp = "" Then Exit Sub
                txtFileSave(SeitoDrv & SeitoData.ID & DrvName & ".DAT", temp)
                DataGridView1(10, D).Value = temp
            End If
        End If
    End Sub
    ''' <summary>
    ''' This runs only while LoadOK is true, so it ignores the cell writes made by DataDisp. It
    ''' records the edited cell for HSave and then shows the whole record again so the totals are
    ''' recalculated. LoadOK is set again first because DataDisp returns at once when it is false.
    ''' </summary>
    Private Sub DataGridView1_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        If LoadOK Then
            SaveCol = e.ColumnIndex : SaveRow = e.RowIndex
            HSave()
            LoadOK = True : DataDisp()
        End If
    End Sub
    ''' <summary>
    ''' SaveText keeps the value from when the box got focus. TextIndex tells TextSave which box
    ''' changed.
    ''' </summary>
    Private Sub TextBox14_GotFocus(sender As Object, e As System.EventArgs) Handles TextBox14.GotFocus
        TextIndex = 14 : SaveText = TextBox14.Text : TextBox14.BackColor = Color.Yellow
    End Sub
    Private Sub TextBox14_LostFocus(sender As Object, e As System.EventArgs) Handles TextBox14.LostFocus
        TextBox14.BackColor = Color.White
        ' TextSave runs only when the text actually changed, so moving focus in and out without an
        ' edit writes nothing.
        If SaveText <> TextBox14.Text Then
            SaveText = TextBox14.Text
            TextSave()
        End If
    End Sub
    ''' <summary>
    ''' This rebuilds the flag string from the 26 boxes, writing box i as the i-th lowercase letter.
    ''' It returns while DispOK is false, which DataDisp holds while it sets the boxes.
    ''' </summary>
    Private Sub tokkiSave()
        Dim temp As String
        If DispOK = False Then Exit Sub
        temp = "" : Dim i As Integer
        For i = 1 To 26
            If CkTokki(i).Checked Then temp = temp + Chr(i + 96)
        Next
        ' The record is read again just before it is written, so only TokkiData is replaced, based
        ' on the record's current contents.
        FileGet(2, f2, Rec) : ChousaData = f2 : ChousaData.TokkiData = temp
        FilePut(2, ChousaData, Rec)
        If InStr(temp, "t") > 0 Then
            Label27.Text = "退学・転学"
        Else
            Label27.Text = "卒業"
        End If
        ' The admission type is worked out again from the flags: "s" takes priority over "u", and
        ' with neither flag it is 入学. File 1 is then rewritten with the new value.
        Tempstr = "入学"
        If InStr(temp, "u") > 0 Then Tempstr = "転入学"
        If InStr(temp, "s") > 0 Then Tempstr = "編入学"
        FileGet(1, f1, Rec) : SeitoData = f1
        TextBox15.Text = Tempstr
        SeitoData.Into = Tempstr
        FilePut(1, SeitoData, Rec)
    End Sub


End Class
