' Collects one dual-currency-investment instruction on a form and saves it as a pending
' instruction row, then emails a summary to the chosen representative. The four lookup editors
' share one set of button, new-value and spin handlers, and those handlers fill their lists on
' demand through LoadCMB. Choosing a client, counterparty or currency pair fills the read-only
' name boxes beside it. A timer keeps the trade-date clock running and moves the settle date when
' the day changes. BtnSave_Click reads every editor's text back into the row, so the formatting
' done in the change and lost-focus handlers decides what gets parsed there.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices
Imports FendarenServiceRef.RS_RadarPortFolio.DsProGenFo
Imports FendarenServiceRef.RS_SDFTran.dsSDFTran
Imports FendarenMultilingual
Imports System.Math
Imports DevExpress.XtraGrid.Views.Grid

Public Class FormInstructionDCI
    ''' <summary>
    ''' Fills every caption and tooltip from MYLanguage at load time, so the text follows the
    ''' current language and not the designer values.
    ''' </summary>
    Private Sub ApplyUIText()
        Me.Text = MYLanguage.Hdr_DCINewInstruction
        LblTitle.Text = MYLanguage.Hdr_DCINewInstruction
        grpInstructionDetail.Text = MYLanguage.Str_InstructionDetails
        LblSubTitle.Text = MYLanguage.Str_InstructionDetailsDesc
        lblPCM.Text = MYLanguage.Lbl_PCM
        lblClientCode.Text = MYLanguage.Lbl_ClientNameCode
        lblCPCode.Text = MYLanguage.Lbl_CounterPartyCode
        lblPrincipalAmt.Text = MYLanguage.Lbl_PrincipalAmount
        lblSpotRate.Text = MYLanguage.Lbl_SpotRate
        lblStrikeRate.Text = MYLanguage.Lbl_StrikeRate
        lblYieldToClient.Text = MYLanguage.Lbl_YieldToClient
        lblRemark.Text = MYLanguage.Lbl_Remarks
        lblDealerName.Text = MYLanguage.Lbl_DealerName
        lblInstructionDateTime.Text = MYLanguage.Lbl_TradeDate
        lblTempatanAsing.Text = MYLanguage.Lbl_TempatanAsing
        lblPenang.Text = MYLanguage.Lbl_Penang
        lblCurrencyPair.Text = MYLanguage.Lbl_CurrencyPair
        lblBaseCurrency.Text = MYLanguage.Lbl_BaseCurrency
        lblAltCurrency.Text = MYLanguage.Lbl_AlternateCurrency
        lblSettlementDate.Text = MYLanguage.Lbl_SettlementDate
        lblTenor.Text = MYLanguage.Lbl_TenorDays
        BtnSave.Text = MYLanguage.Btn_Save

        ' Each SuperTip is built from a title string (Stt_) and a content string (Stc_) taken from
        ' the same language source.
        CmbPCM.SuperTip = GetSuperTips(MYLanguage.Stt_RepresentativeID, MYLanguage.Stc_RepresentativeID)
        CmbCurrencyPair.SuperTip = GetSuperTips(MYLanguage.Stt_CurrencyPair, MYLanguage.Stc_CurrencyPair)
        CmbClientCode.SuperTip = GetSuperTips(MYLanguage.Stt_FundCode, MYLanguage.Stc_FundCode)
        CmbBaseCurrency.SuperTip = GetSuperTips(MYLanguage.Stt_BaseCurrency, MYLanguage.Stc_BaseCurrency)
        CmbCPCode.SuperTip = GetSuperTips(MYLanguage.Stt_CounterPartyCode, MYLanguage.Stc_CounterPartyCode)
        dtSettleDate.SuperTip = GetSuperTips(MYLanguage.Stt_SettlementDate, MYLanguage.Stc_SettlementDate)
        TxtTenor.SuperTip = GetSuperTips(MYLanguage.Stt_Tenor, MYLanguage.Stc_TenorDays)
        TxtPrincipalAmt.SuperTip = GetSuperTips(MYLanguage.Stt_PrincipalAmt, MYLanguage.Stc_PrincipalAmt)
        TxtSpotRate.SuperTip = GetSuperTips(MYLanguage.Stt_SpotRate, MYLanguage.Stc_SpotRate)
        TxtStrikeRate.SuperTip = GetSuperTips(MYLanguage.Stt_StrikeRate, MYLanguage.Stc_StrikeRate)
        calcYield.SuperTip = GetSuperTips(MYLanguage.Stt_YieldToClient, MYLanguage.Stc_YieldToClient)
        BtnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
        mmRemark.SuperTip = GetSuperTips(MYLanguage.Stt_Remarks, MYLanguage.Stc_Remarks)

    End Sub

    ''' <summary>
    ''' The handlers can only be attached after InitializeComponent, because the four lookup editors
    ''' are created there. All four share the same three handlers, which tell the controls apart by
    ''' sender.Name.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        AddHandler CmbPCM.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbPCM.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbPCM.Spin, AddressOf CmbControl_Spin

        AddHandler CmbClientCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbClientCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbClientCode.Spin, AddressOf CmbControl_Spin

        AddHandler CmbCPCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbCPCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbCPCode.Spin, AddressOf CmbControl_Spin

        AddHandler CmbCurrencyPair.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbCurrencyPair.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbCurrencyPair.Spin, AddressOf CmbControl_Spin
    End Sub

    ''' <summary>
    ''' Chooses the list source from the editor's Name and passes v_sKey through as the search text.
    ''' An editor whose name is not in the Select Case gets no list. Nothing is called with no key,
    ''' so the Ellipsis button loads the source without a filter.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Try
            Select Case v_ObjCmb.Name
                Case "CmbPCM" : QuickCMBLoad("REPRESENTATIVESDF", v_ObjCmb, v_sKey)
                ' Only the client list gets column captions, joined with "|" as code then name.
                Case "CmbClientCode" : QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, , , MYLanguage.Col_ClientCode & "|" & MYLanguage.Col_ClientName)
                Case "CmbCPCode" : QuickCMBLoad("COUNTERPARTYSDF_FULL", v_ObjCmb, v_sKey)
                Case "CmbCurrencyPair" : QuickCMBLoad("CURRENCYPAIRSDF", v_ObjCmb, v_sKey)
            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' The Ellipsis button reloads the list and opens it. The OK button opens a screen for adding a
    ''' new record, but only for the PCM and currency-pair editors. The other editors ignore OK.
    ''' </summary>
    Private Sub CmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try

            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                LoadCMB(sender)
                sender.ShowPopup()
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.OK Then
                Select Case sender.Name
                    Case "CmbPCM" : AutoWizard.ShowNewRecord("IaaAAARepresentativeSdf")
                    Case "CmbCurrencyPair" : Dim fCurrencyPairSdf As New FormCurrencyPairSdf : fCurrencyPairSdf.ShowDialog()
                End Select
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Raised when the typed text is not in the list. The text is used as the search key and the
    ''' popup is reopened, so the user sees the filtered matches instead of a rejected entry.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' With empty text nothing is reloaded, which avoids an unfiltered load on every
            ' cleared box.
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Marking the spin as handled stops the mouse wheel and arrow keys from stepping through list
    ''' values. Without it, a selection could change by accident and fire the EditValueChanged
    ''' lookups.
    ''' </summary>
    Private Sub CmbControl_Spin(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.SpinEventArgs)
        e.Handled = True
    End Sub

    ''' <summary>
    ''' ApplyUIText runs first, so the captions are in place before the form is shown. The derived
    ''' boxes are cleared so that they only show values from later selections.
    ''' </summary>
    Private Sub FormInstructionDCI_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ApplyUIText()
            ' The clock box holds the trade time as text, and Timer_Tick and BtnSave_Click parse
            ' it back with CDate.
            TxtDateTime.Text = Now
            Timer.Start()
            TxtClientName.Text = ""
            TxtCPName.Text = ""
            TxtPenang.Text = ""
            TxtTempatan.Text = ""
            ' Needs TxtDateTime already set above. The settle date comes from that trade date, an
            ' offset of 2 and the company's country, looked up by g_CurrentCompanyID. A tick
            ' recomputes it only when the trade date moves to another day.
            dtSettleDate.Text = FendarenServices.UtilityService.GetWorkDay(CDate(TxtDateTime.Text), 2, FendarenServices.UtilityService.GetDesc("qCountryID", "aaAAACompanySdf", "qCompanyID", g_CurrentCompanyID, ""))
            TxtAltCurrency.Text = ""
            TxtTenor.Text = ""

            ' The dealer name shown and mailed is the signed-in user's first and last name joined
            ' by a space.
            TxtName.Text = SecurityManager.CurrentUser.FirstName & " " & SecurityManager.CurrentUser.LastName
            calcYield.Value = 0.0
            txtBaseCurr.Text = ""
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Each tick replaces the clock text with the current time. The settle date is only recomputed
    ''' when the calendar day changes.
    ''' </summary>
    Private Sub Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer.Tick
        Try
            ' The previous value is parsed before it is overwritten, so the old and new days can
            ' be compared.
            Dim dPrevTrade As Date = CDate(TxtDateTime.Text)
            TxtDateTime.Text = Now.ToString()
            ' Example: the previous text is 23:59:59 on one day and the new text is 00:00:01 on
            ' the next. The dates differ, so the settle date is recomputed with the same offset of
            ' 2.
            If dPrevTrade.Date <> CDate(TxtDateTime.Text).Date Then
                dtSettleDate.Text = FendarenServices.UtilityService.GetWorkDay(CDate(TxtDateTime.Text), 2, FendarenServices.UtilityService.GetDesc("qCountryID", "aaAAACompanySdf", "qCompanyID", g_CurrentCompanyID, ""))
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Looks up the fund by the chosen code and shows its name, client type and region in the three
    ''' boxes beside it.
    ''' </summary>
    Private Sub CmbClientCode_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbClientCode.EditValueChanged
        Try
            Dim dtFund As New tbl_aaAAAFundSDFAllDataTable
            dtFund = FendarenServices.SDFTranService.GetTbl_aaAAAFundSDFByFundCode(CmbClientCode.Text)
            ' When no fund row matches, the three boxes keep whatever text they already had.
            If dtFund.Rows.Count > 0 Then
                TxtClientName.Text = dtFund.Item(0).FundName
                TxtTempatan.Text = dtFund.Item(0).ClientType
                TxtPenang.Text = dtFund.Item(0).ClientRegion
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Splits the pair on "/" into two choices for the base currency and shows each currency's
    ''' name. Example: "USD/MYR" gives the items USD and MYR, with USD selected and MYR as the
    ''' alternate.
    ''' </summary>
    Private Sub CmbCurrencyPair_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbCurrencyPair.EditValueChanged
        Try
            Dim fxPair() As String
            If CmbCurrencyPair.Text.Length > 0 Then
                ' The count check passes for any non-empty text, and index 1 is read straight
                ' after it.
                fxPair = Split(CmbCurrencyPair.Text, "/")
                If fxPair.Count > 0 Then
                    CmbBaseCurrency.Properties.Items.Clear()
                    CmbBaseCurrency.Properties.Items.Add(fxPair(0).ToString)
                    CmbBaseCurrency.Properties.Items.Add(fxPair(1).ToString)
                    ' Selecting index 0 can raise CmbBaseCurrency_SelectedIndexChanged. That
                    ' handler is the one that also copies the base code into txtBaseCurr.
                    CmbBaseCurrency.SelectedIndex = 0
                    TxtBaseCurrencyName.Text = FendarenServices.UtilityService.GetDesc("CurrencyName", "aaAAACurrencySdf", "qCurrencyCode", CmbBaseCurrency.Text, "")
                    TxtAltCurrency.Text = fxPair(1).ToString
                    TxtAltCurrencyName.Text = FendarenServices.UtilityService.GetDesc("CurrencyName", "aaAAACurrencySdf", "qCurrencyCode", TxtAltCurrency.Text, "")
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Swaps which side of the pair is the base. The alternate is whichever of the two items is not
    ''' selected: for "USD/MYR", choosing index 1 makes MYR the base and USD the alternate.
    ''' </summary>
    Private Sub CmbBaseCurrency_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbBaseCurrency.SelectedIndexChanged
        Try
            If CmbCurrencyPair.Text.Length > 0 Then
                TxtBaseCurrencyName.Text = FendarenServices.UtilityService.GetDesc("CurrencyName", "aaAAACurrencySdf", "qCurrencyCode", CmbBaseCurrency.Text, "")
                txtBaseCurr.Text = CmbBaseCurrency.Text
                ' This relies on the combo holding exactly the two items added by
                ' CmbCurrencyPair_EditValueChanged.
                If CmbBaseCurrency.SelectedIndex = 0 Then
                    TxtAltCurrency.Text = CmbBaseCurrency.Properties.Items.Item(1).ToString
                Else
                    TxtAltCurrency.Text = CmbBaseCurrency.Properties.Items.Item(0).ToString
                End If
                TxtAltCurrencyName.Text = FendarenServices.UtilityService.GetDesc("CurrencyName", "aaAAACurrencySdf", "qCurrencyCode", TxtAltCurrency.Text, "")
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    ''' <summary>
    ''' Shows the counterparty name for the typed or chosen code. The name box is refreshed on every
    ''' change, including when the code is cleared.
    ''' </summary>
    Private Sub CmbCPCode_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbCPCode.EditValueChanged
        Try
            TxtCPName.Text = FendarenServices.UtilityService.GetDesc("CPName", "aaAAACounterPartySdf", "qCPCode", CmbCPCode.Text, "")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


    ''' <summary>
    ''' Reformats the amount to two decimals with digit grouping and no forced leading zero. For
    ''' example, 1234.5 becomes 1,234.50.
    ''' </summary>
    Private Sub TxtPrincipalAmt_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPrincipalAmt.EditValueChanged
        Try
            If TxtPrincipalAmt.Text.Length <> 0 Then
                ' Setting Text here changes the edit value again and re-enters this handler. On
                ' that pass the already-formatted text formats to the same string, so the change
                ' stops. Text that is not numeric makes FormatNumber throw, and the exception goes
                ' to the policy.
                TxtPrincipalAmt.Text = FormatNumber(TxtPrincipalAmt.Text, 2, TriState.False, , TriState.True)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    ''' <summary>
    ''' Does nothing unless dvp_Data validates. It then builds one instruction row, saves it,
    ''' confirms to the user, mails the representative and closes the form. If any step throws, the
    ''' later steps are skipped and the form stays open.
    ''' </summary>
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        Try
            If dvp_Data.Validate = True Then
                Dim Subject As String
                Dim Email, EmailBody As String

                ' The mail address comes from the representative record for the PCM code. It is
                ' read before the row is built.
                Email = FendarenServices.UtilityService.GetDesc("Email", "aaAAARepresentativeSdf", "qRepresentativeID", Me.CmbPCM.Text, "")

                '--------This section Get InstructionID---------
                Dim dtInstructionTrn As New FoAAAInstructionTrnDataTable
                Dim dRowInstructionTrn As FoAAAInstructionTrnRow

                dRowInstructionTrn = dtInstructionTrn.NewFoAAAInstructionTrnRow

                '--------This section populate data into table FoAAAInstructionTrn---------
                dRowInstructionTrn.qInstructionID = FendarenServices.UtilityService.GetFendarenRunNo("INS")
                ' The row's codes are the editors' display texts, not their edit values.
                dRowInstructionTrn.qRepresentativeID = Me.CmbPCM.Text
                dRowInstructionTrn.qProductType = "DCI"
                ' TradeDate is parsed back from the displayed clock text, so it is the time of the
                ' last timer tick. The settle date is derived from the same day's trade date.
                dRowInstructionTrn.TradeDate = CDate(Me.TxtDateTime.Text)
                dRowInstructionTrn.SettleDate = CDate(Me.dtSettleDate.Text)
                dRowInstructionTrn.qFundCode = Me.CmbClientCode.Text
                ' An empty counterparty is stored as "N/A" rather than as an empty string.
                If Me.CmbCPCode.Text.Length > 0 Then dRowInstructionTrn.qCPCode = Me.CmbCPCode.Text Else dRowInstructionTrn.qCPCode = "N/A"
                ' CDec parses the grouped text left by TxtPrincipalAmt_EditValueChanged. For
                ' example, "1,234.50" becomes 1234.50, given a culture that uses a comma for
                ' grouping.
                dRowInstructionTrn.Unit = CDec(Me.TxtPrincipalAmt.Text)
                dRowInstructionTrn.Remark = Me.mmRemark.Text
                dRowInstructionTrn.Status = "PENDING"
                dRowInstructionTrn.Created_TimeStamp = FendarenServices.UtilityService.g_dtSysNow
                dRowInstructionTrn.Created_User = SecurityManager.CurrentUser.U_ID
                ' The cancel and execute fields are filled with a year-3000 date and "N/A" users,
                ' while the status is PENDING.
                dRowInstructionTrn.Cancelled_TimeStamp = CDate("01-Jan-3000")
                dRowInstructionTrn.Cancelled_User = "N/A"
                dRowInstructionTrn.Executed_TimeStamp = CDate("01-Jan-3000")
                dRowInstructionTrn.Executed_User = "N/A"
                dRowInstructionTrn.DCI_CurrencyPair = CmbCurrencyPair.Text
                dRowInstructionTrn.DCI_BaseCurrency = CmbBaseCurrency.Text
                dRowInstructionTrn.DCI_AltCurrency = TxtAltCurrency.Text
                ' Tenor, spot, strike and yield go through CDbl, so a blank or non-numeric box
                ' throws here before anything is saved.
                dRowInstructionTrn.DCI_Tenor = CDbl(TxtTenor.Text)
                dRowInstructionTrn.DCI_SpotRate = CDbl(TxtSpotRate.Text)
                dRowInstructionTrn.DCI_StrikeRate = CDbl(TxtStrikeRate.Text)
                dRowInstructionTrn.DCI_Yield = CDbl(calcYield.Value)
                With MYLanguage
                    ' The HTML body repeats the form values with localized labels. The yield is
                    ' shown as a percentage: a calcYield value of 0.25 prints as 25%.
                    EmailBody = "<html><body>" & _
                        "<font face=calibiri size=3>" & _
                        .Lbl_Dealer & " " & Me.TxtName.Text & "<br>" & _
                        .Lbl_TradeDate & " " & Me.TxtDateTime.Text & "<br>" & _
                        .Lbl_PCM & " " & Me.CmbPCM.Text & "<br>" & _
                        .Lbl_ClientName & " " & Me.TxtClientName.Text & "<br>" & _
                        .Lbl_ClientType & " " & Me.TxtTempatan.Text & "<br>" & _
                        .Lbl_ClientRegion & " " & Me.TxtPenang.Text & "<br>" & _
                        .Col_InstructionID & ": " & dRowInstructionTrn.qInstructionID & "<br>" & _
                        .Lbl_PrincipalAmount & " " & Me.CmbBaseCurrency.Text & " " & FormatNumber(Round(CDbl(Me.TxtPrincipalAmt.Text), 2), 2) & "<br>" & _
                        .Lbl_CurrencyPair & " " & Me.CmbCurrencyPair.Text & "<br>" & _
                        .Lbl_BaseCurrency & " " & Me.CmbBaseCurrency.Text & "<br>" & _
                        .Lbl_AlternateCurrency & " " & Me.TxtAltCurrency.Text & "<br>" & _
                        .Lbl_SpotRate & " " & CStr(CDbl(Me.TxtSpotRate.Text)) & "<br>" & _
                        .Lbl_StrikeRate & " " & CStr(CDbl(Me.TxtStrikeRate.Text)) & "<br>" & _
                        .Lbl_TenorDays & " " & CStr(CDbl(Me.TxtTenor.Text)) & "<br>" & _
                        .Lbl_YieldToClient & " " & CStr(CDbl(calcYield.Value) * 100) & "%<br>" & _
                        .Lbl_CounterParty & " " & Me.TxtCPName.Text & "<br>" & _
                        .Lbl_Remarks & " " & Me.mmRemark.Text & "<br>" & _
                        "</font></body></html>"
                End With

                ' The subject starts with the PCM code, followed by the fixed product tag.
                Subject = Me.CmbPCM.Text & " - DCI - Order Received"
                ' The status is set before saving, and the mail is only sent after the save call
                ' returns.
                dRowInstructionTrn.Email_Status = "Sending ..."

                ' The row joins the table only after all its fields are set. The table passed to
                ' the update then holds just this one new row.
                dtInstructionTrn.Rows.Add(dRowInstructionTrn)

                '--------This section Update the tables into database---------
                FendarenServices.RadarPortFolioService.UpdateFoAAAInstructionTrn(dtInstructionTrn)

                ' The success message is shown before the mail is sent. If SendMail throws, the
                ' row is already saved and the form is not closed.
                MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ModClientUtility.SendMail(Email, Subject, EmailBody)
                Me.Close()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    ''' <summary>
    ''' After focus leaves, the spot rate is padded to four decimals when its fractional part prints
    ''' in fewer than six characters. For example, 3.5 has the fraction "0.5" and becomes 3.5000,
    ''' and 4 becomes 4.0000. Longer fractions are left as typed. Non-numeric text throws in CDbl,
    ''' and the exception goes to the policy.
    ''' </summary>
    Private Sub TxtSpotRate_LostFocus(sender As Object, e As EventArgs) Handles TxtSpotRate.LostFocus
        Dim dTest As Double
        Try
            dTest = CDbl(TxtSpotRate.Text)

            If Len(Trim(CStr(dTest - Math.Floor(dTest)))) < 6 Then
                TxtSpotRate.Text = FormatNumber(dTest, 4)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Applies the same four-decimal padding rule to the strike rate as TxtSpotRate_LostFocus
    ''' applies to the spot rate.
    ''' </summary>
    Private Sub TxtStrikeRate_LostFocus(sender As Object, e As EventArgs) Handles TxtStrikeRate.LostFocus
        Dim dTest As Double
        Try
            dTest = CDbl(TxtStrikeRate.Text)
            If Len(Trim(CStr(dTest - Math.Floor(dTest)))) < 6 Then
                TxtStrikeRate.Text = FormatNumber(dTest, 4)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
