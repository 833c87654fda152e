''' <summary>
''' Builds a correlation table between two test subjects for the students marked in a checker file,
''' and lets the user inspect, print and chart it. Picking a test fills its subject list, and
''' picking a subject sets that axis's full mark through aveDisp. Button1 then converts each
''' student's pair of scores to percentages, counts them into Kizami-wide bins in Cor and the grid,
''' and computes the correlation coefficient. ClearOK is shared between Waku, Button1 and the mouse
''' handler: it is true while the grid is blank and false while a table is shown. Clicking grid
''' cells lists the students who fall in those bins.
''' </summary>
Public Class corr
    Dim xKamokuC, yKamokuC, xTestC, yTestC, xHaiten, yHaiten, Hai, Ninzu As Integer
    ''' <summary>
    ''' Each student's percentage score, indexed from 1 to MaxNinzu, or -1 when Button1 excluded the
    ''' student; the mouse handler reads these to find students by bin.
    ''' </summary>
    Dim xx(MaxNinzu), yy(MaxNinzu) As Integer
    ''' <summary>
    ''' Bin counts: the first index is the grid column, from 1 to 21; the second is the grid row,
    ''' from 0 (100%) to 20 (0%).
    ''' </summary>
    Dim Cor(100, 100) As Integer
    Dim CoRelation, Avex, Avey As Double
    ''' <summary>
    ''' A bin width of 5 gives 100 \ 5 + 1 = 21 bins, with lower bounds 0, 5, …, 100.
    ''' </summary>
    Dim Kizami As Integer = 5
    Dim ClearOK As Boolean = False

    Dim f As String

    Private Sub correlation_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        SelectSeito.Dispose()
        MyBase.Dispose()
    End Sub

    Private Sub correlation_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        f = "在籍.chk"
        FileExt = "chk"
        Button5.Text = f
        ' Button1 counts only students whose CK entry is positive.
        CkFileOpen(SeisekiDrv & f)

        xKamokuC = 1
        yKamokuC = 1
        TestDispCombo(xKousa)
        TestDispCombo(yKousa)

        DataGridView1.Columns.Clear()
        DataGridView1.Columns.Add("", "％")
        DataGridView1.Columns(0).Width = 40

        DataGridView1.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
        DataGridView1.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' Column 0 holds the row labels, and columns 1 to 21 are headed with the bin lower bounds
        ' 0 to 100.
        For i = 1 To 100 \ Kizami + 1
            DataGridView1.Columns.Add("", Kizami * (i - 1))
            DataGridView1.Columns(i).Width = 22
            DataGridView1.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
            DataGridView1.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Next

        DataGridView1.ColumnHeadersHeight = 40

        Waku()
    End Sub

    Private Sub xKousa_SelectedIndexChanged(sender As Object, e As EventArgs) Handles xKousa.SelectedIndexChanged
        ' The combo position is one-based here, and TcodeGet turns it into the test code used by
        ' seisekiGet.
        xTestC = TcodeGet(xKousa.SelectedIndex + 1)
        xKamoku.Items.Clear()
        Dim c As Int16
        For i = 1 To supK(xTestC)
            ' Field 670 of each subject slot holds a subject code. Codes from 1 to 399 show a
            ' name, and other codes add a blank item so that each list index still matches its
            ' subject number.
            c = seisekiGet(xTestC, i, 670)
            If c > 0 And c < 400 Then
                xKamoku.Items.Add(Kname(c))
            Else
                xKamoku.Items.Add("")
            End If
        Next

        ' Resetting the full mark makes Button1 refuse to run until the subject handler sets it
        ' again.
        xHaiten = 0
        ' The previous subject number is kept and clamped to the new list. Setting SelectedIndex
        ' raises xKamoku's handler, which sets xHaiten.
        If xKamokuC > xKamoku.Items.Count Then xKamokuC = xKamoku.Items.Count
        xKamoku.SelectedIndex = xKamokuC - 1

        Waku()
    End Sub

    Private Sub xKamoku_SelectedIndexChanged(sender As Object, e As EventArgs) Handles xKamoku.SelectedIndexChanged
        xKamokuC = xKamoku.SelectedIndex + 1
        xLabel.Text = aveDisp(xTestC, xKamokuC)
        ' Hai was set by the aveDisp call just above, so the two lines must stay in this order.
        xHaiten = Hai
        Waku()
        Button3.Enabled = xKamokuC > 0
    End Sub

    Private Sub yKousa_SelectedIndexChanged(sender As Object, e As EventArgs) Handles yKousa.SelectedIndexChanged
        yTestC = TcodeGet(yKousa.SelectedIndex + 1)
        yKamoku.Items.Clear()
        Dim c As Int16
        For i = 1 To supK(yTestC)
            c = seisekiGet(yTestC, i, 670)
            If c > 0 And c < 400 Then
                yKamoku.Items.Add(Kname(c))
            Else
                yKamoku.Items.Add("")
            End If
        Next
        yHaiten = 0
        If yKamokuC > yKamoku.Items.Count Then yKamokuC = yKamoku.Items.Count
        yKamoku.SelectedIndex = yKamokuC - 1
        Waku()
    End Sub

    Private Sub yKamoku_SelectedIndexChanged(sender As Object, e As EventArgs) Handles yKamoku.SelectedIndexChanged
        yKamokuC = yKamoku.SelectedIndex + 1
        yLabel.Text = aveDisp(yTestC, yKamokuC)
        yHaiten = Hai
        Waku()
        Button4.Enabled = yKamokuC > 0
    End Sub

    ''' <summary>
    ''' Fields 662, 668 and 665 hold the count, the full mark and the average, each stored times
    ''' ten; for example, 1000 in field 668 gives Hai = 100. Hai is changed as a side effect, and it
    ''' is left as it was when t or k is not positive.
    ''' </summary>
    Private Function aveDisp(t As Integer, k As Integer) As String
        Dim temp As String = ""

        If t <= 0 Or k <= 0 Then Return temp
        Dim h As Int16

        h = seisekiGet(t, k, 662)
        temp = "人数=" & h / 10
        Hai = seisekiGet(t, k, 668) / 10
        temp = temp & " 配点=" & Hai
        h = seisekiGet(t, k, 665)
        temp = temp & " 平均=" & Format(h / 10, "0.0")
        aveDisp = temp
    End Function

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        If xHaiten <= 0 Or yHaiten <= 0 Then Exit Sub

        ' Counts, percentages and ClearOK are reset, so a new table starts from zero.
        Cor = New Integer(100, 100) {}
        ReDim xx(MaxNinzu)
        ReDim yy(MaxNinzu)
        ClearOK = False
        Dim ex, ey, ex2, ey2, exy As Double
        Dim x, y, Nx, Ny, nn As Integer

        ex = 0
        ey = 0
        ex2 = 0
        ey2 = 0
        exy = 0
        nn = 0

        For i = 1 To MaxNinzu
            xx(i) = -1
            yy(i) = -1

            x = seisekiGet(xTestC, xKamokuC, i)
            y = seisekiGet(yTestC, yKamokuC, i)
            ' A student is counted only when both scores lie between 0 and their full mark and the
            ' checker entry is positive.
            If x >= 0 And x <= xHaiten And y >= 0 And y <= yHaiten And CK(i) > 0 Then
                ' Assigning to the Integer x rounds the percentage; for example, 37 of 50 gives
                ' 74.
                x = x / xHaiten * 100
                y = y / yHaiten * 100
                xx(i) = x
                yy(i) = y

                ' For x = 74, Nx = Int(14.8) + 1 = 15, which is the column headed 70. For y = 74,
                ' Ny = 20 - 14 = 6, which is the row labelled 70. A score of 100 lands in row 0.
                Nx = Int(x / Kizami) + 1
                Ny = Int(100 / Kizami) - Int(y / Kizami)

                Cor(Nx, Ny) = Cor(Nx, Ny) + 1
                nn = nn + 1
                ex = ex + x
                ey = ey + y
                ex2 = ex2 + x * x
                ey2 = ey2 + y * y
                exy = exy + x * y
            End If
        Next

        Ninzu = nn
        If nn > 0 Then
            Avex = ex / nn
            Avey = ey / nn

            ' Each variance is the mean of squares minus the squared mean, and the covariance is
            ' worked out the same way; the coefficient is the covariance divided by both standard
            ' deviations.
            ex2 = ex2 / nn - Avex * Avex
            ey2 = ey2 / nn - Avey * Avey
            exy = exy / nn - Avex * Avey

            CoRelation = exy / Math.Sqrt(ex2) / Math.Sqrt(ey2)

            Label4.Text = "人数＝" & Ninzu
            Label3.Text = "相関係数＝" & Format(CoRelation, "0.000")

        End If

        ' Ny is used directly as the grid row index, and only non-zero counts are written.
        For Ny = 0 To DataGridView1.Rows.Count - 1
            For Nx = 1 To DataGridView1.Columns.Count - 1
                If Cor(Nx, Ny) > 0 Then
                    DataGridView1(Nx, Ny).Value = Cor(Nx, Ny)
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Rebuilds 21 rows labelled from 100 down to 0 and blanks the result labels. It does nothing
    ''' when the grid is already blank.
    ''' </summary>
    Private Sub Waku()
        If ClearOK = True Then Exit Sub
        DataGridView1.Rows.Clear()
        For y = 1 To 100 \ Kizami + 1
            DataGridView1.Rows.Add(CStr(Kizami * (Int(100 / Kizami) + 1 - y)))
        Next

        Label3.Text = ""
        Label4.Text = ""

        ClearOK = True
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' TitleStr is also used for the caption of the student list window.
        TitleStr = "[相関表]" & "x=" & xKousa.Text & "(" & xKamoku.Text & ")" & " y=" & yKousa.Text & "(" & yKamoku.Text & ")"
        CL(0) = 0
        prtDate = False
        prtPage = False
        PrtOption.PrintDocument1 = PrintDocument1
        PrtOption.ShowDialog()
        If prtOK = True Then
            PrintDocument1.Print()
        End If
    End Sub

    Private Sub PrintDocument1_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ColBold(1) = 1
        ' The text printed with the grid gives both axes, their statistics, the head count and the
        ' coefficient.
        MemoText = "x=" & xKousa.Text & "(" & xKamoku.Text & ")" & xLabel.Text & vbCrLf & "y=" & yKousa.Text & "(" & yKamoku.Text & ")" & yLabel.Text & vbCrLf
        MemoText = MemoText & vbCrLf & Label4.Text & vbCrLf & Label3.Text
        SheetPrt(DataGridView1, sender, e)
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    Private Sub DataGridView1_MouseUp(sender As Object, e As MouseEventArgs) Handles DataGridView1.MouseUp
        ' The local xx and yy hold bin bounds and hide the fields, so the fields are reached
        ' through Me.
        Dim Count, xx, yy, xi, yi As Integer
        Count = 0
        SelectSeito.Grid1.Rows.Clear()

        For xi = 1 To DataGridView1.Columns.Count - 1
            For yi = 0 To DataGridView1.Rows.Count - 1
                If DataGridView1(xi, yi).Selected Then
                    ' The row label and the column header give the lower bounds of the selected
                    ' cell's y and x bins.
                    yy = ikInt(DataGridView1(0, yi).Value)
                    xx = ikInt(DataGridView1.Columns(xi).HeaderText)

                    For i = 1 To MaxNinzu
                        ' Students match when their percentage floors to the same bin. For
                        ' example, 74 and a header of 70 both give 14. Excluded students hold -1,
                        ' which gives Int(-0.2) = -1, so they never match. While ClearOK is true,
                        ' nothing is listed.
                        If Not ClearOK And Int(Me.xx(i) / Kizami) = Int(xx / Kizami) And Int(Me.yy(i) / Kizami) = Int(yy / Kizami) Then
                            Count = Count + 1
                            SelectSeito.Grid1.Rows.Add(Str(Count), trsStrClass(Bangou(i)), Namae(i), "(" & Me.xx(i) & "," & Me.yy(i) & ")")
                        End If
                    Next
                End If
            Next
        Next
        ' When no student matches, the list window is closed instead of being shown empty.
        If Count = 0 Then
            SelectSeito.Close()
            Exit Sub
        End If

        SelectSeito.Grid1.Columns(0).HeaderText = "NO"
        ' The list is ordered by the class and number column, and the running-count column is
        ' hidden.
        SelectSeito.Grid1.Sort(SelectSeito.Grid1.Columns(1), System.ComponentModel.ListSortDirection.Ascending)
        SelectSeito.Grid1.Columns(0).Visible = False

        SelectSeito.findsu.Text = "/" & Count & "人"
        SelectSeito.Text = TitleStr & "【該当生徒】"
        SelectSeito.Show()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        kBunpu(xTestC, xKamokuC, xHaiten, xKousa.Text & xKamoku.Text)
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        kBunpu(yTestC, yKamokuC, yHaiten, yKousa.Text & yKamoku.Text)
    End Sub

    ''' <summary>
    ''' Loads the raw scores and the test, subject and full mark into shared variables, then shows
    ''' the distribution dialog modally.
    ''' </summary>
    Private Sub kBunpu(t As Integer, k As Integer, h As Integer, temp As String)

        For i = 1 To MaxNinzu
            Tokuten(i) = seisekiGet(t, k, i)
        Next
        TestC = t
        KamokuC = k
        Haiten = h
        TitleStr = temp
        bunpu.ShowDialog()

    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        FileExt = "chk"
        fileIO.TextBox1.Text = ""
        fileIO.TextBox1.ReadOnly = True
        fileIO.Button1.Text = "開く"
        fileIO.Text = "処理チェッカーファイルを開く"
        fileIO.ShowDialog()
        ' An empty name means the dialog was left without choosing a file.
        If IkFilename = "" Then Exit Sub
        CkFileOpen(SeisekiDrv & IkFilename & "." & FileExt)

        f = IkFilename
        Button5.Text = f
        ' Waku blanks a table built with the previous checker; if the grid is already blank,
        ' nothing happens.
        Waku()
    End Sub
End Class
