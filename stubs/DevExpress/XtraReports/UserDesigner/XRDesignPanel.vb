' Stand-in for the DevExpress WinForms suite: DevExpress.XtraReports.UserDesigner.XRDesignPanel.
Namespace DevExpress.XtraReports.UserDesigner
    Public Class XRDesignPanel
        Inherits System.Windows.Forms.Panel

        Private ReadOnly m_Services As New System.ComponentModel.Design.ServiceContainer()
        Private ReadOnly m_Handlers As New List(Of Object)

        Public Property Report As DevExpress.XtraReports.UI.XtraReport
        Public Property ReportState As ReportState

        Public Event DesignerHostLoaded As DesignerLoadedEventHandler
        Public Event SelectedTabIndexChanged As EventHandler

        ''' <summary>Takes the report; the designer surface is not rebuilt.</summary>
        Public Sub OpenReport(report As DevExpress.XtraReports.UI.XtraReport)
            Me.Report = report
            ReportState = ReportState.Opened
        End Sub

        ''' <summary>
        ''' Ignored in this stub; the library hides or shows the command.
        ''' </summary>
        Public Sub SetCommandVisibility(command As ReportCommand, visibility As CommandVisibility)
        End Sub

        ''' <summary>
        ''' Handlers are kept but never invoked in this stub.
        ''' </summary>
        Public Sub AddCommandHandler(handler As Object)
            m_Handlers.Add(handler)
        End Sub

        Public Shadows Function GetService(serviceType As Type) As Object
            Return m_Services.GetService(serviceType)
        End Function
    End Class
End Namespace
