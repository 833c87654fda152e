Imports System.Windows.Forms.DataVisualization.Charting

''' <summary>
''' グリッドの編集、クラス・生徒の選択、印刷の共通処理
''' </summary>
Partial Module Module1

#Region " 印刷の設定 "
    ''' <summary>
    ''' SheetPrt draws this at the top-left margin above the table, and CopySheet puts it on the
    ''' clipboard as the first line.
    ''' </summary>
    Public TitleStr As String = ""                  '印刷の表題
    ''' <summary>
    ''' Besides the date, page and memo text, this font's name is reused for the table and graph
    ''' fonts, and PointUnit measures its height to find the page's unit.
    ''' </summary>
    Public PrtFont As Font = New Font("ＭＳ 明朝", 10, FontStyle.Regular)
    Public TitleFont As Font = New Font("ＭＳ Ｐゴシック", 12, FontStyle.Regular)
    Public OrgFont As Font
    Public TitleFontSize As Single = 12
    ''' <summary>
    ''' DrawSheet multiplies this by its shrink ratio, and GraphPrt multiplies it by 0.8.
    ''' </summary>
    Public NewSize As Object = 10                   '表の文字の大きさ（呼び出し元が Double を掛けて New Font に渡すので Object）
    ''' <summary>
    ''' Left and top are measured from the page's edge. Right and bottom are subtracted from the
    ''' page's size, so Right = (width - RightMerge - lm) * k.
    ''' </summary>
    Public Leftmerge As Integer = 80                '印刷時のマージン（1/100インチ）
    Public UpMerge As Integer = 60
    Public RightMerge As Integer = 80
    Public BtmMerge As Integer = 60
    Public lm, tm As Single                         'プリンタの印刷できない余白（プレビューでは０）
    ' 表の線：ColBold(c) 列 c-1 の右の縦線を太く、UpLine(c) その縦線を見出しでは引かない
    ' RowBold(r) 行 r の上の横線を太く、StLine(r) その横線を列 StLine(r) から引く
    Public ColBold(300), UpLine(300), RowBold(5000), StLine(5000) As Integer
    ''' <summary>
    ''' A count of 0 marks the first page of a job: SheetPrt then restarts at row 0, and it sets the
    ''' count back to 0 after the last page.
    ''' </summary>
    Public PageCount As Integer
    Public prtDate As Boolean = True                '右上に日付を印刷する
    Public prtPage As Boolean                       '右上にページ番号を印刷する
    Public RedtoItakic As Boolean                   '赤字を黒のイタリックで印刷する
    Public MemoText As String = ""                  '表の下に印刷する文
    Public HabaRatio As Single = 1
    ''' <summary>
    ''' DrawSheet stores this in drawing units; SheetPrt and KojinSheet divide it by k so callers
    ''' read it in page units.
    ''' </summary>
    Public SheetZ As Single                         'SheetPrt で印刷した表の下端
    Public PrintPropIndex As Integer
    ''' <summary>
    ''' Widths 0.5, 1, 1.5 and 2. DrawSheet uses P(0) for normal lines and P(2) for bold ones;
    ''' GraphPrt uses P(1) and P(3).
    ''' </summary>
    Public P() As Pen = {New Pen(Color.Black, 0.5F), New Pen(Color.Black, 1.0F), New Pen(Color.Black, 1.5F), New Pen(Color.Black, 2.0F)}
    Public Gprint As Integer                        'SheetPrt で表の下に印刷するグラフ（1 棒 2 レーダー 3 箱）
    Public GT As SeriesChartType = SeriesChartType.Column
    Public prtOK As Boolean                         'PrtOption で印刷が指示された
    Public prSeitoStr(1000) As String               '印刷する生徒の番号（組×100＋番号）
    Public prCount As Integer
    Public BaseForm As Integer                      '呼び出し元の番号
    ''' <summary>
    ''' Kept between PrintPage calls so that each page continues where the last one stopped.
    ''' </summary>
    Private SheetRow As Integer                     '次のページで印刷する行

    Public ReadOnly Property PrtDateTime As String
        Get
            Return Now.ToString("yyyy/MM/dd HH:mm")
        End Get
    End Property

    ''' <summary>PrtFont を f に替え、それまでのフォントを破棄する（ページ内で作ったフォントに使う）</summary>
    Public Sub SetPrtFont(ByVal f As Font)
        ' The old font is disposed only after PrtFont points to the new one, so PrtFont never
        ' holds a disposed font.
        Dim old As Font = PrtFont
        PrtFont = f
        If old IsNot Nothing Then old.Dispose()
    End Sub
#End Region

