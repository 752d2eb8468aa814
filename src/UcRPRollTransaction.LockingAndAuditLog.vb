' Configures the roll transaction screen for the selected roll type and supports a roll run. It
' switches the filter controls (dates, fund group, fund code, stock code, stock cycle, expense
' flags and asset account type) on or off, shows the matching help text, manages a processing wait
' form and writes an audit entry. LockUnlockObj reads the shared iRollIndex, first re-enables the
' controls in arObjLock_All, then applies that roll type's disable and enable lists. ShowWaitForm
' must run before SetWaitFormText, because the text calls act on the wait form it opens. All four
' subs send their failures through the same "PresentationPolicy" exception policy.
Imports FendarenServiceRef
Imports ObreRo.UtilsMod_ImportExport
Imports FendarenCommonLib
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenMultilingual
Imports System.ServiceModel
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports DevExpress.XtraSplashScreen

Partial Public Class UcRPRollTransaction
    Inherits DevExpress.XtraEditors.XtraUserControl


    ''' <summary>
    ''' Sets which input controls are usable for the roll type in iRollIndex and fills LblRollType
    ''' with the matching localized help text. Each help string is formatted with vbCrLf as argument
    ''' {0}, so a {0} placeholder in the text becomes a line break.
    ''' </summary>
    Private Sub LockUnlockObj()
        Try
            ' Resets to a known baseline by re-enabling every control in arObjLock_All before the
            ' per-type lists run, so the previous roll type's disabling does not carry over. The
            ' reset also runs when iRollIndex is -1.
            If Not IsNothing(arObjLock_All) Or iRollIndex = -1 Then
                EnableCtl(arObjLock_All, True)
            End If

            ' Indexes 0 to 35 all have a case. Any other value, such as -1, gets only the reset
            ' above and leaves the LblRollType text unchanged. Controls named in neither list keep
            ' the state the reset gave them. For example, case 0 does not list cmbFundCode, so it
            ' stays as arObjLock_All left it.
            Select Case iRollIndex
                Case 0
                    Dim arObjDisable() As Object = {cboStockCycle, dtpEndDate, cmbStockCode, cboExpFlag, cboGSTExpFlag, cmbAssetAccType}
                    Dim arObjEnable() As Object = {dtpStartdate, cmbFundGroup}
                    EnableCtl(arObjDisable, False)
                    EnableCtl(arObjEnable, True)
                    LblRollType.Text = String.Format(MainMdl.MYLanguage.Str_TrialBalanceRollHelpMsg, vbCrLf)
                ' Indexes 1 and 34 share one layout and help text, as 8 and 35 do further down.
                ' Another index that should behave like an existing one can be added to that Case
                ' list.
                Case 1, 34
                    Dim arObjDisable() As Object = {dtpEndDate, cboStockCycle, cboExpFlag, cboGSTExpFlag, cmbAssetAccType, cmbFundCode}
                    Dim arObjEnable() As Object = {dtpStartdate, cmbFundGroup, cmbStockCode}
                    EnableCtl(arObjDisable, False)
                    EnableCtl(arObjEnable, True)
                    LblRollType.Text = String.Format(MainMdl.MYLanguage.Str_EquityRollHelpMsg, vbCrLf)
                Case 2
                    Dim arObjDisable() As Object = {dtpEndDate, cboExpFlag, cboGSTExpFlag, cmbAssetAccType, cboStockCycle, cmbFundCode}
                    Dim arObjEnable() As Object = {dtpStartdate, cmbFundGroup, cmbStockCode}
                    EnableCtl(arObjDisable, False)
                    EnableCtl(arObjEnable, True)
                    LblRollType.Text = String.Format(MainMdl.MYLanguage.Str_BondRollHelpMsg, vbCrLf)
                Case 3
                    Dim arObjDisable() As Object = {dtpEndDate, cboExpFlag, cboGSTExpFlag, cmbAssetAccType, cmbFundCode}
                    Dim arObjEnable() As Object = {dtpStartdate, cmbFundGroup, cmbStockCode, cboStockCycle}
                    EnableCtl(arObjDisable, False)
                    EnableCtl(arObjEnable, True)
                    LblRollType.Text = String.Format(MainMdl.MYLanguage.Str_CashRollHelpMsg, vbCrLf)
                Case 4
                    Dim arObjDisable() As Object = {dtpEndDate, cmbStockCode, cboExpFlag, cboGSTExpFlag, cmbAssetAccType, cboStockCycle}
                    Dim arObjEnable() As Object = {dtpStartdate, cmbFundGroup}
                    EnableCtl(arObjDisable, False)
                    EnableCtl(arObjEnable, True)
                    LblRollType.Text = String.Format(MainMdl.MYLanguage.Str_RollNavHelpMsg, vbCrLf)
                Case 5
                    ' Only cases 5, 22 and 31 enable dtpEndDate. Every other case in this Select
                    ' disables it, so only these roll types let the user change the end date.
                    Dim arObjDisable() As Object = {cboStockCycle, cboExpFlag, cboGSTExpFlag, cmbAssetAccType}
                    Dim arObjEnable() As Object = {cmbStockCode, cmbFundGroup, dtpEndDate, dtpStartdate}
                    EnableCtl(arObjDisable, False)
                    EnableCtl(arObjEnable, True)
                    LblRollType.Text = String.Format(MainMdl.MYLanguage.Str_RollGainsHelpMsg, vbCrLf)
                Case 6
                    Dim arObjEnable() As Object = {dtpStartdate, cmbFundGroup, cboStockCycle, cmbStockCode}
                    Dim arObjDisable() As Object = {dtpEndDate, cboExpFlag, cboGSTExpFlag, cmbAssetAccType, cmbFundCode}
                    EnableCtl(arObjDisable, False)
                    EnableCtl(arObjEnable, True)
                    LblRollType.Text = String.Format(MainMdl.MYLanguage.Str_BondValuationHelpMsg, vbCrLf)
                Case 7
                    Dim arObjEnable() As Object = {dtpStartdate, cmbFundGroup, cboStockCycle, cmbStockCode}
                    Dim arObjDisable() As Object = {dtpEndDate, cboExpFlag, cboGSTExpFlag, cmbAssetAccType, cmbFundCode}
                    EnableCtl(arObjDisable, False)
                    EnableCtl(arObjEnable, True)
                    LblRollType.Text = String.Format(MainMdl.MYLanguage.Str_CashValuationHelpMsg, vbCrLf)
                Case 8, 35
                    Dim arObjEnable() As Object = {dtpStartdate, cmbFundGroup, cboStockCycle, cmbStockCode}
                    Dim arObjDisable() As Object = {dtpEndDate, cboExpFlag, cboGSTExpFlag, cmbAssetAccType, cmbFundCode}
                    EnableCtl(arObjDisable, False)
                    EnableCtl(arObjEnable, True)
                    LblRollType.Text = String.Format(MainMdl.MYLanguage.Str_EquityValuationHelpMsg, vbCrLf)
                Case 9
                    Dim arObjEnable() As Object = {dtpStartdate, cmbFundGroup, cboStockCycle, cmbStockCode}
                    Dim arObjDisable() As Object = {dtpEndDate, cboExpFlag, cboGSTExpFlag, cmbAssetAccType, cmbFundCode}
                    EnableCtl(arObjDisable, False)
                    EnableCtl(arObjEnable, True)
                    LblRollType.Text = String.Format(MainMdl.MYLanguage.Str_DEVValuationHelpMsg, vbCrLf)
                Case 10
                    ' Every control listed in arObjEnable also appears here. Because the disable
                    ' call runs after the enable call, dtpStartdate, cmbFundCode and cboStockCycle
                    ' end disabled, and all nine filter controls are off for this type.
                    Dim arObjDisable() As Object = {dtpEndDate, cmbStockCode, cboExpFlag, cboGSTExpFlag, cmbAssetAccType, dtpStartdate, cmbFundCode, cboStockCycle, cmbFundGroup}
                    Dim arObjEnable() As Object = {dtpStartdate, cmbFundCode, cboStockCycle}
                    EnableCtl(arObjEnable, True)
                    EnableCtl(arObjDisable, False)
                    LblRollType.Text = String.Format(MainMdl.MYLanguage.Str_BidPriceValHelpMsg, vbCrLf)
                Case 11
                    ' The two lists are disjoint, so calling enable before disable here gives the
                    ' same result as the disable-first order used by most cases.
                    Dim arObjEnable() As Object = {dtpStartdate, cmbFundGroup, cmbStockCode}
                    Dim arObjDisable() As Object = {dtpEndDate, cboStockCycle, cboExpFlag, cboGSTExpFlag, cmbAssetAccType, cmbFundCode}
                    EnableCtl(arObjEnable, True)
                    EnableCtl(arObjDisable, False)
                    LblRollType.Text = String.Format(MainMdl.MYLanguage.Str_DerivateRollHelpMsg, vbCrLf)
                Case 12
                    Dim arObjDisable() As Object = {dtpEndDate, cmbStockCode, cmbFundCode, cboStockCycle, cboExpFlag, cboGSTExpFlag, cmbAssetAccType}
                    Dim arObjEnable() As Object = {dtpStartdate}
                    EnableCtl(arObjEnable, True)
                    EnableCtl(arObjDisable, False)
                    LblRollType.Text = String.Format(MainMdl.MYLanguage.Str_AdhocPriceUploadHelpMsg, vbCrLf)
                Case 13
                    ' Cases 13, 14, 15 and 30 have only a disable list. cmbFundGroup is not in
                    ' those lists, so it keeps whatever state the reset gave it.
                    Dim arObjDisable() As Object = {dtpStartdate, dtpEndDate, cmbStockCode, cmbFundCode, cboStockCycle, cboExpFlag, cboGSTExpFlag, cmbAssetAccType}
                    EnableCtl(arObjDisable, False)
                    LblRollType.Text = String.Format(MainMdl.MYLanguage.Str_AdhocBetaUploadHelpMsg, vbCrLf)
                Case 14
                    Dim arObjDisable() As Object = {dtpStartdate, dtpEndDate, cmbStockCode, cmbFundCode, cboStockCycle, cboExpFlag, cboGSTExpFlag, cmbAssetAccType}
                    EnableCtl(arObjDisable, False)
                    LblRollType.Text = String.Format(MainMdl.MYLanguage.Str_AdhocIndexUploadHelpMsg, vbCrLf)
                Case 15
                    Dim arObjDisable() As Object = {dtpStartdate, dtpEndDate, cmbStockCode, cmbFundCode, cboStockCycle, cboExpFlag, cboGSTExpFlag, cmbAssetAccType}
                    EnableCtl(arObjDisable, False)
                    LblRollType.Text = String.Format(MainMdl.MYLanguage.Str_AdhocIssueSizeUploadHelpMsg, vbCrLf)
                Case 16
                    ' Cases 16 to 18 list only controls to disable. dtpStartdate, cmbFundGroup,
                    ' cmbFundCode and cmbStockCode therefore stay as the reset left them.
                    Dim arObjDisable() As Object = {dtpEndDate, cboStockCycle, cboExpFlag, cboGSTExpFlag, cmbAssetAccType}
                    EnableCtl(arObjDisable, False)
                    LblRollType.Text = String.Format(MainMdl.MYLanguage.Str_LNKRollHelpMsg, vbCrLf)
                Case 17
                    Dim arObjDisable() As Object = {dtpEndDate, cboStockCycle, cboExpFlag, cboGSTExpFlag, cmbAssetAccType}
                    EnableCtl(arObjDisable, False)
                    LblRollType.Text = String.Format(MainMdl.MYLanguage.Str_IRSRollHelpMsg, vbCrLf)
                Case 18
                    Dim arObjDisable() As Object = {dtpEndDate, cboStockCycle, cboExpFlag, cboGSTExpFlag, cmbAssetAccType}
                    EnableCtl(arObjDisable, False)
                    LblRollType.Text = String.Format(MainMdl.MYLanguage.Str_FWDRollHelpMsg, vbCrLf)
                Case 19
                    Dim arObjEnable() As Object = {dtpStartdate, cmbFundGroup, cboStockCycle, cmbStockCode}
                    Dim arObjDisable() As Object = {dtpEndDate, cboExpFlag, cboGSTExpFlag, cmbAssetAccType, cmbFundCode}
                    EnableCtl(arObjDisable, False)
                    EnableCtl(arObjEnable, True)
                    LblRollType.Text = String.Format(MainMdl.MYLanguage.Str_FWDValuationHelpMsg, vbCrLf)
                Case 20
                    Dim arObjEnable() As Object = {dtpStartdate, cmbFundGroup, cboStockCycle, cmbStockCode}
                    Dim arObjDisable() As Object = {dtpEndDate, cboExpFlag, cboGSTExpFlag, cmbAssetAccType, cmbFundCode}
                    EnableCtl(arObjDisable, False)
                    EnableCtl(arObjEnable, True)
                    LblRollType.Text = String.Format(MainMdl.MYLanguage.Str_DCIValuationHelpMsg, vbCrLf)
                Case 21
                    Dim arObjEnable() As Object = {dtpStartdate, cmbFundGroup, cboStockCycle, cmbStockCode}
                    Dim arObjDisable() As Object = {dtpEndDate, cboExpFlag, cboGSTExpFlag, cmbAssetAccType, cmbFundCode}
                    EnableCtl(arObjDisable, False)
                    EnableCtl(arObjEnable, True)
                    LblRollType.Text = String.Format(MainMdl.MYLanguage.Str_IRSValuationHelpMsg, vbCrLf)
                Case 22
                    ' This is the only case that enables cboExpFlag and cboGSTExpFlag. It disables
                    ' cmbFundGroup and enables cmbFundCode instead.
                    Dim arObjDisable() As Object = {cboStockCycle, cmbStockCode, cmbAssetAccType, cmbFundGroup}
                    Dim arObjEnable() As Object = {dtpStartdate, dtpEndDate, cmbFundCode, cboExpFlag, cboGSTExpFlag}
                    EnableCtl(arObjDisable, False)
                    EnableCtl(arObjEnable, True)
                    LblRollType.Text = String.Format(MainMdl.MYLanguage.Str_EQTExpHelpMsg, vbCrLf)
                Case 23
                    ' Case 23 is the only case that enables cmbAssetAccType.
                    Dim arObjDisable() As Object = {cboStockCycle, cboExpFlag, cboGSTExpFlag, dtpEndDate}
                    Dim arObjEnable() As Object = {cmbStockCode, dtpStartdate, cmbFundCode, cmbAssetAccType}
                    EnableCtl(arObjDisable, False)
                    EnableCtl(arObjEnable, True)
                    LblRollType.Text = String.Format(MainMdl.MYLanguage.Str_ChangeAssetAccTypeHelpMsg, vbCrLf)
                Case 24
                    Dim arObjDisable() As Object = {cboStockCycle, cboExpFlag, cboGSTExpFlag, dtpEndDate, cmbFundCode, cmbStockCode, cmbAssetAccType}
                    Dim arObjEnable() As Object = {dtpStartdate}
                    EnableCtl(arObjDisable, False)
                    EnableCtl(arObjEnable, True)
                    LblRollType.Text = String.Format(MainMdl.MYLanguage.Str_UploadPriceDPHelpMsg, vbCrLf)
                Case 25
                    Dim arObjDisable() As Object = {cboStockCycle, cboExpFlag, cboGSTExpFlag, cmbStockCode, dtpEndDate, cmbFundCode, cmbAssetAccType}
                    Dim arObjEnable() As Object = {dtpStartdate}
                    EnableCtl(arObjDisable, False)
                    EnableCtl(arObjEnable, True)
                    LblRollType.Text = String.Format(MainMdl.MYLanguage.Str_UploadSCBPVCHelpMsg, vbCrLf)
                Case 26
                    Dim arObjDisable() As Object = {cboStockCycle, cboExpFlag, cboGSTExpFlag, cmbStockCode, dtpEndDate, cmbFundCode, cmbAssetAccType}
                    Dim arObjEnable() As Object = {dtpStartdate}
                    EnableCtl(arObjDisable, False)
                    EnableCtl(arObjEnable, True)
                    LblRollType.Text = String.Format(MainMdl.MYLanguage.Str_UploadSCBCVCHelpMsg, vbCrLf)
                Case 27
                    Dim arObjDisable() As Object = {dtpEndDate, cboStockCycle, cboExpFlag, cboGSTExpFlag, cmbAssetAccType, cmbFundGroup}
                    Dim arObjEnable() As Object = {dtpStartdate, cmbFundCode, cmbStockCode}
                    EnableCtl(arObjDisable, False)
                    EnableCtl(arObjEnable, True)
                    LblRollType.Text = String.Format(MainMdl.MYLanguage.Str_SBLRollHelpMsg, vbCrLf)
                Case 28
                    Dim arObjEnable() As Object = {dtpStartdate, cmbFundCode, cboStockCycle, cmbStockCode}
                    Dim arObjDisable() As Object = {dtpEndDate, cboExpFlag, cboGSTExpFlag, cmbAssetAccType, cmbFundGroup}
                    EnableCtl(arObjDisable, False)
                    EnableCtl(arObjEnable, True)
                    LblRollType.Text = String.Format(MainMdl.MYLanguage.Str_SBLValuationHelpMsg, vbCrLf)
                Case 29
                    Dim arObjDisable() As Object = {cboStockCycle, dtpEndDate, cmbStockCode, cboExpFlag, cboGSTExpFlag, cmbAssetAccType}
                    Dim arObjEnable() As Object = {dtpStartdate, cmbFundCode}
                    EnableCtl(arObjDisable, False)
                    EnableCtl(arObjEnable, True)
                    LblRollType.Text = String.Format(MainMdl.MYLanguage.Str_CashFXAvgCostHelpMsg, vbCrLf)
                Case 30
                    Dim arObjDisable() As Object = {cboStockCycle, dtpEndDate, cmbStockCode, cboExpFlag, cboGSTExpFlag, cmbAssetAccType, dtpStartdate, cmbFundCode}
                    EnableCtl(arObjDisable, False)
                    LblRollType.Text = String.Format(MainMdl.MYLanguage.Str_AdhocUpdRatingBndWebHelpMsg, vbCrLf)
                Case 31
                    Dim arObjDisable() As Object = {cboStockCycle, cmbStockCode, cboExpFlag, cboGSTExpFlag, cmbAssetAccType}
                    Dim arObjEnable() As Object = {dtpStartdate, dtpEndDate, cmbFundCode}
                    EnableCtl(arObjDisable, False)
                    EnableCtl(arObjEnable, True)
                    LblRollType.Text = String.Format(MainMdl.MYLanguage.Str_RollExchangeHelpMsg, vbCrLf)
                Case 32
                    Dim arObjEnable() As Object = {dtpStartdate, cmbFundCode, cboStockCycle, cmbStockCode}
                    ' As in case 10, this disable list repeats the four controls of the enable
                    ' list and runs second. For 32 and 33, dtpStartdate, cmbFundCode,
                    ' cboStockCycle and cmbStockCode therefore end disabled along with the rest of
                    ' the list.
                    Dim arObjDisable() As Object = {dtpEndDate, cboExpFlag, cboGSTExpFlag, cmbAssetAccType, dtpStartdate, cmbFundCode, cboStockCycle, cmbStockCode}
                    EnableCtl(arObjEnable, True)
                    EnableCtl(arObjDisable, False)
                    LblRollType.Text = String.Format(MainMdl.MYLanguage.Str_CashDiminutionHelpMsg, vbCrLf)
                Case 33
                    Dim arObjEnable() As Object = {dtpStartdate, cmbFundCode, cboStockCycle, cmbStockCode}
                    Dim arObjDisable() As Object = {dtpEndDate, cboExpFlag, cboGSTExpFlag, cmbAssetAccType, dtpStartdate, cmbFundCode, cboStockCycle, cmbStockCode}
                    EnableCtl(arObjEnable, True)
                    EnableCtl(arObjDisable, False)
                    LblRollType.Text = String.Format(MainMdl.MYLanguage.Str_BondDiminutionHelpMsg, vbCrLf)
            End Select
        Catch ex As Exception
            ' ExceptionPolicy.HandleException applies the handlers configured for
            ' "PresentationPolicy". The bare Throw rethrows the original exception with its stack
            ' only when the policy returns True; otherwise the error is absorbed and the screen
            ' keeps running.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Returns the combo's EditValue, or v_sDefaultValue when that value is "ALL". v_cmb is typed
    ''' Object, so EditValue is resolved late-bound at run time. Any exception from that lookup, or
    ''' from converting the value to String, also lands in the Catch and yields the default. For
    ''' example, EditValue "ALL" with default "X" returns "X", and EditValue "F01" returns "F01".
    ''' The function is Shared and touches no instance state.
    ''' </summary>
    Private Shared Function CheckAll(ByVal v_cmb As Object, ByVal v_sDefaultValue As String) As String

        Try
            If v_cmb.EditValue = "ALL" Then
                ' Throwing here sends the "ALL" case to the same Catch as real failures, so the
                ' default comes back from a single return path.
                Throw New Exception("")
            Else
                Return v_cmb.EditValue
            End If
        Catch ex As Exception
            Return v_sDefaultValue
        End Try

    End Function

    ''' <summary>
    ''' Opens FormProcessing as the wait form for this control.
    ''' </summary>
    Private Sub ShowWaitForm()
        Try
            ' Shuts any wait form still open before showing a new one, so repeated calls never
            ' stack two forms. The False argument keeps CloseForm from raising an error when no
            ' form is shown.
            SplashScreenManager.CloseForm(False)
            SplashScreenManager.ShowForm(Me, GetType(FormProcessing), True, True)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Updates the open wait form so it reads "Rolling " plus the caption, with the picker range as
    ''' its description. SplashScreenManager.Default refers to the form ShowWaitForm opened, so this
    ''' must be called after it. For example, caption "Bond" gives "Rolling Bond".
    ''' </summary>
    Private Sub SetWaitFormText(ByVal v_sCaption As String)
        Try
            SplashScreenManager.Default.SetWaitFormCaption("Rolling " & v_sCaption)
            ' Both dates use ToShortDateString, so their format follows the current culture.
            ' dtpEndDate is read even for roll types where LockUnlockObj disabled it, so the end
            ' date shown is whatever that picker currently holds.
            SplashScreenManager.Default.SetWaitFormDescription("From " & dtpStartdate.DateTime.ToShortDateString() & " To " & dtpEndDate.DateTime.ToShortDateString() & ", Please wait...")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Writes one manual audit record through the common service for a roll run. The record holds
    ''' the action "INSERT", the module "Rolling", a detail text built from the arguments and the
    ''' start date, the screen name, the current user's U_ID and the CStr of
    ''' ModGeneral.GetIPAddress.
    ''' </summary>
    Private Sub RollingAuditLog(ByVal rollType As String, ByVal fund As String)
        Try
            ' The fund argument is printed under the "Fund Group" label whatever it holds. For
            ' example, rollType "Equity" and fund "G1" give "Roll Type: Equity, Fund Group: G1,
            ' Startdate: " followed by dtpStartdate.DateTime in its default string form.
            FendarenServices.CommonService.AuditLogManual("INSERT", "Rolling", String.Format("Roll Type: {0}, Fund Group: {1}, Startdate: {2}", rollType, fund, dtpStartdate.DateTime), "Roll Transaction Screen", SecurityManager.CurrentUser.U_ID, CStr(ModGeneral.GetIPAddress()))
        Catch ex As Exception
            ' A failed service call goes through the same policy. Unless the policy returns True,
            ' the caller carries on without the audit entry being written.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
