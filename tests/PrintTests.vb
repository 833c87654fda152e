''' <summary>
''' Pages printed on the Graphics Mono's printing draws a page on: a PostScript surface made as
''' PrintingServicesUnix makes it (A4 in points, 300 dpi), no printer needed.
''' </summary>
Public Class PrintTests
    Inherits ProgramTest

    <Runtime.InteropServices.DllImport("gdiplus")>
    Private Shared Function GdipGetPostScriptGraphicsContext(file As String, w As Integer, h As Integer, dpiX As Double, dpiY As Double, ByRef g As IntPtr) As Integer
    End Function

    ''' <summary>The form's PrintDocument1_PrintPage handler on one page of doc; returns the PostScript written.</summary>
    Private Shared Function PrintPage(f As Form, doc As Drawing.Printing.PrintDocument) As String
        Dim ps = DataTests.NewFolder() & "page.ps", h As IntPtr
        GdipGetPostScriptGraphicsContext(ps, 595, 842, 300, 300, h)
        Using g = CType(GetType(Drawing.Graphics).GetConstructor(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance,
                                                          Nothing, {GetType(IntPtr)}, Nothing).Invoke({h}), Drawing.Graphics)
            Dim page As New Drawing.Rectangle(0, 0, 827, 1169)
            f.GetType.GetMethod("PrintDocument1_PrintPage", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                Invoke(f, {doc, New Drawing.Printing.PrintPageEventArgs(g, page, page, New Drawing.Printing.PageSettings)})
        End Using
        Return File.ReadAllText(ps, Text.Encoding.ASCII)
    End Function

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

End Class
