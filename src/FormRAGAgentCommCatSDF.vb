' A form for creating or editing one agent commission category tied to an agency code. Calling
' setCode with a non-empty category before the form loads switches it to edit mode. In that mode
' the Load handler locks the key fields and fills them from the service. Save checks the inputs,
' then in create mode rejects an existing category and agency pair and adds a new row, or in edit
' mode restamps the loaded rows, and sends the table to the service. The agency list is only
' loaded when the user presses the ellipsis button or types into the agency combo.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports FendarenMultilingual
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices
Imports FendarenCommonLib

Public Class FormRAGAgentCommCatSDF

    ''' <summary>
    ''' An empty value means create mode; both Load and BtnSave_Click branch on this field.
    ''' </summary>
    Private m_AgentCommCat As String = ""
    Private m_AgentAgency As String = ""

    ''' <summary>
    ''' Call this before the form is shown, because the Load handler reads these fields only once;
    ''' an empty category leaves the form in create mode.
    ''' </summary>
    Public Sub setCode(ByVal v_sAgentCommCat As String, ByVal v_sAgentAgency As String)
        m_AgentCommCat = v_sAgentCommCat
        m_AgentAgency = v_sAgentAgency
    End Sub

    ''' <summary>
    ''' The combo handlers are attached here rather than through Handles, and the captions are
    ''' applied once after the designer builds the controls.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call. 
        AddHandler Me.CmbAgencyCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler Me.CmbAgencyCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        ApplyUIText()
    End Sub

    ''' <summary>
    ''' Captions and super tips come from the current MYLanguage object, so the form shows whichever
    ''' language is active when it is built.
    ''' </summary>
    Private Sub ApplyUIText()

        Dim _MyLanguage As Class_EN_US = MYLanguage

        Me.Text = _MyLanguage.Hdr_AgentCommCatSDF
        Me.LblTitle.Text = _MyLanguage.Hdr_AgentCommCatSDF
        Me.GroupControl1.Text = _MyLanguage.Hdr_AgentCommCatSDFDetails

        Me.LblAgentCommCat.Text = _MyLanguage.Lbl_AgentComCat
        Me.LblDesc.Text = _MyLanguage.Lbl_Description
        Me.LblAgencyCode.Text = _MyLanguage.Lbl_AgencyCode
        Me.btnSave.Text = _MyLanguage.Btn_Save

        Me.TxtAgentCommCat.SuperTip = GetSuperTips(_MyLanguage.Stt_AgentComCat, _MyLanguage.Stc_AgentComCat)
        Me.TxtDesc.SuperTip = GetSuperTips(_MyLanguage.Stt_Description, _MyLanguage.Stc_Description)
        Me.CmbAgencyCode.SuperTip = GetSuperTips(_MyLanguage.Stt_AgencyCode, _MyLanguage.Stc_AgencyCode)
        Me.btnSave.SuperTip = GetSuperTips(_MyLanguage.Stt_SaveAGDetails, _MyLanguage.Stc_SaveAGDetails)

        _MyLanguage = Nothing
    End Sub

    ''' <summary>
    ''' Chooses the list source by control name; only CmbAgencyCode is loaded, and any other name
    ''' does nothing. v_sKey is passed straight to QuickCMBLoad.
    ''' </summary>
    Public Sub LoadCmb(ByVal v_ObjCmb As LookUpEdit, Optional ByVal v_sKey As String = "")

        Try

            Dim lstrObjName As String = v_ObjCmb.Name

            Select Case lstrObjName
                Case "CmbAgencyCode"
                    QuickCMBLoad("AGENCYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

            End Select

        Catch ex As Exception
            ' The exception is rethrown only when the policy's handler returns True; otherwise it
            ' is swallowed here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' sender is used late-bound, so it must be an editor that has Name and ShowPopup. Ellipsis
    ''' reloads the list and then opens it; Plus opens the new agency record screen.
    ''' </summary>
    Private Sub CmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try

            If e.Button.Kind = ButtonPredefines.Ellipsis Then

                LoadCmb(sender)
                sender.ShowPopup()

            ElseIf e.Button.Kind = ButtonPredefines.Plus Then

                If sender.Name = "CmbAgencyCode" Then
                    ShowNewRecord("I_AgentAgencySdf") : Exit Sub
                End If

            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try

            ' Nothing is read or saved unless the validation provider passes every rule.
            If Me.dvpData.Validate() Then

                Dim v_AgentComCategorySDF As New RS_SDFCP.DsProAgyBo._AgentComCategorySdfDataTable

                If m_AgentCommCat = "" Then

                    v_AgentComCategorySDF = FendarenServices.SDFCPService.GetAgentComCategoryDetails(Me.TxtAgentCommCat.Text, Me.CmbAgencyCode.EditValue)

                    ' A single matching row means the pair already exists; Exit Sub keeps the form
                    ' open so the user can change the input.
                    If v_AgentComCategorySDF.Rows.Count = 1 Then

                        MessageBox.Show(
                            $"Agent Comm Category : {Me.TxtAgentCommCat.Text}{vbNewLine}Agency Code : {Me.CmbAgencyCode.EditValue}{vbNewLine}" &
                            " already exist in the system!", "Unable to Save!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub

                    End If

                    ' The new row is added to the table the lookup returned, so the later update
                    ' call receives it as an added row.
                    Dim v_AgentCommCatSDFRow As RS_SDFCP.DsProAgyBo._AgentComCategorySdfRow = v_AgentComCategorySDF.New_AgentComCategorySdfRow

                    v_AgentCommCatSDFRow.qAgentComCategory = Me.TxtAgentCommCat.Text
                    v_AgentCommCatSDFRow.Description = Me.TxtDesc.Text
                    v_AgentCommCatSDFRow.qAgencyCode = Me.CmbAgencyCode.EditValue
                    v_AgentCommCatSDFRow.KeyInBy = SecurityManager.CurrentUser.U_ID
                    v_AgentCommCatSDFRow.KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                    v_AgentComCategorySDF.Rows.Add(v_AgentCommCatSDFRow)

                Else

                    ' The category comes from setCode and the agency from the combo, which Load
                    ' disabled after filling it. Every returned row gets the new description and a
                    ' fresh audit stamp.
                    v_AgentComCategorySDF = FendarenServices.SDFCPService.GetAgentComCategoryDetails(m_AgentCommCat, Me.CmbAgencyCode.EditValue)

                    For Each v_AgentCommCatSDFRow As RS_SDFCP.DsProAgyBo._AgentComCategorySdfRow In v_AgentComCategorySDF

                        v_AgentCommCatSDFRow.Description = Me.TxtDesc.Text
                        v_AgentCommCatSDFRow.KeyInBy = SecurityManager.CurrentUser.U_ID
                        v_AgentCommCatSDFRow.KeyInDate = FendarenServices.UtilityService.g_dtSysNow

                    Next

                End If

                ' Both branches pass the same table here. The success message and Close run only
                ' if this call does not throw.
                FendarenServices.SDFCPService.UpdateAgentComCategory(v_AgentComCategorySDF)

                MessageBox.Show(MYLanguage.Str_RecordsSaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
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

            ' Locking both key fields in edit mode keeps the pair used for the lookup in Save the
            ' same as the pair that was loaded.
            If m_AgentCommCat <> "" Then
                Me.TxtAgentCommCat.Enabled = False
                Me.CmbAgencyCode.Enabled = False

                Dim v_AgentComCategorySDF = New RS_SDFCP.DsProAgyBo._AgentComCategorySdfDataTable
                v_AgentComCategorySDF = FendarenServices.SDFCPService.GetAgentComCategoryDetails(m_AgentCommCat, m_AgentAgency)
                For Each v_AgentCommCatSDFRow As RS_SDFCP.DsProAgyBo._AgentComCategorySdfRow In v_AgentComCategorySDF

                    Me.TxtAgentCommCat.Text = v_AgentCommCatSDFRow.qAgentComCategory
                    Me.TxtDesc.Text = v_AgentCommCatSDFRow.Description
                    Me.CmbAgencyCode.SetMyValue(v_AgentCommCatSDFRow.qAgencyCode)

                Next

            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Typed text is passed on as the lookup key so the list is filtered before the popup opens; a
    ''' Nothing text skips the reload.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        If Not sender.Text Is Nothing Then
            LoadCmb(sender, sender.text)
            sender.ShowPopup()
        End If
    End Sub

End Class
