' Runs a dialog for entering or editing one agent base rate row made of an effective date, asset
' class, account category and rate. The caller passes the current values through setCode before
' the form loads, shows the form, and then reads the results back through GetData. The Load
' handler uses those values to prefill the form and lock its key fields when an existing row is
' edited. Both combo boxes share one pair of handlers that fill their lists from services on
' demand. Add sets a flag that tells the caller whether the entered data should be used.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.DXErrorProvider
Imports FendarenControls
Imports FendarenCommonLib
Imports DevExpress.Spreadsheet

Public Class FormRAGAgentBaseRateSdf
    ''' <summary>
    ''' Filled by setCode and read by the Load handler; the agent code also filters the asset class
    ''' lookup in LoadCMB.
    ''' </summary>
    Private m_AgentCode As String = ""
    Private m_EffectiveDate As Date = "01-JAN-3000"
    Private m_AssetClass As String = ""
    Private m_AccountCAT As String = ""
    Private m_BaseRate As String = ""
    ''' <summary>
    ''' Becomes True only after a validated Add, so closing the form any other way leaves it False
    ''' for GetData.
    ''' </summary>
    Dim b_GetData As Boolean = False
    Dim dtBizDate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)

    ''' <summary>
    ''' Must run before the form's Load event, because Load reads these fields only once; the Double
    ''' rate is kept as text so it can go straight into calcBaseRate.Text.
    ''' </summary>
    Public Sub setCode(ByVal v_sAgentCode As String, ByVal v_dtEffectiveDate As Date, ByVal v_sAssetClass As String, ByVal v_sAccountCAT As String, ByVal v_dBaseRate As Double)
        m_AgentCode = v_sAgentCode
        m_EffectiveDate = v_dtEffectiveDate
        m_AssetClass = v_sAssetClass
        m_AccountCAT = v_sAccountCAT
        m_BaseRate = v_dBaseRate
    End Sub

    Public Sub New()

        InitializeComponent()
        ApplyUIText()
        AddHandler Me.cmbAccountCAT.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler Me.cmbAccountCAT.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler Me.cmbAssetClass.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler Me.cmbAssetClass.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        Me.dtEffectiveDate.Focus()

    End Sub

    Private Sub ApplyUIText()
        Dim lng = MYLanguage
        Me.Text = "Agent/Referral Base Rate SDF"
    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        Try
            ' Closes the form only when every rule on dvpData passes; otherwise the form stays
            ' open showing the errors.
            If (dvpData.Validate()) Then
                Me.b_GetData = True
                Me.Close()
            End If
        Catch ex As Exception
            ' The policy decides whether the error is rethrown; every handler in this form uses
            ' the same pattern.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub FormRAGAgentCommCatSDF_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' With no agent code nothing is prefilled, and the asset class list would also be
            ' looked up with an empty code.
            If m_AgentCode = "" Then
                Exit Sub
            End If

            ' A non-empty asset class means an existing row is being edited, so the key fields are
            ' locked and only the base rate can change.
            If m_AssetClass <> "" Then
                Me.dtEffectiveDate.Enabled = False
                Me.cmbAssetClass.Enabled = False
                Me.cmbAccountCAT.Enabled = False
                Me.dtEffectiveDate.DateTime = m_EffectiveDate
                Me.cmbAssetClass.SetMyValue(m_AssetClass)
                Me.cmbAccountCAT.SetMyValue(m_AccountCAT)
                Me.calcBaseRate.Text = m_BaseRate
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub comboControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Ellipsis reloads the list before opening it, and Plus opens the matching new-record
            ' wizard so a missing entry can be created.
            If e.Button.Kind = ButtonPredefines.Ellipsis Then
                Me.LoadCMB(sender)
                sender.ShowPopup()
            ElseIf e.Button.Kind = ButtonPredefines.Plus Then
                ' The name is upper-cased so the match does not depend on the control's letter
                ' case.
                Select Case UCase(sender.name)
                    Case "CMBASSETCLASS"
                        AutoWizard.ShowNewRecord("IaaAAAAssetClassSdf")
                    Case "CMBACCOUNTCAT"
                        AutoWizard.ShowNewRecord("IaaAAAFundCATSdf")
                End Select
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub comboControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' Typed text that is not in the list is used as the lookup key, then the filtered list
            ' is shown.
            If sender.Text <> Nothing Then
                Me.LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing, Optional ByVal v_sCriteria As String = Nothing)
        Dim sCMBName As String
        Try
            Dim dtCMBResult As New FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
            sCMBName = v_ObjCmb.name
            ' Falls back to the editor's Properties name when the control itself has no name.
            If Len(sCMBName) = 0 Then
                sCMBName = v_ObjCmb.properties.name
            End If
            Select Case UCase(sCMBName)
                Case "CMBASSETCLASS"
                    Dim dtdtAssetClass As New FendarenServiceRef.RS_SDFCP.DsProAgyBo.spGetAgentAssetClassByAgentDataTable
                    ' The asset class list depends only on the agent code and ignores v_sKey, so
                    ' typed text does not narrow it.
                    dtdtAssetClass = FendarenServiceRef.FendarenServices.SDFCPService.GetAgentAssetClassByAgentView(m_AgentCode)
                    ModClientUtility.SetCMB(v_ObjCmb, dtdtAssetClass, "qCommAssetClass", "Asset Class", "20", 0, 0)
                Case "CMBACCOUNTCAT"
                    ModClientUtility.QuickCMBLoad("FUNDCATSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Public Sub GetData(ByRef r_dtEffectiveDate As Date,
                       ByRef r_sAssetClass As String,
                       ByRef r_sAccountCAT As String,
                       ByRef r_dBaseRate As Double,
                       ByRef r_bGetData As Boolean)
        ' The values are copied out even when Add was never pressed, so the caller must check
        ' r_bGetData before using them.
        r_dtEffectiveDate = dtEffectiveDate.DateTime
        r_sAssetClass = cmbAssetClass.EditValue
        r_sAccountCAT = cmbAccountCAT.EditValue
        r_dBaseRate = calcBaseRate.EditValue
        r_bGetData = Me.b_GetData
    End Sub
End Class
