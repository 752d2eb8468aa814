' A Windows form for entering or editing one agent attribute record: the user picks an attribute
' code from a lookup, types the attribute, description and sort order, then saves. A code passed
' through SetAttriCode before the form loads is checked against the service; if it exists it is
' preselected and locked, otherwise an error is shown and the form closes. Both lookup events
' reload the code list through LoadCMB and reopen its popup. Saving fetches any row matching code
' and attribute, updates it or appends a new row, sends the table to the service, and closes.
Imports FendarenCommonLib.ModClientUtility
Imports FendarenControls.ModFendarenControl
Imports FendarenMultilingual
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices
Imports FendarenServiceRef.SecurityManager
Imports DevExpress.XtraEditors.Controls

Public Class FormRAGAgentAttributeSdf
    ''' <summary>
    ''' Empty means no preset code, and Load then skips the existence check.
    ''' </summary>
    Private m_sAttriCode As String = ""
    Private Sub ApplyUIText()
        Me.Text = "Agent Attribute SDF"


        LblSubTitle.Text = "Agent Attribute SDF"

        LblAttribute.Text = ("Agent Attribute") + ":"
        LblAttributeCode.Text = "Agent Attribute Code: " 
        LblDescription.Text = MYLanguage.Lbl_Description
        LblSortOrder.Text = MYLanguage.Lbl_SortOrder
        BtnSave.Text = MYLanguage.Btn_Save

        GrpContain.Text = ("Agent Attribute") + " Information"
        BtnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
        CmbAttributeCode.SuperTip = GetSuperTips("Agent Attribute Code", "Please Enter Agent Attribute Code")
        TxtAttribute.SuperTip = GetSuperTips(MYLanguage.Stt_Attribute, MYLanguage.Stc_Attribute)
        TxtDescription.SuperTip = GetSuperTips(MYLanguage.Stt_Description, MYLanguage.Stc_Description)
        txtSortOrder.SuperTip = GetSuperTips(MYLanguage.Stt_SortOrder, MYLanguage.Stc_SortOrder)
    End Sub
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        ApplyUIText()
        AddHandler CmbAttributeCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbAttributeCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        ' The integer 0 is converted to the text "0", so the sort order starts at zero.
        txtSortOrder.Text = 0
    End Sub
    ''' <summary>
    ''' Only a control whose upper-cased name is CMBATTRIBUTECODE loads anything, so any other
    ''' lookup passed in is left unchanged; v_sKey goes to QuickCMBLoad unchanged, as Nothing when
    ''' omitted.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Try
            Dim l_sSelectedName As String = UCase(v_ObjCmb.Name)
            Select Case l_sSelectedName
                Case "CMBATTRIBUTECODE"
                    QuickCMBLoad("AGENTATTRIBUTECODESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select

        Catch ex As Exception
            ' The exception is rethrown only when the presentation policy asks for it; otherwise
            ' it ends here.
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' to make value to be refreshed in lookupedit
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub CmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' The Close-kind button acts as a refresh: the list is reloaded with no key and the
            ' popup is reopened.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Close Then
                LoadCMB(sender)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' Text that is not in the list triggers a reload using that text as the key; empty
            ' text compares equal to Nothing and is skipped.
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Must be called before the form is shown, because the Load handler reads this value once.
    ''' </summary>
    Public Sub SetAttriCode(ByVal v_sExtCode As String)
        m_sAttriCode = v_sExtCode
    End Sub
    Private Sub FormRAGAgentAttributeSdf_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            If m_sAttriCode.Length > 0 Then

                ' The preset code is accepted only if the service returns at least one row for it.
                If SDFCPService.GetAgentAttributeCodeByAttributeCode(m_sAttriCode).Rows.Count > 0 Then
                    CmbAttributeCode.SetMyValue(m_sAttriCode)
                    CmbAttributeCode.Enabled = False
                Else
                    MessageBox.Show(MYLanguage.Str_AttributeCodeNotFound1 & m_sAttriCode & MYLanguage.Str_AttributeCodeNotFound2 _
                                    , MYLanguage.Str_RecordNotFound, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ' Exit Sub stops the rest of the handler from running after Close is
                    ' requested.
                    Me.Close()
                    Exit Sub
                End If
            End If

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            ' Nothing is read or saved unless the validation provider passes.
            If dvpSave.Validate Then

                ' The match uses both code and attribute text, so editing the attribute of an
                ' existing entry adds a new row rather than changing the old one.
                Dim l_AgdDT As RS_SDFCP.DsProAgyBo._AgentAttributeSdfDataTable = SDFCPService.GetAgentAttributeByAttributeCodeNAttribute(CmbAttributeCode.Text, TxtAttribute.Text)

                If l_AgdDT.Rows.Count > 0 Then
                    ' Only the first matching row is updated when several come back.
                    l_AgdDT.Item(0).AgentAttributeCode = CmbAttributeCode.Text
                    l_AgdDT.Item(0).AgentAttribute = TxtAttribute.Text
                    l_AgdDT.Item(0).Description = TxtDescription.Text
                    ' The sort order text is converted to the column type; text that cannot
                    ' convert throws and reaches the policy handler below.
                    l_AgdDT.Item(0).SortOrder = txtSortOrder.Text
                    ' Both the update and insert paths stamp local time and the current user's ID.
                    l_AgdDT.Item(0).KeyInDate = DateTime.Now
                    l_AgdDT.Item(0).KeyInBy = CurrentUser.U_ID
                Else
                    Dim drw As RS_SDFCP.DsProAgyBo._AgentAttributeSdfRow = l_AgdDT.New_AgentAttributeSdfRow
                    drw.AgentAttributeCode = CmbAttributeCode.Text
                    drw.AgentAttribute = TxtAttribute.Text
                    drw.Description = TxtDescription.Text
                    drw.SortOrder = txtSortOrder.Text
                    drw.KeyInDate = DateTime.Now
                    drw.KeyInBy = CurrentUser.U_ID
                    l_AgdDT.Rows.Add(drw)
                End If
                SDFCPService.UpdateAgentAttributeSdf(l_AgdDT)
                ' The success message and close happen only after UpdateAgentAttributeSdf returns
                ' without an exception.
                MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
            End If

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub


End Class
