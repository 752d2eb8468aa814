' Runs the daily data exchange for one business date through remote services and shows when each
' feed last ran. Inbound handlers import cash (CSH), bond (BND), equity (EQT) and RR transactions,
' and outbound handlers generate BPAM, NAV, INJWTD and EFM files. Every handler checks or records
' work through the audit log, and Initial reads that same log back into the status labels. Initial
' also resets the business date picker, so it must run before the first action and again after
' each one. Import handlers refresh the form every time they finish; export handlers refresh only
' on success.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports FendarenCommonLib
Imports FendarenMultilingual
Imports FendarenServiceRef

Public Class FormBloombergAIM
    ''' <summary>
    ''' On load, fills the business date and status labels before the user can press any button,
    ''' since every handler reads DtBizDate.
    ''' </summary>
    Private Sub FormBloombergAIM_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try

            ' ** Load the initial data
            Call Initial()

        Catch ex As Exception
            ' The exception handling policy decides the outcome: a True result rethrows the
            ' original exception, while False means the policy has already dealt with it and the
            ' form stays open.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Imports cash transactions for the business date. If the audit log already shows a CSH import
    ''' for that date, the user must confirm an overwrite first. For example, if a row exists and
    ''' the user answers No, nothing is imported, errorMessage stays empty and only the refresh
    ''' runs.
    ''' </summary>
    Private Sub BtnInMMFeed_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnInMMFeed.Click
        Try
            Dim errorMessage As String = ""
            Dim DtAudit As New RS_Common.dsSDFGeneral.aaAAAAuditLogDataTable
            ' The audit lookup uses the full DateTime from the picker, while the import below
            ' passes only its Date part.
            DtAudit = FendarenServices.CommonService.GetAuditLogLastBloombergImport("CSH", DtBizDate.DateTime)
            If DtAudit.Rows.Count > 0 Then
                If MessageBox.Show("Transaction(s) imported at " + DtAudit(0).ActionDate + ". " + vbCrLf + "Do you want to overwrite it by import again?", MYLanguage.Str_Overwrite, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    ' The overwrite path calls the cash-position delete service with no date
                    ' argument and then re-imports. The delete must come before the import, or the
                    ' re-imported rows would sit beside the earlier ones.
                    FendarenServices.RadarCashService.DeleteAllFoCshPositionTrn()
                    ' The import reports problems through errorMessage instead of throwing, which
                    ' is why the text is checked after either branch.
                    FendarenServices.CommonService.ImportTranXML("CSH", DtBizDate.DateTime.Date, errorMessage)
                End If
            Else
                FendarenServices.CommonService.ImportTranXML("CSH", DtBizDate.DateTime.Date, errorMessage)
            End If

            ' An empty string means success. A non-empty message is shown, but the refresh below
            ' still runs.
            If errorMessage <> "" Then
                MessageBox.Show(errorMessage, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            ' Re-reads the audit log so the status labels show the new import time. This also
            ' resets DtBizDate to the service's business date.
            Call Initial()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Has the same flow as the cash import, using the BND audit code and the bond-position delete
    ''' service on overwrite.
    ''' </summary>
    Private Sub BtnInBndFeed_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnInBndFeed.Click
        Try
            Dim errorMessage As String = ""
            Dim DtAudit As New RS_Common.dsSDFGeneral.aaAAAAuditLogDataTable
            DtAudit = FendarenServices.CommonService.GetAuditLogLastBloombergImport("BND", DtBizDate.DateTime)
            If DtAudit.Rows.Count > 0 Then
                If MessageBox.Show("Transaction(s) imported at " + DtAudit(0).ActionDate + ". " + vbCrLf + "Do you want to overwrite it by import again?", MYLanguage.Str_Overwrite, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    ' The bond delete, like the cash delete, takes no date argument and must run
                    ' before the re-import.
                    FendarenServices.RadarBondService.DeleteAllFoBndPositionTrn()
                    FendarenServices.CommonService.ImportTranXML("BND", DtBizDate.DateTime.Date, errorMessage)
                End If
            Else
                FendarenServices.CommonService.ImportTranXML("BND", DtBizDate.DateTime.Date, errorMessage)
            End If
            If errorMessage <> "" Then
                MessageBox.Show(errorMessage, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            Call Initial()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Has the same flow as the cash import, using the EQT audit code and the stock-position delete
    ''' service on overwrite.
    ''' </summary>
    Private Sub BtnInEqtFeed_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnInEqtFeed.Click
        Try
            Dim errorMessage As String = ""
            Dim DtAudit As New RS_Common.dsSDFGeneral.aaAAAAuditLogDataTable
            DtAudit = FendarenServices.CommonService.GetAuditLogLastBloombergImport("EQT", DtBizDate.DateTime)
            If DtAudit.Rows.Count > 0 Then
                If MessageBox.Show("Transaction(s) imported at " + DtAudit(0).ActionDate + ". " + vbCrLf + "Do you want to overwrite it by import again?", MYLanguage.Str_Overwrite, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    FendarenServices.RadarStockService.DeleteAllFoEqtPositionTrn()
                    FendarenServices.CommonService.ImportTranXML("EQT", DtBizDate.DateTime.Date, errorMessage)
                End If
            Else
                FendarenServices.CommonService.ImportTranXML("EQT", DtBizDate.DateTime.Date, errorMessage)
            End If

            If errorMessage <> "" Then
                MessageBox.Show(errorMessage, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            Call Initial()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the form's status view. It fetches the business date, then runs one last-import
    ''' audit lookup for each of eight feed codes and fills a matching label from the first row of
    ''' each result.
    ''' </summary>
    Private Sub Initial()
        Try
            ' Replaces whatever date the user picked with the date from the service. All lookups
            ' in this method, and any handler run afterwards, use this value.
            DtBizDate.DateTime = FendarenServices.UtilityService.GetBoBizDate(0, 0)
            Dim DtAuditBND As New RS_Common.dsSDFGeneral.aaAAAAuditLogDataTable
            Dim DtAuditCSH As New RS_Common.dsSDFGeneral.aaAAAAuditLogDataTable
            Dim DtAuditRR As New RS_Common.dsSDFGeneral.aaAAAAuditLogDataTable
            Dim DtAuditEQT As New RS_Common.dsSDFGeneral.aaAAAAuditLogDataTable
            Dim DtAuditBPAM As New RS_Common.dsSDFGeneral.aaAAAAuditLogDataTable
            Dim DtAuditNAV As New RS_Common.dsSDFGeneral.aaAAAAuditLogDataTable
            Dim DtAuditCICW As New RS_Common.dsSDFGeneral.aaAAAAuditLogDataTable
            Dim DtAuditEFM As New RS_Common.dsSDFGeneral.aaAAAAuditLogDataTable
            ' The lookups run in sequence, one service call each, and all use the business date
            ' just set above.
            DtAuditBND = FendarenServices.CommonService.GetAuditLogLastBloombergImport("BND", DtBizDate.DateTime)
            DtAuditCSH = FendarenServices.CommonService.GetAuditLogLastBloombergImport("CSH", DtBizDate.DateTime)
            DtAuditRR = FendarenServices.CommonService.GetAuditLogLastBloombergImport("RR", DtBizDate.DateTime)
            DtAuditEQT = FendarenServices.CommonService.GetAuditLogLastBloombergImport("EQT", DtBizDate.DateTime)
            DtAuditBPAM = FendarenServices.CommonService.GetAuditLogLastBloombergImport("BPAM", DtBizDate.DateTime)
            DtAuditNAV = FendarenServices.CommonService.GetAuditLogLastBloombergImport("NAV", DtBizDate.DateTime)
            ' The CICW status label is fed by the INJWTD code, the same code whose file the
            ' BtnOutCICW handler generates.
            DtAuditCICW = FendarenServices.CommonService.GetAuditLogLastBloombergImport("INJWTD", DtBizDate.DateTime)
            DtAuditEFM = FendarenServices.CommonService.GetAuditLogLastBloombergImport("EFM", DtBizDate.DateTime)

            ' For each feed, a row means the feed has run. The label gets the ActionDate and
            ' StatementValues of row 0 on two lines, shown in green. No rows gives "-" in the
            ' default colour, so a label left over from an earlier refresh is cleared.
            If DtAuditBND.Rows.Count > 0 Then
                LblBndLastRunTime.Text = DtAuditBND(0).ActionDate & vbCrLf & DtAuditBND(0).StatementValues
                LblBndLastRunTime.ForeColor = Color.Green
            Else
                LblBndLastRunTime.Text = "-"
                LblBndLastRunTime.ForeColor = Me.DefaultForeColor
            End If

            If DtAuditCSH.Rows.Count > 0 Then
                LblMMLastRunTime.Text = DtAuditCSH(0).ActionDate & vbCrLf & DtAuditCSH(0).StatementValues
                LblMMLastRunTime.ForeColor = Color.Green
            Else
                LblMMLastRunTime.Text = "-"
                LblMMLastRunTime.ForeColor = Me.DefaultForeColor
            End If

            If DtAuditRR.Rows.Count > 0 Then
                LblRRLastRunTime.Text = DtAuditRR(0).ActionDate & vbCrLf & DtAuditRR(0).StatementValues
                LblRRLastRunTime.ForeColor = Color.Green
            Else
                LblRRLastRunTime.Text = "-"
                LblRRLastRunTime.ForeColor = Me.DefaultForeColor
            End If

            If DtAuditEQT.Rows.Count > 0 Then
                LblEqtLastRunTime.Text = DtAuditEQT(0).ActionDate & vbCrLf & DtAuditEQT(0).StatementValues
                LblEqtLastRunTime.ForeColor = Color.Green
            Else
                LblEqtLastRunTime.Text = "-"
                LblEqtLastRunTime.ForeColor = Me.DefaultForeColor
            End If

            If DtAuditBPAM.Rows.Count > 0 Then
                LblBPAMLastRunTime.Text = DtAuditBPAM(0).ActionDate & vbCrLf & DtAuditBPAM(0).StatementValues
                LblBPAMLastRunTime.ForeColor = Color.Green
            Else
                LblBPAMLastRunTime.Text = "-"
                LblBPAMLastRunTime.ForeColor = Me.DefaultForeColor
            End If

            If DtAuditNAV.Rows.Count > 0 Then
                LblNAVLastRunTime.Text = DtAuditNAV(0).ActionDate & vbCrLf & DtAuditNAV(0).StatementValues
                LblNAVLastRunTime.ForeColor = Color.Green
            Else
                LblNAVLastRunTime.Text = "-"
                LblNAVLastRunTime.ForeColor = Me.DefaultForeColor
            End If

            If DtAuditCICW.Rows.Count > 0 Then
                LblCICWLastRunTime.Text = DtAuditCICW(0).ActionDate & vbCrLf & DtAuditCICW(0).StatementValues
                LblCICWLastRunTime.ForeColor = Color.Green
            Else
                LblCICWLastRunTime.Text = "-"
                LblCICWLastRunTime.ForeColor = Me.DefaultForeColor
            End If

            If DtAuditEFM.Rows.Count > 0 Then
                LblEFMLastRunTime.Text = DtAuditEFM(0).ActionDate & vbCrLf & DtAuditEFM(0).StatementValues
                LblEFMLastRunTime.ForeColor = Color.Green
            Else
                LblEFMLastRunTime.Text = "-"
                LblEFMLastRunTime.ForeColor = Me.DefaultForeColor
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' ApplyUIText must follow InitializeComponent, because the labels and buttons it sets exist
    ''' only after the designer code has created them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ApplyUIText()
    End Sub
    ''' <summary>
    ''' Pulls all captions from MYLanguage, so changing a label's wording belongs in the language
    ''' resources and not in this form.
    ''' </summary>
    Private Sub ApplyUIText()
        Me.Text = MYLanguage.Str_IntegrationBloombergAIM
        Me.LblTitle.Text = MYLanguage.Str_IntegrationBloombergAIM
        Me.LblBizDate.Text = MYLanguage.Lbl_BusinessDate

        Me.GrpInbound.Text = MYLanguage.Str_Inbound
        Me.GrpOutbound.Text = MYLanguage.Str_Outbound
        Me.BtnInMMFeed.Text = MYLanguage.Str_MoneyMarket.ToUpper
        Me.BtnInBndFeed.Text = MYLanguage.Str_Bond.ToUpper
        Me.BtnInEqtFeed.Text = MYLanguage.Str_EquityUT.ToUpper
        Me.BtnOutCICW.Text = MYLanguage.Str_CICW.ToUpper
        ' Only the NAV button gets a fixed " (T-1)" suffix after its localized caption.
        Me.BtnOutNAV.Text = MYLanguage.Str_NAV.ToUpper & " (T-1)"
        Me.BtnOutBPAM.Text = MYLanguage.Str_BPAMPrice.ToUpper
        Me.BtnOutEFM.Text = MYLanguage.Str_EFMTrade.ToUpper

        ' The three import buttons share one import tooltip, and the four export buttons below
        ' share one export tooltip.
        Me.BtnInMMFeed.SuperTip = ObreRo.ModClientUtility.GetSuperTips(MYLanguage.Stt_Import, MYLanguage.Stc_Import)
        Me.BtnInBndFeed.SuperTip = ObreRo.ModClientUtility.GetSuperTips(MYLanguage.Stt_Import, MYLanguage.Stc_Import)
        Me.BtnInEqtFeed.SuperTip = ObreRo.ModClientUtility.GetSuperTips(MYLanguage.Stt_Import, MYLanguage.Stc_Import)

        Me.BtnOutCICW.SuperTip = ObreRo.ModClientUtility.GetSuperTips(MYLanguage.Stt_Export, MYLanguage.Stc_Export)
        Me.BtnOutNAV.SuperTip = ObreRo.ModClientUtility.GetSuperTips(MYLanguage.Stt_Export, MYLanguage.Stc_Export)
        Me.BtnOutBPAM.SuperTip = ObreRo.ModClientUtility.GetSuperTips(MYLanguage.Stt_Export, MYLanguage.Stc_Export)
        Me.BtnOutEFM.SuperTip = ObreRo.ModClientUtility.GetSuperTips(MYLanguage.Stt_Export, MYLanguage.Stc_Export)
    End Sub
    ''' <summary>
    ''' Generates the BPAM file while a processing splash is shown. This is the only export that
    ''' passes no business date to its service call.
    ''' </summary>
    Private Sub BtnOutBPAM_Click(sender As Object, e As EventArgs) Handles BtnOutBPAM.Click
        Try
            Dim ErrMsg As String = ""
            ' Closes any splash left open by an earlier action before showing a new one, so only
            ' one processing form is ever displayed.
            SplashScreenManager.CloseForm(False)
            SplashScreenManager.ShowForm(Me, GetType(FormProcessing), False, False, False)
            ' Waits 300 ms on the UI thread after showing the splash, before the blocking service
            ' call begins.
            System.Threading.Thread.Sleep(300)

            ' The service returns True on success and fills ErrMsg otherwise. The splash is closed
            ' in both branches before any message box, so the box is not hidden behind it.
            If FendarenServices.CommonService.GenerateBPAM_IncFile(ErrMsg) = True Then
                SplashScreenManager.CloseForm(False)
                MessageBox.Show("BPAM record(s) exported.", MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Refreshes only after a successful export. A failed export leaves the labels and
                ' date as they were.
                Call Initial()
            Else
                SplashScreenManager.CloseForm(False)
                MessageBox.Show(ErrMsg, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            ' The splash is closed here too, so an exception cannot leave it on screen while the
            ' policy handles the error.
            SplashScreenManager.CloseForm(False)
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Generates the NAV file for the date part of the picker. The flow matches the BPAM export:
    ''' splash, service call, then the result message.
    ''' </summary>
    Private Sub BtnOutNAV_Click(sender As Object, e As EventArgs) Handles BtnOutNAV.Click
        Try
            Dim ErrMsg As String = ""
            SplashScreenManager.CloseForm(False)
            SplashScreenManager.ShowForm(Me, GetType(FormProcessing), False, False, False)
            System.Threading.Thread.Sleep(300)

            If FendarenServices.CommonService.GenerateNAV_IncFile(DtBizDate.DateTime.Date, ErrMsg) = True Then
                SplashScreenManager.CloseForm(False)
                MessageBox.Show("NAV record(s) exported.", MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Call Initial()
            Else
                SplashScreenManager.CloseForm(False)
                MessageBox.Show(ErrMsg, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Generates the cash injection and withdrawal (INJWTD) file for the business date, which the
    ''' CICW status label then reflects after a successful refresh.
    ''' </summary>
    Private Sub BtnOutCICW_Click(sender As Object, e As EventArgs) Handles BtnOutCICW.Click
        Try
            Dim ErrMsg As String = ""
            SplashScreenManager.CloseForm(False)
            SplashScreenManager.ShowForm(Me, GetType(FormProcessing), False, False, False)
            System.Threading.Thread.Sleep(300)

            If FendarenServices.CommonService.GenerateINJWTD_IncFile(DtBizDate.DateTime.Date, ErrMsg) = True Then
                SplashScreenManager.CloseForm(False)
                MessageBox.Show("Cash Injection Withdrawal record(s) exported.", MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Call Initial()
            Else
                SplashScreenManager.CloseForm(False)
                MessageBox.Show(ErrMsg, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Generates the consolidated EFM file for the business date, with the same splash and message
    ''' flow as the other exports.
    ''' </summary>
    Private Sub BtnOutEFM_Click(sender As Object, e As EventArgs) Handles BtnOutEFM.Click
        Try
            Dim ErrMsg As String = ""
            SplashScreenManager.CloseForm(False)
            SplashScreenManager.ShowForm(Me, GetType(FormProcessing), False, False, False)
            System.Threading.Thread.Sleep(300)

            If FendarenServices.CommonService.GenerateConsolidatedEFMFile(DtBizDate.DateTime.Date, ErrMsg) = True Then
                SplashScreenManager.CloseForm(False)
                MessageBox.Show("EFM Consolidated File exported.", MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Call Initial()
            Else
                SplashScreenManager.CloseForm(False)
                MessageBox.Show(ErrMsg, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Opens the settings dialog modally. The form is not refreshed when the dialog closes.
    ''' </summary>
    Private Sub BtnPathSetting_Click(sender As Object, e As EventArgs) Handles BtnPathSetting.Click
        Try
            Dim frm As New FormBloombergAIMSetting
            frm.ShowDialog()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Opens the stock mapping list modally, with no refresh afterwards.
    ''' </summary>
    Private Sub BtnMapStock_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnMapStock.Click
        Try
            Dim frm As New FormCTMMapStockList
            frm.ShowDialog()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Opens the import report modally. Like the other dialog buttons, it changes nothing on this
    ''' form.
    ''' </summary>
    Private Sub BtnImportReport_Click(sender As Object, e As EventArgs) Handles BtnImportReport.Click
        Try
            Dim frm As New FormBloombergAIMReport
            frm.ShowDialog()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Imports RR transactions, but unlike the other feeds it never offers an overwrite. Any
    ''' existing RR audit row for the date blocks the import, and a Stop box shows that earlier time
    ''' formatted as yyyy-MM-dd HH:mm:ss.
    ''' </summary>
    Private Sub BtnInRRFeed_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnInRRFeed.Click
        Try
            Dim errorMessage As String = ""
            Dim dtAudit As RS_Common.dsSDFGeneral.aaAAAAuditLogDataTable = Nothing
            dtAudit = FendarenServices.CommonService.GetAuditLogLastBloombergImport("RR", DtBizDate.DateTime)

            ' In the blocked branch errorMessage stays empty, so only the Stop box appears, and
            ' the refresh below still runs.
            If dtAudit.Rows.Count > 0 Then
                MessageBox.Show("Transaction(s) imported at " & Format(dtAudit.Item(0).ActionDate, "yyyy-MM-dd HH:mm:ss") & ".", MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                FendarenServices.CommonService.ImportTranXML("RR", DtBizDate.DateTime.Date, errorMessage)
            End If

            If errorMessage <> "" Then
                MessageBox.Show(errorMessage, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

            Call Initial()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
