' A form for entering or editing one agent's source type and its other code mapping. The caller
' passes existing values through setCode before the form loads. Load prefills the fields from
' them, and when a source type is given it locks that combo. Add validates, records that the user
' confirmed and closes the form, after which the caller reads the results through GetData. The
' source-type list is filled on demand, when the ellipsis button is pressed or text is typed.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports FendarenServiceRef

Public Class FormRAGAgentOtherCodeSdf

    ' Master Variable
    Dim m_AgentCode As String = ""
    Dim m_SourceType As String = ""
    Dim m_AgentCodeMap As String = ""
    Dim b_GetData As Boolean = False
    Dim dtBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)

    'Function to Set code and type
    Public Sub setCode(ByVal v_sAgentCode As String, ByVal v_sSourceType As String, ByVal v_sAgentCodeMap As String)
        m_AgentCode = v_sAgentCode
        m_SourceType = v_sSourceType
        m_AgentCodeMap = v_sAgentCodeMap
    End Sub

    Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()

        ' The handlers are attached through casts so that both the button event and the new-value
        ' event of the one combo reach shared routines.
        AddHandler DirectCast(cmbSourceType, ButtonEdit).ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler DirectCast(cmbSourceType, LookUpEditBase).ProcessNewValue, AddressOf comboControl_ProcessNewValue
    End Sub

    Private Sub ApplyUIText()
        Dim lang As Class_EN_US = MainMdl.MYLanguage

        Me.Text = "Agent/Referral Other Code Mapping SDF"
    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        Try
            'Save
            If dvpData.Validate Then
                ' This flag is the only sign to GetData's caller that the user confirmed; closing
                ' the form any other way leaves it False.
                b_GetData = True
                Me.Close()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub FormRAGAgentCommCatSDF_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            'Load Form
            'New Data
            If m_AgentCode = "" Then
                Exit Sub
            End If

            ' Edit Data
            If m_SourceType <> "" Then
                ' In edit mode the existing source type is shown but cannot be changed; only the
                ' mapping text is editable.
                cmbSourceType.Enabled = False
                cmbSourceType.SetMyValue(m_SourceType)
                TxtOtherCodeMap.Text = m_AgentCodeMap
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#Region "Agent Source Type"
    Private Sub comboControl_ButtonPressed(sender As Object, e As ButtonPressedEventArgs)
        Try
            ' Ellipsis reloads the full list and opens it, while Down opens the attribute form for
            ' "SourceType" and does not reload this combo.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                LoadCMB(sender)
                sender.ShowPopup()
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Down Then
                Select Case UCase(sender.name)
                    Case "CMBSOURCETYPE"
                        Using facode As New FormRAGAgentAttributeSdf
                            facode.SetAttriCode("SourceType")
                            facode.ShowDialog()
                        End Using
                End Select
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub comboControl_ProcessNewValue(ByVal sender As Object, ByVal e As ProcessNewValueEventArgs)
        Try
            ' Whatever text the user typed becomes the lookup key, so typing "AB" reloads the list
            ' with key "AB" and then opens it.
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional v_sKey As String = Nothing, Optional v_sCriteria As String = Nothing)
        Try
            Dim dtFA As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable

            Dim strCMBName As String = v_ObjCmb.name
            ' If the control itself has no name, the name in its properties is used, so the Select
            ' below can still match.
            If Len(strCMBName) = 0 Then strCMBName = v_ObjCmb.properties.name

            Select Case UCase(strCMBName)
                Case "CMBSOURCETYPE"
                    ' Only the source-type combo is handled; any other name loads nothing.
                    QuickCMBLoad("AGENTSOURCETYPE", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

    'Function to Get Data
    Public Sub GetData(ByRef r_sSourceType As String, ByRef r_sAgentCodeMap As String, ByRef r_bGetData As Boolean)
        ' These values are returned even if Add was never clicked; the caller should check
        ' r_bGetData before using them.
        r_sAgentCodeMap = TxtOtherCodeMap.Text
        r_sSourceType = cmbSourceType.EditValue
        r_bGetData = b_GetData
    End Sub

End Class
