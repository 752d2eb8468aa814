' Builds the agent maintenance form and wires its lookup combo boxes to three shared handlers. The
' constructor attaches the same ButtonPressed and ProcessNewValue handlers to every lookup, plus a
' Spin handler to four of them, before it runs ApplyUIText and Init. A Close-kind button loads the
' lookup through LoadCmb and opens its popup. The city and state lookups refuse to load until the
' state or country above them has a value. An Up-kind button opens a modal maintenance dialog for
' that lookup's reference data, and typing text the list lacks reloads the lookup with that text.
Imports DevExpress.UserSkins
Imports DevExpress.Skins
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraBars.Ribbon.Customization
Imports System.Data.SqlClient

Imports FendarenCommonLib

Imports DevExpress.XtraEditors.DXErrorProvider
Imports FendarenControls
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_SDFCP.DsProAgyBo
Imports FendarenServiceRef.RS_SDFCP.DsProAgyBo.AgentBaseRateChartSdf
Imports FendarenServiceRef.RS_SDFCP.DsProAgyBo.AgentChargeShareSdf
Imports FendarenServiceRef.RS_SDFCP.DsProAgyBo.AgentCommEDITionSdf
Imports FendarenServiceRef.RS_SDFCP.DsProAgyBo.AgentLendingTaggingSdf
Imports FendarenServiceRef.RS_SDFCP.DsProAgyBo.AgentLicenseInfoSdf
Imports FendarenServiceRef.RS_SDFCP.DsProAgyBo.AgentOthCodeMapSdf
Imports FendarenServiceRef.RS_SDFCP.DsProAgyBo.AgentRateSdf
Imports FendarenServiceRef.RS_SDFCP.DsProdDefProPost
Imports FendarenServiceRef.RS_SDFCP.DsProdDefProPost.ProdAttributeValueSdf
Imports FendarenServiceRef.RS_SDFCP.DsProdDefProPost.ProdDefProRiderSdf
Imports FendarenServiceRef.RS_SDFCP.DsProdDefProPost.ProdPlaDetailSdf
Imports FendarenServiceRef.RS_SDFCP.DsProdDefProPost.ProdPlaEndorsmentSdf
Imports FendarenServiceRef.RS_SDFCP.DsProdDefProPost.ProdPlanRateTableMapSdf
Imports FendarenServiceRef.RS_SDFCP.DsProdDefProPost.ProdPlanRateUAttriSdf
Imports FendarenServiceRef.RS_SDFCP.DsProdDefProPost.ProdPlanRateUAttriValueSdf
Imports FendarenServiceRef.RS_SDFCP.DsProdDefProPost.ProdRateTableSdf
Imports FendarenServiceRef.RS_SDFCP
Imports System.Deployment.Application

