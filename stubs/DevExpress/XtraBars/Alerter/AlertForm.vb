' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.Alerter.AlertForm, a small window at the screen's
' lower right showing a caption and text; it closes by itself unless its pin button is down.
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.Alerter
    ''' <summary>
    ''' OpacityLevel is stored but never applied to Opacity; the timer fires once, seven seconds
    ''' after showing, so a form pinned then will stay open after being unpinned.
    ''' </summary>
    Public Class AlertForm
        Inherits Form

        Private ReadOnly m_Timer As New Timer()

        Public Sub New(caption As String, text As String, image As Image)
            FormBorderStyle = FormBorderStyle.FixedToolWindow
            ShowInTaskbar = False
            TopMost = True
            StartPosition = FormStartPosition.Manual
            Size = New Size(340, 160)
            MyBase.Text = caption
            Dim body As New Label() With {.Text = text, .Dock = DockStyle.Fill, .Padding = New Padding(8), .Image = image, .ImageAlign = ContentAlignment.TopLeft}
            Controls.Add(body)
            Dim area As Rectangle = Screen.PrimaryScreen.WorkingArea
            Location = New Point(area.Right - Width - 8, area.Bottom - Height - 8)
            m_Timer.Interval = 7000
            AddHandler m_Timer.Tick, Sub(s, e)
                                         m_Timer.Stop()
                                         If Not Buttons.PinButton.Down Then Close()
                                     End Sub
        End Sub

        Public ReadOnly Property Buttons As New AlertButtonCollection()
        Public Property OpacityLevel As Double = 1.0

        Protected Overrides Sub OnShown(e As EventArgs)
            MyBase.OnShown(e)
            m_Timer.Start()
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then m_Timer.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class
End Namespace
