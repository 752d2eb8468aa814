''' <summary>
''' A screen that runs a set of batch actions for one business date. On load the date picker is
''' filled from the utility service, and each button reads that picker when clicked. The buttons
''' either call a RadarPortFolioService operation and show its message, or open a modal dialog.
''' Every handler passes exceptions to ExceptionPolicy under "PresentationPolicy" and rethrows only
''' when the policy returns True; otherwise the error is handled there and the form stays open.
''' </summary>
Public Class FormSPPIECLScreen

    Private Sub Initial()
        ' The date is set only once, here. Later handlers read DtBizDate when they are clicked, so
        ' a date the user picks applies to the next action.
        DtBizDate.DateTime = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
    End Sub

    Private Sub FormSPPIECLScreen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Call Initial()
        Catch ex As Exception
            ' A failure while getting the date leaves the picker at its designer default if the
            ' policy does not rethrow.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnPathSetting_Click(sender As Object, e As EventArgs) Handles BtnPathSetting.Click
        Try
            ' Using disposes the dialog after ShowDialog returns, because a form shown modally is
            ' not disposed when it closes.
            Using FF As New FormSPPIECLSetting
                FF.ShowDialog()
            End Using
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnInSPPI_Click(sender As Object, e As EventArgs) Handles BtnInSPPI.Click
        Try
            ' str is passed to the service and then displayed, so the box shows whatever the call
            ' leaves in it. If the call sets nothing, the box is blank.
            Dim str As String = ""
            'Fendaren CreditRisk 3921 - Logic to modify SPPI
            FendarenServiceRef.FendarenServices.RadarPortFolioService.UpdateMstWithSPPI(DtBizDate.DateTime.Date, str)
            MessageBox.Show(str, "", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnSPPIPassFailReport_Click(sender As Object, e As EventArgs) Handles BtnSPPIPassFailReport.Click
        Try
            ' Only the date part is passed to the report, so a picker value of 10:30 on a given
            ' day reaches it as midnight of that day.
            Using FF As New FormSPPIPassFailReport(DtBizDate.DateTime.Date)
                FF.ShowDialog()
            End Using
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRAMGenerateCSVTemplate_Click(sender As Object, e As EventArgs) Handles BtnRAMGenerateCSVTemplate.Click
        Try
            ' Unlike the SPPI update and the report dialogs, this call and the ones below pass the
            ' full DateTime, including any time part.
            FendarenServiceRef.FendarenServices.RadarPortFolioService.GenCSVRamEcl(DtBizDate.DateTime)
            ' This confirmation text is fixed. It is shown whenever the call returns without
            ' throwing.
            MessageBox.Show("RAM CSV Template Generated", MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    'RAM-PSCEL
    Private Sub BtnRAMPSCEL_Click(sender As Object, e As EventArgs) Handles BtnRAMPSCEL.Click
        Try
            Dim risMsg As String
            ' risMsg starts as Nothing, and the box shows whatever the service places in it.
            FendarenServiceRef.FendarenServices.RadarPortFolioService.UpdateMstWithPSECL(DtBizDate.DateTime, risMsg)
            MessageBox.Show(risMsg, MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnECLReport_Click(sender As Object, e As EventArgs) Handles BtnECLReport.Click
        Try
            Using FF As New FormSPPIECLDiminutionReport(DtBizDate.DateTime.Date)
                FF.ShowDialog()
            End Using
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnMapping_Click(sender As Object, e As EventArgs) Handles BtnMapping.Click
        Try
            Using FF As New FormCTMMapStockList
                FF.ShowDialog()
            End Using
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    'Fendaren CreditRisk 1822 : Updating the ECL staging for the Portfolios with the data extracted from BPAMERS
    Private Sub BtnECLStaging_Click(sender As Object, e As EventArgs) Handles BtnECLStaging.Click
        Try
            Dim risMsg, risFolder As String
            ' The Boolean result chooses only the box title and icon. Both branches show the same
            ' risMsg text.
            If FendarenServiceRef.FendarenServices.RadarPortFolioService.ImportTmpBPAMERS_Staging(DtBizDate.DateTime, risMsg, risFolder) Then
                MessageBox.Show(risMsg, MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show(risMsg, MYLanguage.str_FailImport, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnImportStagingPolicy_Click(sender As Object, e As EventArgs) Handles BtnImportStagingPolicy.Click
        Try
            Dim risMsg, risFolder As String
            ' This uses the same pattern as the staging import above: True gives an information
            ' box, and False gives an error box with the import-failure title.
            If FendarenServiceRef.FendarenServices.RadarPortFolioService.ImportECL_StagingPolicy(DtBizDate.DateTime, risMsg, risFolder) Then
                MessageBox.Show(risMsg, MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show(risMsg, MYLanguage.str_FailImport, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub
End Class
