''' <summary>
''' Shows an ECL-Diminution report for a chosen date in a grid and can export it to an Excel file.
''' The constructor sets the labels and the date before the form loads. Both Load and validation of
''' the date call LoadGrid, which fetches the report from the service for that date and binds it.
''' Every handler passes exceptions to ExceptionPolicy under "PresentationPolicy" and rethrows only
''' when it returns True; otherwise the error is swallowed.
''' </summary>
Public Class FormSPPIECLDiminutionReport
    Public Sub New(ByVal v_dReportDate As Date)
        InitializeComponent()
        'Language
        Call ApplyUIText()
        'Report Date
        DtRptDate.DateTime = v_dReportDate
    End Sub

    Private Sub FormSPPIECLDiminutionReport_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Call LoadGrid()
        Catch Exp As Exception
            If ExceptionPolicy.HandleException(Exp, "PresentationPolicy") = True Then
                Throw
            End If
        End Try
    End Sub

    Private Sub DtRptDate_Validated(sender As Object, e As EventArgs) Handles DtRptDate.Validated
        Try
            ' Refetches the report on each successful validation of the date control, whether or
            ' not the value changed.
            Call LoadGrid()
        Catch Exp As Exception
            If ExceptionPolicy.HandleException(Exp, "PresentationPolicy") = True Then
                Throw
            End If
        End Try
    End Sub


    Private Sub BtnExport_Click(sender As Object, e As EventArgs) Handles BtnExport.Click
        Try
            Dim SaveDiag As New SaveFileDialog
            SaveDiag.Filter = "Excel file|*.xls"
            SaveDiag.ShowDialog()
            ' A cancelled dialog leaves FileName empty, so nothing is exported.
            If SaveDiag.FileName <> "" Then
                GridViewData.ExportToXls(SaveDiag.FileName)
            End If
        Catch Exp As Exception
            If ExceptionPolicy.HandleException(Exp, "PresentationPolicy") = True Then
                Throw
            End If
        End Try
    End Sub

    Public Sub ApplyUIText()
        Try
            Me.Text = "ECL-Diminution Report"
            GrpHeader.Text = "ECL-Diminution Report"
            LblRptDate.Text = MYLanguage.Lbl_Date
            BtnExport.Text = MYLanguage.Btn_Export
            'Tooltip
            DtRptDate.SuperTip = GetSuperTips(MYLanguage.Stt_Date, MYLanguage.Stc_Date)
        Catch Exp As Exception
            If ExceptionPolicy.HandleException(Exp, "PresentationPolicy") = True Then
                Throw
            End If
        End Try
    End Sub

    Public Sub LoadGrid()
        Try
            Dim dtECLDiminutionDataTable As New FendarenServiceRef.RS_RadarPortFolio.DsProBndBo.ECLDiminutionReportDataTable
            ' Only the date part is sent, so the time of day cannot change the report; the table
            ' created above is replaced by the service result.
            dtECLDiminutionDataTable = FendarenServiceRef.FendarenServices.RadarPortFolioService.GenerateECLDiminutionReport(DtRptDate.DateTime.Date)
            'Set DataSource
            GridData.DataSource = Nothing
            GridData.DataSource = dtECLDiminutionDataTable
            'Autofit Column
            GridViewData.BestFitColumns()
        Catch Exp As Exception
            If ExceptionPolicy.HandleException(Exp, "PresentationPolicy") = True Then
                Throw
            End If
        End Try
    End Sub

End Class
