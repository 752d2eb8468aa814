' A dialog for freezing or unfreezing bonus units of one stock in one fund, which saves the new
' frozen total and a log entry. Init sets the mode and fills the fields. The mode flag bFCheck
' then decides how the edited amount combines with the current frozen amount, what the full-amount
' checkbox fills in, and how the log row is built. Editing the amount recomputes the new total and
' enables Save only for a nonzero amount. On save, the form updates or creates the transaction row
' for the master ID, sends it and a log row to the service, and closes.
Imports DevExpress
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices
Imports FendarenServiceRef.RS_RadarPortFolio

Public Class FormFreezeUnit
    ''' <summary>
    ''' True for freeze mode and False for unfreeze mode; set once in Init and read by every
    ''' handler.
    ''' </summary>
    Private bFCheck As Boolean
    ''' <summary>
    ''' Mode word inserted into the save confirmation message.
    ''' </summary>
    Private sText As String
    Private sMstID As String 'keep mstid
    ''' <summary>
    ''' Call this before showing the form. v_dCurrFreeze and r_dtFreezeDt are declared ByRef but are
    ''' only read here; the date is used only in unfreeze mode.
    ''' </summary>
    Public Sub Init(ByVal Checking As Boolean, _
               ByVal v_sFundCode As String, _
               ByVal v_sStockCode As String, _
               ByVal v_dHolding As Double, _
               ByVal v_sMasterID As String, _
               ByRef v_dCurrFreeze As Double, _
               ByRef r_dtFreezeDt As DateTime)


        Try
            bFCheck = Checking
            sMstID = v_sMasterID 'keep mstid
            Me.TxtHolding.Text = FormatNumber(v_dHolding, 2, TriState.False, TriState.UseDefault, TriState.True)

            If Checking = True Then
                sText = MYLanguage.Str_FreezeCap
                Me.LblTitle.Text = MYLanguage.Str_FreezingBonusUnitScreen
                Me.ChkFreeze.Text = MYLanguage.Str_FreezeFullAmount
                Me.DtpFreezeDate.Enabled = True
                ' In freeze mode the user may pick the date, which starts at the business date
                ' from the utility service.
                Me.DtpFreezeDate.DateTime = UtilityService.GetBoBizDate(0, 0)
            Else
                sText = MYLanguage.Str_UnFreezeCap
                Me.LblTitle.Text = MYLanguage.Str_FreezingBonusUnitScreen
                Me.ChkFreeze.Text = MYLanguage.Str_UnFreezeFullAmount
                Me.DtpFreezeDate.Enabled = False
                ' In unfreeze mode the existing freeze date is shown without its time part and
                ' cannot be changed.
                Me.DtpFreezeDate.DateTime = r_dtFreezeDt.Date
            End If

            Me.TxtStockCode.Text = v_sStockCode
            Me.TxtFundCode.Text = v_sFundCode
            Me.txtCurrFreeze.Text = FormatNumber(v_dCurrFreeze.ToString, 2, TriState.False, TriState.UseDefault, TriState.True)
            ' With the edit amount at zero, the new total starts equal to the current frozen
            ' amount.
            Me.CalcFreeze.Value = 0
            Me.TxtFreezeUnit.Text = FormatNumber(v_dCurrFreeze.ToString, 2, TriState.False, TriState.UseDefault, TriState.True)

        Catch ex As Exception
            ' The policy decides whether the exception is rethrown; otherwise it is swallowed and
            ' the form stays open.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CalcFreeze_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles CalcFreeze.Validating
        Try
            ' Keeps the new total within 0 to holding. Example: holding 1,000.00, current 300.00,
            ' freeze mode with an entry of 800 gives 1,100.00, so focus is held in the editor.
            If CDbl(TxtFreezeUnit.Text) > CDbl(TxtHolding.Text) Or CDbl(TxtFreezeUnit.Text) < 0 Then
                e.Cancel = True
            Else
                e.Cancel = False
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CalcFreeze_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalcFreeze.ValueChanged
        Try
            ' Unfreeze subtracts the edit amount and freeze adds it. Example: current 300.00 and
            ' an edit of 50 gives 250.00 when unfreezing or 350.00 when freezing.
            If bFCheck = False Then
                Me.TxtFreezeUnit.Text = FormatNumber((CDbl((txtCurrFreeze.Text)) - Convert.ToDouble(Me.CalcFreeze.Value)).ToString, 2, TriState.False, TriState.UseDefault, TriState.True)
            Else
                Me.TxtFreezeUnit.Text = FormatNumber((CDbl((txtCurrFreeze.Text)) + Convert.ToDouble(Me.CalcFreeze.Value)).ToString, 2, TriState.False, TriState.UseDefault, TriState.True)
            End If

            ' A zero edit would save no change, so Save stays disabled.
            If (CalcFreeze.Value <> 0) Then
                BtnSave.Enabled = True
            Else
                BtnSave.Enabled = False
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnSaveFreeze_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        Try
            Dim dsEXTNLPROJBO As New DsProEqtBo.aaEqtBonusFreezeUnitTrnDataTable

            ' Loads any existing freeze transaction for this master ID before the user confirms.
            dsEXTNLPROJBO = RadarPortFolioService.GetBonusFreezeTrnByMasterID(sMstID)

            If MessageBox.Show(MYLanguage.Str_AreYouSureSaveThis + " " + sText + " " + MYLanguage.Str_Record + "?", MYLanguage.Hdr_SaveConfirmation, MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK Then

                Dim drFreeze As DsProEqtBo.aaEqtBonusFreezeUnitTrnRow
                ' Only the first row is touched, and its FreezeUnit is overwritten with the new
                ' total rather than added to.
                If dsEXTNLPROJBO.Rows.Count > 0 Then
                    dsEXTNLPROJBO(0).FreezeDate = DtpFreezeDate.DateTime
                    dsEXTNLPROJBO(0).FreezeUnit = CDec(TxtFreezeUnit.Text)
                    dsEXTNLPROJBO(0).KeyInBy = SecurityManager.CurrentUser.U_ID
                    dsEXTNLPROJBO(0).KeyinDate = Date.Now
                Else
                    drFreeze = dsEXTNLPROJBO.NewaaEqtBonusFreezeUnitTrnRow
                    ' A new row gets a run number with the "FRZ" prefix and a fixed maturity date.
                    drFreeze.qFreezeID = UtilityService.GetFendarenRunNo("FRZ")
                    drFreeze.MaturityDate = CDate("1-Jan-1990")
                    drFreeze.FreezeDate = DtpFreezeDate.DateTime
                    drFreeze.FreezeUnit = CDec(TxtFreezeUnit.Text)
                    drFreeze.qFundCode = TxtFundCode.Text
                    drFreeze.qStockCode = TxtStockCode.Text
                    drFreeze.qMasterID = sMstID
                    drFreeze.KeyInBy = SecurityManager.CurrentUser.U_ID
                    drFreeze.KeyinDate = Date.Now
                    dsEXTNLPROJBO.Rows.Add(drFreeze)
                End If
                'LOG table
                Dim dsFrzTrnLog As New DsProEqtBo.aaEqtFreezeTrnLogDataTable
                Dim drFrzTrnLog As DsProEqtBo.aaEqtFreezeTrnLogRow = dsFrzTrnLog.NewaaEqtFreezeTrnLogRow
                With drFrzTrnLog
                    ' Row 0 is either the updated row or, when the table was empty, the row just
                    ' added.
                    .qFundCode = dsEXTNLPROJBO(0).qFundCode
                    .qStockCode = dsEXTNLPROJBO(0).qStockCode
                    .KeyinDate = Date.Now
                    .KeyInBy = SecurityManager.CurrentUser.U_ID

                    ' Freeze logs the whole new total negated, dated with the freeze date.
                    ' Unfreeze logs only the released amount as a positive value, dated today.
                    ' Example: current 300 plus 50 logs -350 for a freeze, while 50 released logs
                    ' 50.
                    If bFCheck = True Then
                        .FreezeType = "F"
                        'Negative value for LOG
                        .FreezeUnit = dsEXTNLPROJBO(0).FreezeUnit * (-1)
                        .ActionDate = dsEXTNLPROJBO(0).FreezeDate
                    Else
                        .FreezeType = "U"
                        .FreezeUnit = Math.Abs(CDec(Me.CalcFreeze.Value))
                        .ActionDate = Date.Now.Date
                    End If
                End With
                dsFrzTrnLog.Rows.Add(drFrzTrnLog)
                'LOG table

                RadarPortFolioService.AddNewBonusFreezeTrn(dsEXTNLPROJBO)

                'LOG table
                RadarPortFolioService.Update_aaEqtFreezeTrnLog(dsFrzTrnLog)
                'LOG table
            Else
                ' Cancelling saves nothing and leaves the form open.
                Exit Sub
            End If

            MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)

            ' The form closes only after both service calls return without an exception.
            Me.Close()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Setting CalcFreeze raises its ValueChanged handler, which recomputes the total and Save
    ''' state. Example: holding 1,000, current 300. Freeze fills in 700, giving a total of 1,000;
    ''' unfreeze fills in 300, giving 0.
    ''' </summary>
    Private Sub ChkFreeze_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkFreeze.EditValueChanged
        Try
            If ChkFreeze.Checked = True Then
                If bFCheck = True Then
                    Me.CalcFreeze.Value = CDec(TxtHolding.Text) - CDec(txtCurrFreeze.Text)
                Else
                    Me.CalcFreeze.Value = CDec(txtCurrFreeze.Text)
                End If
            Else
                Me.CalcFreeze.Value = 0
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' Runs after InitializeComponent so the controls exist; Init later replaces the title and
        ' checkbox text for the chosen mode.
        ApplyUIText()
    End Sub

    Private Sub ApplyUIText()
        Dim lg = MainMdl.MYLanguage

        ' Labels
        LblStockCode.Text = lg.Lbl_StockCode
        LblFundCode.Text = lg.Lbl_FundCode
        LblCurrentHolding.Text = lg.Lbl_CurrentHolding
        LblFreezeDate.Text = lg.Lbl_FreezeDate
        LblCurFreezeUnit.Text = lg.Lbl_CurFreezeUnit
        LblFreezeUnit.Text = lg.Lbl_EditFreezeUnit
        LblNewFreezeUnit.Text = lg.Lbl_NewFreezeUnit

        ' Buttons
        BtnSave.Text = lg.Btn_Save

        ' Form title
        Me.Text = lg.Str_FreezingBonusUnitScreen

        ' Header strings
        LblTitle.Text = lg.Str_FreezingBonusUnitScreen
        ' Default freeze wording; Init changes it in unfreeze mode.
        ChkFreeze.Text = lg.Str_FreezeFullAmount

        ' Tooltips
        DtpFreezeDate.SuperTip = GetSuperTips(lg.Stt_FreezeDate, lg.Stc_FreezeDate)
        CalcFreeze.SuperTip = GetSuperTips(lg.Stt_FreezeUnit, lg.Stc_FreezeUnit)
        ChkFreeze.SuperTip = GetSuperTips(lg.Stt_ChkToFreezeAll, lg.Stc_ChkToFreezeAll)
        BtnSave.SuperTip = GetSuperTips(lg.Stt_Save, lg.Stc_Save)
    End Sub
End Class
