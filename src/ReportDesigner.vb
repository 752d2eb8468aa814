' Opens a named report in a modal ribbon designer and sends its save commands to a nested handler
' that stores the layout through a remote report service instead of a file. Before saving, DataSet
' components are removed from the designer container and the report's data binding is cleared, so
' the serialized layout carries no data. After saving, the data set and data member are put back
' and the report is marked saved. When the designer host loads, DataSet components are removed
' again and the report's own data source is added. Switching designer tabs reloads data for
' reports without parameters.
Imports DevExpress.XtraReports.UI
Imports System.Data.SqlClient
Imports DevExpress.XtraReports.Parameters
Imports DevExpress.XtraReports.UserDesigner
Imports System.IO

Public Class ReportDesigner

    Private Class SaveCommandHandler
        ''' <summary>
        ''' Design panel whose report and designer host Save works on; it is set once, in the
        ''' constructor.
        ''' </summary>
        Private Panel As XRDesignPanel
        Public Sub New(ByVal x As XRDesignPanel)
            Try


                Panel = x
            Catch ex As Exception
            End Try
        End Sub

        ''' <summary>
        ''' Called by the designer for each command; for commands other than SaveFile and SaveFileAs
        ''' it returns with handled left False, so the designer runs its own behaviour.
        ''' </summary>
        Private Sub HandleCommand(ByVal r As ReportCommand, _
        ByVal arg As Object(), ByRef handled As Boolean)
            Try


                If (Not CanHandleCommand(r)) Then
                    Return
                End If
                Save()
                ' Marks the command handled so the designer's own file save does not run. If Save
                ' throws, the exception goes to the presentation policy and the command stays handled.
                handled = True

            Catch ex As Exception
                ' Handled is set even on failure, so the designer does not fall back to its
                ' built-in file save.
                handled = True
                If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                    Throw
                End If
            End Try
        End Sub

        Private Function CanHandleCommand(ByVal r As ReportCommand) As Boolean
            ' True only for SaveFile and SaveFileAs; SaveFileAs is hidden in OpenDesigner but
            ' would still be routed here.
            Return r = ReportCommand.SaveFile Or r = ReportCommand.SaveFileAs
        End Function

        Private Sub Save()
            ' The report's data source is captured before the container is emptied so it can be
            ' re-added afterwards; a data source that is not a DataSet fails the cast and ends in
            ' HandleCommand's catch.
            Dim Host As System.ComponentModel.Design.IDesignerHost = Panel.GetService(GetType(System.ComponentModel.Design.IDesignerHost))
            Dim dsClient As DataSet = CType(Panel.Report.DataSource, DataSet)
            'Diabling the system dataset before saving the report
            For Each component As Object In Host.Container.Components
                If TypeOf (component) Is DataSet Then
                    Host.Container.Remove(component)
                End If
            Next
            Dim report As XtraReport = Panel.Report
            ' The data member is kept so the binding can be restored after the layout is written.
            Dim dataSourceName As String = Panel.Report.DataMember
            ' Clearing the binding keeps it out of the layout that SaveLayout writes.
            report.DataSource = Nothing
            report.DataMember = Nothing
            Dim stream As MemoryStream = New MemoryStream()
            report.SaveLayout(stream)
            ' The stream is rewound after writing; without this, ReadToEnd starts at the end and
            ' returns an empty layout.
            stream.Position = 0
            Dim sSQL As String = New StreamReader(stream).ReadToEnd
            ' The layout text is stored under the report's Name.
            Call FendarenServiceRef.FendarenServices.RadarReportService.SaveUserDefinedRptFile(report.Name, sSQL)


            ' The container, data source and data member are restored in turn, so the open
            ' designer keeps working with the same data.
            Host.Container.Add(dsClient)
            report.DataSource = dsClient
            report.DataMember = dataSourceName
            report = Nothing
            ' Marking the state Saved stops the designer from treating the layout as having
            ' unsaved changes.
            Panel.ReportState = DevExpress.XtraReports.UserDesigner.ReportState.Saved
        End Sub
    End Class

    ''' <summary>
    ''' The report is loaded by name, and the handlers and command settings are attached before
    ''' OpenReport, so HostLoaded and the save handler apply to this report. ShowDialog blocks until
    ''' the designer closes, and then the form is disposed.
    ''' </summary>
    Public Overloads Sub OpenDesigner(ByVal v_sRptName As String)

        Dim designerToolStripForm As DevExpress.XtraReports.UserDesigner.XRDesignRibbonFormEx = New DevExpress.XtraReports.UserDesigner.XRDesignRibbonFormEx
        Dim rp As New XtraReport1
        rp.LoadReport(v_sRptName, False)


        AddHandler designerToolStripForm.DesignPanel.DesignerHostLoaded, AddressOf HostLoaded
        AddHandler designerToolStripForm.DesignPanel.SelectedTabIndexChanged, AddressOf ReportPreview

        With designerToolStripForm.DesignPanel
            .SetCommandVisibility(ReportCommand.NewReport, DevExpress.XtraReports.UserDesigner.CommandVisibility.None)

            .SetCommandVisibility(ReportCommand.NewReportWizard, DevExpress.XtraReports.UserDesigner.CommandVisibility.None)

            .SetCommandVisibility(CType(15, ReportCommand), DevExpress.XtraReports.UserDesigner.CommandVisibility.None)

            .SetCommandVisibility(CType(26, ReportCommand), DevExpress.XtraReports.UserDesigner.CommandVisibility.None)

            .SetCommandVisibility(ReportCommand.SaveFileAs, DevExpress.XtraReports.UserDesigner.CommandVisibility.None)

            .SetCommandVisibility(ReportCommand.OpenFile, DevExpress.XtraReports.UserDesigner.CommandVisibility.None)

            .AddCommandHandler(New SaveCommandHandler(designerToolStripForm.DesignPanel))

            .OpenReport(rp)

        End With


        designerToolStripForm.ShowDialog()
        designerToolStripForm.Dispose()

    End Sub

    ''' <summary>
    ''' Runs on every designer tab change; only reports with no parameters get LoadData called, and
    ''' the report is reached late-bound through sender.
    ''' </summary>
    Private Sub ReportPreview(ByVal sender As Object, ByVal e As EventArgs)
        If CType(sender.report, XtraReport1).Parameters.Count = 0 Then
            CType(sender.report, XtraReport1).LoadData(, True)
        End If
    End Sub
    Private Sub HostLoaded(ByVal sender As Object, ByVal e As DevExpress.XtraReports.UserDesigner.DesignerLoadedEventArgs)
        'Disabling the system dataset before opening the report

        Try


            For Each component As System.ComponentModel.IComponent In e.DesignerHost.Container.Components
                If TypeOf (component) Is DataSet Then
                    e.DesignerHost.Container.Remove(component)
                End If
            Next
            ' The report's own data source is added back after the DataSet components are cleared,
            ' so it is the data source present in the designer container.
            e.DesignerHost.Container.Add(sender.report.Datasource)
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try

    End Sub

#Region "Version 3.2 Start"
    Public Shared sSQL As String

    Private Shared arParam() As Parameter

#End Region

End Class
