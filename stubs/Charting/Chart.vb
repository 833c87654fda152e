' STAND-IN, not the Charting library. Under Mono the System.Windows.Forms.DataVisualization.Charting.Chart
' control is a skeleton (BeginInit and ChartAreas.Add throw NotImplementedException), so ExDisp could not
' even be created. This file gives only the Charting members that src/ uses (ExDisp.Designer.vb, and
' ChartBoxSet/GetGrType/ChartDisp in Module1.Print.vb) and draws a plain chart with GDI+: columns, bars,
' lines or a radar of the series' points, the value axis, the title and the legend (3D is not drawn).
' src/Norrerex.vbproj compiles it only where ChartStandIn is true (by default when not on Windows);
' on Windows the real library is referenced instead.
Imports System.Collections.ObjectModel
Imports System.Drawing.Drawing2D

Namespace Global.System.Windows.Forms.DataVisualization.Charting

    ''' <summary>
    ''' Only four chart types exist here, and their numeric values are not the library's, so only
    ''' the names carry over.
    ''' </summary>
    Public Enum SeriesChartType
        Column
        Line
        Radar
        Bar
    End Enum

    Public Class ChartArea
        Public Property Name As String
        Public ReadOnly Property Area3DStyle As New ChartArea3DStyle
    End Class

    Public Class ChartArea3DStyle
        ''' <summary>
        ''' This is stored only: the stub never draws in 3D, while the library shows the area in 3D
        ''' when this is True.
        ''' </summary>
        Public Property Enable3D As Boolean
    End Class

    Public Class Legend
        Public Property Name As String
        Public Property Enabled As Boolean = True
    End Class

    Public Class Title
        Public Property Text As String
        Public Sub New(ByVal text As String)
            Me.Text = text
        End Sub
    End Class

    Public Class Series
        Public Property Name As String
        ''' <summary>
        ''' ChartArea and Legend are kept but never read: every series shares one plot and the
        ''' single legend, whereas the library places each series by these names.
        ''' </summary>
        Public Property ChartArea As String
        Public Property Legend As String
        Public Property LegendText As String
        Public Property ChartType As SeriesChartType = SeriesChartType.Column
        Public Property BorderWidth As Integer = 1
        Public Property IsValueShownAsLabel As Boolean
        Public ReadOnly Property Points As New DataPointCollection
        Public Sub New()
        End Sub
        Public Sub New(ByVal name As String)
            Me.Name = name
        End Sub
    End Class

    ''' <summary>The points of a series as (X label, Y value).</summary>
    Public Class DataPointCollection
        Inherits List(Of KeyValuePair(Of String, Double))
        ''' <summary>
        ''' X becomes a string label, so numeric X values act as categories in order of first
        ''' appearance, not as positions on a numeric axis as in the library.
        ''' </summary>
        Public Sub AddXY(ByVal x As Object, ByVal y As Double)
            Add(New KeyValuePair(Of String, Double)(CStr(x), y))
        End Sub
    End Class

    ''' <summary>A list whose changes repaint the chart that owns it.</summary>
    Public Class ChartList(Of T)
        Inherits Collection(Of T)
        Private ReadOnly Owner As Control
        Public Sub New(ByVal owner As Control)
            Me.Owner = owner
        End Sub
        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As T)
            MyBase.InsertItem(index, item)
            Owner.Invalidate()
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Owner.Invalidate()
        End Sub
    End Class

    Public Class Chart
        Inherits Control
        Implements Global.System.ComponentModel.ISupportInitialize

        Public ReadOnly Property ChartAreas As ChartList(Of ChartArea)
        Public ReadOnly Property Legends As ChartList(Of Legend)
        Public ReadOnly Property Titles As ChartList(Of Title)
        Public ReadOnly Property Series As ChartList(Of Series)
        Private Shared ReadOnly Colors() As Color = {Color.SteelBlue, Color.DarkOrange, Color.ForestGreen, Color.Firebrick,
            Color.MediumPurple, Color.Goldenrod, Color.Teal, Color.SaddleBrown, Color.HotPink, Color.Gray}

        Public Sub New()
            ChartAreas = New ChartList(Of ChartArea)(Me)
            Legends = New ChartList(Of Legend)(Me)
            Titles = New ChartList(Of Title)(Me)
            Series = New ChartList(Of Series)(Me)
            BackColor = Color.White
            DoubleBuffered = True
            ResizeRedraw = True
        End Sub

        Public Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            g.SmoothingMode = SmoothingMode.AntiAlias
            Dim area As New RectangleF(8, 8, Width - 16, Height - 16)
            Dim fh As Single = Font.GetHeight(g)

            For Each t As Title In Titles
                g.DrawString(t.Text, Font, Brushes.Black, New RectangleF(area.X, area.Y, area.Width, fh), New StringFormat With {.Alignment = StringAlignment.Center})
                area.Y += fh + 4 : area.Height -= fh + 4
            Next

            ' Only the first legend's Enabled flag is read, and the legend is always drawn at the
            ' right of the area, where the library lets a legend be docked elsewhere.
            If Legends.Count > 0 AndAlso Legends(0).Enabled AndAlso Series.Count > 0 Then
                Dim lw As Single = 0
                For Each s As Series In Series
                    lw = Math.Max(lw, g.MeasureString(LegendName(s), Font).Width)
                Next
                lw += fh + 8
                Dim ly As Single = area.Y + 4
                For i As Integer = 0 To Series.Count - 1
                    g.FillRectangle(New SolidBrush(Colors(i Mod Colors.Length)), area.Right - lw, ly + 2, fh - 4, fh - 4)
                    g.DrawString(LegendName(Series(i)), Font, Brushes.Black, area.Right - lw + fh, ly)
                    ly += fh + 2
                Next
                area.Width -= lw + 8
            End If

            ' The X labels of all series in order of appearance, and the value range 0..top.
            Dim labels As New List(Of String)
            Dim maxV As Double = 0
            For Each s As Series In Series
                For Each p In s.Points
                    If Not labels.Contains(p.Key) Then labels.Add(p.Key)
                    maxV = Math.Max(maxV, p.Value)
                Next
            Next
            If labels.Count = 0 OrElse area.Width < 40 OrElse area.Height < 40 Then Exit Sub
            Dim stp As Double = Math.Pow(10, Math.Floor(Math.Log10(Math.Max(maxV, 1) / 5)))
            For Each m As Double In {1, 2, 5, 10}
                If maxV / (stp * m) <= 6 Then stp *= m : Exit For
            Next
            Dim top As Double = Math.Max(Math.Ceiling(maxV / stp), 1) * stp

            If Series(0).ChartType = SeriesChartType.Radar AndAlso labels.Count > 2 Then
                DrawRadar(g, area, labels, top, stp)
            Else
                DrawAxes(g, area, labels, top, stp, Series(0).ChartType = SeriesChartType.Bar)
            End If
        End Sub

        Private Function LegendName(ByVal s As Series) As String
            Return If(String.IsNullOrEmpty(s.LegendText), s.Name, s.LegendText)
        End Function

        Private Sub DrawAxes(ByVal g As Graphics, ByVal area As RectangleF, ByVal labels As List(Of String), ByVal top As Double, ByVal stp As Double, ByVal horizontal As Boolean)
            Dim fh As Single = Font.GetHeight(g)
            Dim lw As Single = 0
            For Each l As String In labels
                lw = Math.Max(lw, g.MeasureString(l, Font).Width)
            Next
            ' plot: the rectangle inside the axes; value v lies at fraction v / top along the value axis.
            Dim left As Single = If(horizontal, lw, g.MeasureString(top.ToString, Font).Width) + 4
            Dim plot As New RectangleF(area.X + left, area.Y + fh / 2, area.Width - left - fh, area.Height - fh * 2)
            Dim sfC As New StringFormat With {.Alignment = StringAlignment.Center}
            Dim sfR As New StringFormat With {.Alignment = StringAlignment.Far, .LineAlignment = StringAlignment.Center}
            Dim sfL As New StringFormat With {.LineAlignment = StringAlignment.Center}
            Dim sfB As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Far}
            For k As Integer = 0 To CInt(top / stp)
                Dim v As Double = Math.Round(k * stp, 6), f As Single = CSng(v / top)
                If horizontal Then
                    Dim x As Single = plot.X + plot.Width * f
                    g.DrawLine(Pens.LightGray, x, plot.Y, x, plot.Bottom)
                    g.DrawString(v.ToString, Font, Brushes.Black, x, plot.Bottom + 2, sfC)
                Else
                    Dim y As Single = plot.Bottom - plot.Height * f
                    g.DrawLine(Pens.LightGray, plot.X, y, plot.Right, y)
                    g.DrawString(v.ToString, Font, Brushes.Black, plot.X - 2, y, sfR)
                End If
            Next
            g.DrawLine(Pens.Black, plot.X, plot.Y, plot.X, plot.Bottom)
            g.DrawLine(Pens.Black, plot.X, plot.Bottom, plot.Right, plot.Bottom)

            Dim band As Single = If(horizontal, plot.Height, plot.Width) / labels.Count
            For i As Integer = 0 To labels.Count - 1
                If horizontal Then
                    g.DrawString(labels(i), Font, Brushes.Black, plot.X - 2, plot.Y + band * (i + 0.5F), sfR)
                Else
                    g.DrawString(labels(i), Font, Brushes.Black, plot.X + band * (i + 0.5F), plot.Bottom + 2, sfC)
                End If
            Next

            Dim w As Single = band * 0.8F / Series.Count
            For n As Integer = 0 To Series.Count - 1
                Dim s As Series = Series(n)
                Dim c As Color = Colors(n Mod Colors.Length)
                Dim prev As PointF = PointF.Empty
                For Each p In s.Points
                    Dim i As Integer = labels.IndexOf(p.Key)
                    Dim f As Single = CSng(p.Value / top)
                    Dim pt As PointF
                    If s.ChartType = SeriesChartType.Line Then
                        pt = New PointF(plot.X + band * (i + 0.5F), plot.Bottom - plot.Height * f)
                        If Not prev.IsEmpty Then g.DrawLine(New Pen(c, s.BorderWidth), prev, pt)
                        g.FillEllipse(New SolidBrush(c), pt.X - 3, pt.Y - 3, 6, 6)
                        prev = pt
                    ElseIf horizontal Then
                        Dim y As Single = plot.Y + band * (i + 0.1F) + w * n
                        g.FillRectangle(New SolidBrush(c), plot.X, y, plot.Width * f, w)
                        pt = New PointF(plot.X + plot.Width * f + 2, y + w / 2)
                    Else
                        Dim x As Single = plot.X + band * (i + 0.1F) + w * n
                        g.FillRectangle(New SolidBrush(c), x, plot.Bottom - plot.Height * f, w, plot.Height * f)
                        pt = New PointF(x + w / 2, plot.Bottom - plot.Height * f)
                    End If
                    If s.IsValueShownAsLabel Then g.DrawString(p.Value.ToString, Font, Brushes.Black, pt, If(horizontal, sfL, sfB))
                Next
            Next
        End Sub

        Private Sub DrawRadar(ByVal g As Graphics, ByVal area As RectangleF, ByVal labels As List(Of String), ByVal top As Double, ByVal stp As Double)
            Dim fh As Single = Font.GetHeight(g)
            Dim r As Single = Math.Min(area.Width, area.Height) / 2 - fh * 1.5F
            Dim cx As Single = area.X + area.Width / 2, cy As Single = area.Y + area.Height / 2
            Dim sfC As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
            ' The point at fraction f of the radius on spoke i (spoke 0 points up).
            Dim At = Function(i As Integer, f As Double) New PointF(cx + CSng(r * f * Math.Sin(2 * Math.PI * i / labels.Count)),
                                                                   cy - CSng(r * f * Math.Cos(2 * Math.PI * i / labels.Count)))
            For k As Integer = 1 To CInt(top / stp)
                Dim v As Double = Math.Round(k * stp, 6)
                g.DrawPolygon(Pens.LightGray, Enumerable.Range(0, labels.Count).Select(Function(i) At(i, v / top)).ToArray)
                g.DrawString(v.ToString, Font, Brushes.Gray, At(0, v / top), sfC)
            Next
            For i As Integer = 0 To labels.Count - 1
                g.DrawLine(Pens.Gray, New PointF(cx, cy), At(i, 1))
                g.DrawString(labels(i), Font, Brushes.Black, At(i, 1 + fh / r), sfC)
            Next
            For n As Integer = 0 To Series.Count - 1
                Dim s As Series = Series(n)
                Dim pts() As PointF = s.Points.Select(Function(p) At(labels.IndexOf(p.Key), p.Value / top)).ToArray
                If pts.Length > 1 Then g.DrawPolygon(New Pen(Colors(n Mod Colors.Length), s.BorderWidth), pts)
                If s.IsValueShownAsLabel Then
                    For k As Integer = 0 To pts.Length - 1
                        g.DrawString(s.Points(k).Value.ToString, Font, Brushes.Black, pts(k), sfC)
                    Next
                End If
            Next
        End Sub
    End Class

End Namespace
