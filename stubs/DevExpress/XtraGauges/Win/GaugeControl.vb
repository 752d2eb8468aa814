' Stand-in for the DevExpress WinForms suite: DevExpress.XtraGauges.Win.GaugeControl.
Imports System.Windows.Forms

Namespace DevExpress.XtraGauges.Win
    Public Class GaugeControl
        Inherits System.Windows.Forms.Control

        Public Sub New()
            m_Gauges = New GaugeCollection(Me)
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint, True)
        End Sub

        Private ReadOnly m_Gauges As GaugeCollection

        Public ReadOnly Property Gauges As GaugeCollection
            Get
                Return m_Gauges
            End Get
        End Property

        Public Property AutoLayout As Boolean = True
        Public Property BorderStyle As DevExpress.XtraEditors.Controls.BorderStyles
        Public ReadOnly Property ColorScheme As New ColorScheme()

        ''' <summary>Draws each gauge plainly: a circular gauge's value over its maximum and its labels,
        ''' a state indicator as a disc coloured by its state, a digital gauge's text.</summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            For Each gauge As DevExpress.XtraGauges.Base.IGauge In m_Gauges
                ' While AutoLayout is on, each gauge's Bounds are ignored and every gauge is drawn
                ' over the whole client area, whereas DevExpress lays the gauges out side by side.
                Dim b As Rectangle = If(AutoLayout OrElse gauge.Bounds.IsEmpty, ClientRectangle, gauge.Bounds)
                b.Intersect(ClientRectangle)
                If b.Width <= 2 OrElse b.Height <= 2 Then Continue For
                Dim circular = TryCast(gauge, DevExpress.XtraGauges.Win.Gauges.Circular.CircularGauge)
                Dim state = TryCast(gauge, DevExpress.XtraGauges.Win.Gauges.State.StateIndicatorGauge)
                Dim digital = TryCast(gauge, DevExpress.XtraGauges.Win.Gauges.Digital.DigitalGauge)
                If circular IsNot Nothing Then
                    Dim lines As New List(Of String)
                    lines.AddRange(circular.Labels.Select(Function(l) l.Text))
                    For Each s In circular.Scales
                        lines.Add(String.Format("{0:0.##} / {1:0.##}", s.Value, s.MaxValue))
                    Next
                    Using p As New Pen(If(ColorScheme.Color.IsEmpty OrElse ColorScheme.Color = Color.Transparent, Color.SteelBlue, ColorScheme.Color), 3)
                        g.DrawEllipse(p, b.X + 2, b.Y + 2, b.Width - 5, b.Height - 5)
                    End Using
                    TextRenderer.DrawText(g, String.Join(Environment.NewLine, lines), Font, b, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.WordBreak)
                ElseIf state IsNot Nothing Then
                    For Each ind In state.Indicators
                        ' Each state picks a fixed colour by its clamped StateIndex: 0 or below
                        ' gray, 1 green, 2 gold, 3 and above red. The States list and its shape
                        ' types are ignored, and every indicator is drawn as the same centred
                        ' disc.
                        Dim colors As Color() = {Color.Gray, Color.LimeGreen, Color.Gold, Color.Red}
                        Using br As New SolidBrush(colors(Math.Max(0, Math.Min(ind.StateIndex, colors.Length - 1))))
                            Dim d As Integer = Math.Min(b.Width, b.Height) - 4
                            g.FillEllipse(br, b.X + (b.Width - d) \ 2, b.Y + (b.Height - d) \ 2, d, d)
                        End Using
                    Next
                ElseIf digital IsNot Nothing Then
                    TextRenderer.DrawText(g, digital.Text, Font, b, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
                End If
            Next
        End Sub
    End Class
End Namespace
