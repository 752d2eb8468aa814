' A DevExpress form that drives inbound and outbound integration actions. On load and after each
' successful export, Initial resets the cycle selector and fills the business-date picker from the
' utility service. Export handlers follow one pattern: show a processing splash, call a
' CommonService generator, then show either a success message or the returned error text. Every
' handler sends exceptions to ExceptionPolicy under "PresentationPolicy" and rethrows only when
' the policy returns True. The import handlers shown only display a confirmation and call no
' service.
Imports DevExpress.XtraSplashScreen
Imports FendarenServiceRef

Public Class FormCyberBOS

    ''' <summary>
    ''' Load only runs Initial. A failure such as an empty cycle list is routed to the exception
    ''' policy instead of stopping the form from opening.
    ''' </summary>
    Private Sub FormBloombergAIM_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Initial()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

#Region "Button - Import "
    ''' <summary>
    ''' Wired to BtnInClient. It shows the Done message and calls no service.
    ''' </summary>
    Private Sub BtnInMMFeed_Click(sender As Object, e As EventArgs) Handles BtnInClient.Click

        Try
            MessageBox.Show("Done", MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try


    End Sub
    Private Sub BtnInBndFeed_Click(sender As Object, e As EventArgs) Handles BtnInCA.Click

        Try
            MessageBox.Show("Done", MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try


    End Sub
    Private Sub BtnInEqtFeed_Click(sender As Object, e As EventArgs) Handles BtnInTrade.Click

        Try
            MessageBox.Show("Done", MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try


    End Sub

    ''' <summary>
    ''' SelectedIndex = 0 needs CmbCycle to hold at least one item. The date comes from
    ''' GetBoBizDate(0, 0), which matches what the export handlers compute when cycle index 0 is
    ''' selected. The exports call this again after success, so any cycle change the user made
    ''' reverts to the first entry.
    ''' </summary>
    Private Sub Initial()
        Try

            CmbCycle.SelectedIndex = 0
            DtBizDate.DateTime = FendarenServices.UtilityService.GetBoBizDate(0, 0)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' ApplyUIText must run after InitializeComponent, because the labels, buttons and group boxes
    ''' it sets are created there.
    ''' </summary>
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        ' Apply UI text after initialization
        ApplyUIText()
    End Sub

    ''' <summary>
    ''' All captions come from MYLanguage, and button captions are uppercased. The four import
    ''' buttons share one import tooltip pair, and the two export buttons share one export pair.
    ''' </summary>
    Private Sub ApplyUIText()
        Me.Text = MYLanguage.Str_IntegrationCyberBOS
        LblTitle.Text = MYLanguage.Str_IntegrationCyberBOS
        LblCycle.Text = MYLanguage.Lbl_Cycle

        ' Update group box headers
        GrpInbound.Text = MYLanguage.Str_Inbound
        GrpOutbound.Text = MYLanguage.Str_Outbound

        ' Update button texts
        BtnInClient.Text = MYLanguage.Str_ClientStatic.ToUpper()
        BtnInCA.Text = MYLanguage.Str_CA.ToUpper()
        BtnInTrade.Text = MYLanguage.Str_Transactions.ToUpper()
        BtnInPosition.Text = MYLanguage.Str_HoldingPosition.ToUpper()

        BtnOutDRCR.Text = MYLanguage.Str_DRCRNote.ToUpper()
        BtnOutSM.Text = MYLanguage.Str_ShareMovement.ToUpper()

        ' Update tooltips for import buttons
        BtnInClient.SuperTip = GetSuperTips(MYLanguage.Stt_Import, MYLanguage.Stc_Import)
        BtnInCA.SuperTip = GetSuperTips(MYLanguage.Stt_Import, MYLanguage.Stc_Import)
        BtnInTrade.SuperTip = GetSuperTips(MYLanguage.Stt_Import, MYLanguage.Stc_Import)
        BtnInPosition.SuperTip = GetSuperTips(MYLanguage.Stt_Import, MYLanguage.Stc_Import)

        ' Update tooltips for export buttons
        BtnOutDRCR.SuperTip = GetSuperTips(MYLanguage.Stt_Export, MYLanguage.Stc_Export)
        BtnOutSM.SuperTip = GetSuperTips(MYLanguage.Stt_Export, MYLanguage.Stc_Export)
    End Sub


#Region "Button - Export"

    Private Sub BtnOutBPAM_Click(sender As Object, e As EventArgs)
        Try
            ' SFilePath starts empty and is passed to the generator. When the generator returns
            ' False, whatever text SFilePath then holds is shown as the error message.
            Dim SFilePath As String = ""

            ' Any splash still open is closed first, so ShowForm never stacks a second processing
            ' screen.
            SplashScreenManager.CloseForm(False)
            SplashScreenManager.ShowForm(Me, GetType(FormProcessing), False, False, False)
            ' This blocks the UI thread for 300 ms before the service call starts.
            Threading.Thread.Sleep(300)
            If FendarenServices.CommonService.GenerateBPAM_IncFile(SFilePath) Then

                SplashScreenManager.CloseForm(False)
                MessageBox.Show("BPAM record(s) exported.", MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Initial()

            Else
                SplashScreenManager.CloseForm(False)
                MessageBox.Show(SFilePath, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch ex As Exception
            ' The splash is closed here too, so it does not stay on screen when the generator
            ' throws.
            SplashScreenManager.CloseForm(False)
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Wired to BtnOutSM. The business date passed to GenerateNAV_IncFile is
    ''' GetBoBizDate(CmbCycle.SelectedIndex, 0), so the selected cycle decides which date is
    ''' exported. For example, index 0 gives the same date Initial shows, while index 1 passes 1 as
    ''' the first argument.
    ''' </summary>
    Private Sub BtnOutNAV_Click(sender As Object, e As EventArgs) Handles BtnOutSM.Click
        Try
            Dim SFilePath As String = ""

            SplashScreenManager.CloseForm(False)
            SplashScreenManager.ShowForm(Me, GetType(FormProcessing), False, False, False)
            Threading.Thread.Sleep(300)
            If FendarenServices.CommonService.GenerateNAV_IncFile(FendarenServices.UtilityService.GetBoBizDate(CmbCycle.SelectedIndex, 0), SFilePath) Then

                SplashScreenManager.CloseForm(False)
                MessageBox.Show("NAV record(s) exported.", MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Initial()

            Else
                SplashScreenManager.CloseForm(False)
                MessageBox.Show(SFilePath, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnOutCICW_Click(sender As Object, e As EventArgs) Handles BtnOutDRCR.Click
        Try
            ' Unlike the other exports, this uses the date in the picker and not the cycle
            ' selection. .Date drops any time part, so 14:30 on a given day becomes midnight of
            ' that day.
            Dim variable_bizDate As Date
            variable_bizDate = DtBizDate.DateTime.Date
            ' No splash is shown and the return value is not inspected. The success message
            ' appears whenever this call does not throw.
            FendarenServices.CommonService.GenerateCyberbosDebitCreditNote(variable_bizDate)

            MessageBox.Show("Debit and Credit Note Succesfully Exported", MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Initial()


        Catch ex As Exception
            ' CloseForm(False) runs even though this handler never opened a splash.
            SplashScreenManager.CloseForm(False)
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnOutEFM_Click(sender As Object, e As EventArgs)
        Try
            Dim SFilePath As String = ""

            SplashScreenManager.CloseForm(False)
            SplashScreenManager.ShowForm(Me, GetType(FormProcessing), False, False, False)
            Threading.Thread.Sleep(300)
            ' Same flow as the NAV export. The business date is derived from the cycle index, and
            ' SFilePath carries the error text on failure.
            If FendarenServices.CommonService.GenerateConsolidatedEFMFile(FendarenServices.UtilityService.GetBoBizDate(CmbCycle.SelectedIndex, 0), SFilePath) Then

                SplashScreenManager.CloseForm(False)
                MessageBox.Show("EFM Consolidated File exported.", MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Initial()

            Else
                SplashScreenManager.CloseForm(False)
                MessageBox.Show(SFilePath, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

#End Region

#Region "Button - Miscellaneous"

    ''' <summary>
    ''' The settings dialog is modal and is disposed as soon as it closes, so it cannot be reused
    ''' afterwards.
    ''' </summary>
    Private Sub BtnPathSetting_Click(sender As Object, e As EventArgs) Handles BtnPathSetting.Click
        Try
            Dim FormCyberBOSSetting As FormCyberBOSSetting

            FormCyberBOSSetting = New FormCyberBOSSetting
            FormCyberBOSSetting.ShowDialog()
            FormCyberBOSSetting.Dispose()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


    ''' <summary>
    ''' Opens the stock-mapping list as a modal dialog. The instance is not disposed here.
    ''' </summary>
    Private Sub BtnMapStock_Click(sender As Object, e As EventArgs)
        Try
            Dim FormCTMMapStockList As FormCTMMapStockList

            FormCTMMapStockList = New FormCTMMapStockList
            FormCTMMapStockList.ShowDialog()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Opens the report form modally and keeps the same error routing as the other handlers.
    ''' </summary>
    Private Sub BtnImportReport_Click(sender As Object, e As EventArgs)
        Try
            Dim FormBloombergAIMReport As FormBloombergAIMReport

            FormBloombergAIMReport = New FormBloombergAIMReport
            FormBloombergAIMReport.ShowDialog()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


#End Region

    ''' <summary>
    ''' Wired to BtnInPosition. Like the other import buttons, it only shows the Done message.
    ''' </summary>
    Private Sub BtnInPosition_Click(sender As Object, e As EventArgs) Handles BtnInPosition.Click

        Try
            MessageBox.Show("Done", MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try


    End Sub

End Class
