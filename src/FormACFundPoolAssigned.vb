' Lets the user create or edit a pool record keyed by a fund code. The constructor sets up text
' and combo events, then calls Initialize, which clears sPoolID. A caller that wants edit mode
' must call SetPoolID after construction and before the form loads. Load then fetches the pool
' into DTPoolID and fills the editors; with no ID it only zeroes the fee amounts. On save, sPoolID
' decides whether a new row is added to DTPoolID or its first row is updated, and either way the
' whole table goes to AssignFundToPool.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils.Frames
Imports DevExpress.XtraEditors
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_AssetClassPricingService.DsProGenAc

Public Class FormACFundPoolAssigned
#Region "Private"
    ''' <summary>
    ''' Takes every label, button, caption and tooltip text from MYLanguage, so visible text follows
    ''' the active language resources.
    ''' </summary>
    Private Sub ApplyUIText()
        lblPoolID.Text = MYLanguage.Lbl_PoolID
        lblPoolIDName.Text = MYLanguage.Lbl_PoolIDName
        lblDescription.Text = MYLanguage.Lbl_PoolDescription
        lblAuditFeeAmt.Text = MYLanguage.Lbl_AuditorFeeAmt
        lblOtherCharges1.Text = MYLanguage.Lbl_OthCharges1
        lblOtherCharges2.Text = MYLanguage.Lbl_OthCharges2
        lblOtherCharges3.Text = MYLanguage.Lbl_OthCharges3
        lblCustodianFeeAmt.Text = MYLanguage.Lbl_CustodianFee
        lblBrokerageFeeAmt.Text = MYLanguage.Lbl_BrokerageFeeAmt

        btnSave.Text = MYLanguage.Btn_Save
        gcPoolID.Text = MYLanguage.Str_PoolIDDetail
        Me.Text = MYLanguage.Hdr_AssignFundToPool

        txtPoolIDName.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_PoolIDName, MYLanguage.Stc_PoolIDName)
        cmbFundCode.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_AssignFundToPool, MYLanguage.Stc_AssignFundToPool)
        txtPoolDesc.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_PoolDesc, MYLanguage.Stc_PoolDesc)
        btnSave.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)

    End Sub