#Region " グリッドの編集 "
    ''' <summary>選択範囲をタブ・改行区切りでクリップボードへ</summary>
    Public Sub CopyGrid(ByVal Grid As DataGridView)
        Dim c1, c2, r1, r2 As Integer
        ' SelRange gives the bounding rectangle, so a selection with gaps copies every visible
        ' cell inside that rectangle.
        If Not SelRange(Grid, c1, c2, r1, r2) Then Exit Sub
        Dim s As String = GridText(Grid, c1, c2, r1, r2)
        ' Clipboard.SetText throws on an empty string, so nothing is set when there is no visible
        ' cell.
        If s <> "" Then Clipboard.SetText(s)
    End Sub

    ''' <summary>選択範囲をコピーして消去</summary>
    Public Sub Cut(ByVal Grid As DataGridView)
        ' The clipboard gets the whole rectangle, but only the selected cells that are not
        ' read-only are cleared.
        CopyGrid(Grid)
        For Each cell As DataGridViewCell In Grid.SelectedCells
            If Not cell.ReadOnly Then cell.Value = ""
        Next
    End Sub

    ''' <summary>現在のセルだけをコピーして消去</summary>
    Public Sub Cut2(ByVal Grid As DataGridView)
        Dim cell As DataGridViewCell = Grid.CurrentCell
        If cell Is Nothing Then Exit Sub
        ' The trailing line break makes this a single line for PasteAt. A Nothing value copies as
        ' an empty line.
        Clipboard.SetText(CStr(cell.Value) & vbCrLf)
        If Not cell.ReadOnly Then cell.Value = ""
    End Sub

    ''' <summary>選択範囲の左上から貼り付け</summary>
    Public Sub Paste(ByVal Grid As DataGridView)
        Dim c1, c2, r1, r2 As Integer
        If SelRange(Grid, c1, c2, r1, r2) Then PasteAt(Grid, c1, r1)
    End Sub

    ''' <summary>現在のセルから貼り付け</summary>
    Public Sub Paste2(ByVal Grid As DataGridView)
        If Grid.CurrentCell IsNot Nothing Then PasteAt(Grid, Grid.CurrentCell.ColumnIndex, Grid.CurrentCell.RowIndex)
    End Sub

    ''' <summary>表題・見出しと表全体をクリップボードへ</summary>
    Public Sub CopySheet(ByVal Grid As DataGridView)
        ' Passing r1 = -1 adds the header row. GridText drops hidden rows and columns, so the
        ' clipboard matches what is on screen.
        Clipboard.SetText(TitleStr & vbCrLf & GridText(Grid, 0, Grid.Columns.Count - 1, -1, Grid.Rows.Count - 1))
    End Sub

    ''' <summary>列 x の見出しの色を戻す</summary>
    Public Sub BackClear(ByVal Grid As DataGridView, ByVal x As Integer)
        ' An index of -1 (no previous cell) or an index out of range is ignored.
        If x >= 0 And x < Grid.Columns.Count Then Grid.Columns(x).HeaderCell.Style.BackColor = Color.Empty
    End Sub

    ''' <summary>前のセル (x, y) の行・列の見出しの色を戻し、現在のセルの行・列の見出しを SelectColor にする</summary>
    Public Sub BackPaint(ByVal Grid As DataGridView, ByVal x As Integer, ByVal y As Integer)
        ' Header BackColor only shows when the header visual styles are off.
        Grid.EnableHeadersVisualStyles = False
        BackClear(Grid, x)
        If y >= 0 And y < Grid.Rows.Count Then Grid.Rows(y).HeaderCell.Style.BackColor = Color.Empty
        If Grid.CurrentCell Is Nothing Then Exit Sub
        Grid.Columns(Grid.CurrentCell.ColumnIndex).HeaderCell.Style.BackColor = SelectColor
        Grid.Rows(Grid.CurrentCell.RowIndex).HeaderCell.Style.BackColor = SelectColor
    End Sub

    ''' <summary>列 c に 1 からの通し番号</summary>
    Public Sub NoDisp(ByVal Grid As DataGridView, ByVal c As Integer)
        For r As Integer = 0 To Grid.Rows.Count - 1
            ' Numbers follow the row index, so hidden rows still use up a number; the new-row
            ' placeholder is left blank.
            If Not Grid.Rows(r).IsNewRow Then Grid(c, r).Value = r + 1
        Next
    End Sub

    Private Function SelRange(ByVal Grid As DataGridView, ByRef c1 As Integer, ByRef c2 As Integer, ByRef r1 As Integer, ByRef r2 As Integer) As Boolean
        ' These are sentinels. With no selected cell c2 stays -1 and the function returns False,
        ' so callers do nothing.
        c1 = Integer.MaxValue : r1 = Integer.MaxValue : c2 = -1 : r2 = -1
        For Each cell As DataGridViewCell In Grid.SelectedCells
            c1 = Math.Min(c1, cell.ColumnIndex) : c2 = Math.Max(c2, cell.ColumnIndex)
            r1 = Math.Min(r1, cell.RowIndex) : r2 = Math.Max(r2, cell.RowIndex)
        Next
        Return c2 >= 0
    End Function

    ' 表示中の列・行を、タブ区切り・改行区切りの文字列に（r1 = -1 は見出し）
    Private Function GridText(ByVal Grid As DataGridView, ByVal c1 As Integer, ByVal c2 As Integer, ByVal r1 As Integer, ByVal r2 As Integer) As String
        Dim s As New System.Text.StringBuilder
        For r As Integer = r1 To r2
            ' Only real rows (r >= 0) are filtered, so the header pass always runs.
            If r >= 0 AndAlso (Not Grid.Rows(r).Visible OrElse Grid.Rows(r).IsNewRow) Then Continue For
            Dim L As New List(Of String)
            For c As Integer = c1 To c2
                ' Line breaks are removed from header text so that a wrapped header stays one
                ' tab-separated field. A Nothing cell becomes "".
                If Grid.Columns(c).Visible Then L.Add(If(r < 0, Grid.Columns(c).HeaderText.Replace(vbCrLf, ""), CStr(Grid(c, r).Value)))
            Next
            ' Every row, the last one included, ends with CRLF.
            s.Append(String.Join(vbTab, L) & vbCrLf)
        Next
        Return s.ToString
    End Function

    Private Sub PasteAt(ByVal Grid As DataGridView, ByVal c0 As Integer, ByVal r As Integer)
        If Not Clipboard.ContainsText Then Exit Sub
        ' Commits any edit in progress before cells are set directly.
        Grid.EndEdit()
        ' The trailing newline is trimmed so that no empty last line is pasted. For example,
        ' "a<TAB>b CRLF c<TAB>d CRLF" gives two lines, written to rows r and r+1.
        For Each L As String In Split(Clipboard.GetText.Replace(vbCrLf, vbLf).TrimEnd(ControlChars.Lf), vbLf)
            ' Hidden rows are skipped, so lines land only in visible rows, just as GridText copied
            ' them.
            Do While r < Grid.Rows.Count AndAlso Not Grid.Rows(r).Visible : r += 1 : Loop
            If r >= Grid.Rows.Count Then Exit For
            ' Adding while on the new-row placeholder inserts a real row at index r. Pasting can
            ' therefore grow the grid one row per line.
            If Grid.Rows(r).IsNewRow Then Grid.Rows.Add()
            Dim c As Integer = c0
            For Each v As String In Split(L, vbTab)
                ' Hidden columns take no value. Values past the last column are dropped, and
                ' read-only cells still use up their value.
                Do While c < Grid.Columns.Count AndAlso Not Grid.Columns(c).Visible : c += 1 : Loop
                If c >= Grid.Columns.Count Then Exit For
                If Not Grid(c, r).ReadOnly Then Grid(c, r).Value = v
                c += 1
            Next
            r += 1
        Next
    End Sub
#End Region

#Region " クラス・生徒の選択 "
    Public DispCL() As RadioButton                  'クラス選択のラジオボタン（Tag = 組、0 = 全体）
    Public CL(15) As Integer                        'CL(0) 0 = 表示中、1 = CL(組) = 1 の組、2 = FCK の生徒を印刷

    ''' <summary>Box の中に DispCL(s)～DispCL(e) を縦に並べる</summary>
    Public Sub ClassSetings(ByVal Box As Control, ByVal x As Integer, ByVal s As Integer, ByVal e As Integer)
        ' The array is rebuilt for indexes 0 to e, so entries below s stay Nothing.
        ReDim DispCL(e)
        For i As Integer = s To e
            ' Buttons are spaced 22 apart starting at 20. With s = 0, 全体 sits at 20 and group 1 at
            ' 42.
            DispCL(i) = New RadioButton With {.Tag = i, .Text = ClassStr(i), .AutoSize = True, .Location = New Point(x, 20 + (i - s) * 22)}
            Box.Controls.Add(DispCL(i))
        Next
    End Sub

    ''' <summary>コンボボックスに組 s～e を並べる</summary>
    Public Sub ClassBoxSet(ByVal Box As ComboBox, ByVal s As Integer, ByVal e As Integer)
        Box.Items.Clear()
        For i As Integer = s To e
            Box.Items.Add(ClassStr(i))
        Next
    End Sub

    Public Function ClassStr(ByVal i As Integer) As String
        ' The group name is made full-width. For example, Classname(3) = "3" gives "３組".
        Return If(i = 0, "全体", StrConv(Classname(i), VbStrConv.Wide) & "組")
    End Function

    ''' <summary>組 cls の次の在籍番号を Ban に</summary>
    Public Sub NextSeito(ByVal Ban As TextBox, ByVal cls As Integer)
        ' Student keys are group × 100 + number. For group 2 from number 5, keys 206 to 299 are
        ' tried. Ban is left as it is when no later record exists, and non-numeric text starts the
        ' search at 1.
        For i As Integer = ikInt(Ban.Text) + 1 To 99
            If RecConv(cls * 100 + i, Gakunen - 1) > 0 Then Ban.Text = i : Exit Sub
        Next
    End Sub

    ''' <summary>組 cls の前の在籍番号を Ban に</summary>
    Public Sub BackSeito(ByVal Ban As TextBox, ByVal cls As Integer)
        ' When Ban is 1, empty or not a number, the loop does not run and Ban stays unchanged.
        For i As Integer = ikInt(Ban.Text) - 1 To 1 Step -1
            If RecConv(cls * 100 + i, Gakunen - 1) > 0 Then Ban.Text = i : Exit Sub
        Next
    End Sub
#End Region

#Region " 表の印刷 "
    ''' <summary>RowBold を消して RowBold(r) = 1</summary>
    Public Sub RowBoldSet(ByVal r As Integer)
        ' SheetPrt clears RowBold after every page, so this must be called again before each page
        ' that needs it.
        ReDim RowBold(5000)
        RowBold(r) = 1
    End Sub

    ''' <summary>表題・日付と Grid の表を印刷する。入りきらない行は次のページへ</summary>
    Public Sub SheetPrt(ByVal Grid As DataGridView, ByVal sender As Object, ByVal e As PrintPageEventArgs)
        Dim g As Graphics = e.Graphics
        Dim u As GraphicsUnit = g.PageUnit
        Dim t As Drawing2D.Matrix = g.Transform
        ' k is the number of points in one page unit (1 for a preview). Every position below is
        ' multiplied by it.
        Dim k As Single = PointUnit(g)
        ' Example: with k = 1, Leftmerge = 80 and lm = 20, the table starts 60 units from the
        ' printable edge.
        Dim x As Single = (Leftmerge - lm) * k
        Dim y As Single = (UpMerge - tm) * k
        Dim Right As Single = (PageSize(e, k).Width - RightMerge - lm) * k
        Dim Bottom As Single = (PageSize(e, k).Height - BtmMerge - tm) * k
        ' A new job starts its table from the first row.
        If PageCount = 0 Then SheetRow = 0
        PageCount += 1
        g.DrawString(TitleStr, PrintFont(TitleFont, k), Brushes.Black, x, y)
        Dim s As String = If(prtDate, PrtDateTime, "") & If(prtPage, "  " & PageCount & "頁", "")
        ' Far alignment at x = Right ends the date and page text at the right margin.
        g.DrawString(s, PrintFont(PrtFont, k), Brushes.Black, Right, y, New StringFormat With {.Alignment = StringAlignment.Far})
        ' Measured in g's unit after PointUnit, which is points when k is not 1.
        y += TitleFont.GetHeight(g) * 1.5F
        ' DrawSheet returns the first row it did not print, and the next page starts there.
        SheetRow = DrawSheet(Grid, g, x, y, SheetRow, Right, Bottom, k)
        e.HasMorePages = SheetRow < Grid.Rows.Count
        If Not e.HasMorePages Then
            ' The memo and the graph start one text line below the table's bottom edge.
            y = SheetZ + PrtFont.GetHeight(g)
            If MemoText <> "" Then g.DrawString(MemoText, PrintFont(PrtFont, k), Brushes.Black, x, y)
            ' Cleared so that the memo prints once per job.
            MemoText = ""
            If Gprint > 0 Then GraphPrt(Grid, g, x, y, Right - x, Bottom - y, k)
            PageCount = 0
        End If
        ' SheetZ is converted back to page units before the caller's unit and transform are
        ' restored.
        SheetZ /= k
        g.PageUnit = u
        g.Transform = t
        ' All four line-flag arrays are cleared after each page.
        ReDim ColBold(300), UpLine(300), RowBold(5000), StLine(5000)
    End Sub

    ''' <summary>縦位置 y に表題と Grid の表を印刷する（個人票）</summary>
    Public Sub KojinSheet(ByVal Title As String, ByVal Grid As DataGridView, ByVal y As Single, ByVal e As PrintPageEventArgs)
        Dim u As GraphicsUnit = e.Graphics.PageUnit
        Dim t As Drawing2D.Matrix = e.Graphics.Transform
        Dim k As Single = PointUnit(e.Graphics)
        Dim x As Single = (Leftmerge - lm) * k
        ' y is in page units and is scaled by k like the margins.
        e.Graphics.DrawString(Title, PrintFont(TitleFont, k), Brushes.Black, x, y * k)
        ' The table always starts at row 0 and its result is ignored, so rows that do not fit are
        ' not carried to another page. PageCount, SheetRow and the line flags are left alone.
        DrawSheet(Grid, e.Graphics, x, y * k + TitleFont.GetHeight(e.Graphics) * 1.5F, 0, (PageSize(e, k).Width - RightMerge - lm) * k, (PageSize(e, k).Height - BtmMerge - tm) * k, k)
        SheetZ /= k
        e.Graphics.PageUnit = u
        e.Graphics.Transform = t
    End Sub

    ' A page a form draws itself (in 1/100 inch), on a printer under Mono: drawn in points scaled to 1/100 inch, where
    ' Mono's text, placed in points, meets its lines (Windows, whose text follows the PageUnit, is left as it is).
    Public Sub PrinterPage(ByVal g As Graphics)
        ' Type.GetType("Mono.Runtime") is Nothing off Mono. Equal font heights in the page unit
        ' and at the device's dpi mean the unit is the device pixel, as in a preview.
        If Type.GetType("Mono.Runtime") Is Nothing OrElse Math.Abs(PrtFont.GetHeight(g) - PrtFont.GetHeight(g.DpiX)) < 0.01 Then Exit Sub
        g.PageUnit = GraphicsUnit.Point
        ' 100 units make one inch and 72 points, so one unit is 0.72 points.
        g.Transform = New Drawing2D.Matrix(0.72F, 0, 0, 0.72F, 0, 0)
    End Sub

    ' Mono places a printer's text in points whatever the PageUnit (its lines and clips in the PageUnit), so that a
    ' table's text fell outside its cells. On a printer, whose unit is not its pixel as a preview's picture's is, the
    ' table is drawn in points: returns the points in one unit of the page (1 if left as it is).
    Private Function PointUnit(ByVal g As Graphics) As Single
        ' a page that PrinterPage turned to points (通知票, 選択確認票) is measured from its own unit again
        g.ResetTransform()
        ' Display is the unit compared with the device's dpi below.
        g.PageUnit = GraphicsUnit.Display
        Dim h As Single = PrtFont.GetHeight(g)
        ' The heights match when the Display unit is the device pixel (a preview's picture), so
        ' drawing stays in that unit.
        If Math.Abs(h - PrtFont.GetHeight(g.DpiX)) < 0.01 Then Return 1
        g.PageUnit = GraphicsUnit.Point
        ' This is points per Display unit. A height of h units that measures 0.72h points gives
        ' 0.72. g is left in points, and callers restore its unit.
        Return PrtFont.GetHeight(g) / h
    End Function

    ''' <summary>
    ''' The 1×1 bitmap is only measured, never shown. DrawSheet compares text widths against it.
    ''' </summary>
    Private ReadOnly PreviewPicture As Graphics = Graphics.FromImage(New Bitmap(1, 1))   '文字の幅をプレビューの絵で測る

    ' Mono sizes a printer's text in points as it sizes its preview's in the page's unit (1/100 inch), both by the screen's
    ' dpi: on a printer (pt points to the unit) under Mono, the font that prints at the preview's size; f itself elsewhere.
    Private Function PrintFont(ByVal f As Font, ByVal pt As Single) As Font
        ' A new font is made only when both conditions hold. For example, a 10-point font with pt
        ' = 0.72 becomes 7.2.
        If pt = 1 OrElse Type.GetType("Mono.Runtime") Is Nothing Then Return f
        Return New Font(f.FontFamily, f.Size * pt, f.Style)
    End Function

    ' The page's size as it is turned: on a landscape page Mono's PageBounds stays upright (its MarginBounds is turned),
    ' and so does its preview's picture (pt is 1 there), which keeps that size.
    Private Function PageSize(ByVal e As PrintPageEventArgs, ByVal pt As Single) As Size
        Dim b As Size = e.PageBounds.Size
        ' Example: bounds of 827 × 1169 on a landscape page become 1169 × 827. A preview (pt = 1)
        ' keeps its size.
        If pt <> 1 AndAlso b.Width < b.Height AndAlso e.PageSettings.Landscape Then Return New Size(b.Height, b.Width)
        Return b
    End Function

    ' 行 Row1 から下端 Bottom まで表を描き、次の行を返す。幅が Right を越える表は縮める（列の幅は pt 倍）
    Private Function DrawSheet(ByVal Grid As DataGridView, ByVal g As Graphics, ByVal x0 As Single, ByVal y0 As Single, ByVal Row1 As Integer, ByVal Right As Single, ByVal Bottom As Single, ByVal pt As Single) As Integer
        Dim cols As New List(Of Integer)
        Dim w As Single = 0
        For c As Integer = 0 To Grid.Columns.Count - 1
            ' The total width of the visible columns, scaled to points.
            If Grid.Columns(c).Visible Then cols.Add(c) : w += Grid.Columns(c).Width * pt
        Next
        ' Set first, so an empty table reports its top edge.
        SheetZ = y0
        ' Returning the row count tells SheetPrt that there are no more pages.
        If cols.Count = 0 Then Return Grid.Rows.Count
        ' The ratio only shrinks. A 1000-wide table with 800 units of room gives 0.8, which scales
        ' the column widths and the font.
        Dim ratio As Single = Math.Min(1, (Right - x0) / w)
        Dim f As New Font(PrtFont.Name, NewSize * ratio)
        Dim fp As Font = PrintFont(f, pt)
        Dim fi As New Font(fp, FontStyle.Italic)
        ' Row height is 1.1 times the font's height in g's unit.
        Dim rh As Single = f.GetHeight(g) * 1.1F
        Dim n As Integer = cols.Count
        ' xs holds n+1 column edges; xs(n) is the table's right edge.
        Dim xs(n) As Single
        xs(0) = x0
        For i As Integer = 0 To n - 1
            xs(i + 1) = xs(i) + Grid.Columns(cols(i)).Width * pt * ratio
        Next
        Dim sf As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
        Dim hh As Single = rh
        For i As Integer = 0 To n - 1
            ' Each header is wrapped to its column's width. The tallest one, plus the row's
            ' padding (rh minus the font height), sets the header height, never less than rh.
            hh = Math.Max(hh, g.MeasureString(Grid.Columns(cols(i)).HeaderText, fp, CInt(xs(i + 1) - xs(i))).Height + rh - f.GetHeight(g))
        Next
        For i As Integer = 0 To n - 1
            g.DrawString(Grid.Columns(cols(i)).HeaderText, fp, Brushes.Black, New RectangleF(xs(i), y0, xs(i + 1) - xs(i), hh), sf)
        Next
        g.DrawLine(P(0), x0, y0, xs(n), y0)
        Dim y As Single = y0 + hh
        Dim r As Integer = Row1
        Dim first As Boolean = True
        Do While r < Grid.Rows.Count
            Dim rw As DataGridViewRow = Grid.Rows(r)
            ' Hidden rows and the new-row placeholder take no space.
            If rw.Visible And Not rw.IsNewRow Then
                ' The first row on a page is always drawn, even past Bottom, so each page advances
                ' at least one row.
                If Not first And y + rh > Bottom Then Exit Do
                ' StLine(r) is a grid column index. The first row of a continued page gets a full
                ' line under the header.
                Dim st As Integer = If(first And r > 0, 0, StLine(r))
                ' The line starts at the first visible column at or after st. When there is none,
                ' no line is drawn.
                Dim k As Integer = cols.FindIndex(Function(c) c >= st)
                ' RowBold(0) bolds the line under the header on every page.
                If k >= 0 Then g.DrawLine(If(RowBold(r) = 1 Or (first And RowBold(0) = 1), P(2), P(0)), xs(k), y, xs(n), y)
                For i As Integer = 0 To n - 1
                    Dim cs As DataGridViewCellStyle = rw.Cells(cols(i)).InheritedStyle
                    Dim a As Integer = cs.Alignment
                    ' Colors are compared by ARGB value, so only pure red counts, whether or not
                    ' the color is named.
                    Dim red As Boolean = cs.ForeColor.ToArgb = Color.Red.ToArgb
                    ' 枠より長い文字は折り返さず、枠の端で切る
                    Dim sc As New StringFormat With {.LineAlignment = StringAlignment.Center, .FormatFlags = StringFormatFlags.NoWrap,
                        .Alignment = If((a And 546) <> 0, StringAlignment.Center, If((a And 1092) <> 0, StringAlignment.Far, StringAlignment.Near))}
                    Dim s As String = CStr(rw.Cells(cols(i)).FormattedValue)
                    Dim cf As Font = If(red And RedtoItakic, fi, fp)
                    ' Mono's printer sets some text (digits) wider than its preview does: as wide as the preview's
                    If fp IsNot f AndAlso s <> "" Then
                        Dim wp As Single = g.MeasureString(s, cf).Width, wv As Single = PreviewPicture.MeasureString(s, f).Width * pt
                        ' Example: a printer width of 40 against a preview width of 36 scales the
                        ' font to 0.9 of its size.
                        If wp > wv Then cf = New Font(cf.FontFamily, cf.Size * wv / wp, cf.Style)
                    End If
                    ' Each cell keeps 2 units of padding on either side. Red text is drawn red
                    ' unless it was turned into italics.
                    g.DrawString(s, cf, If(red And Not RedtoItakic, Brushes.Red, Brushes.Black), New RectangleF(xs(i) + 2, y, xs(i + 1) - xs(i) - 4, rh), sc)
                Next
                y += rh
                first = False
            End If
            r += 1
        Loop
        ' r is the first row not printed (or the row count), so RowBold(r) marks the line under
        ' this page's last row.
        g.DrawLine(If(RowBold(r) = 1, P(2), P(0)), x0, y, xs(n), y)
        For i As Integer = 0 To n
            ' ColBold and UpLine are indexed by the grid column to the right of the line. A set
            ' UpLine leaves interior lines out of the header, so the headers merge across them.
            Dim top As Single = If(i > 0 AndAlso i < n AndAlso UpLine(cols(i - 1) + 1) = 1, y0 + hh, y0)
            g.DrawLine(If(ColBold(If(i = 0, 0, cols(i - 1) + 1)) = 1, P(2), P(0)), xs(i), top, xs(i), y)
        Next
        SheetZ = y
        Return r
    End Function

    ' Gprint のグラフ：行 0～Flag-1 の科目（列 0 科目名 1 得点 2 得点％ 3 偏差値 6 平均 7 最高 8 最低、最後の列 配点）
    Private Sub GraphPrt(ByVal Grid As DataGridView, ByVal g As Graphics, ByVal x As Single, ByVal y As Single, ByVal w As Single, ByVal h As Single, ByVal PtUnit As Single)
        ' Flag gives the number of subject rows, capped at the grid's row count.
        Dim n As Integer = Math.Min(Flag, Grid.Rows.Count)
        Dim f As New Font(PrtFont.Name, NewSize * 0.8F)
        Dim fp As Font = PrintFont(f, PtUnit)
        ' The graph is at most half as tall as it is wide, minus one line for the labels. For
        ' example, with w = 600 and h = 500 it gets 300 minus a line.
        h = Math.Min(h, w / 2) - f.GetHeight(g)
        If n < 1 Or h < 60 Then Exit Sub
        Dim Num = Function(c As Integer, r As Integer) CSng(ikDbl(CStr(Grid(c, r).Value)))
        ' The percentage of the last column's 配点, or 0 when 配点 is not positive. A score of 45 out
        ' of 50 gives 90.
        Dim Pc = Function(c As Integer, r As Integer) If(Num(Grid.Columns.Count - 1, r) > 0, Num(c, r) / Num(Grid.Columns.Count - 1, r) * 100, 0)
        Dim sf As New StringFormat With {.Alignment = StringAlignment.Center}
        If Gprint = 2 Then
            ' レーダーチャート：偏差値 20～80、細線は 50
            Dim cx As Single = x + w / 2, cy As Single = y + h / 2, rr As Single = h / 2 - f.GetHeight(g)
            ' Values 20 to 80 map from the centre to radius rr, starting straight up and going
            ' clockwise. A value of 50 lies at half the radius.
            Dim Pt = Function(i As Integer, v As Single) New PointF(CSng(cx + rr * (v - 20) / 60 * Math.Sin(2 * Math.PI * i / n)), CSng(cy - rr * (v - 20) / 60 * Math.Cos(2 * Math.PI * i / n)))
            Dim p50(n - 1), pv(n - 1) As PointF
            For i As Integer = 0 To n - 1
                p50(i) = Pt(i, 50)
                ' 偏差値 values are clamped so that the polygon stays inside the chart.
                pv(i) = Pt(i, Math.Max(20, Math.Min(80, Num(3, i))))
                g.DrawLine(P(0), New PointF(cx, cy), Pt(i, 80))
                ' Labels sit at 88, just outside the 80 ring.
                g.DrawString(CStr(Grid(0, i).Value), fp, Brushes.Black, Pt(i, 88), New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center})
            Next
            ' A polygon needs at least three subjects.
            If n > 2 Then g.DrawPolygon(P(0), p50) : g.DrawPolygon(P(3), pv)
            Exit Sub
        End If
        ' 棒グラフ（得点％、太線は平均）、箱グラフ（縦線 最低～最高、箱 平均～得点）：0～100％
        Dim bw As Single = w / n
        ' Maps 0 to 100 percent from the bottom to the top, clamping values outside that range.
        Dim Yp = Function(v As Single) CSng(y + h - h * Math.Max(0, Math.Min(100, v)) / 100)
        g.DrawRectangle(P(0), x, y, w, h)
        ' Four inner lines mark every 20 percent.
        For k As Integer = 1 To 4
            g.DrawLine(P(0), x, y + h * k / 5, x + w, y + h * k / 5)
        Next
        For i As Integer = 0 To n - 1
            Dim cx As Single = x + bw * (i + 0.5F)
            g.DrawString(CStr(Grid(0, i).Value), fp, Brushes.Black, cx, y + h, sf)
            ' a is the average (column 6) as a percentage of 配点. b is column 2, which already
            ' holds a percentage.
            Dim a As Single = Yp(Pc(6, i)), b As Single = Yp(Num(2, i))
            If Gprint = 1 Then
                g.FillRectangle(Brushes.Gray, cx - bw / 4, b, bw / 2, y + h - b)
                g.DrawLine(P(3), cx - bw / 3, a, cx + bw / 3, a)
            Else
                g.DrawLine(P(1), cx, Yp(Pc(7, i)), cx, Yp(Pc(8, i)))
                ' The box is white when the score is above the average (b lies higher) and grey
                ' when it is below.
                g.FillRectangle(If(b < a, Brushes.White, Brushes.Gray), cx - bw / 4, Math.Min(a, b), bw / 2, Math.Abs(a - b))
                g.DrawRectangle(P(1), cx - bw / 4, Math.Min(a, b), bw / 2, Math.Abs(a - b))
            End If
        Next
    End Sub
#End Region

#Region " 用紙・プリンタ "
    ''' <summary>用紙を kind にする。プリンタにその用紙がなければ False</summary>
    Public Function PaperSizeSet(ByVal Doc As PrintDocument, ByVal kind As PaperKind) As Boolean
        ' The first paper the printer lists with that kind is used.
        For Each ps As PaperSize In Doc.PrinterSettings.PaperSizes
            If ps.Kind = kind Then
                Doc.DefaultPageSettings.PaperSize = ps
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>プリンタの一覧を並べ、通常使うプリンタを選ぶ</summary>
    Public Sub printerListTool(ByVal Box As ToolStripComboBox)
        Box.Items.Clear()
        For Each s As String In PrinterSettings.InstalledPrinters
            Box.Items.Add(s)
        Next
        ' A new PrinterSettings refers to the default printer.
        Box.SelectedItem = New PrinterSettings().PrinterName
    End Sub
