' Stand-in for the DevExpress WinForms suite: DevExpress.XtraCharts.ChartData.
Namespace DevExpress.XtraCharts
    Friend Class ChartData
        Friend Shared Function ViewOf(source As Object) As DataView
            If TypeOf source Is DataView Then Return DirectCast(source, DataView)
            If TypeOf source Is DataTable Then Return DirectCast(source, DataTable).DefaultView
            If TypeOf source Is DataSet AndAlso DirectCast(source, DataSet).Tables.Count > 0 Then Return DirectCast(source, DataSet).Tables(0).DefaultView
            ' Any other source, such as a list or a binding source, gives Nothing and so no
            ' points, though DevExpress binds to those too.
            Return Nothing
        End Function

        ''' <summary>
        ''' Area and spline-area views count as lines here, so they are drawn unfilled, unlike
        ''' DevExpress.
        ''' </summary>
        Friend Shared Function IsLine(s As Series) As Boolean
            Return TypeOf s.View Is LineSeriesView OrElse TypeOf s.View Is SplineAreaSeriesView OrElse TypeOf s.View Is Spline3DSeriesView OrElse
                (s.View Is Nothing AndAlso (s.ViewType = ViewType.Line OrElse s.ViewType = ViewType.Spline OrElse s.ViewType = ViewType.Area))
        End Function

        ''' <summary>Draws the titles, a legend, the value axis and each series (bars side by side, or lines) over the arguments.</summary>
        Friend Shared Sub Draw(chart As ChartControl, g As Graphics, bounds As Rectangle)
            ' Series colours come from this fixed list in order, repeating after seven, and
            ' PaletteName is not consulted.
            Dim palette As Color() = {Color.SteelBlue, Color.DarkOrange, Color.SeaGreen, Color.Firebrick, Color.MediumPurple, Color.Goldenrod, Color.Teal}
            Dim font As Font = chart.Font
            Dim top As Integer = bounds.Top + 4
            ' Every title is centred at the top, and Dock, Alignment and TextColor are ignored.
            For Each t As ChartTitle In chart.Titles
                Dim tf As Font = If(t.Font, font)
                Dim sz As SizeF = g.MeasureString(If(t.Text, ""), tf)
                g.DrawString(If(t.Text, ""), tf, Brushes.Black, bounds.Left + (bounds.Width - sz.Width) / 2, top)
                top += CInt(sz.Height) + 2
            Next
            Dim series As List(Of Series) = chart.ShownSeries().Where(Function(x) x.Visible).ToList()
            Dim data As New List(Of List(Of SeriesPoint))
            Dim args As New List(Of String)
            For Each s As Series In series
                Dim pts As List(Of SeriesPoint) = chart.PointsOf(s)
                data.Add(pts)
                For Each p As SeriesPoint In pts
                    If Not args.Contains(p.Argument) Then args.Add(p.Argument)
                Next
            Next
            Dim legendH As Integer = If(chart.Legend.Visibility = DevExpress.Utils.DefaultBoolean.False OrElse series.Count = 0, 0, font.Height + 4)
            Dim plot As New Rectangle(bounds.Left + 50, top + 4, bounds.Width - 60, bounds.Bottom - top - 30 - legendH)
            If plot.Width < 10 OrElse plot.Height < 10 Then Return
            Dim values = data.SelectMany(Function(l) l).Select(Function(p) If(p.Values.Length > 0, p.Values(0), 0)).ToList()
            Dim maxV As Double = Math.Max(0, If(values.Count = 0, 1, values.Max()))
            Dim minV As Double = Math.Min(0, If(values.Count = 0, 0, values.Min()))
            If maxV = minV Then maxV = minV + 1
            Dim yOf = Function(v As Double) CSng(plot.Bottom - (v - minV) / (maxV - minV) * plot.Height)
            g.DrawLine(Pens.Gray, plot.Left, plot.Top, plot.Left, plot.Bottom)
            g.DrawLine(Pens.Gray, plot.Left, yOf(0), plot.Right, yOf(0))
            For i As Integer = 0 To 4
                Dim v As Double = minV + (maxV - minV) * i / 4
                g.DrawString(v.ToString("G4"), font, Brushes.Black, bounds.Left + 2, yOf(v) - font.Height / 2)
            Next
            If args.Count = 0 Then Return
            Dim slot As Single = CSng(plot.Width / args.Count)
            For a As Integer = 0 To args.Count - 1
                g.DrawString(args(a), font, Brushes.Black, New RectangleF(plot.Left + a * slot, plot.Bottom + 2, slot, font.Height * 2))
            Next
            Dim bars = series.Where(Function(x) Not IsLine(x)).ToList()
            For si As Integer = 0 To series.Count - 1
                Dim s As Series = series(si)
                Dim c As Color = palette(si Mod palette.Length)
                Dim pts As New List(Of PointF)
                For Each p As SeriesPoint In data(si)
                    Dim a As Integer = args.IndexOf(p.Argument)
                    Dim v As Double = If(p.Values.Length > 0, p.Values(0), 0)
                    Dim label As String = chart.LabelOf(s, p)
                    If IsLine(s) Then
                        pts.Add(New PointF(plot.Left + a * slot + slot / 2, yOf(v)))
                    Else
                        Dim bw As Single = slot * 0.8F / Math.Max(1, bars.Count)
                        Dim x As Single = plot.Left + a * slot + slot * 0.1F + bars.IndexOf(s) * bw
                        Dim y1 As Single = Math.Min(yOf(v), yOf(0))
                        Using br As New SolidBrush(c)
                            g.FillRectangle(br, x, y1, Math.Max(1, bw - 1), Math.Max(1, Math.Abs(yOf(v) - yOf(0))))
                        End Using
                        ' Point labels are drawn only for bar series, so a line series shows none
                        ' even with LabelsVisibility set to True, unlike DevExpress.
                        If s.LabelsVisibility = DevExpress.Utils.DefaultBoolean.True Then g.DrawString(label, font, Brushes.Black, x, y1 - font.Height)
                    End If
                Next
                If pts.Count > 1 Then
                    Using pen As New Pen(c, 2)
                        g.DrawLines(pen, pts.ToArray())
                    End Using
                End If
            Next
            If legendH > 0 Then
                Dim x As Single = plot.Left
                For si As Integer = 0 To series.Count - 1
                    Dim text As String = If(String.IsNullOrEmpty(series(si).LegendText), series(si).Name, series(si).LegendText)
                    Using br As New SolidBrush(palette(si Mod palette.Length))
                        g.FillRectangle(br, x, bounds.Bottom - legendH, 10, 10)
                    End Using
                    g.DrawString(text, font, Brushes.Black, x + 12, bounds.Bottom - legendH - 2)
                    x += 24 + g.MeasureString(text, font).Width
                Next
            End If
        End Sub
    End Class
End Namespace
