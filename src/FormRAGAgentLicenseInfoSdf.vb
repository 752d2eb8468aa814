' Runs a modal dialog for entering or editing one agent license record. The caller passes the
' current values through setCode before showing the form. Load fills the editors: a new record
' gets default dates, while an existing one gets its stored values with the type locked. Add
' validates, sets a confirmation flag and closes. The caller then reads the edited values and that
' flag back through GetData. The license-type combo fills its list on demand through LoadCMB,
' either from its drop button or from typed text.
Imports DevExpress.XtraEditors.Controls
Imports FendarenServiceRef

Public Class FormRAGAgentLicenseInfoSdf

    Private m_AgentCode As String = ""
    Private m_LicenseType As String = ""
    Private m_LicenseNo As String = ""
    Private m_EffectiveDate As Date
    Private m_SuspendedDate As Date
    Private m_TerminationDate As Date
    Private m_RenewalDate As Date
    ''' <summary>
    ''' Must be called before the form loads, because Load reads these fields. An empty agent code
    ''' makes Load leave every editor untouched. An empty license type marks the record as new.
    ''' </summary>
    Public Sub setCode(v_sAgentCode As String, v_sLicenseType As String, v_sLicenseNo As String, v_dtEffectiveDate As Date, v_dtSuspendedDate As Date, v_dtTerminationDate As Date, v_dtRenewalDate As Date)
        m_AgentCode = v_sAgentCode
        m_LicenseType = v_sLicenseType
        m_LicenseNo = v_sLicenseNo
        m_EffectiveDate = v_dtEffectiveDate
        m_SuspendedDate = v_dtSuspendedDate
        m_TerminationDate = v_dtTerminationDate
        m_RenewalDate = v_dtRenewalDate
    End Sub
    ''' <summary>
    ''' Stays False unless Add passes validation, so GetData can tell a confirmed edit from a dialog
    ''' closed any other way.
    ''' </summary>
    Dim b_Getdata As Boolean = False
    ''' <summary>
    ''' Evaluated when the instance is constructed, and used only as the default effective date for
    ''' a new record.
    ''' </summary>
    Dim dtBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    Public Sub New()


        InitializeComponent()

        ApplyUIText()

        ' These are wired by hand rather than with Handles, so both events route to the shared
        ' combo handlers, which find the control by its name.
        AddHandler Me.cmbLicenseType.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler Me.cmbLicenseType.ProcessNewValue, AddressOf comboControl_ProcessNewValue

    End Sub

    Private Sub ApplyUIText()
        Dim lng As Class_EN_US = MainMdl.MYLanguage

        Me.Text = "Agent/Referral License Information SDF"

    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        Try

            ' The form closes and the flag is set only when validation succeeds; otherwise the
            ' dialog stays open for correction.
            If dvpData.Validate = True Then
                b_Getdata = True
                Me.Close()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub FormRAGAgentCommCatSDF_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            If m_AgentCode = "" Then Return
            ' For a new record, effective defaults to the business date and the other three dates
            ' to 1 Jan 3000.
            If m_LicenseType = "" Then
                dtpEffectiveDate.EditValue = dtBizDate
                dtpSuspendedDate.EditValue = CDate("01-JAN-3000")
                dtpTerminationDate.EditValue = CDate("01-JAN-3000")
                dtpRenewalDate.EditValue = CDate("01-JAN-3000")
            Else
                ' For an existing record, the type is disabled, so only the number and dates can
                ' change.
                cmbLicenseType.Enabled = False
                cmbLicenseType.SetMyValue(m_LicenseType)
                TxtLicenseNo.Text = m_LicenseNo
                dtpEffectiveDate.EditValue = m_EffectiveDate
                dtpSuspendedDate.EditValue = m_SuspendedDate
                dtpTerminationDate.EditValue = m_TerminationDate
                dtpRenewalDate.EditValue = m_RenewalDate
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub comboControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' The combo button loads the list and then opens the popup. The glyph button opens the
            ' attribute form for the LicenseType code instead.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then

                LoadCMB(sender)
                sender.ShowPopup()
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph Then
                Select Case UCase(sender.name)
                    Case "CMBLICENSETYPE"
                        Dim v_AttributeForm As New FormRAGAgentAttributeSdf
                        v_AttributeForm.SetAttriCode("LicenseType")
                        v_AttributeForm.ShowDialog()
                End Select
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw

        End Try
    End Sub

    Private Sub comboControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try

            ' Typed text is reloaded as the lookup key only when non-empty.
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw

        End Try
    End Sub
    Private Sub LoadCMB(v_ObjCmb As Object, Optional v_sKey As String = Nothing, Optional v_sCriteria As String = Nothing)
        Try
            Dim dsCMB As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable

            ' Falls back to the properties name when the control name is blank, and matching
            ' ignores case through UCase.
            Dim v_sCombo As String = v_ObjCmb.name
            If Len(v_sCombo) = 0 Then v_sCombo = v_ObjCmb.properties.name

            Select Case UCase(v_sCombo)
                Case "CMBLICENSETYPE"
                    ModClientUtility.QuickCMBLoad("AGENTLICENSETYPE", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub


    ''' <summary>
    ''' Values come straight from the editors whether or not the user confirmed, so callers should
    ''' check r_bGetData before using them.
    ''' </summary>
    Public Sub GetData(ByRef r_sLicenseType As String, ByRef r_sLicenseNo As String, ByRef r_dtEffectiveDate As Date, ByRef r_dtSuspendedDate As Date, ByRef r_dtTerminationDate As Date, ByRef r_dtRenewalDate As Date, ByRef r_bGetData As Boolean)
        r_sLicenseNo = TxtLicenseNo.Text
        r_sLicenseType = cmbLicenseType.EditValue
        r_dtEffectiveDate = dtpEffectiveDate.EditValue
        r_dtSuspendedDate = dtpSuspendedDate.EditValue
        r_dtTerminationDate = dtpTerminationDate.EditValue
        r_dtRenewalDate = dtpRenewalDate.EditValue
        r_bGetData = b_Getdata

    End Sub


End Class