Partial Public Class FormAgent
    Inherits DevExpress.XtraEditors.XtraForm

    Private m_Code As String = ""
    Private m_Mode As String = ""


    ''' <summary>
    ''' Field initializers run each time the form is constructed, before the constructor body
    ''' reaches InitializeComponent. So these service calls happen for every new form, and an
    ''' exception from them surfaces from New.
    ''' </summary>
    Private g_dtBizDate As DateTime = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    Private g_dtDefDate As DateTime = g_dtDefDate
    Private dtCompanyID As String = FendarenServices.UtilityService.GetCompanySetting("GlobalID")

    ''' <summary>
    ''' Typed per-instance tables for the agent's license, lending tag, other code map and base rate
    ''' chart rows; each starts empty.
    ''' </summary>
    Dim DTLicense As New _AgentLicenseInfoSdfDataTable
    Dim DTLending As New _AgentLendingTaggingSdfDataTable
    Dim DTOtherCode As New _AgentOthCodeMapSdfDataTable
    Dim DTSpecialRate As New _AgentBaseRateChartSdfDataTable

    ''' <summary>
    ''' Each DTRemove table has the same typed schema as its counterpart above and also starts empty
    ''' for every form instance.
    ''' </summary>
    Dim DTRemoveLicense As New _AgentLicenseInfoSdfDataTable
    Dim DTRemoveLending As New _AgentLendingTaggingSdfDataTable
    Dim DTRemoveOthCode As New _AgentOthCodeMapSdfDataTable
    Dim DTRemoveSpecialRate As New _AgentBaseRateChartSdfDataTable

    Public Sub New()
        InitializeComponent()
        ' The Spin handler is attached only to CmbAgentCom, CmbBankAccount, CmbBankAccount1 and
        ' CmbUpline; the other lookups keep the editor's default spin behaviour.
        AddHandler CmbAgentCom.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbAgentCom.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbAgentCom.Spin, AddressOf CmbControl_Spin
        AddHandler CmbBankAccount.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbBankAccount.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbBankAccount.Spin, AddressOf CmbControl_Spin
        AddHandler CmbBankAccount1.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbBankAccount1.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbBankAccount1.Spin, AddressOf CmbControl_Spin
        AddHandler CmbUpline.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbUpline.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbUpline.Spin, AddressOf CmbControl_Spin
        ' From here on only ButtonPressed and ProcessNewValue are wired. The dispatch in
        ' CmbControl_ButtonPressed matches these controls by name, so renaming one in the designer
        ' drops it into Case Else or out of the Up branch entirely.
        AddHandler cmbAgentType.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbAgentType.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbAccessAgent.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbAccessAgent.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbAgentGroup.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbAgentGroup.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbAgencyCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbAgencyCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbSubAgentType.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbSubAgentType.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbCompanyID.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbCompanyID.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbRank.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbRank.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbStatus.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbStatus.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbPaymentFlag.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbPaymentFlag.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbBranchCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbBranchCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbReferralType.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbReferralType.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        ' Address5, Address4 and Address3, and their mailing counterparts, form a country, state,
        ' city chain that CmbControl_ButtonPressed enforces before loading.
        AddHandler CmbAddress3.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbAddress3.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbAddress4.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbAddress4.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbAddress5.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbAddress5.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbMailAddress3.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbMailAddress3.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbMailAddress4.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbMailAddress4.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbMailAddress5.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbMailAddress5.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        ' Runs after every handler is attached, so the lookups are already wired when ApplyUIText
        ' and Init execute.
        ApplyUIText()
        Init()
    End Sub

    ''' <summary>
    ''' Marking the spin event handled stops the mouse wheel and up/down keys from stepping the
    ''' lookup to another row, so its value changes only through the popup or typing.
    ''' </summary>
    Private Sub CmbControl_Spin(sender As Object, e As DevExpress.XtraEditors.Controls.SpinEventArgs)
        e.Handled = True
    End Sub

    Private Sub CmbControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' The Close-kind button is the load-and-open trigger: the lookup is filled through
            ' LoadCmb with an empty second argument and its popup is shown. The name is
            ' upper-cased first, so matching in this branch ignores case.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Close Then
                Select Case UCase(sender.Name)
                    Case "CMBADDRESS4"
                        ' A state list is loaded only once a country is chosen in CmbAddress5;
                        ' otherwise a warning is shown and the popup stays closed.
                        If CmbAddress5.EditValue = Nothing Then
                            MessageBox.Show(MYLanguage.Str_SelectCountry1st, MYLanguage.Str_Invalid, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Else
                            LoadCmb(CType(sender, DevExpress.XtraEditors.LookUpEdit), "")
                            sender.ShowPopup()
                        End If
                    Case "CMBMAILADDRESS4"
                        ' Same country-before-state rule for the mailing address chain, checked
                        ' against CmbMailAddress5.
                        If CmbMailAddress5.EditValue = Nothing Then
                            MessageBox.Show(MYLanguage.Str_SelectCountry1st, MYLanguage.Str_Invalid, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Else
                            LoadCmb(CType(sender, DevExpress.XtraEditors.LookUpEdit), "")
                            sender.ShowPopup()
                        End If
                    Case "CMBADDRESS3"
                        ' A city list needs a state in CmbAddress4 first, so a user must fill
                        ' country, then state, then city in that order.
                        If CmbAddress4.EditValue = Nothing Then
                            MessageBox.Show(MYLanguage.Str_SelectState1st, MYLanguage.Str_Invalid, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Else
                            LoadCmb(CType(sender, DevExpress.XtraEditors.LookUpEdit), "")
                            sender.ShowPopup()
                        End If
                    Case "CMBMAILADDRESS3"
                        ' Same state-before-city rule for the mailing address, checked against
                        ' CmbMailAddress4.
                        If CmbMailAddress4.EditValue = Nothing Then
                            MessageBox.Show(MYLanguage.Str_SelectState1st, MYLanguage.Str_Invalid, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Else
                            LoadCmb(CType(sender, DevExpress.XtraEditors.LookUpEdit), "")
                            sender.ShowPopup()
                        End If
                    ' Every other lookup, including CmbAddress5 and CmbMailAddress5 at the top of
                    ' the chain, loads with no precondition.
                    Case Else
                        LoadCmb(CType(sender, DevExpress.XtraEditors.LookUpEdit), "")
                        sender.ShowPopup()
                End Select
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Up Then
                ' The Up-kind button opens a modal maintenance screen for the lookup's reference
                ' data. Unlike the branch above, names are matched with exact case. CmbUpline,
                ' CmbAccessAgent and CmbCompanyID have no case, so Up on them does nothing. The
                ' lookup is not reloaded here, so new entries appear only on the next Close-button
                ' load.
                Select Case sender.Name
                    Case "CmbAgentCom"
                        Dim CmdCom As FormRAGAgentCommCatSDF = New FormRAGAgentCommCatSDF
                        CmdCom.ShowDialog()
                        ' A form shown with ShowDialog is not disposed when it closes, so each
                        ' dialog is disposed explicitly once it returns.
                        CmdCom.Dispose()

                    ' Both bank account lookups open the same maintenance entry, and city, state
                    ' and country likewise share one entry between the home and mailing chains.
                    Case "CmbBankAccount", "CmbBankAccount1"
                        Call ShowNewRecord("I_AgentBankAccountSdf")
                    Case "cmbAgentType"
                        Call ShowNewRecord("I_AgentTypeSdf")
                    Case "CmbAgencyCode"
                        Call ShowNewRecord("I_AgentAgencySdf")
                    Case "cmbSubAgentType"
                        Call ShowNewRecord("I_AgentSubTypeSdf")
                    Case "cmbRank"
                        Call ShowNewRecord("I_AgentRankSdf")
                    Case "cmbStatus"
                        ' Status, payment flag and referral type share one attribute form, which
                        ' SetAttriCode tells which attribute set to edit before it is shown.
                        Dim Frm As New FormRAGAgentAttributeSdf
                        Frm.SetAttriCode("AgentStatus")
                        Frm.ShowDialog()
                        Frm.Dispose()
                    Case "cmbPaymentFlag"
                        Dim frm As New FormRAGAgentAttributeSdf
                        frm.SetAttriCode("AgtPaymentFlag")
                        frm.ShowDialog()
                        frm.Dispose()
                    Case "cmbBranchCode"
                        Call ShowNewRecord("I_AgentAgencyBranchSdf")
                    Case "cmbReferralType"
                        Dim Frm As New FormRAGAgentAttributeSdf
                        Frm.SetAttriCode("AGReferralType")
                        Frm.ShowDialog()
                        Frm.Dispose()
                    Case "CmbAgentGroup"
                        Call ShowNewRecord("I_AgentGroupSdf")
                    Case "CmbAddress3", "CmbMailAddress3"
                        Call ShowNewRecord("IaaAAACitySdf")
                    Case "CmbAddress4", "CmbMailAddress4"
                        Call ShowNewRecord("IaaAAAStateSdf")
                    Case "CmbAddress5", "CmbMailAddress5"
                        Call ShowNewRecord("IaaAAACountrySdf")
                End Select
            End If
        Catch ex As Exception
            ' Errors go to the PresentationPolicy. The original exception is rethrown with its
            ' stack intact only when the policy returns True; otherwise it is swallowed and the
            ' form stays open.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        ' ProcessNewValue fires when the typed text matches no list row. The lookup is reloaded
        ' with that text as LoadCmb's second argument and the popup reopened. Because sender is
        ' typed Object, Text, ShowPopup and Name are resolved at run time through late binding.
        If sender.Text IsNot Nothing Then
            LoadCmb(CType(sender, DevExpress.XtraEditors.LookUpEdit), sender.text)
            sender.ShowPopup()
        End If
    End Sub

End Class
