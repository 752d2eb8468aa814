' Shows a dialog where the user picks a license type and a license agent for one agent, then hands
' the choice back to the caller. The caller passes the agent code, license type, license agent and
' agent group through setCode before the form loads, and the Load handler uses them to lock and
' prefill the combos. Both combos fill their lists on demand through LoadCMB, whenever the
' dropdown button is pressed or unmatched text is typed. After the dialog closes, the caller reads
' the selection and whether Add confirmed it through GetData.
Imports FendarenCommonLib
Imports FendarenMultilingual
Imports FendarenCommonLib.MultiLanguages
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_UtilityService

Public Class FormRAGAgentLendingTaggingSdf
    Private m_AgentCode As String = ""
    Private m_LicenseType As String = ""
    Private m_LicenseAgent As String = ""
    Private m_AgentGroup As String = ""
    ''' <summary>
    ''' Set to True only when Add passes validation, so it stays False if the dialog is closed any
    ''' other way.
    ''' </summary>
    Private bGetData As Boolean = False

    ''' <summary>
    ''' Call this before the form is shown, because the Load handler reads these fields once.
    ''' </summary>
    Public Sub setCode(ByVal v_sAgentCode As String, ByVal v_sLicenseType As String, ByVal v_sLicenseAgent As String, ByVal v_sAgentGroup As String)
        m_AgentCode = v_sAgentCode
        m_LicenseType = v_sLicenseType
        m_LicenseAgent = v_sLicenseAgent
        m_AgentGroup = v_sAgentGroup
    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ApplyUIText()

        ' Both combos share the same two handlers, which branch on the control's name, so renaming
        ' a combo silently stops its list from loading.
        AddHandler cmbLicenseType.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbLicenseType.ProcessNewValue, AddressOf comboControl_ProcessNewValue

        AddHandler cmbLicenseAgent.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbLicenseAgent.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub ApplyUIText()
        Dim currentLanguage As Class_EN_US = MainMdl.MYLanguage

        Me.Text = "Agent/Referral Lending Tagging SDF"
    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        Try
            ' The form closes only when dvpData validation passes; otherwise it stays open and
            ' bGetData stays False.
            If dvpData.Validate Then
                bGetData = True
                Me.Close()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub FormRAGAgentLendingTaggingSDF_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' With no agent code, both combos stay enabled and blank.
            If m_AgentCode = "" Then Exit Sub
            ' A preset license type locks that combo, so the agent list always matches it; the
            ' preset agent is only prefilled and can still be changed.
            If m_LicenseType <> "" Then
                Me.cmbLicenseType.Enabled = False
                Me.cmbLicenseType.SetMyValue(m_LicenseType)
                Me.cmbLicenseAgent.SetMyValue(m_LicenseAgent)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub comboControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            Select Case e.Button.Kind
                Case DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown

                    ' The list is requeried on every press before the popup opens, so the agent
                    ' list follows the current license type.
                    LoadCMB(sender)
                    sender.ShowPopup()

                Case DevExpress.XtraEditors.Controls.ButtonPredefines.Delete

                    ' Delete on the license type combo opens attribute maintenance for
                    ' "LicenseType"; Delete on the agent combo does nothing here.
                    Select Case UCase(sender.name)
                        Case "CMBLICENSETYPE"

                            Dim f As New FormRAGAgentAttributeSdf
                            f.SetAttriCode("LicenseType")
                            f.ShowDialog()

                    End Select
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub comboControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' ProcessNewValue fires for text not in the list; that text is passed as the key for
            ' filtering the lookup.
            If sender.Text <> Nothing Then
                Call LoadCMB(v_ObjCmb:=sender, v_sKey:=sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing, Optional ByVal v_sCriteria As String = Nothing)
        Try
            Dim dt_temp As New dsSDFGeneral.GeneralLookUpDataTable
            Dim sObjName As String = v_ObjCmb.name

            ' Falls back to the Properties name when the control's own name is empty.
            If Len(sObjName) = 0 Then sObjName = v_ObjCmb.properties.name
            Select Case UCase(sObjName)

                Case "CMBLICENSEAGENT"

                    ' The agent list is filtered by license type, so loading is refused until a
                    ' type is chosen.
                    If cmbLicenseType.EditValue = "" Then
                        MsgBox("Please select License Type first")
                        Return
                    End If

                    Dim ds_temp As New DataSet
                    Dim ds_temp1 As New DataSet
                    Dim dsCheckType As New DataSet
                    Dim bCheckType As Boolean = False
                    ' Checks whether the chosen license type is one of the values in attribute
                    ' group 'FM'.
                    dsCheckType = FendarenServices.CommonService.RunQuery("Select Value from aaAAARptAttributeSdf where qRptAttGrp = 'FM'")
                    For i = 0 To dsCheckType.Tables(0).Rows.Count - 1
                        If dsCheckType.Tables(0).Rows(i)(0) = cmbLicenseType.EditValue Then
                            bCheckType = True
                        End If
                    Next
                    Dim sLicenseType As String = Replace(Convert.ToString(cmbLicenseType.EditValue), "'", "''")
                    ' Example: for a type not in the 'FM' list, only agents in m_AgentGroup
                    ' holding that license are listed; for an 'FM' type, the group filter is
                    ' dropped. The current agent is excluded in both cases. Single quotes are
                    ' doubled so the values stay inside their SQL string literals.
                    If bCheckType = False Then
                        ds_temp = FendarenServices.CommonService.RunQuery("Select A.qAgentCode, A.AgentName from _AgentSdf A inner Join
                        (Select qAgentCode from _AgentLicenseInfoSdf where LicenseType =  '" & sLicenseType & "') B on A.qAgentCode = B.qAgentCode
                        where A.qAgentGroup = '" & Replace(m_AgentGroup, "'", "''") & "' and A.qAgentCode <> '" & Replace(m_AgentCode, "'", "''") & "'")
                    Else
                        ds_temp = FendarenServices.CommonService.RunQuery("Select A.qAgentCode, A.AgentName from _AgentSdf A inner Join
                        (Select qAgentCode from _AgentLicenseInfoSdf where LicenseType =  '" & sLicenseType & "') B on A.qAgentCode = B.qAgentCode
                         and A.qAgentCode <> '" & Replace(m_AgentCode, "'", "''") & "'")
                    End If

                    ' Shows the agent code column at width 100 and the name column at width 250.
                    ModClientUtility.SetCMB(v_ObjCmb, ds_temp.Tables(0), "qAgentCode|AgentName", "Agent Code|Agent Name", "100|250", 0, 0)

                Case "CMBLICENSETYPE"

                    ' Loads license types from the AGENTLICENSETYPE lookup, filtered by any typed
                    ' key.
                    ModClientUtility.QuickCMBLoad("AGENTLICENSETYPE", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub cmbLicenseType_LostFocus(sender As Object, e As EventArgs) Handles cmbLicenseType.LostFocus
        Try
            ' Pulls focus back while no license type is chosen, so the user cannot leave this
            ' combo empty.
            If cmbLicenseType.EditValue = "" Then cmbLicenseType.Focus()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The agent is returned as the combo's displayed Text, and the type as its EditValue.
    ''' </summary>
    Public Sub GetData(ByRef r_sLicenseType As String, ByRef r_sLicenseAgent As String, ByRef r_bGetdata As Boolean)
        r_sLicenseAgent = cmbLicenseAgent.Text
        r_sLicenseType = cmbLicenseType.EditValue
        r_bGetdata = bGetData
    End Sub

End Class