#End Region
    ''' <summary>
    ''' Empty means a new pool and anything else means edit mode; set by SetPoolID and reset to
    ''' empty by Initialize.
    ''' </summary>
    Private sPoolID As String
    ''' <summary>
    ''' Holds the rows from GetPoolDetails; the save path edits or extends this same table and sends
    ''' it back, so it must still hold what Load fetched.
    ''' </summary>
    Private DTPoolID As BoAAAACFundPoolAssignedDataTable = New BoAAAACFundPoolAssignedDataTable
    Public Sub New()
        InitializeComponent()
        ApplyUIText()

        ' Both events go through LoadCMB, so the fund list is only loaded when the dropdown is
        ' opened or text is typed.
        AddHandler CType(cmbFundCode, DevExpress.XtraEditors.ButtonEdit).ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler CType(cmbFundCode, DevExpress.XtraEditors.LookUpEditBase).ProcessNewValue, AddressOf comboControl_ProcessNewValue

        ' Initialize clears sPoolID here, which is why SetPoolID only works when called after New.
        Initialize()
    End Sub

    Private Sub FormACFundPoolAssigned_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The pool ID is passed as both arguments to GetPoolDetails; only the first returned
            ' row is shown.
            If sPoolID <> "" Then
                DTPoolID = FendarenServices.AssetClassPricingService.GetPoolDetails(sPoolID, sPoolID)
                If DTPoolID.Rows.Count > 0 Then
                    cmbFundCode.SetMyValue(DTPoolID(0).qPoolID)
                    txtPoolIDName.Text = DTPoolID(0).PoolIDName
                    txtPoolDesc.EditValue = DTPoolID(0).Description
                    CalcAuditFeeAmt.EditValue = DTPoolID(0).AuditorFeeAmt
                    CalcOtherCharges1.EditValue = DTPoolID(0).OtherCharges1
                    CalcOtherCharges2.EditValue = DTPoolID(0).OtherCharges2
                    CalcOtherCharges3.EditValue = DTPoolID(0).OtherCharges3
                    CalcCustodianFeeAmt.EditValue = DTPoolID(0).CustodianFeeAmt
                    CalcBrokerageFeeAmt.EditValue = DTPoolID(0).BrokerageFeeAmt
                    ' The fund code is the pool's key and the update path never rewrites it, so
                    ' the combo is locked to keep it matching the stored row.
                    cmbFundCode.Enabled = False
                End If
            Else
                ' A new pool starts with every fee at zero, so the calc editors hold numbers
                ' rather than empty values when saved.
                CalcAuditFeeAmt.EditValue = 0
                CalcOtherCharges1.EditValue = 0
                CalcOtherCharges2.EditValue = 0
                CalcOtherCharges3.EditValue = 0
                CalcCustodianFeeAmt.EditValue = 0
                CalcBrokerageFeeAmt.EditValue = 0
            End If
        Catch myexp As Exception
            ' The policy decides the outcome: the error is rethrown only when it returns True,
            ' otherwise it is absorbed and the form stays open.
            If ExceptionPolicy.HandleException(myexp, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub comboControl_ButtonPressed(sender As Object, e As ButtonPressedEventArgs)
        Try
            ' Only the dropdown arrow loads the list; any other button on the editor is ignored.
            If e.Button.Kind = ButtonPredefines.DropDown Then
                LoadCMB(sender)
                sender.ShowPopup()
            End If
        Catch myexp As Exception
            If ExceptionPolicy.HandleException(myexp, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub comboControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' Typed text that is not in the list reloads the list, filtered by that text as the
            ' key, and reopens the popup so the user can pick a match.
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch myexp As Exception
            If ExceptionPolicy.HandleException(myexp, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing)
        Try
            ' The name is uppercased, so the match ignores case; an editor with any other name
            ' loads nothing.
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBFUNDCODE"
                    ' Fund codes come from "FUNDSDF" with the filter "UTFlag = 1", plus the typed
                    ' key when there is one.
                    QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, "UTFlag = 1", Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch myexp As Exception
            If ExceptionPolicy.HandleException(myexp, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Public Sub SetPoolID(v_strPoolID As String)
        Try
            sPoolID = v_strPoolID
        Catch myexp As Exception
            If ExceptionPolicy.HandleException(myexp, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            Dim sError As String = ""
            ' This uses And rather than AndAlso, so both validators run and show their messages
            ' even when the first one fails.
            If (DvpFundAssigned.Validate() And DvpCheckAmount.Validate) Then
                If (MessageBox.Show("Confirm Save Umbrella Pool ID?", MYLanguage.Hdr_Save, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes) Then
                    ' Insert path: the chosen fund code becomes the pool ID. For example, picking
                    ' fund X when pool X already exists shows Str_UPoolIDExist and saves nothing.
                    If sPoolID = "" Then
                        DTPoolID = FendarenServices.AssetClassPricingService.GetPoolDetails(cmbFundCode.EditValue, cmbFundCode.EditValue)
                        If DTPoolID.Rows.Count > 0 Then
                            MessageBox.Show(MYLanguage.Str_UPoolIDExist, MYLanguage.Str_RecordFound, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Else
                            ' The row is built in the empty table the lookup just returned, so the
                            ' table sent to the service holds only this row.
                            Dim NewDTPoolID As BoAAAACFundPoolAssignedRow = DTPoolID.NewBoAAAACFundPoolAssignedRow
                            NewDTPoolID.qPoolID = cmbFundCode.EditValue
                            NewDTPoolID.PoolIDName = txtPoolIDName.Text
                            ' qPoolID, Pools and qFundCode all take the same selected fund code.
                            NewDTPoolID.Pools = cmbFundCode.EditValue
                            NewDTPoolID.qFundCode = cmbFundCode.EditValue
                            NewDTPoolID.Description = txtPoolDesc.EditValue
                            NewDTPoolID.AuditorFeeAmt = CalcAuditFeeAmt.EditValue
                            NewDTPoolID.OtherCharges1 = CalcOtherCharges1.EditValue
                            NewDTPoolID.OtherCharges2 = CalcOtherCharges2.EditValue
                            NewDTPoolID.OtherCharges3 = CalcOtherCharges3.EditValue
                            NewDTPoolID.CustodianFeeAmt = CalcCustodianFeeAmt.EditValue
                            NewDTPoolID.BrokerageFeeAmt = CalcBrokerageFeeAmt.EditValue
                            ' The timestamp comes from the service's g_dtSysNow, not the local
                            ' clock, and the user ID comes from SecurityManager.
                            NewDTPoolID.KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                            NewDTPoolID.KeyInBy = SecurityManager.CurrentUser.U_ID
                            DTPoolID.Rows.Add(NewDTPoolID)
                            ' Failure is reported only through sError: non-empty text is shown and
                            ' the form stays open, while empty text means success and the form
                            ' closes.
                            FendarenServices.AssetClassPricingService.AssignFundToPool(DTPoolID, sError)
                            If Not String.IsNullOrEmpty(sError) Then
                                MessageBox.Show(sError, MYLanguage.Hdr_Save, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Else
                                MessageBox.Show(MYLanguage.Str_NewUPoolIDAdded, MYLanguage.Str_Added, MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Me.Close()
                            End If
                        End If
                    Else
                        ' Update path: changes row 0 of the table loaded in Load and leaves
                        ' qPoolID, Pools and qFundCode as they were loaded.
                        DTPoolID.Item(0).PoolIDName = txtPoolIDName.Text
                        DTPoolID.Item(0).Description = txtPoolDesc.EditValue
                        DTPoolID.Item(0).AuditorFeeAmt = CalcAuditFeeAmt.EditValue
                        DTPoolID.Item(0).OtherCharges1 = CalcOtherCharges1.EditValue
                        DTPoolID.Item(0).OtherCharges2 = CalcOtherCharges2.EditValue
                        DTPoolID.Item(0).OtherCharges3 = CalcOtherCharges3.EditValue
                        DTPoolID.Item(0).CustodianFeeAmt = CalcCustodianFeeAmt.EditValue
                        DTPoolID.Item(0).BrokerageFeeAmt = CalcBrokerageFeeAmt.EditValue
                        DTPoolID.Item(0).KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                        DTPoolID.Item(0).KeyInBy = SecurityManager.CurrentUser.U_ID
                        FendarenServices.AssetClassPricingService.AssignFundToPool(DTPoolID, sError)
                        If Not String.IsNullOrEmpty(sError) Then
                            MessageBox.Show(sError, MYLanguage.Hdr_Save, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Else
                            MessageBox.Show(MYLanguage.Str_UPoolIDChangesSaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Me.Close()
                        End If
                    End If
                End If
            End If
        Catch myexp As Exception
            If ExceptionPolicy.HandleException(myexp, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbFundCode_EditValueChanged(sender As Object, e As EventArgs) Handles cmbFundCode.EditValueChanged
        Try
            ' Clearing the fund also clears the name. Otherwise FundName is read from aaAAAFundSdf
            ' where qFundCode equals the combo's Text, not its EditValue.
            If cmbFundCode.EditValue = "" Then
                txtPoolIDName.Text = ""
            Else
                txtPoolIDName.Text = FendarenServices.UtilityService.GetDesc("FundName", "aaAAAFundSdf", "qFundCode", cmbFundCode.Text.ToString, "")
            End If

        Catch myexp As Exception
            If ExceptionPolicy.HandleException(myexp, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Resets to new-pool state. Because it clears sPoolID, calling it after SetPoolID switches the
    ''' save back to insert. The name box stays disabled because only the fund lookup fills it.
    ''' </summary>
    Public Sub Initialize()
        Try
            txtPoolIDName.Text = ""
            txtPoolDesc.Text = ""
            txtPoolIDName.Enabled = False
            sPoolID = ""
            cmbFundCode.Text = ""
        Catch myexp As Exception
            If ExceptionPolicy.HandleException(myexp, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
