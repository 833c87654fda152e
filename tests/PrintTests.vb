''' <summary>
''' Pages printed on the Graphics Mono's printing draws a page on: a PostScript surface made as
''' PrintingServicesUnix makes it (A4 in points, 300 dpi), no printer needed.
''' </summary>
Public Class PrintTests
    Inherits ProgramTest

    <Runtime.InteropServices.DllImport("gdiplus")>
    Private Shared Function GdipGetPostScriptGraphicsContext(file As String, w As Integer, h As Integer, dpiX As Double, dpiY As Double, ByRef g As IntPtr) As Integer
    End Function

    ''' <summary>A PostScript page (turned for landscape, as Mono turns the printer's page but not PageBounds); file is where it is written.</summary>
    Private Shared Function PsPage(ByRef file As String, landscape As Boolean) As Drawing.Graphics
        Dim h As IntPtr
        file = DataTests.NewFolder() & "page.ps"
        GdipGetPostScriptGraphicsContext(file, If(landscape, 842, 595), If(landscape, 595, 842), 300, 300, h)
        Return CType(GetType(Drawing.Graphics).GetConstructor(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance,
                                                          Nothing, {GetType(IntPtr)}, Nothing).Invoke({h}), Drawing.Graphics)
    End Function

    ''' <summary>The form's PrintDocument1_PrintPage handler on one page of doc; returns the PostScript written.</summary>
    Private Shared Function PrintPage(f As Form, doc As Drawing.Printing.PrintDocument) As String
        Dim ps As String = Nothing
        Using g = PsPage(ps, doc.DefaultPageSettings.Landscape)
            Dim page As New Drawing.Rectangle(0, 0, 827, 1169)
            f.GetType.GetMethod("PrintDocument1_PrintPage", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                Invoke(f, {doc, New Drawing.Printing.PrintPageEventArgs(g, page, page, doc.DefaultPageSettings)})
        End Using
        Return File.ReadAllText(ps, Text.Encoding.ASCII)
    End Function

    ''' <summary>A printer for a document printed from the program's own buttons: its pages are PsPages.</summary>
    Private Class PsPrinter
        Inherits Drawing.Printing.PrintController
        Public ReadOnly Pages As New List(Of String)
        Private ps As String

        Public Overrides Function OnStartPage(document As Drawing.Printing.PrintDocument, e As Drawing.Printing.PrintPageEventArgs) As Drawing.Graphics
            Return PsPage(ps, e.PageSettings.Landscape)
        End Function

        Public Overrides Sub OnEndPage(document As Drawing.Printing.PrintDocument, e As Drawing.Printing.PrintPageEventArgs)
            e.Graphics.Dispose()
            Pages.Add(File.ReadAllText(ps, Text.Encoding.ASCII))
        End Sub
    End Class

    ''' <summary>A page's texts: size, and x and y down from the top, in points (cairo's "s a b -s x y Tm", then "dx dy Td" lines).</summary>
    Private Shared Function Texts(page As String) As (Size As Double, X As Double, Y As Double)()
        Dim l As New List(Of (Size As Double, X As Double, Y As Double))
        For Each m As Text.RegularExpressions.Match In Text.RegularExpressions.Regex.Matches(page, "(\S+) \S+ \S+ \S+ (\S+) (\S+) Tm|(\S+) (\S+) Td")
            If m.Groups(1).Success Then
                l.Add((Val(m.Groups(1).Value), Val(m.Groups(2).Value), Val(m.Groups(3).Value)))
            Else
                Dim t = l.Last
                l.Add((t.Size, t.X + Val(m.Groups(4).Value) * t.Size, t.Y - Val(m.Groups(5).Value) * t.Size))
            End If
        Next
        Return l.ToArray
    End Function

    ''' <summary>A page's horizontal rules: their heights in whole points down from the top, each once.</summary>
    Private Shared Function Rules(page As String) As Double()
        Return Text.RegularExpressions.Regex.Matches(page, "\S+ (\S+) m \S+ (\S+) l").Cast(Of Text.RegularExpressions.Match).
            Where(Function(m) m.Groups(1).Value = m.Groups(2).Value).Select(Function(m) Math.Round(Val(m.Groups(1).Value))).Distinct.OrderBy(Function(y) y).ToArray
    End Function

    ''' <summary>
    ''' Asserts that the pages' texts stand where the preview has them: on the A4 page, the leftmost at left (1/100 inch).
    ''' Mono placed a page's own text 100/72 times as far from its corner.
    ''' </summary>
    Private Shared Sub Placed(pages As IEnumerable(Of String), left As Integer)
        Assert.NotEmpty(pages)
        For Each t In pages.Select(AddressOf Texts)
            Assert.InRange(t.Min(Function(x) x.X), left * 0.72 - 1, left * 0.72 + 1)
            Assert.All(t, Sub(x)
                              Assert.InRange(x.X, 0, 595)
                              Assert.InRange(x.Y, 0, 842)
                          End Sub)
        Next
    End Sub

    <Fact>
    Public Sub SeitoPrintPrintsItsCellsOnAPrinter()
        School.KanriTool()
        prtDate = False
        Dim s As New SeitoPrint
        s.Show()
        s.ComboBox1.SelectedIndex = 1
        Dim out = PrintPage(s, s.PrintDocument1)
        ' the numbers 1 and 2 of the class's two students are the page's only latin text; they were clipped away
        Assert.Contains("(1)", out)
        Assert.Contains("(2)", out)
        s.Close()
    End Sub

    <Fact>
    Public Sub ExDispPrintsTwoWholeSheetsAPage()
        Careers.Use()
        Dim p As New PsPrinter
        Using a As New Answer
            Dim x As New ExDisp
            x.Show()
            x.CmbNin.SelectedIndex = 1                  ' 2 a page: 101 and 102
            x.PrintDocument1.PrintController = p
            a.OnDialog("PrtOption") = Sub(f) CType(f, PrtOption).Button1.PerformClick()
            x.印刷PToolStripButton.PerformClick()
            x.Close()
        End Using
        ' the first sheet's 30 rows ran under the second's title, and the second's last rows off the page:
        ' each sheet has its 32 rules (its top, under its header, under each row)
        Assert.Equal(64, Rules(p.Pages(0)).Length)
    End Sub

    <Fact>
    Public Sub ChousashoFrontPrintsItsLowestLinesOnThePage()
        School.KanriTool()
        FCK = New Byte(500) {}
        FCK(1) = 1
        Dim c As New Chousasho
        c.Show()
        c.RadioButton1.Checked = True                  ' 表面
        Dim out = PrintPage(c, c.PrintDocument2)
        ' the lowest text (Tm: its last two numbers, down from the top in points) stands inside the frame (x y w h re):
        ' Mono put a form's own text 100/72 times as far down, and 評定平均値 and 概評 fell off the page
        Dim found = Function(pattern As String) Text.RegularExpressions.Regex.Matches(out, pattern).Cast(Of Text.RegularExpressions.Match)
        Dim frameBottom = found("\S+ (\S+) \S+ (\S+) re").Max(Function(m) Val(m.Groups(1).Value) + Val(m.Groups(2).Value))
        Assert.InRange(found("\S+ (\S+) Tm").Max(Function(m) Val(m.Groups(1).Value)), 500, frameBottom)
        c.Close()
    End Sub

    <Fact>
    Public Sub MasterPrintsItsTableAtThePreviewsSize()
        School.KanriTool()
        Dim m As New Master
        m.Show()
        Dim out = PrintPage(m, m.PrintDocument1)
        m.Close()
        ' Mono printed a printer's text at 4/3 of its size (the 12 pt title at 16, the cells' 10 at 13.3); the
        ' preview draws a point as 96/72 of the page's 1/100 inch, 0.96 pt
        Dim t = Texts(out)
        Assert.Equal(TitleFont.Size * 0.96, t(0).Size, 1)
        Assert.All(t.Skip(2), Sub(x) Assert.InRange(x.Size, 1, CDbl(NewSize) * 0.96 + 0.05))
    End Sub

    <Fact>
    Public Sub GradPaperPrintsItsLandscapeTableAcrossThePage()
        School.KanriTool()
        Dim g As New GradPaper
        g.Show()
        Dim out = PrintPage(g, g.PrintDocument1)
        g.Close()
        ' the table stopped at the width of an upright page (595 pt) on the turned one (842 pt)
        Dim lineEnds = Text.RegularExpressions.Regex.Matches(out, "(\S+) \S+ l S").Cast(Of Text.RegularExpressions.Match).Select(Function(x) Val(x.Groups(1).Value))
        Assert.InRange(lineEnds.Max, 700, 842)
    End Sub

    <Fact>
    Public Sub TuuchiPrintsTheRowsBelowItsPageOnTheNext()
        School.GradeTool()
        Dim kept = Enumerable.Range(1, 20).Select(Function(s) (seisekiGet(21, s, 665), seisekiGet(21, s, 1))).ToArray
        For slot = 1 To 20
            School.Scores(21, slot, slot, 1, 4000 + slot)
        Next
        Dim p As New PsPrinter
        Using a As New Answer
            Dim h As New Hyouka
            h.Show()
            h.TabControl1.SelectedTab = h.TabPage1
            h.BanTxt.Text = "1"
            h.PrintDocument1.DefaultPageSettings.Margins = New Drawing.Printing.Margins(100, 100, 100, 600)
            h.PrintDocument1.PrintController = p
            a.OnDialog("PrtOption") = Sub(f) CType(f, PrtOption).Button1.PerformClick()
            h.ToolBarPrint.PerformClick()
            h.Close()
        End Using
        For slot = 1 To 20
            School.Scores(21, slot, kept(slot - 1).Item1, 1, kept(slot - 1).Item2)
        Next
        Assert.Equal(2, p.Pages.Count)
        Assert.Equal(0, PrintPropIndex)
    End Sub

    <Fact>
    Public Sub SelfDrawnPagesPlaceTheirTextAsThePreview()
        ' the certificate's principal and address fell off the page, the report card's name line met its tables
        School.KanriTool()
        eSchoolMaster = "Ichiro Suzuki" : eSchoolName = "Minami High School" : eSchoolAdd = "1-1 Minami-machi, Kobe, Japan"
        Dim p As New PsPrinter
        Using a As New Answer
            Dim s As New shoumei
            s.Show()
            s.CheckBox1.Checked = True                  ' English
            s.DataGridView1.Rows(0).Selected = True
            s.PrintDocument1.PrintController = p
            a.OnDialog("PrtOption") = Sub(f) CType(f, PrtOption).Button1.PerformClick()
            s.Button1.PerformClick()
            s.Close()
        End Using
        Placed(p.Pages, Leftmerge + 40)
        School.GradeTool()
        p = New PsPrinter
        Dim title = TitleFont                           ' 通知票 sets its own
        Using a As New Answer
            Dim h As New Hyouka
            h.Show()
            h.TabControl1.SelectedTab = h.TabPage1
            h.BanTxt.Text = "1"
            h.PrintDocument1.PrintController = p
            a.OnDialog("PrtOption") = Sub(f) CType(f, PrtOption).Button1.PerformClick()
            h.ToolBarPrint.PerformClick()
            h.Close()
        End Using
        TitleFont = title
        ' its lowest text (担任 印) stands above its lowest line, and the rows of its 出欠 table (SheetPrt) are as high as
        ' the preview's, 11 pt for 10 pt text, not shrunk again by the page's own scale
        Dim rules = PrintTests.Rules(p.Pages(0))
        Assert.InRange(Texts(p.Pages(0)).Max(Function(t) t.Y), 200, rules.Last)
        Assert.InRange(rules.Skip(1).Zip(rules, Function(y, above) y - above).Min, 9.5, 100)
    End Sub

    <Fact>
    Public Sub CurriculumPrintsTwoConfirmationSheetsAPageAlike()
        School.KanriTool()
        KanriInifile = SeitoDrv & "kanri.ini"
        Dim p As New PsPrinter
        Using a As New Answer
            Dim f As New curriculum
            f.Show()
            f.TabControl1.SelectedIndex = 7
            f.ComboBox8.SelectedIndex = 1               ' 2 a page
            f.PrintDocument1.PrintController = p
            a.OnDialog("PrtOption") = Sub(d) School.Tick(CType(d, PrtOption), 2).Button1.PerformClick()   ' 101 and 102
            f.ToolBarPrint.PerformClick()
            f.Close()
        End Using
        ' the second sheet's lines stood 0.72 times as far apart as the first's
        Dim ys = Texts(p.Pages.Single).Select(Function(t) t.Y).OrderBy(Function(y) y).ToList
        Dim gap = Enumerable.Range(1, ys.Count - 1).OrderByDescending(Function(i) ys(i) - ys(i - 1)).First  ' between the sheets
        Assert.InRange((ys.Last - ys(gap)) - (ys(gap - 1) - ys.First), -1, 1)
    End Sub

    <Fact>
    Public Sub FrmPhotoPrintsItsPlainPageWithEveryName()
        School.KanriTool()
        CL(0) = 2                                       ' as 各種証明書 left it
        Dim p As New PsPrinter, mode As String = Nothing
        Using a As New Answer
            Dim f As New frmPhoto
            f.Show()
            f.PrintDocument1.PrintController = p
            a.OnDialog("PrtOption") = Sub(o)
                                          mode = CType(o, PrtOption).Label1.Text
                                          CType(o, PrtOption).Button1.PerformClick()
                                      End Sub
            f.ToolStripButton1.PerformClick()
            f.Close()
        End Using
        ' the dialog showed the last tool's students, and overwrote its choice
        Assert.Equal("表示中の内容を印刷します", mode)
        Placed(p.Pages, Leftmerge)
    End Sub

    <Fact>
    Public Sub SeisekiDenpyoPrintsAfterItsPreview()
        School.GradeTool()
        ' 102's "*" (RankMax + 1, as 評価・欠時入力 takes it) indexed the 5-step table past its end
        School.Scores(22, 1, 1, 1, 4003, 2, (RankMax + 1) * 1000, 3, 6000)
        Dim p As New PsPrinter
        Using a As New Answer
            Dim k As New kHyoutei2
            k.Show()
            k.ComboBox4.SelectedIndex = 0
            School.Raise(k.kGrid, "OnCellContentClick", New DataGridViewCellEventArgs(1, 2))
            k.Button4.PerformClick()
            k.TabControl1.SelectedTab = k.TabPage4
            k.PrintDocument4.PrintController = p
            a.OnDialog("PrintPreviewDialog1") = Sub(f)
                                                    CType(f, PrintPreviewDialog).PrintPreviewControl.InvalidatePreview()
                                                    Application.DoEvents()  ' its pages drawn
                                                    f.Close()
                                                End Sub
            k.Button7.PerformClick()                    ' プレビュー
            a.OnDialog("PrtOption") = Sub(f)
                                          CType(f, PrtOption).CheckedListBox1.SetItemChecked(0, True)
                                          CType(f, PrtOption).Button1.PerformClick()
                                      End Sub
            k.ToolBarPrint.PerformClick()
            k.Close()
        End Using
        ' the preview left its own PrintController on the document, and 印刷 sent nothing
        Placed(p.Pages, Leftmerge)
        ' the "*" printed as 11, and counted into the class average as 11
        Assert.Contains("(*)]TJ", p.Pages(0))
        Assert.Contains("[(5)-25(.)-25(0)", p.Pages(0))
    End Sub

End Class
