' Stand-in for the Crystal Reports engine: CrystalDecisions.Windows.Forms.CrystalReportViewer, a control
' that shows what its ReportSource holds (report, data source, parameters) as text.
Imports System.Windows.Forms
Imports CrystalDecisions.CrystalReports.Engine

Namespace CrystalDecisions.Windows.Forms
    Public Class CrystalReportViewer
        Inherits UserControl

        Private ReadOnly m_Text As New TextBox() With {.Multiline = True, .ReadOnly = True, .Dock = DockStyle.Fill, .ScrollBars = ScrollBars.Both, .WordWrap = False}
        Private m_Source As Object

        ''' <summary>The viewer has no refresh button here, so this is never raised.</summary>
        Public Event ReportRefresh(source As Object, e As ViewerEventArgs)

        Public Sub New()
            Controls.Add(m_Text)
        End Sub

        Public Property ActiveViewIndex As Integer
        Public Property ToolPanelView As ToolPanelViewType
        Public Property ToolPanelWidth As Integer
        Public Property ShowGroupTreeButton As Boolean = True

        Public Property ReportSource As Object
            Get
                Return m_Source
            End Get
            Set(value As Object)
                m_Source = value
                Dim report = TryCast(value, ReportDocument)
                m_Text.Lines = If(report Is Nothing, New String() {}, report.Lines().ToArray())
            End Set
        End Property

        ''' <summary>All of the report shows at once.</summary>
        Public Sub ShowFirstPage()
        End Sub
    End Class
End Namespace
