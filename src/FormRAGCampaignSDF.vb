' Lets the user add a new agent campaign or edit an existing one, keyed by campaign code. A caller
' sets the code through setCode before the form loads: an empty code means add mode, any other
' value means edit mode. The constructor wires the lookup combos, applies captions and sets
' defaults, and the Load handler then fills the fields from SDFCPService in edit mode. Lookup
' lists load on demand through LoadCmb. Save checks dates and clashing campaigns, builds or edits
' rows in a typed table, then sends that table to UpdateAgentCampaign.
Imports System.Security.Principal
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports DevExpress.Spreadsheet
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors.Filtering
Imports FendarenMultilingual
Imports FendarenServiceRef


Public Class FormRAGCampaignSDF

#Region "Form Constructor, Controls Spin Event, Button Click Event, Form Load Event "
    ''' <summary>
    ''' Empty means add mode and any other value means edit mode; both the Load handler and
    ''' BtnSave_Click branch on it, so setCode must run before the form is shown.
    ''' </summary>
    Private m_CampaignCode As String = ""
    ''' <summary>
    ''' Fetched once when the form is created, so it is ready by the time Initialise and the Load
    ''' handler use it as the default date.
    ''' </summary>
    Dim dtBoBizDate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)

    Public Sub setCode(ByVal v_CampaignCode As String)
        m_CampaignCode = v_CampaignCode
    End Sub

    ''' <summary>
    ''' Picks a data source by control name, and any other control name does nothing; v_sKey carries
    ''' text the user typed as a lookup key, and empty means the full list.
    ''' </summary>
    Public Sub LoadCmb(ByVal v_ObjCmb As LookUpEdit, Optional ByVal v_sKey As String = "")
        Try
            Dim ds_GeneralCMB As FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable = New FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
            Dim sGridCol As String
            Dim sGridHdr As String
            Dim sGridWidth As String
            Dim Param As String
            Select Case v_ObjCmb.Name
                Case "CmbAgentCom"
                    QuickCMBLoad("AGENTCOMMCAT", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "cmbCommCalcBasis"
                    ' The three pipe-separated strings must line up position by position, so two
                    ' columns here need two headers and two widths.
                    sGridCol = "qValidGroup|Description"
                    sGridHdr = "Calc. Basis|Description"
                    sGridWidth = "100|250"
                    Param = "aaAAAGrpValidationSdf"
                    ' The filter keeps only the AgentCommCalcBasis rows of the validation table,
                    ' and the rows are sorted by Sequence.
                    ds_GeneralCMB = FendarenServices.UtilityService.GetLookUpData(sGridCol, Param, v_sKey, "qFieldName = 'AgentCommCalcBasis'", Nothing, "Sequence")
                    SetCMB(v_ObjCmb, ds_GeneralCMB, sGridCol, sGridHdr, sGridWidth, 0, 0)
            End Select
        Catch ex As Exception
            ' The exception is rethrown only when the policy returns True; otherwise it is handled
            ' by the policy and the form carries on.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Marking the spin as handled stops the mouse wheel or arrow keys from changing the selection;
    ''' only CmbAgentCom is wired to this handler.
    ''' </summary>
    Private Sub CmbControl_Spin(sender As Object, e As DevExpress.XtraEditors.Controls.SpinEventArgs)
        e.Handled = True
    End Sub

    Private Sub CmbControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Ellipsis reloads the whole list, because no key is passed, and then opens it. Plus
            ' opens the new-record wizard for CmbAgentCom only, and the list is not reloaded
            ' afterwards.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                ' sender is typed Object, so this call and ShowPopup are late-bound and rely on
                ' Option Strict being off.
                LoadCmb(sender)
                sender.ShowPopup()
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Plus Then
                Select Case sender.Name
                    Case "CmbAgentCom"
                        AutoWizard.ShowNewRecord("I_AgentComCategorySdf")
                End Select
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Raised when the typed text is not in the list; the list is reloaded with that text as the
    ''' key and reopened, so the user can pick a match.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        If sender.Text IsNot Nothing Then
            LoadCmb(sender, CType(sender, Object).text)
            sender.ShowPopup()
        End If
    End Sub

    Public Sub New()
        InitializeComponent()
        ' Handlers are attached here rather than through Handles clauses, and cmbCommCalcBasis
        ' gets no Spin handler.
        AddHandler CmbAgentCom.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbAgentCom.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbAgentCom.Spin, AddressOf CmbControl_Spin
        AddHandler cmbCommCalcBasis.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbCommCalcBasis.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        ' ApplyUIText runs before Initialise, and both run before the Load event, which may then
        ' overwrite these defaults in edit mode.
        ApplyUIText()
        Initialise()
    End Sub
#End Region

#Region "Form Custom Procedure and Function"
    Private Sub ApplyUIText()
        'this routine will match the UI control CAPTION / TEXT with respective Language selected by User 
        Dim My_DictionaryUIString As Class_EN_US = MainMdl.MYLanguage
        Me.Text = My_DictionaryUIString.Hdr_AgentCampaignSdf

        btnSave.Text = My_DictionaryUIString.Btn_Save

        cmbCampaignCode.SuperTip = ModClientUtility.GetSuperTips(My_DictionaryUIString.Stt_CampaignCode, My_DictionaryUIString.Stc_CampaignCode)
        cmbDescription.SuperTip = ModClientUtility.GetSuperTips(My_DictionaryUIString.Stt_AgentDesc, My_DictionaryUIString.Stc_AgentDesc)
        dtpStartDate.SuperTip = ModClientUtility.GetSuperTips(My_DictionaryUIString.Stt_StartDate, My_DictionaryUIString.Stc_StartDate)
        dtpEndDate.SuperTip = ModClientUtility.GetSuperTips(My_DictionaryUIString.Stt_EndDate, My_DictionaryUIString.Stc_EndDate)
        CmbAgentCom.SuperTip = ModClientUtility.GetSuperTips(My_DictionaryUIString.Stt_AgentComCat, My_DictionaryUIString.Stc_AgentComCat)
        cmbUpfrontAdjRate.SuperTip = ModClientUtility.GetSuperTips(My_DictionaryUIString.Stt_UpfrontAdjRate, My_DictionaryUIString.Stc_UpfrontAdjRate)
        cmbCommAdjRate.SuperTip = ModClientUtility.GetSuperTips(My_DictionaryUIString.Stt_CommAdjRate, My_DictionaryUIString.Stc_CommAdjRate)
        cmbCommCalcBasis.SuperTip = ModClientUtility.GetSuperTips(My_DictionaryUIString.Stt_CommCalcBasis, My_DictionaryUIString.Stc_CommCalcBasis)
        btnSave.SuperTip = ModClientUtility.GetSuperTips(My_DictionaryUIString.Stt_SaveAGDetails, My_DictionaryUIString.Stc_SaveAGDetails)

        My_DictionaryUIString = Nothing
    End Sub

    Private Sub Initialise()
        ' Both dates start on the business date, so the End-not-before-Start check passes until
        ' the user changes them.
        dtpStartDate.EditValue = dtBoBizDate
        dtpEndDate.EditValue = dtBoBizDate
        CmbAgentCom.SetMyValue("")
        cmbCommCalcBasis.SetMyValue("")
        ' The numeric value is converted to text, and Save later converts the text back when it
        ' assigns the row columns.
        cmbUpfrontAdjRate.Text = 0.0
        cmbCommAdjRate.Text = 0.0
    End Sub

#Region "Form GroupControl1 Button **SAVE**"
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click

        Try
            ' Nothing is checked or saved unless dvpData.Validate returns True, and the form stays
            ' open in that case.
            If dvpData.Validate Then

                Dim ValidateAgentCampaignSdfDT As New RS_SDFCP.DsProAgyBo._AgentCampaignSdfDataTable
                ' In VB comparing a String with Nothing treats Nothing as an empty string, so this
                ' is true for the add-mode value "".
                If m_CampaignCode = Nothing Then
                    ValidateAgentCampaignSdfDT = FendarenServices.SDFCPService.GetDataByCampaignCode(cmbCampaignCode.EditValue)
                    ' A row found under the typed code means the code is already taken, and the
                    ' save stops.
                    If ValidateAgentCampaignSdfDT.Rows.Count = 1 Then
                        MessageBox.Show("Campaign Code : " & "" & "" & cmbCampaignCode.EditValue & vbCrLf & "already exist in the system!", "Unable to Save!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If

                    If dtpEndDate.EditValue < dtpStartDate.EditValue Then
                        MessageBox.Show("End Date must be greater or equal to Start Date", "Unable to Save!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If

                    Dim ValidateAgentCampaignSdfDT2 As New RS_SDFCP.DsProAgyBo._AgentCampaignSdfDataTable
                    ' In add mode any campaign the service returns for this commission category
                    ' and date range blocks the save.
                    ValidateAgentCampaignSdfDT2 = FendarenServices.SDFCPService.GetDataByAgentCommNStartEndDate(CmbAgentCom.EditValue, dtpStartDate.EditValue, dtpEndDate.EditValue)
                    If ValidateAgentCampaignSdfDT2.Rows.Count > 0 Then
                        MessageBox.Show("An active campaign is going on, please check again", "Unable to Save!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If

                    Dim CampaignSdfDR As RS_SDFCP.DsProAgyBo._AgentCampaignSdfRow

                    ' The new row is created from and added to the table returned by the code
                    ' lookup, so that same table is what UpdateAgentCampaign receives.
                    CampaignSdfDR = ValidateAgentCampaignSdfDT.New_AgentCampaignSdfRow
                    CampaignSdfDR.qCampaignCode = cmbCampaignCode.Text
                    CampaignSdfDR.Description = cmbDescription.Text
                    CampaignSdfDR.StartDate = dtpStartDate.EditValue
                    CampaignSdfDR.EndDate = dtpEndDate.EditValue
                    CampaignSdfDR.qAgentComCategory = CmbAgentCom.EditValue
                    CampaignSdfDR.UpfrontAdjRate = cmbUpfrontAdjRate.Text
                    CampaignSdfDR.CommAdjRate = cmbCommAdjRate.Text
                    CampaignSdfDR.CommCalcBasis = cmbCommCalcBasis.EditValue

                    ' Each save stamps the current user and the server time, in both the add and
                    ' the edit path.
                    CampaignSdfDR.KeyInBy = SecurityManager.CurrentUser.U_ID
                    CampaignSdfDR.KeyInDate = FendarenServices.UtilityService.g_dtSysNow

                    ValidateAgentCampaignSdfDT.Rows.Add(CampaignSdfDR)

                Else 'Update
                    If dtpEndDate.EditValue < dtpStartDate.EditValue Then
                        MessageBox.Show("End Date must be greater or equal to Start Date", "Unable to Save!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If

                    Dim ValidateAgentCampaignSdfDT2 As New RS_SDFCP.DsProAgyBo._AgentCampaignSdfDataTable
                    ValidateAgentCampaignSdfDT2 = FendarenServices.SDFCPService.GetDataByAgentCommNStartEndDate(CmbAgentCom.EditValue, dtpStartDate.EditValue, dtpEndDate.EditValue)
                    ' In edit mode the campaign being edited may clash with itself. For example,
                    ' editing C1 when the query returns only C1 is allowed, but two rows, or one
                    ' row for C2, blocks the save.
                    If ValidateAgentCampaignSdfDT2.Rows.Count > 1 Then
                        MessageBox.Show("An active campaign is going on, please check again", "Unable to Save!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If

                    If ValidateAgentCampaignSdfDT2.Rows.Count = 1 Then
                        If ValidateAgentCampaignSdfDT2(0).qCampaignCode <> cmbCampaignCode.Text Then
                            MessageBox.Show("An active campaign is going on, please check again", "Unable to Save!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End If
                    End If

                    ' The stored rows are reloaded by the key set through setCode and overwritten
                    ' in place. qCampaignCode is left unchanged because the code box is locked in
                    ' edit mode.
                    ValidateAgentCampaignSdfDT = FendarenServices.SDFCPService.GetDataByCampaignCode(m_CampaignCode)

                    Dim CampaignSDfDR As RS_SDFCP.DsProAgyBo._AgentCampaignSdfRow

                    For Each CampaignSDfDR In ValidateAgentCampaignSdfDT

                        CampaignSDfDR.Description = cmbDescription.Text
                        CampaignSDfDR.StartDate = dtpStartDate.EditValue
                        CampaignSDfDR.EndDate = dtpEndDate.EditValue
                        CampaignSDfDR.qAgentComCategory = CmbAgentCom.EditValue
                        CampaignSDfDR.UpfrontAdjRate = cmbUpfrontAdjRate.Text
                        CampaignSDfDR.CommAdjRate = cmbCommAdjRate.Text
                        CampaignSDfDR.CommCalcBasis = cmbCommCalcBasis.EditValue

                        CampaignSDfDR.KeyInBy = SecurityManager.CurrentUser.U_ID
                        CampaignSDfDR.KeyInDate = FendarenServices.UtilityService.g_dtSysNow

                    Next

                End If
                ' One call serves both paths; the table holds an Added row after the add path and
                ' Modified rows after the edit path.
                FendarenServices.SDFCPService.UpdateAgentCampaign(ValidateAgentCampaignSdfDT)

                MessageBox.Show(MainMdl.MYLanguage.Str_RecordsSaved, MainMdl.MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' The form closes only after a successful save; failed checks leave it open for
                ' correction.
                Me.Close()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True Then Throw
        End Try

    End Sub

#End Region

#Region "Form LOAD Event"
    Private Sub FormSDFCommissionChart_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Add mode keeps the Initialise defaults apart from resetting the start date.
            If m_CampaignCode = "" Then 'this is for Add-New
                dtpStartDate.EditValue = dtBoBizDate
            Else
                ' The code box is locked because the code is the key Save uses to reload and
                ' update the record.
                cmbCampaignCode.Enabled = False

                Dim CommCalcDT As New RS_SDFCP.DsProAgyBo._AgentCampaignSdfDataTable
                CommCalcDT = FendarenServices.SDFCPService.GetDataByCampaignCode(m_CampaignCode)

                Dim CommCalcDR As RS_SDFCP.DsProAgyBo._AgentCampaignSdfRow

                ' If several rows come back the last one fills the form; if none do, the
                ' Initialise defaults remain.
                For Each CommCalcDR In CommCalcDT
                    cmbCampaignCode.Text = CommCalcDR.qCampaignCode
                    cmbDescription.Text = CommCalcDR.Description
                    dtpStartDate.EditValue = CommCalcDR.StartDate
                    dtpEndDate.EditValue = CommCalcDR.EndDate
                    CmbAgentCom.SetMyValue(CommCalcDR.qAgentComCategory)
                    cmbUpfrontAdjRate.Text = CommCalcDR.UpfrontAdjRate
                    cmbCommAdjRate.Text = CommCalcDR.CommAdjRate
                    cmbCommCalcBasis.SetMyValue(CommCalcDR.CommCalcBasis)
                Next
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True Then Throw
        End Try
    End Sub

#End Region
#End Region
End Class
