' Shows a report for one date, fetched from the radar portfolio service, in a grid that hides rows
' whose TestResult is PASS. The constructor sets the UI text and the date before Load, and Load
' then fills the grid and applies the filter. LoadGrid runs again when the date is validated and
' after the overwrite dialog closes. The grid's view can be exported to an Excel file. Each
' handler passes exceptions to the "PresentationPolicy" policy and rethrows only when the policy
' returns True.
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_RadarPortFolio


Public Class FormSPPIPassFailReport

#Region "Declaration"

#End Region

#Region "Form"
    Public Sub New(v_dReportDate As Date)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Call ApplyUIText()

        ' Setting the date here means the first LoadGrid call in Load uses the caller's date.
        DtRptDate.DateTime = v_dReportDate

    End Sub
    Private Sub FormSPPIPassFailReport_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Call LoadGrid()
            ' This runs after the data is bound, so only the rows that did not pass are shown.
            GridViewData.ActiveFilterString = "TestResult <> 'PASS'"
        Catch ex As Exception
            ' When the policy returns False, the exception is swallowed and the form stays open.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then

                Throw
            End If
        End Try

    End Sub

#Region "Load Data"
    Private Sub DtRptDate_Validated(sender As Object, e As EventArgs) Handles DtRptDate.Validated
        Try
            Call LoadGrid()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then

                Throw
            End If
        End Try
    End Sub
#End Region


#Region "Export Data"
    Private Sub BtnExport_Click(sender As Object, e As EventArgs) Handles BtnExport.Click
        Try
            Dim SaveFile As New SaveFileDialog
            SaveFile.Filter = "Excel file|*.xls"
            SaveFile.ShowDialog()
            ' A cancelled new dialog leaves FileName empty, so nothing is exported.
            If SaveFile.FileName <> "" Then
                GridViewData.ExportToXls(SaveFile.FileName)

            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then

                Throw
            End If
        End Try
    End Sub
#End Region
#Region "Form Text"
    Public Sub ApplyUIText()
        Try
            Me.Text = MYLanguage.Str_SPPIPassFailReport
            Me.GrpHeader.Text = MYLanguage.Str_SPPIPassFailReport

            Me.LblRptDate.Text = MYLanguage.Lbl_Date

            Me.BtnExport.Text = MYLanguage.Btn_Export
            Me.DtRptDate.SuperTip = GetSuperTips(MYLanguage.Stt_Date, MYLanguage.Stc_Date)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then

                Throw
            End If
        End Try
    End Sub
#End Region

#Region "Generic"
    Public Sub LoadGrid()
        Try
            Dim arRst As New DsProBndBo.SPPIPassFailReportDataTable

            ' Only the date part is sent, so a value of 14:30 on a given day is queried as
            ' midnight of that day.
            arRst = FendarenServices.RadarPortFolioService.GenerateSPPIPassFailReport(Me.DtRptDate.DateTime.Date)
            Me.GridData.DataSource = Nothing
            Me.GridData.DataSource = arRst
            Me.GridViewData.BestFitColumns()


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnOverwrite_Click(sender As Object, e As EventArgs) Handles BtnOverwrite.Click
        Try
            Using Frm As New FormSPPIResultOverwrite

                Frm.ShowDialog()
            End Using

            ' The grid reloads after the dialog closes whatever its result, so any overwritten
            ' results appear.
            Call LoadGrid()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region

#End Region

End Class