#End Region

#Region " グラフ "
    ''' <summary>グラフの種類を並べる（GetGrType の順）</summary>
    Public Sub ChartBoxSet(ByVal Box As ComboBox)
        Box.Items.Clear()
        ' The positions match GetGrType's indexes 0 to 3.
        Box.Items.AddRange(New Object() {"棒グラフ", "折れ線グラフ", "レーダーチャート", "横棒グラフ"})
    End Sub

    Public Function GetGrType(ByVal i As Integer) As SeriesChartType
        Select Case i
            Case 1 : Return SeriesChartType.Line
            Case 2 : Return SeriesChartType.Radar
            Case 3 : Return SeriesChartType.Bar
            ' Index 0 and any unknown index give a column chart.
            Case Else : Return SeriesChartType.Column
        End Select
    End Function

    ''' <summary>
    ''' Grid の行 r1～r2 を系列（名前は列 0）、列 c1～c2 を項目（見出し）として、種類 GT のグラフを描く
    ''' </summary>
    Public Sub ChartDisp(ByVal ValueShow As Boolean, ByVal LineWidth As Integer, ByVal LegendOn As Boolean, ByVal Is3D As Boolean,
                         ByVal Grid As DataGridView, ByVal Ch As Chart, ByVal Title As String,
                         ByVal c1 As Integer, ByVal c2 As Integer, ByVal r1 As Integer, ByVal r2 As Integer)
        Ch.Series.Clear()
        Ch.Titles.Clear()
        Ch.Titles.Add(New Title(Title))
        ' The chart must already have at least one chart area.
        Ch.ChartAreas(0).Area3DStyle.Enable3D = Is3D
        If Ch.Legends.Count > 0 Then Ch.Legends(0).Enabled = LegendOn
        For r As Integer = r1 To r2
            ' Series names are row indexes, so they stay unique. The legend shows column 0.
            Dim s As New Series(CStr(r)) With {.LegendText = CStr(Grid(0, r).Value), .ChartType = GT, .BorderWidth = LineWidth, .IsValueShownAsLabel = ValueShow}
            For c As Integer = c1 To c2
                ' Empty cells add no point rather than a zero.
                If CStr(Grid(c, r).Value) <> "" Then s.Points.AddXY(Grid.Columns(c).HeaderText, ikDbl(CStr(Grid(c, r).Value)))
            Next
            Ch.Series.Add(s)
        Next
    End Sub
#End Region

End Module
