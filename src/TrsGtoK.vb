''' <summary>
''' A form that copies three terms of grade and attendance data into each student's stored records
''' for the current grade year. On load it shows the source and destination folders. After a Yes
''' confirmation, Button1 calls MasterOpen, points DataDrv at SeisekiDrv, then calls SeisekiOpen.
''' For every student slot with a Bangou above zero, it reads records from files 1, 2, 3, 14 and 15.
''' It folds the term rows into averages, attendance totals, a perfect-attendance flag and remark
''' text, and writes the changed records back to files 1, 2, 3 and 14.
''' </summary>
Public Class TrsGtoK

    Private Sub TrsGtoK_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub TrsGtoK_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label3.Text = DataFolder(GakuDrv)      '転送元
        Label4.Text = DataFolder(SeitoDrv)     '転送先
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim gak, i, g As Integer
        Dim sData As String                '皆勤用文字列でもある
        Dim kData As Short
        Dim Ten, Ten10, Rank As Short
        Dim Shime As Integer
        Dim sum, sec As Integer
        Dim subj() As Short

        ' MessageBox.Show returns the pressed button; choosing No exits before any file is opened
        ' or written.
        g = MessageBox.Show(Label3.Text + "のデータを" + Label4.Text + "に転送します", "データ転送", MessageBoxButtons.YesNo)
        If g = vbNo Then
            Exit Sub
        End If

        Call MasterOpen()     '教科マスター読込

        DataDrv = SeisekiDrv
        Call SeisekiOpen()    '管理ファイルOPEN


        Bar1.Visible = True

        For sNum = 1 To MaxNinzu
            ' The bar shows the share of slots scanned, e.g. slot 50 of 200 gives 25.
            Bar1.Value = (sNum / MaxNinzu) * 100
            Bar1.PerformStep()

            If Bangou(sNum) > 0 Then     '出欠データ取得

                ' ReDim gives six zeroed totals for each student, and Shime restarts at zero, so
                ' nothing carries over from the previous student.
                ReDim subj(5)
                Shime = 0


                FileGet(1, f1, sNum)             '生徒
                SeitoData = f1
                FileGet(2, f2, sNum)             '調査書
                ChousaData = f2
                FileGet(3, f3, sNum)             '成績
                SeisekiData = f3
                FileGet(14, f14, sNum)           '生徒用
                dd4 = f14
                FileGet(15, f15, sNum)          '備考
                Bikou = f15

                ' gak 1 to 3 picks the term, read from rows 20 to 22 through 19 + gak.
                For gak = 1 To 3

                    sum = 0
                    sec = 0

                    For i = 1 To 81
                        Ten = seisekiGet(19 + gak, i, sNum)
                        If Ten < 0 Then Ten = 0
                        ' Each stored value packs two numbers; for example, 4002 splits into 4 for
                        ' the average and 2 for the count below 1000.
                        Ten10 = Int(Ten / 1000)
                        kData = Ten Mod 1000

                        ' Only upper parts from 1 to RankMax enter the average, so blank or
                        ' out-of-range marks do not pull it down.
                        If Ten10 > 0 And Ten10 <= RankMax Then     '平均点
                            sec = sec + 1
                            sum = sum + Ten10
                        End If

                        If Not (Ten >= 10 And Ten <= 100 And i = 71) Then  '10点補正の調査書点は除く

                            ' Any nonzero lower part or late mark makes Shime nonzero, and that
                            ' later clears the perfect-attendance flag.
                            Shime = Shime + kData
                        End If

                        If chikokuGet(19 + gak, i, sNum) > 0 Then
                            Shime = Shime + 1
                        End If
                    Next i

                    If sec > 0 Then
                        ' The average is scaled by ten, e.g. 12 over 3 subjects gives 40.
                        Rank = (sum / sec) * 10
                    Else
                        Rank = 0
                    End If


                    '遅刻データ
                    Ten = Bikou.abday(gak - 1)
                    ' Only values from 1 to 364 are added to the total.
                    If Ten > 0 And Ten < 365 Then

                        subj(0) += Ten
                    End If

                    '欠席データ
                    Ten = seisekiGet(19 + gak, 82, sNum)
                    If Ten > 0 Then
                        subj(1) += Ten
                    End If
                    Ten = seisekiGet(19 + gak, 83, sNum)
                    If Ten > 0 Then
                        subj(2) += Ten
                    End If

                    Ten = seisekiGet(19 + gak, 84, sNum)
                    If Ten > 0 Then
                        subj(3) += Ten
                    End If

                    ' Columns 84 and 85 both add into subj(3).
                    Ten = seisekiGet(19 + gak, 85, sNum)
                    If Ten > 0 Then
                        subj(3) += Ten
                    End If
                    ' The term's Rank goes to a different slot per year: OneTeiki(5..7),
                    ' TwoTeiki(8..10) or ThreeHyoutei(0..2).
                    Select Case Gakunen

                        Case 1                     '生徒データへの書込み
                            SeisekiData.OneTeiki(4 + gak) = Rank
                        Case 2
                            SeisekiData.TwoTeiki(7 + gak) = Rank
                        Case 3
                            SeisekiData.ThreeHyoutei(gak - 1) = Rank
                    End Select

                    For i = 1 To 7
                        ' This loop reads columns 83 to 89, so columns 83 to 85 also feed Shime
                        ' here.
                        Ten = seisekiGet(19 + gak, 81 + i + 1, sNum)
                        Shime = Shime + Ten
                    Next i
                Next gak


                SeitoData.abDay(Gakunen - 1) = Trim(subj(0))        '遅刻日数
                ' absent keeps three slots per year; for Gakunen 2, slots 3 and 4 are written.
                SeitoData.absent((Gakunen - 1) * 3) = subj(1)         '授業日数 
                SeitoData.absent((Gakunen - 1) * 3 + 1) = subj(2)         '忌引日数
                SeisekiData.Chikoku(Gakunen - 1) = subj(3)          '忌引日数

                sData = ""         ' 出欠備考


                If Shime = 0 Then
                    ChousaData.kaikin(Gakunen - 1) = "1"
                    sData = "皆勤 "                     '皆勤フラグ
                Else
                    ChousaData.kaikin(Gakunen - 1) = " "
                End If

                ' An unchecked box drops only the text; kaikin keeps its value.
                If CheckBox1.Checked = False Then
                    sData = ""
                End If


                If iniData(18) = "1" Then      '各学期書込み
                    ' With GakkiType 1 the loop reads rows 20 and 21; with 0 it reads rows 20 to
                    ' 22.
                    For i = 20 To 22 - GakkiType
                        sData = sData + TextUp(BikouGet(i, sNum))        'すべての備考データ
                    Next i
                Else
                    sData = sData + TextUp(BikouGet(22 - GakkiType, sNum))    '最終学期のみ
                End If

                dd4.Bikou_AB(Gakunen - 1) = sData

                '席次記録
                For i = 1 To 5
                    ' For year 1, ranks 1 to 5 go to OneTeiki(0..4); for year 2 they go to
                    ' TwoTeiki(3..7); a third-year student gets none.
                    Ten = JuniGet(i, sNum, 0)
                    Select Case Gakunen
                        Case 1
                            SeisekiData.OneTeiki(i - 1) = Ten
                        Case 2
                            SeisekiData.TwoTeiki(i + 2) = Ten
                    End Select
                Next i
                ' Bikou from file 15 is only read and is never written back.
                FilePut(1, SeitoData, sNum)
                FilePut(2, ChousaData, sNum)
                FilePut(3, SeisekiData, sNum)
                FilePut(14, dd4, sNum)       'データの書込み
            End If
        Next sNum

        Bar1.Visible = False
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub


End Class
