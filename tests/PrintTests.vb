''' <summary>
''' The shared table print (SheetPrt) on the Graphics Mono's printing draws a page on: a PostScript
''' surface made as PrintingServicesUnix makes it (A4 in points, 300 dpi), no printer needed.
''' </summary>
Public Class PrintTests
    Inherits ProgramTest

    <Runtime.InteropServices.DllImport("gdiplus")>
    Private Shared Function GdipGetPostScriptGraphicsContext(file As String, w As Integer, h As Integer, dpiX As Double, dpiY As Double, ByRef g As IntPtr) As Integer
    End Function

    <Fact>
    Public Sub SeitoPrintPrintsItsCellsOnAPrinter()
        School.KanriTool()
        prtDate = False
        Dim s As New SeitoPrint
        s.Show()
        s.ComboBox1.SelectedIndex = 1
        Dim ps = DataTests.NewFolder() & "page.ps", h As IntPtr
        GdipGetPostScriptGraphicsContext(ps, 595, 842, 300, 300, h)
        Using g = CType(GetType(Drawing.Graphics).GetConstructor(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance,
                                                          Nothing, {GetType(IntPtr)}, Nothing).Invoke({h}), Drawing.Graphics)
            Dim page As New Drawing.Rectangle(0, 0, 827, 1169)
            GetType(SeitoPrint).GetMethod("PrintDocument1_PrintPage", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                Invoke(s, {s.PrintDocument1, New Drawing.Printing.PrintPageEventArgs(g, page, page, New Drawing.Printing.PageSettings)})
        End Using
        ' the numbers 1 and 2 of the class's two students are the page's only latin text; they were clipped away
        Dim out = File.ReadAllText(ps, Text.Encoding.ASCII)
        Assert.Contains("(1)", out)
        Assert.Contains("(2)", out)
        s.Close()
    End Sub

End Class
