' A dialog that creates or updates one AML attribute SDF record. The constructor sets the labels
' and tooltips, then wires the attribute code lookup so its list is loaded only when needed: on
' the dropdown button or on typed text. A caller can preset a code with SetAttriCode before the
' form loads. Load then checks that the code exists, preselects it and locks it, or reports the
' miss and closes. Save validates the inputs, updates the matching row or adds a new one, and
' sends the table to the compliance service.
Imports DevExpress.XtraEditors
Imports FendarenServiceRef
Imports DevExpress.Utils
Imports FendarenServiceRef.RS_SDFCompliance

Public Class FormRAAMLAttributeSdf

    ''' <summary>
    ''' An empty value means no preset code, and Load skips its check. It must be set before Load
    ''' runs to have any effect.
    ''' </summary>
    Dim m_sAttriCode As String = ""
#Region "Add UI Text"
    Private Sub ApplyUIText()
        Me.Text = "AML Attribute SDF"
        LblSubTitle.Text = "AML Attribute SDF"
        LblAttribute.Text = "AML Attribute:"
        LblAttributeCode.Text = "AML Attribute Code: "
        LblDescription.Text = MYLanguage.Lbl_Description
        BtnSave.Text = MYLanguage.Btn_Save
        GrpContain.Text = "AML Attribute Information"
        BtnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
        CmbAttributeCode.SuperTip = GetSuperTips("AML Attribute Code", "Please Enter AML Attribute Code")
        TxtAttribute.SuperTip = GetSuperTips(MYLanguage.Stt_Attribute, MYLanguage.Stc_Attribute)
        TxtDescription.SuperTip = GetSuperTips(MYLanguage.Stt_Description, MYLanguage.Stc_Description)
    End Sub
#End Region

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()


        AddHandler CmbAttributeCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbAttributeCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

    End Sub


#Region "Load Combo"
    ''' <summary>
    ''' Chooses what to load by the upper-cased control name, so lookups whose names are not listed
    ''' are silently ignored. v_sKey passes any typed text on to QuickCMBLoad.
    ''' </summary>
    Private Sub LoadCMB(v_ObjCmb As LookUpEdit, Optional v_sKey As String = Nothing)
        Try
            Dim sName As String = UCase(v_ObjCmb.Name)

            Select Case sName
                Case "CMBATTRIBUTECODE"
                    QuickCMBLoad("AMLATTRIBUTECODESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            ' The exception is rethrown only when the policy asks for it; otherwise it is
            ' swallowed and the form stays open.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

#Region "Combo Event"
    Private Sub CmbControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Only the dropdown arrow reloads the list; other editor buttons fall through
            ' untouched.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then
                LoadCMB(sender)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' sender is a late-bound Object here, so Text and ShowPopup are resolved at run time.
            ' Unknown typed text reloads the list keyed on that text and reopens it.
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
#End Region

    Public Sub SetAttriCode(v_sExtCode As String)
        m_sAttriCode = v_sExtCode
    End Sub

    Private Sub FormRAAMLAttributeSdf_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            ' A preset code is confirmed with the service before use. On a miss, Exit Sub stops
            ' any further load work after Close.
            If m_sAttriCode.Length > 0 Then
                If FendarenServices.SDFComplianceService.GetAMLAttributeCodeByAttributeCode(m_sAttriCode).Rows.Count > 0 Then
                    Me.CmbAttributeCode.SetMyValue(m_sAttriCode)
                    ' Locking the lookup keeps the record tied to the preset code.
                    CmbAttributeCode.Enabled = False
                Else
                    MessageBox.Show(MYLanguage.Str_AttributeCodeNotFound1 & m_sAttriCode & MYLanguage.Str_AttributeCodeNotFound2, MYLanguage.Str_RecordNotFound, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Me.Close()
                    Exit Sub
                End If

            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Dim VDT As dsSDFCompliance.AML_AttributeSdfDataTable
        Try
            ' Nothing is fetched or saved unless the validation provider passes.
            If dvpSave.Validate() = True Then

                VDT = FendarenServices.SDFComplianceService.GetAMLAttributeByAttributeCodeNAttribute(Me.CmbAttributeCode.Text, Me.TxtAttribute.Text)

                ' A match on the code and attribute pair overwrites the first returned row.
                ' Otherwise a new row is appended, so saving twice with the same pair updates
                ' rather than duplicates.
                If VDT.Rows.Count > 0 Then
                    VDT(0).qAttributeCode = Me.CmbAttributeCode.Text
                    VDT(0).Attribute = Me.TxtAttribute.Text
                    VDT(0).Description = Me.TxtDescription.Text
                    VDT(0).KeyInDate = DateTime.Now
                    VDT(0).KeyInBy = SecurityManager.CurrentUser.U_ID
                Else
                    Dim VDr As dsSDFCompliance.AML_AttributeSdfRow = VDT.NewAML_AttributeSdfRow
                    VDr.qAttributeCode = Me.CmbAttributeCode.Text
                    VDr.Attribute = Me.TxtAttribute.Text
                    VDr.Description = Me.TxtDescription.Text
                    VDr.KeyInDate = DateTime.Now
                    VDr.KeyInBy = SecurityManager.CurrentUser.U_ID
                    VDT.Rows.Add(VDr)
                End If

                ' The form closes only if this call returns without throwing.
                FendarenServices.SDFComplianceService.UpdateAMLAttributeSdf(VDT)
                MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
