' Drives a Bloomberg AIM integration screen: one inbound button has the portfolio service process
' trade files, and the outbound buttons have it generate TSCF, NAV, corporate action, CAVC and
' new-security filtering output. Initial refreshes the screen. It shows the import-exception
' count, loads the business date into DtBizDate and fills the last-run labels from the audit log.
' The outbound generators read DtBizDate, so they depend on Initial having run first. Each long
' action follows the same order: close any splash, show FormProcessing, call the service
' synchronously, close the splash, then show sResult. Exceptions go to the "PresentationPolicy"
' exception policy and are rethrown only when it returns True.
Imports FendarenServiceRef.RS_Common
Imports DevExpress.Utils
Imports DevExpress.XtraSplashScreen
Imports FendarenServiceRef
Imports System.Threading
Imports DevExpress.XtraGrid.Views.Grid

Public Class FormBloombergAIM_FENNODEX
    ''' <summary>
    ''' Set by each Initial call to the service's count of imported transactions flagged as
    ''' exceptions; within this form it only feeds the exception label.
    ''' </summary>
    Dim iExceptionCount As Integer = 0

    ''' <summary>
    ''' Runs Initial on load so the date, exception count and last-run labels are filled before any
    ''' button is used.
    ''' </summary>
    Private Sub FormBloombergAIM_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            Initial()

        Catch ex As Exception
            ' HandleException returns True when the policy asks for a rethrow; otherwise the
            ' exception is swallowed and the form stays open.
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then

                Throw

            End If
        End Try
    End Sub


    ''' <summary>
    ''' Inbound run: has the service process the Bloomberg AIM trade files and shows its result
    ''' text. The call takes no date, so it does not depend on DtBizDate.
    ''' </summary>
    Private Sub BtnIn_Click(sender As Object, e As EventArgs) Handles BtnIn.Click
        Try

            Dim sResult As String = ""
            ' Closes any splash still open before showing a new one, so only one processing splash
            ' is ever open.
            SplashScreenManager.CloseForm(False)
            SplashScreenManager.ShowForm(Me, GetType(FormProcessing), False, False, False)
            ' The short pause gives the splash time to paint before the blocking service call ties
            ' up the UI thread.
            Thread.Sleep(300)

            If (FendarenServices.RadarPortFolioService.FENNODEX_ProcessBloombergAIMTradeFiles(sResult)) Then
                SplashScreenManager.CloseForm(False)
                MessageBox.Show(sResult, MYLanguage.Str_Completed, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                SplashScreenManager.CloseForm(False)
                MessageBox.Show(sResult, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

            ' Unlike the outbound buttons, this refresh runs on both success and failure, because
            ' a partial import can still change the exception count.
            Initial()

        Catch ex As Exception
            ' Closes the splash first so it is not left over the form while the exception policy
            ' runs or the exception is rethrown.
            SplashScreenManager.CloseForm(False)
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then

                Throw

            End If
        End Try
    End Sub

    Private Sub BtnInBndFeed_Click(sender As Object, e As EventArgs)
        Try
            Dim sResult As String = ""

            If (FendarenServices.RadarPortFolioService.FENNODEX_ProcessBloombergAIMTradeFiles(sResult)) Then

                MessageBox.Show(sResult, MYLanguage.Str_Completed, MessageBoxButtons.OK, MessageBoxIcon.Information)

            Else

                MessageBox.Show(sResult, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If

            Initial()

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then

                Throw

            End If
        End Try
    End Sub

    Private Sub BtnInEqtFeed_Click(sender As Object, e As EventArgs)
        Try
            Dim sResult As String = ""

            If (FendarenServices.RadarPortFolioService.FENNODEX_ProcessBloombergAIMTradeFiles(sResult)) Then

                MessageBox.Show(sResult, MYLanguage.Str_Completed, MessageBoxButtons.OK, MessageBoxIcon.Information)

            Else

                MessageBox.Show(sResult, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If

            Initial()

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then

                Throw

            End If
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds every status element on the form. It is called on load, after the inbound run,
    ''' after successful generation and after the exception dialog closes.
    ''' </summary>
    Private Sub Initial()
        Try

            '============ Check Import Exception
            iExceptionCount = FendarenServices.RadarPortFolioService.FENNODEX_GetImportedTransactionProcessFlagX_Count()
            ' For example, a count of 3 displays as "No of exception:  3 Transaction(s)".
            LblMMException.Text = "No of exception:  " & iExceptionCount & " Transaction(s)"

            ' Overwrites whatever date the user picked with the service's business date. Any
            ' refresh after an action therefore resets the date the outbound buttons will use.
            DtBizDate.DateTime = FendarenServices.UtilityService.GetBoBizDate(0, 0)

            Dim audit_trade_bnd As dsSDFGeneral.aaAAAAuditLogDataTable = New dsSDFGeneral.aaAAAAuditLogDataTable()
            Dim audit_trade_csh As dsSDFGeneral.aaAAAAuditLogDataTable = New dsSDFGeneral.aaAAAAuditLogDataTable()
            Dim audit_trade_eqt As dsSDFGeneral.aaAAAAuditLogDataTable = New dsSDFGeneral.aaAAAAuditLogDataTable()
            Dim audit_tscf As dsSDFGeneral.aaAAAAuditLogDataTable = New dsSDFGeneral.aaAAAAuditLogDataTable()
            Dim audit_NAV As dsSDFGeneral.aaAAAAuditLogDataTable = New dsSDFGeneral.aaAAAAuditLogDataTable()
            Dim audit_corpaction As dsSDFGeneral.aaAAAAuditLogDataTable = New dsSDFGeneral.aaAAAAuditLogDataTable()
            Dim audit_CAVC As dsSDFGeneral.aaAAAAuditLogDataTable = New dsSDFGeneral.aaAAAAuditLogDataTable()

            ' Each key asks the common service for the most recent audit log entry of that
            ' Bloomberg import or export type on the business date.
            audit_trade_bnd = FendarenServices.CommonService.GetAuditLogLastBloombergImport("TradeBND", DtBizDate.DateTime)
            audit_trade_csh = FendarenServices.CommonService.GetAuditLogLastBloombergImport("TradeCSH", DtBizDate.DateTime)
            audit_trade_eqt = FendarenServices.CommonService.GetAuditLogLastBloombergImport("TradeEQT", DtBizDate.DateTime)
            audit_tscf = FendarenServices.CommonService.GetAuditLogLastBloombergImport("TSCF", DtBizDate.DateTime)
            audit_NAV = FendarenServices.CommonService.GetAuditLogLastBloombergImport("NAV", DtBizDate.DateTime)
            audit_corpaction = FendarenServices.CommonService.GetAuditLogLastBloombergImport("CorpAction", DtBizDate.DateTime)
            audit_CAVC = FendarenServices.CommonService.GetAuditLogLastBloombergImport("CAVC", DtBizDate.DateTime)

            ' Only row 0 is read. The label shows its ActionDate and StatementValues on two lines
            ' in green. With no rows, it shows "-" in the default color, so an empty result is
            ' never an error.
            If audit_tscf.Rows.Count > 0 Then
                LblBPAMLastRunTime.Text = audit_tscf(0).ActionDate & vbCrLf & audit_tscf(0).StatementValues
                LblBPAMLastRunTime.ForeColor = Color.Green
            Else
                LblBPAMLastRunTime.Text = "-"
                LblBPAMLastRunTime.ForeColor = Control.DefaultForeColor
            End If


            If audit_NAV.Rows.Count > 0 Then
                LblNAVLastRunTime.Text = audit_NAV(0).ActionDate & vbCrLf & audit_NAV(0).StatementValues
                LblNAVLastRunTime.ForeColor = Color.Green
            Else
                LblNAVLastRunTime.Text = "-"
                LblNAVLastRunTime.ForeColor = Control.DefaultForeColor
            End If

            If audit_corpaction.Rows.Count > 0 Then
                LblCALastRunTime.Text = audit_corpaction(0).ActionDate & vbCrLf & audit_corpaction(0).StatementValues
                LblCALastRunTime.ForeColor = Color.Green
            Else
                LblCALastRunTime.Text = "-"
                LblCALastRunTime.ForeColor = Control.DefaultForeColor
            End If

            If audit_CAVC.Rows.Count > 0 Then
                LblCAVCLastRunTime.Text = audit_CAVC(0).ActionDate & vbCrLf & audit_CAVC(0).StatementValues
                LblCAVCLastRunTime.ForeColor = Color.Green
            Else
                LblCAVCLastRunTime.Text = "-"
                LblCAVCLastRunTime.ForeColor = Control.DefaultForeColor
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then

                Throw

            End If
        End Try
    End Sub

    ''' <summary>
    ''' ApplyUIText runs after InitializeComponent so the localized strings replace the designer's
    ''' text.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ApplyUIText()
    End Sub
    Private Sub ApplyUIText()
        Me.Text = MYLanguage.Str_IntegrationBloombergAIM
        LblTitle.Text = MYLanguage.Str_IntegrationBloombergAIM
        LblBizDate.Text = MYLanguage.Lbl_BusinessDate
        GrpInbound.Text = MYLanguage.Str_Inbound
        GrpOutbound.Text = MYLanguage.Str_Outbound
        ' The NAV button text is upper-cased and suffixed: a language string "Nav" gives "NAV
        ' (T-1)".
        BtnOutNAV.Text = MYLanguage.Str_NAV.ToUpper() + " (T-1)"
    End Sub

    ''' <summary>
    ''' Generates the TSCF output for the date part of DtBizDate. Only on success is Initial called,
    ''' so the TSCF last-run label picks up the new audit entry; on failure the labels stay as they
    ''' were.
    ''' </summary>
    Private Sub BtnOutBPAM_Click(sender As Object, e As EventArgs) Handles BtnOutTSCF.Click
        Try
            Dim sResult As String = ""

            SplashScreenManager.CloseForm(False)
            SplashScreenManager.ShowForm(Me, GetType(FormProcessing), False, False, False)
            Thread.Sleep(300)

            If (FendarenServices.RadarPortFolioService.FENNODEX_AIMS_GenerateTSCF_Inc(DtBizDate.DateTime.Date, sResult)) Then
                SplashScreenManager.CloseForm(False)
                ' sResult is appended straight after the fixed text with no separator.
                MessageBox.Show("TSCF File Generated" & sResult, MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Initial()
            Else
                SplashScreenManager.CloseForm(False)
                MessageBox.Show(sResult, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then

                Throw

            End If
        End Try
    End Sub

    Private Sub BtnOutNAV_Click(sender As Object, e As EventArgs) Handles BtnOutNAV.Click
        Try
            Dim sResult As String = ""

            SplashScreenManager.CloseForm(False)
            SplashScreenManager.ShowForm(Me, GetType(FormProcessing), False, False, False)
            Thread.Sleep(300)

            ' Same pattern as TSCF, using the date part of DtBizDate for the NAV export.
            If (FendarenServices.RadarPortFolioService.FENNODEX_AIMS_GenerateNAV_Inc(DtBizDate.DateTime.Date, sResult)) Then
                SplashScreenManager.CloseForm(False)
                MessageBox.Show("NAV record(s) exported." & sResult, MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Initial()
            Else
                SplashScreenManager.CloseForm(False)
                MessageBox.Show(sResult, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then

                Throw

            End If
        End Try
    End Sub

    Private Sub BtnOutCAUnit_Click(sender As Object, e As EventArgs) Handles BtnOutCAUnit.Click
        Try
            Dim sResult As String = ""

            SplashScreenManager.CloseForm(False)
            SplashScreenManager.ShowForm(Me, GetType(FormProcessing), False, False, False)
            Thread.Sleep(300)

            ' Same pattern for corporate actions. The success message here omits sResult and shows
            ' only the fixed text.
            If (FendarenServices.RadarPortFolioService.FENNODEX_AIMS_GenerateCorpAction_Inc(DtBizDate.DateTime.Date, sResult)) Then
                SplashScreenManager.CloseForm(False)
                MessageBox.Show("Corporate Action record(s) exported.", MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Initial()
            Else
                SplashScreenManager.CloseForm(False)
                MessageBox.Show(sResult, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then

                Throw

            End If
        End Try
    End Sub

    ''' <summary>
    ''' Opens the path settings dialog modally. Nothing on this form is refreshed afterwards.
    ''' </summary>
    Private Sub BtnPathSetting_Click(sender As Object, e As EventArgs) Handles BtnPathSetting.Click
        Try
            Dim frm As New FormBloombergAIMSetting()
            frm.ShowDialog()

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then

                Throw

            End If
        End Try
    End Sub

    Private Sub BtnMapStock_Click(sender As Object, e As EventArgs) Handles BtnMapStock.Click
        Try
            Dim frm As New FormCTMMapStockList
            frm.ShowDialog()

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then

                Throw

            End If
        End Try
    End Sub

    Private Sub BtnMapFund_Click(sender As Object, e As EventArgs) Handles BtnMapFund.Click
        Try
            Dim frm As New FormCTMMapFundList
            ' Sets the source type to "BBG" before showing the fund mapping list, so that dialog
            ' works on Bloomberg mappings.
            frm.SetSourceType("BBG")
            frm.ShowDialog()

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then

                Throw

            End If
        End Try
    End Sub

    ''' <summary>
    ''' The CAVC export needs a date range, so the range dialog is shown before any processing
    ''' starts.
    ''' </summary>
    Private Sub BtnCAVC_Click(sender As Object, e As EventArgs) Handles BtnCAVC.Click
        Try
            Dim sResult As String = ""
            Dim sCAVCDateFrom As String = ""
            Dim sCAVCDateTo As String = ""

            Dim inputForm As New FormBloombergAIM_FENNODEX_CAVC_Input
            inputForm.ShowDialog()
            ' The range is read back as two strings after the modal dialog closes, and the dialog
            ' is disposed only after its values are read.
            inputForm.GetResult(sCAVCDateFrom, sCAVCDateTo)
            inputForm.Dispose()
            ' An empty from-date means the user supplied no range, and the export is skipped
            ' without a message. The to-date is not checked and is passed on as returned.
            If sCAVCDateFrom.Length > 0 Then
                SplashScreenManager.CloseForm(False)
                SplashScreenManager.ShowForm(Me, GetType(FormProcessing), False, False, False)
                Thread.Sleep(300)

                ' Passes the business date together with the from and to strings; on success
                ' Initial refreshes the CAVC last-run label.
                If (FendarenServices.RadarPortFolioService.FENNODEX_AIMS_GenerateCAVC_Inc(DtBizDate.DateTime.Date, sCAVCDateFrom, sCAVCDateTo, sResult)) Then
                    SplashScreenManager.CloseForm(False)
                    MessageBox.Show("CAVC File Generated" & sResult, MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Initial()
                Else
                    SplashScreenManager.CloseForm(False)
                    MessageBox.Show(sResult, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If

        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then

                Throw

            End If
        End Try
    End Sub

    ''' <summary>
    ''' Clicking the exception label opens the exception list modally. Initial runs once the list
    ''' closes, so the count reflects anything resolved there.
    ''' </summary>
    Private Sub LblMMException_Click(sender As Object, e As EventArgs) Handles LblMMException.Click
        Try
            Dim frm As New FormBloombergAIM_FENNODEX_ImportException
            frm.ShowDialog()
            frm.Dispose()
            Initial()
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then

                Throw

            End If
        End Try
    End Sub

    ''' <summary>
    ''' Bold underline on hover makes the exception label look clickable; MouseLeave restores the
    ''' regular style.
    ''' </summary>
    Private Sub LblMMException_MouseEnter(sender As Object, e As EventArgs) Handles LblMMException.MouseEnter
        LblMMException.Font = New Font(LblMMException.Font, FontStyle.Bold Or FontStyle.Underline)
    End Sub

    Private Sub LblMMException_MouseLeave(sender As Object, e As EventArgs) Handles LblMMException.MouseLeave
        LblMMException.Font = New Font(LblMMException.Font, FontStyle.Regular)
    End Sub
    ''' <summary>
    ''' Generates the new-security filtering output. This call takes no date, so DtBizDate has no
    ''' effect on it.
    ''' </summary>
    Private Sub BtnNewSecFiltering_Click(sender As Object, e As EventArgs) Handles BtnNewSecFiltering.Click
        Try
            Dim sResult As String = ""

            SplashScreenManager.CloseForm(False)
            SplashScreenManager.ShowForm(Me, GetType(FormProcessing), False, False, False)
            Thread.Sleep(300)

            If (FendarenServices.RadarPortFolioService.FENNODEX_AIMS_GenerateNewSecFiltering_Inc(sResult)) Then
                SplashScreenManager.CloseForm(False)
                MessageBox.Show("New Sec Filtering File Generated" & sResult, MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Initial()
            Else
                SplashScreenManager.CloseForm(False)
                MessageBox.Show(sResult, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            ' Same cleanup as the other generators: the splash is closed before the exception
            ' policy decides whether to rethrow.
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then

                Throw

            End If
        End Try
    End Sub
End Class
