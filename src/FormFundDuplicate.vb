' A Windows form that duplicates an existing fund into one new fund, or two for the PRS type,
' through SDFTranService.DupFund. After that call it sets up equity broker rows, fund groups,
' report groups and fee accrual entries for the new fund. The caller passes the source fund and
' agent codes through SetSourceFundCode before the form loads, and that method also looks up a
' principal used to suggest target codes. Choosing a fund type clears every target input, shows
' the editors that type needs and proposes a code with a type suffix. The Duplicate button runs
' prefix and code checks, then the validation provider for the chosen type, then a confirmation,
' and only after these does it write anything.
Imports FendarenServiceRef
Imports FendarenCommonLib.Security
Imports System.Data.SqlClient
Imports FendarenCommonLib.Exceptions
Public Class FormFundDuplicate
    ''' <summary>
    ''' Source fund code set by SetSourceFundCode and copied into TxtSourceFundCode on Load; it also
    ''' forms the base of suggested target codes when no principal was found.
    ''' </summary>
    Dim M_strSourceFundCode As String = ""
    ''' <summary>
    ''' Source agent code set by SetSourceFundCode and preselected in CmbTarAgentCode on Load, so
    ''' the new fund defaults to the source's agent.
    ''' </summary>
    Dim M_strSourceAgentCode As String = ""

    ''' <summary>
    ''' Principal from the first-ranked AMLA tagging of the source fund. It stays empty when the
    ''' lookup returns no rows, and in that case code suggestions fall back to M_strSourceFundCode.
    ''' </summary>
    Dim M_strSourcePrincipal As String = ""

    ''' <summary>
    ''' Takes every caption and SuperTip from MYLanguage. LblMultiUse starts with the
    ''' second-fund-code caption, but CmbFundType_SelectedIndexChanged rewrites it for the EPF and
    ''' wrap types.
    ''' </summary>
    Private Sub ApplyUIText()
        LblSourceFundCode.Text = MYLanguage.Lbl_SourceFundCode
        LblTargetFundType.Text = MYLanguage.Lbl_FundType
        LblTargetFundCode.Text = MYLanguage.Lbl_TargetFundCode
        LblTargetFundPrefix.Text = MYLanguage.Lbl_TargetFundPrefix
        LblTargetFundName.Text = MYLanguage.Lbl_TargetFundName
        LblTargetFundDesc.Text = MYLanguage.Lbl_TargetFundDesc
        LblTargetAgentCode.Text = MYLanguage.Lbl_TargetAgentCode
        LblMultiUse.Text = MYLanguage.Lbl_TargetFundCode2
        LblTargetFundPrefix2.Text = MYLanguage.Lbl_TargetFundPrefix2
        LblTargetFundName2.Text = MYLanguage.Lbl_TargetFundName2
        LblTargetFundDesc2.Text = MYLanguage.Lbl_TargetFundDesc2
        LblTargetFundPPAAccountNo.Text = MYLanguage.Lbl_PPAAccountNo

        Me.Text = MYLanguage.Str_DuplicateFund
        LblTitle.Text = MYLanguage.Str_DuplicateFund
        BtnDuplicate.Text = MYLanguage.Btn_Duplicate

        TxtSourceFundCode.SuperTip = GetSuperTips(MYLanguage.Stt_SourceFundCode, MYLanguage.Stc_SourceFundCode)
        CmbFundType.SuperTip = GetSuperTips(MYLanguage.Stt_FundType, MYLanguage.Stc_FundTypeDuplicate)
        TxtTarFundCode.SuperTip = GetSuperTips(MYLanguage.Stt_TargetFundCode, MYLanguage.Stc_TargetFundCode)
        TxtTarFundPrefix.SuperTip = GetSuperTips(MYLanguage.Stt_TargetFundPrefix, MYLanguage.Stc_TargetFundPrefix)
        TxtTarFundName.SuperTip = GetSuperTips(MYLanguage.Stt_TargetFundName, MYLanguage.Stc_TargetFundName)
        TxtTarFundDesc.SuperTip = GetSuperTips(MYLanguage.Stt_TargetFundDesc, MYLanguage.Stc_TargetFundDesc)
        CmbTarAgentCode.SuperTip = GetSuperTips(MYLanguage.Stt_TargetAgentCode, MYLanguage.Stc_TargetAgentCode)
        BtnDuplicate.SuperTip = GetSuperTips(MYLanguage.Stt_DuplicateFund, MYLanguage.Stc_DuplicateFund)
        TxtTarFundCode2.SuperTip = GetSuperTips(MYLanguage.Stt_TargetFundCode2, MYLanguage.Stc_TargetFundCode2)
        TxtTarFundPrefix2.SuperTip = GetSuperTips(MYLanguage.Stt_TargetFundPrefix2, MYLanguage.Stc_TargetFundPrefix2)
        TxtTarFundName2.SuperTip = GetSuperTips(MYLanguage.Stt_TargetFundName2, MYLanguage.Stc_TargetFundName2)
        TxtTarFundDesc2.SuperTip = GetSuperTips(MYLanguage.Stt_TargetFundDesc2, MYLanguage.Stc_TargetFundDesc2)
        TxtTarFundPPAAccountNo.SuperTip = GetSuperTips(MYLanguage.Stt_TargetFundPPAAccountNo, MYLanguage.Stc_TargetFundPPAAccountNo)
        TxtTarFundEPF.SuperTip = GetSuperTips(MYLanguage.Stt_TargetFundEPF, MYLanguage.Stc_TargetFundEPF)
        CmbTarFundWrapFee.SuperTip = GetSuperTips(MYLanguage.Stt_TargetFundWrapFee, MYLanguage.Stc_TargetFundWrapFee)
    End Sub

    ''' <summary>
    ''' Holds every target editor, including CmbTarAgentCode, so FundTypeChangeRefresh can clear
    ''' errors from all seven validation providers in one loop.
    ''' </summary>
    Dim objValidate As Object()
    ''' <summary>
    ''' InitializeComponent must run first because ApplyUIText and the objValidate array both touch
    ''' controls that it creates. Selecting index 0 puts the form into the standard-fund layout, and
    ''' case 0 never suggests a target code.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()
        ' The array is built after InitializeComponent; any earlier and it would hold Nothing
        ' entries instead of the controls.
        objValidate = New Object() {TxtTarFundCode, TxtTarFundName, TxtTarFundDesc, TxtTarFundPrefix, TxtTarFundCode2, TxtTarFundName2, TxtTarFundDesc2, TxtTarFundPrefix2, TxtTarFundEPF, CmbTarFundWrapFee, TxtTarFundPPAAccountNo, CmbTarAgentCode}
        CmbFundType.SelectedIndex = 0

        ' Both lookup combos share the same two handlers, and LoadCMB tells them apart by control
        ' name, so a new lookup combo needs both a handler hookup and a new case in LoadCMB.
        AddHandler CmbTarFundWrapFee.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler CmbTarFundWrapFee.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
        AddHandler CmbTarAgentCode.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler CmbTarAgentCode.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
    End Sub

    ''' <summary>
    ''' Only the ellipsis button loads the list and opens the popup, which gives a full, unfiltered
    ''' load. Any other button kind falls through with no action here.
    ''' </summary>
    Private Sub ComboControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                ' sender is typed Object, so LoadCMB and ShowPopup are late-bound calls, which
                ' Visual Basic allows only with Option Strict Off.
                LoadCMB(sender)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            ' HandleException applies the "PresentationPolicy" policy, and a True result rethrows
            ' the original exception. Every handler in this form follows the same pattern.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Fires when the user types a value that is not in the list. The typed text becomes the search
    ''' key for reloading the combo, and the popup then shows the matches.
    ''' </summary>
    Private Sub ComboControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' Empty text exits, so clearing the box does not start a reload.
            If sender.Text = Nothing Then Exit Sub
            LoadCMB(sender, sender.text)
            sender.ShowPopup()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Shared loader for both lookup combos. v_sKey is Nothing for an ellipsis load and the typed
    ''' text for a new-value load, and it is passed straight to QuickCMBLoad.
    ''' </summary>
    Private Sub LoadCMB(v_ObjCmb As Object, Optional v_sKey As String = Nothing)
        Try
            ' The name is upper-cased so that the cases match regardless of designer casing. A
            ' control whose name matches neither case is left unchanged.
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBTARFUNDWRAPFEE"
                    ModClientUtility.QuickCMBLoad("WRAPFEECODESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBTARAGENTCODE"
                    ' Unlike the wrap-fee load, the agent load passes the pipe-separated string
                    ' "Agent Code|Agent Name" in the sixth argument; all other arguments match.
                    ModClientUtility.QuickCMBLoad("AGENTSDF", v_ObjCmb, v_sKey, Nothing, Nothing, "Agent Code|Agent Name", Nothing, 0, 0)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Must be called before the form is shown, because Load copies these fields into the controls
    ''' and the fund-type handler builds code suggestions from them. Calling it after Load leaves
    ''' the source code box empty.
    ''' </summary>
    Public Sub SetSourceFundCode(ByVal v_strSourceFundCode As String, v_strSourceAgentCode As String)
        M_strSourceFundCode = v_strSourceFundCode
        M_strSourceAgentCode = v_strSourceAgentCode

        Dim dtJudgementTagging As New RS_SDFTran.dsSDFTran.aaAAAAmlaTaggingSdfDataTable
        ' Only rank 1 is requested, and only the first returned row's Principal is used. With no
        ' rows the principal keeps its current value, which is empty on a fresh form.
        dtJudgementTagging = FendarenServices.SDFTranService.GetAmlaTaggingByFundNRank(v_strSourceFundCode, 1)
        If dtJudgementTagging.Rows.Count > 0 Then
            M_strSourcePrincipal = dtJudgementTagging(0).Principal
        End If

    End Sub

    ''' <summary>
    ''' Runs the checks in order: existing prefixes in the database, matching codes, matching
    ''' prefixes, dashes, then the type-specific validation provider. Each failed check shows a
    ''' message and leaves through Exit Try with nothing written.
    ''' </summary>
    Private Sub BtnDuplicate_Click(sender As Object, e As EventArgs) Handles BtnDuplicate.Click
        Dim dtEqtBrokerPDF As RS_SDFEquity.dsSDFEquity.FoEqtBrokerPdfDataTable

        Try
            ' CheckFundPref returns True when any fund already uses the prefix. For non-PRS types
            ' the second prefix box was cleared to an empty string, so an empty prefix is what
            ' gets looked up on the next line.
            If CheckFundPref(TxtTarFundPrefix.EditValue.ToString) Then
                MessageBox.Show("Port. Fund Prefix already existed.")
                Exit Try
            End If

            If CheckFundPref(TxtTarFundPrefix2.EditValue.ToString) Then
                MessageBox.Show("Port. Fund Prefix 2 already existed.")
                Exit Try
            End If

            ' The codes are compared only when both are filled. For example, "ABCWP7" and "ABCWP3"
            ' pass, "ABC" and "ABC" are rejected, and "ABC" with an empty second code passes.
            If TxtTarFundCode.EditValue.ToString <> "" And TxtTarFundCode2.EditValue.ToString <> "" And TxtTarFundCode.EditValue.ToString = TxtTarFundCode2.EditValue.ToString Then
                MessageBox.Show("Port. Fund Codes cannot be the same.")
                Exit Try
            End If

            If TxtTarFundPrefix.EditValue.ToString <> "" And TxtTarFundPrefix2.EditValue.ToString <> "" And TxtTarFundPrefix.EditValue.ToString = TxtTarFundPrefix2.EditValue.ToString Then
                MessageBox.Show("Port. Fund Prefixes cannot be the same.")
                Exit Try
            End If

            ' This is the check that blocks a dash; the EditValueChanged handlers below only warn
            ' while the user types.
            If (TxtTarFundPrefix.Text.Contains("-")) Or (TxtTarFundPrefix2.Text.Contains("-")) Then
                MessageBox.Show("Port. Fund Prefix can't contains dash('-').")
                Exit Try
            End If

            ' And and Or here do not short-circuit, so every provider's Validate runs. Only the
            ' result paired with the selected index can make the whole condition True; for
            ' example, with index 2 only DvpDuplicateEPF decides.
            If (DvpDuplicateStandard.Validate() And CmbFundType.SelectedIndex = 0) _
                        Or (DvpDuplicatePRS.Validate() And CmbFundType.SelectedIndex = 1) _
                        Or (DvpDuplicateEPF.Validate() And CmbFundType.SelectedIndex = 2) _
                        Or (DvpDuplicateWrap.Validate() And CmbFundType.SelectedIndex = 3) _
                        Or (DvpDuplicateNonWrap.Validate() And CmbFundType.SelectedIndex = 4) _
                        Or (DvpDuplicateDiscretionary.Validate() And CmbFundType.SelectedIndex = 5) _
                        Or (DvpDuplicateNonDiscre.Validate() And CmbFundType.SelectedIndex = 6) Then

                ' Declining the confirmation leaves the form open with its inputs intact.
                If MessageBox.Show(MYLanguage.Str_ConfirmDuplicateFund, MYLanguage.Str_Confirmation, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    With CmbTarFundWrapFee
                        ' Inside the With block, .Text is CmbTarFundWrapFee.Text. The fund type
                        ' goes through as the combo's display text and the agent as
                        ' CmbTarAgentCode.Text. A False result skips all follow-up setup, shows no
                        ' message and keeps the form open.
                        If FendarenServices.SDFTranService.DupFund(TxtSourceFundCode.EditValue.ToString, TxtTarFundCode.EditValue.ToString, TxtTarFundPrefix.EditValue.ToString, TxtTarFundName.EditValue.ToString, TxtTarFundDesc.EditValue.ToString, TxtTarFundCode2.EditValue.ToString, TxtTarFundPrefix2.EditValue.ToString, TxtTarFundName2.EditValue.ToString, TxtTarFundDesc2.EditValue.ToString, TxtTarFundEPF.EditValue.ToString, .Text, CmbFundType.Text, TxtTarFundPPAAccountNo.EditValue.ToString, CmbTarAgentCode.Text) = True Then

                            Dim dtFundGroup As New RS_SDFTran.dsSDFTran.paaAAAFundGrpSdfLookUpDataTable
                            ' The "ALLFUNDS" group is created here, once and before the loop, only
                            ' if the lookup does not already return it. This way it exists before
                            ' each new fund is added to it by AddFundRptGrp.
                            If FendarenServices.SDFTranService.GetFundGroupLookUp("ALLFUNDS", "").Select("qFundGrpCode='" & "ALLFUNDS" & "'").Count = 0 Then
                                Dim m_dt As New RS_SDFTran.dsSDFTran.aaAAAFundGrpSdfDataTable
                                ' The new group row gets a prefix and prefix map of 0 and the type
                                ' "N/A". It is stamped with the service time from g_dtSysNow and
                                ' the current user's U_ID, then saved as a single-row table.
                                Dim m_newRow As RS_SDFTran.dsSDFTran.aaAAAFundGrpSdfRow = m_dt.NewRow
                                m_newRow("qFundGrpCode") = "ALLFUNDS"
                                m_newRow("FundGrpName") = "ALLFUNDS"
                                m_newRow("FundGrpPrefix") = 0
                                m_newRow("FundGrpPrefixMap") = 0
                                m_newRow("FundGrpType") = "N/A"
                                m_newRow("KeyInDate") = FendarenServices.UtilityService.g_dtSysNow
                                m_newRow("KeyInBy") = SecurityManager.CurrentUser.U_ID
                                m_dt.Rows.Add(m_newRow)
                                FendarenServices.SDFTranService.UpdateaaAAAFundGrpSdf(m_dt)
                            End If

                            ' PRS (index 1) creates two funds, so setup repeats twice; every other
                            ' type runs once. IIf returns Object, hence the CInt.
                            Dim intFundLoop As Integer = CInt(IIf(CmbFundType.SelectedIndex = 1, 2, 1))
                            Dim strFundCode As String, strFundName As String

                            dtEqtBrokerPDF = New RS_SDFEquity.dsSDFEquity.FoEqtBrokerPdfDataTable
                            ' The source fund's broker rows are read once and copied under each
                            ' new fund code.
                            dtEqtBrokerPDF = FendarenServices.SDFEquityService.GetEQTBrokerByFCode(TxtSourceFundCode.EditValue.ToString)

                            For i = 1 To intFundLoop
                                ' Pass 1 uses the primary code and name, and pass 2 (PRS only)
                                ' uses the second set. IIf evaluates both branches, which is
                                ' harmless here because both only read text.
                                strFundCode = IIf(i = 1, TxtTarFundCode.EditValue.ToString, TxtTarFundCode2.EditValue.ToString)
                                strFundName = IIf(i = 1, TxtTarFundName.EditValue.ToString, TxtTarFundName2.EditValue.ToString)

                                ' Each broker row is saved on its own through a fresh one-row
                                ' table. For example, 3 source rows under PRS give 6
                                ' UpdateFoEqtBrokerPdf calls.
                                For j = 0 To dtEqtBrokerPDF.Rows.Count - 1
                                    Dim dtData As New RS_SDFEquity.dsSDFEquity.FoEqtBrokerPdfDataTable
                                    Dim drData As RS_SDFEquity.dsSDFEquity.FoEqtBrokerPdfRow = dtData.NewRow
                                    ' The new row keeps the counterparty, exchange, veto values
                                    ' and account number from the source. The fund code and the
                                    ' key-in stamp are replaced.
                                    drData("qFundCode") = strFundCode
                                    drData("qCPCode") = dtEqtBrokerPDF(j).Item("qCPCode")
                                    drData("qExchgCode") = dtEqtBrokerPDF(j).Item("qExchgCode")
                                    drData("VetoValues") = dtEqtBrokerPDF(j).Item("VetoValues")
                                    drData("AccNo") = dtEqtBrokerPDF(j).Item("AccNo")
                                    drData("KeyInDate") = FendarenServices.UtilityService.g_dtSysNow
                                    drData("KeyInBy") = SecurityManager.CurrentUser.U_ID
                                    dtData.Rows.Add(drData)
                                    FendarenServices.SDFEquityService.UpdateFoEqtBrokerPdf(dtData)
                                Next

                                ' A fund group named after the new fund code, with the new fund's
                                ' name, is created only if the lookup does not already contain
                                ' that code. Its other columns match the "ALLFUNDS" row.
                                If FendarenServices.SDFTranService.GetFundGroupLookUp(strFundCode, "").Select("qFundGrpCode='" & strFundCode & "'").Count = 0 Then
                                    Dim m_dt As New RS_SDFTran.dsSDFTran.aaAAAFundGrpSdfDataTable
                                    Dim m_newRow As RS_SDFTran.dsSDFTran.aaAAAFundGrpSdfRow = m_dt.NewRow
                                    m_newRow("qFundGrpCode") = strFundCode
                                    m_newRow("FundGrpName") = strFundName
                                    m_newRow("FundGrpPrefix") = 0
                                    m_newRow("FundGrpPrefixMap") = 0
                                    m_newRow("FundGrpType") = "N/A"
                                    m_newRow("KeyInDate") = FendarenServices.UtilityService.g_dtSysNow
                                    m_newRow("KeyInBy") = SecurityManager.CurrentUser.U_ID
                                    m_dt.Rows.Add(m_newRow)
                                    FendarenServices.SDFTranService.UpdateaaAAAFundGrpSdf(m_dt)
                                End If

                                ' Each new fund is added to its own report group and to
                                ' "ALLFUNDS". The fee accrual call receives the source code from
                                ' TxtSourceFundCode.Text along with the new code.
                                FendarenServices.SDFTranService.AddFundRptGrp(strFundCode, strFundCode)
                                FendarenServices.SDFTranService.AddFundRptGrp(strFundCode, "ALLFUNDS")
                                FendarenServices.SDFAccoutingService.AddToFeeAccrualTable(TxtSourceFundCode.Text, strFundCode)
                            Next

                            ' For PRS both codes appear in the message, joined by " and ", for
                            ' example "ABCWP7 and ABCWP3". Other types show only the primary code.
                            MessageBox.Show(MYLanguage.Str_NewFund + TxtTarFundCode.EditValue.ToString & IIf(CmbFundType.SelectedIndex = 1, " and " + TxtTarFundCode2.EditValue.ToString, "") & MYLanguage.Str_Created, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Me.Close()
                        End If
                    End With

                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' FundTypeChangeRefresh runs first, so switching type always discards what the user typed in
    ''' the target boxes. The form height follows the editors shown: 340 for one fund, 370 with one
    ''' extra row for EPF or wrap fee, 470 for the second PRS fund block.
    ''' </summary>
    Private Sub CmbFundType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbFundType.SelectedIndexChanged
        Try
            FundTypeChangeRefresh()
            Select Case CmbFundType.SelectedIndex
                Case 0 'Standard Fund
                    Me.Size = New Drawing.Size(436, 340)
                    LblMultiUse.Visible = False
                    LblTargetFundPrefix2.Visible = False
                    LblTargetFundName2.Visible = False
                    LblTargetFundDesc2.Visible = False
                    LblTargetFundPPAAccountNo.Visible = False
                    CmbTarFundWrapFee.Visible = False
                    TxtTarFundEPF.Visible = False
                    TxtTarFundCode2.Visible = False
                    TxtTarFundPrefix2.Visible = False
                    TxtTarFundName2.Visible = False
                    TxtTarFundDesc2.Visible = False
                    TxtTarFundPPAAccountNo.Visible = False
                Case 1 '"PRS Fund"
                    Me.Size = New Drawing.Size(436, 470)
                    LblMultiUse.Visible = True
                    ' LblMultiUse is reused as the caption for the second fund code, the EPF
                    ' investment code or the wrap fee, depending on the type.
                    LblMultiUse.Text = MYLanguage.Lbl_TargetFundCode2
                    LblTargetFundPrefix2.Visible = True
                    LblTargetFundName2.Visible = True
                    LblTargetFundDesc2.Visible = True
                    LblTargetFundPPAAccountNo.Visible = True
                    CmbTarFundWrapFee.Visible = False
                    TxtTarFundEPF.Visible = False
                    TxtTarFundCode2.Visible = True
                    TxtTarFundPrefix2.Visible = True
                    TxtTarFundName2.Visible = True
                    TxtTarFundDesc2.Visible = True
                    TxtTarFundPPAAccountNo.Visible = True
                    ' The suggested code is the principal, or the source code when no principal
                    ' was found, plus a type suffix. For example, source "ABC" with no principal
                    ' gives "ABCWP7" here and "ABCWP3" for the second fund.
                    TxtTarFundCode.Text = IIf(M_strSourcePrincipal = "", M_strSourceFundCode, M_strSourcePrincipal) & "WP7"
                    TxtTarFundCode2.Text = IIf(M_strSourcePrincipal = "", M_strSourceFundCode, M_strSourcePrincipal) & "WP3"
                Case 2 '"EPF Fund"
                    Me.Size = New Drawing.Size(436, 370)
                    LblMultiUse.Visible = True
                    LblMultiUse.Text = MYLanguage.Lbl_EPFInvestmentCode
                    LblTargetFundPrefix2.Visible = False
                    LblTargetFundName2.Visible = False
                    LblTargetFundDesc2.Visible = False
                    LblTargetFundPPAAccountNo.Visible = False
                    CmbTarFundWrapFee.Visible = False
                    TxtTarFundEPF.Visible = True
                    TxtTarFundCode2.Visible = False
                    TxtTarFundPrefix2.Visible = False
                    TxtTarFundName2.Visible = False
                    TxtTarFundDesc2.Visible = False
                    TxtTarFundPPAAccountNo.Visible = False
                    ' With principal "XYZ", the EPF suggestion is "XYZWE".
                    TxtTarFundCode.Text = IIf(M_strSourcePrincipal = "", M_strSourceFundCode, M_strSourcePrincipal) & "WE"
                Case 3 '"Wrap Fund"
                    Me.Size = New Drawing.Size(436, 370)
                    LblMultiUse.Visible = True
                    LblMultiUse.Text = MYLanguage.Lbl_WrapFee
                    LblTargetFundPrefix2.Visible = False
                    LblTargetFundName2.Visible = False
                    LblTargetFundDesc2.Visible = False
                    LblTargetFundPPAAccountNo.Visible = False
                    CmbTarFundWrapFee.Visible = True
                    TxtTarFundEPF.Visible = False
                    TxtTarFundCode2.Visible = False
                    TxtTarFundPrefix2.Visible = False
                    TxtTarFundName2.Visible = False
                    TxtTarFundDesc2.Visible = False
                    TxtTarFundPPAAccountNo.Visible = False
                    ' The wrap type shows CmbTarFundWrapFee in the shared row, and its value is
                    ' passed to DupFund.
                    TxtTarFundCode.Text = IIf(M_strSourcePrincipal = "", M_strSourceFundCode, M_strSourcePrincipal) & "WW"
                Case 4 '"Non-Wrap Fund"
                    Me.Size = New Drawing.Size(436, 340)
                    LblMultiUse.Visible = False
                    LblTargetFundPrefix2.Visible = False
                    LblTargetFundName2.Visible = False
                    LblTargetFundDesc2.Visible = False
                    LblTargetFundPPAAccountNo.Visible = False
                    CmbTarFundWrapFee.Visible = False
                    TxtTarFundEPF.Visible = False
                    TxtTarFundCode2.Visible = False
                    TxtTarFundPrefix2.Visible = False
                    TxtTarFundName2.Visible = False
                    TxtTarFundDesc2.Visible = False
                    TxtTarFundPPAAccountNo.Visible = False
                    TxtTarFundCode.Text = IIf(M_strSourcePrincipal = "", M_strSourceFundCode, M_strSourcePrincipal) & "WWN"
                Case 5 '"Discretionary Fund"
                    Me.Size = New Drawing.Size(436, 340)
                    LblMultiUse.Visible = False
                    LblTargetFundPrefix2.Visible = False
                    LblTargetFundName2.Visible = False
                    LblTargetFundDesc2.Visible = False
                    LblTargetFundPPAAccountNo.Visible = False
                    CmbTarFundWrapFee.Visible = False
                    TxtTarFundEPF.Visible = False
                    TxtTarFundCode2.Visible = False
                    TxtTarFundPrefix2.Visible = False
                    TxtTarFundName2.Visible = False
                    TxtTarFundDesc2.Visible = False
                    TxtTarFundPPAAccountNo.Visible = False
                    TxtTarFundCode.Text = IIf(M_strSourcePrincipal = "", M_strSourceFundCode, M_strSourcePrincipal) & "ID"
                Case 6 '"Non-Discretionary Fund"
                    Me.Size = New Drawing.Size(436, 340)
                    LblMultiUse.Visible = False
                    LblTargetFundPrefix2.Visible = False
                    LblTargetFundName2.Visible = False
                    LblTargetFundDesc2.Visible = False
                    LblTargetFundPPAAccountNo.Visible = False
                    CmbTarFundWrapFee.Visible = False
                    TxtTarFundEPF.Visible = False
                    TxtTarFundCode2.Visible = False
                    TxtTarFundPrefix2.Visible = False
                    TxtTarFundName2.Visible = False
                    TxtTarFundDesc2.Visible = False
                    TxtTarFundPPAAccountNo.Visible = False
                    TxtTarFundCode.Text = IIf(M_strSourcePrincipal = "", M_strSourceFundCode, M_strSourcePrincipal) & "IDN"
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Clears every target text box except CmbTarAgentCode, so the preselected agent survives a
    ''' type change. It then removes each control's error from all seven providers, so errors left
    ''' by a provider for another type do not stay on screen.
    ''' </summary>
    Private Sub FundTypeChangeRefresh()
        TxtTarFundCode.Text = ""
        TxtTarFundPrefix.Text = ""
        TxtTarFundName.Text = ""
        TxtTarFundDesc.Text = ""
        CmbTarFundWrapFee.Text = ""
        TxtTarFundEPF.Text = ""
        TxtTarFundCode2.Text = ""
        TxtTarFundPrefix2.Text = ""
        TxtTarFundName2.Text = ""
        TxtTarFundDesc2.Text = ""
        TxtTarFundPPAAccountNo.Text = ""

        For Each objtemp In objValidate
            DvpDuplicateStandard.RemoveControlError(objtemp)
            DvpDuplicatePRS.RemoveControlError(objtemp)
            DvpDuplicateEPF.RemoveControlError(objtemp)
            DvpDuplicateWrap.RemoveControlError(objtemp)
            DvpDuplicateNonWrap.RemoveControlError(objtemp)
            DvpDuplicateDiscretionary.RemoveControlError(objtemp)
            DvpDuplicateNonDiscre.RemoveControlError(objtemp)
        Next
    End Sub

    ''' <summary>
    ''' Copies the values set by SetSourceFundCode into the controls; SetMyValue is given the source
    ''' agent code for CmbTarAgentCode.
    ''' </summary>
    Private Sub FormFundDuplicate_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            TxtSourceFundCode.EditValue = M_strSourceFundCode
            CmbTarAgentCode.SetMyValue(M_strSourceAgentCode)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Only warns: the message shows on every value change while a dash is present, and the actual
    ''' block is in BtnDuplicate_Click.
    ''' </summary>
    Private Sub TxtTarFundPrefix_EditValueChanged(sender As Object, e As EventArgs) Handles TxtTarFundPrefix.EditValueChanged
        Try
            If (TxtTarFundPrefix.Text.Contains("-")) Then
                MessageBox.Show("Fund Prefix can't contains dash('-').")
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub TxtTarFundPrefix2_EditValueChanged(sender As Object, e As EventArgs) Handles TxtTarFundPrefix2.EditValueChanged
        Try
            If (TxtTarFundPrefix2.Text.Contains("-")) Then
                MessageBox.Show("Fund Prefix 2 can't contains dash('-').")
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when GetFundByFundPrefix returns at least one fund for the prefix, which means
    ''' the prefix is already in use. Zero rows returns False.
    ''' </summary>
    Private Function CheckFundPref(ByVal FundPref As String) As Boolean
        Dim dtFund As New RS_SDFTran.dsSDFTran.aaAAAFundSdfDataTable()
        dtFund = FendarenServices.SDFTranService.GetFundByFundPrefix(FundPref)
        If dtFund.Rows.Count = 0 Then
            Return False
        Else
            Return True
        End If
    End Function

End Class
