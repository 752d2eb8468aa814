' This form edits one mapping from an external transaction code to a local transaction code and a
' source value. A caller may pass the external code through SetExtCode before the form loads. On
' Load, that code is looked up through the compliance service; if a mapping exists, its values
' fill the editors and the external code box is locked. The local code lookup fills its list only
' when its ellipsis button is pressed or new text is typed. Saving reads the mapping for the
' entered external code again, updates the row it finds or adds a new one, sends the table back
' through the service and closes the form.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_SDFCompliance

Public Class FormRAAMLTrnCodeMappingSDF
    ''' <summary>
    ''' Empty by default, so Load skips the lookup unless SetExtCode was called with a non-empty
    ''' value first.
    ''' </summary>
    Private m_sExtCode As String = ""

    Private Sub ApplyUIText()
        Me.Text = "AML Transaction Code Mapping"
        Me.LblSubTitle.Text = "AML Transaction Code Mapping"
        Me.LblLocalCode.Text = "Local Tran Code:"
        Me.LblExtCode.Text = "Ext. Tran Code:"
        Me.LblSource.Text = MYLanguage.Lbl_Source
        Me.BtnSave.Text = MYLanguage.Btn_Save

        Me.GrpContain.Text = MYLanguage.Str_MappingInformation

        BtnSave.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
        CmbTrnCode.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_TransactionCode, MYLanguage.Stc_TransactionCode)
        TxtExtCode.SuperTip = ModClientUtility.GetSuperTips("Ext. Trn Code", "Please Enter Ext. Trn Code for Mapping")
        TxtSource.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Source, MYLanguage.Stc_Source)
    End Sub

    Public Sub New()
        ' This call is required by the designer. 
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call. 
        ApplyUIText()
        ' Both events lead to LoadCMB, so the lookup list is loaded on demand instead of in the
        ' constructor.
        AddHandler CmbTrnCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbTrnCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
    End Sub

    Private Sub LoadCMB(v_ObjCmb As LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Try
            ' Upper-casing the control name makes the match ignore case; any other editor matches
            ' no case and nothing is loaded.
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBTRNCODE"
                    ' From ProcessNewValue the typed text arrives as the key; from the ellipsis
                    ' button the key is Nothing.
                    ModClientUtility.QuickCMBLoad("TRANCODESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            ' HandleException returning True means the configured policy asks for the exception to
            ' be rethrown.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                LoadCMB(sender)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' In VB, comparing a string to Nothing treats Nothing as an empty string, so this runs
            ' only for non-empty text.
            If sender.Text <> Nothing Then
                LoadCMB(sender, CStr(sender.text))
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


    ''' <summary>
    ''' Must be called before the form is shown, since Load reads the field only once.
    ''' </summary>
    Public Sub SetExtCode(v_sExtCode As String)
        m_sExtCode = v_sExtCode
    End Sub


    Private Sub FormAMLTrnCodeMappingSDF_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            If (m_sExtCode.Length > 0) Then
                Dim dtAMLTrannsactionCodeMapping As dsSDFCompliance.AML_TransactionCodeMappingDataTable = FendarenServices.SDFComplianceService.GetAMLTransactionCodeMappingByExtCode(m_sExtCode)
                If (dtAMLTrannsactionCodeMapping.Rows.Count > 0) Then
                    TxtExtCode.Text = m_sExtCode
                    CmbTrnCode.SetMyValue(dtAMLTrannsactionCodeMapping(0).qTrnCode)
                    TxtSource.Text = dtAMLTrannsactionCodeMapping(0).SourceType
                    ' Locking the box keeps the save keyed on the same external code that was
                    ' loaded, so the save finds that row again.
                    TxtExtCode.Enabled = False
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            If (dvpSave.Validate()) Then
                ' Reading again by the current text decides between updating and adding; for
                ' example, a code with no mapping returns zero rows, so a new row is added.
                Dim dtAMLTrannsactionCodeMapping As dsSDFCompliance.AML_TransactionCodeMappingDataTable = FendarenServices.SDFComplianceService.GetAMLTransactionCodeMappingByExtCode(TxtExtCode.Text)
                If (dtAMLTrannsactionCodeMapping.Rows.Count > 0) Then
                    ' Only the first returned row is changed, and the combo's display text is
                    ' stored as the local code.
                    dtAMLTrannsactionCodeMapping(0).qTrnCode = CmbTrnCode.Text
                    dtAMLTrannsactionCodeMapping(0).SourceType = TxtSource.Text
                    dtAMLTrannsactionCodeMapping(0).KeyInDate = Date.Now
                    dtAMLTrannsactionCodeMapping(0).KeyInBy = SecurityManager.CurrentUser.U_ID
                Else
                    Dim drAMLTransactionCodeMappingRow As dsSDFCompliance.AML_TransactionCodeMappingRow = dtAMLTrannsactionCodeMapping.NewAML_TransactionCodeMappingRow
                    drAMLTransactionCodeMappingRow.qExtCode = TxtExtCode.Text
                    drAMLTransactionCodeMappingRow.qTrnCode = CmbTrnCode.Text
                    drAMLTransactionCodeMappingRow.SourceType = TxtSource.Text
                    drAMLTransactionCodeMappingRow.KeyInDate = Date.Now
                    drAMLTransactionCodeMappingRow.KeyInBy = SecurityManager.CurrentUser.U_ID
                    dtAMLTrannsactionCodeMapping.Rows.Add(drAMLTransactionCodeMappingRow)
                End If
                ' The same table carries either the changed row or the added row to the service.
                FendarenServices.SDFComplianceService.UpdateAMLTransactionCodeMapping(dtAMLTrannsactionCodeMapping)
                MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' The form closes only after the service call returns; an exception skips the
                ' message and the close and goes to the policy handler.
                Me.Close()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub



End Class
