' Edits or creates a single fund record (code, name, currency, pool ID, active flag) and saves it
' through the asset class pricing service. A caller may pass an existing code through SetFundCode
' before the form loads. Load then fetches that row, fills the controls and locks the code;
' without a code the form opens for a new record. Picking a fund code fills the read-only name and
' currency from the fund lookup. Save validates, asks for confirmation, requires the fund currency
' to match the pool's currency, then inserts or updates the row and closes.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.Controls
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_AssetClassPricingService.DsProGenAc
Imports FendarenServiceRef.RS_AssetClassPricingService.DsProGenAc.aaAAAACFundSdfDataTable
Imports FendarenServiceRef.RS_AssetClassPricingService
Public Class FormACuFundSdf
    ''' <summary>
    ''' Empty or Nothing selects new-record mode, since VB string comparison treats Nothing as equal
    ''' to "".
    ''' </summary>
    Private suFundCode As String
    ''' <summary>
    ''' In edit mode, row 0 is the loaded record and is changed in place before being sent back; in
    ''' new mode it is replaced by the duplicate-check query result, and the new row is added to it.
    ''' </summary>
    Dim DTUFund As New aaAAAACFundSdfDataTable
    Dim sMesg As String = ""
    ''' <summary>
    ''' Both business dates come from service calls made when the form instance is constructed,
    ''' before InitializeComponent runs.
    ''' </summary>
    Private dtBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    Private dtLastBizDate As Date = FendarenServices.UtilityService.GetLstBizDateByDate(dtBizDate)
    ''' <summary>
    ''' Must run after InitializeComponent, because the controls it captions and tooltips exist only
    ''' from then on.
    ''' </summary>
    Private Sub ApplyUIText()
        lbluFundCode.Text = MYLanguage.Lbl_uFundCode
        lbluFundName.Text = MYLanguage.Lbl_uFundName
        lbluFundCurr.Text = MYLanguage.Lbl_uFundCurrency
        lblPoolID.Text = MYLanguage.Lbl_PoolID
        btnSave.Text = MYLanguage.Btn_Save

        LblTitle.Text = MYLanguage.Hdr_uFundDetails
        Me.Text = MYLanguage.Hdr_uFund
        gcuFundInfo.Text = MYLanguage.Hdr_uFundInfo

        chkActive.Text = MYLanguage.Str_Active
        btnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_SaveuFundSdf)

        cmbFundCode.SuperTip = GetSuperTips(MYLanguage.Stt_uFundCode, MYLanguage.Stc_uFundCode)
        txtuFundName.SuperTip = GetSuperTips(MYLanguage.Stt_uFundName, MYLanguage.Stc_uFundName)
        txtuFundCurr.SuperTip = GetSuperTips(MYLanguage.Stt_uFundCurr, MYLanguage.Stc_uFundCurr)
        cmbPoolID.SuperTip = GetSuperTips(MYLanguage.Str_PoolID, MYLanguage.Str_SelectPoolID)
        chkActive.SuperTip = GetSuperTips(MYLanguage.Str_DeclareInactive, MYLanguage.Stc_DeclareInactive)

    End Sub
    Public Sub New()
        InitializeComponent()
        ApplyUIText()
        ' Both combos share the same two handlers; LoadCMB tells them apart by control name.
        AddHandler cmbFundCode.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbFundCode.ProcessNewValue, AddressOf comboControl_ProcessNewValue

        AddHandler cmbPoolID.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbPoolID.ProcessNewValue, AddressOf comboControl_ProcessNewValue

        cmbFundCode.Enabled = True
        ' Name and currency are filled by CmbFundCode_EditValueChanged from the chosen fund, so
        ' the user cannot type them.
        txtuFundName.Enabled = False
        txtuFundCurr.Enabled = False
    End Sub
#Region "Loading Combo"

    Private Sub comboControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Only the drop-down arrow reloads the list; it passes no key, so the full list is
            ' fetched each time the list opens.
            If e.Button.Kind = ButtonPredefines.Down Then
                LoadCMB(sender)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            ' HandleException returns True when the policy wants the exception rethrown; otherwise
            ' it is swallowed and the event ends quietly.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Fires when the typed text is not in the current list; the list is reloaded filtered by that
    ''' text and reopened. Empty text equals Nothing here, so nothing is loaded.
    ''' </summary>
    Private Sub comboControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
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

    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing)
        Try
            ' Upper-casing the name makes the match independent of the control name's casing.
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBFUNDCODE"
                    ' The fund list is loaded with a fixed condition string and no typed-key
                    ' wildcarding done here.
                    QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, " UPMultiClassType=0", Nothing, Nothing, Nothing, 0, 0)
                Case "CMBPOOLID"

                    ' The key is wrapped in wildcards: typed "AB" gives "%AB%", and a Nothing key
                    ' gives "%%", which matches every pool.
                    Dim dtPoolID As New DataTable
                    ' Typed text narrows the pool list.
                    dtPoolID = FendarenServices.AssetClassPricingService.GetPoolID("%" & v_sKey & "%")

                    ' The pipe-separated column names, captions and widths must line up one to
                    ' one: qPoolID at 100 and PoolIDName at 250.
                    SetCMB(v_ObjCmb, dtPoolID, "qPoolID|PoolIDName", MYLanguage.Str_PoolID + "|" + MYLanguage.Str_PoolIDName, "100|250", 0, 0)

            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Must be called before the form is shown, because Load reads suFundCode only once.
    ''' </summary>
    Public Sub SetFundCode(ByVal v_strFundCode As String)
        Try
            suFundCode = v_strFundCode
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub FormACuFundSdf_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            If suFundCode <> "" Then
                DTUFund = FendarenServices.AssetClassPricingService.GetUFund(suFundCode)

                If DTUFund.Rows.Count > 0 Then
                    cmbFundCode.SetMyValue(DTUFund(0).uFundCode)
                    txtuFundName.Text = DTUFund(0).uFundName
                    txtuFundCurr.Text = DTUFund(0).uFundCurrency
                    cmbPoolID.SetMyValue(DTUFund(0).qPoolID)
                    ' Active is stored as a number: 0 unchecks the box, and any other value checks
                    ' it.
                    If DTUFund(0).Active = 0 Then
                        chkActive.EditValue = False
                    Else
                        chkActive.EditValue = True
                    End If
                    ' The code is the record's key, so it is locked once an existing record is
                    ' shown.
                    cmbFundCode.Enabled = False

                End If
            Else
                ' New records start as active.
                chkActive.EditValue = True
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Me.Close()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnSave_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.Click
        Try
            If DvpUFund.Validate Then
                Dim result As DialogResult = MessageBox.Show(MYLanguage.Str_ConfirmSaveuFund, MYLanguage.Hdr_Save, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If result = Windows.Forms.DialogResult.Yes Then
                    ' An empty stored code means the insert path; otherwise the row loaded in Load
                    ' is updated.
                    If suFundCode = "" Then
                        ' Re-querying by the chosen code blocks duplicates. The empty result table
                        ' also supplies the typed table that the new row is added to.
                        DTUFund = FendarenServices.AssetClassPricingService.GetUFund(cmbFundCode.EditValue)
                        If DTUFund.Rows.Count > 0 Then
                            MessageBox.Show(MYLanguage.Str_UFundExist, MYLanguage.Str_RecordFound, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End If
                        ' The currency rule is checked only after the duplicate check, so a
                        ' duplicate code reports the duplicate first.
                        If Not CheckFundCurrency() Then Exit Sub
                        Dim NewUFundRow As DsProGenAc.aaAAAACFundSdfRow = DTUFund.NewaaAAAACFundSdfRow
                        NewUFundRow.uFundCode = cmbFundCode.EditValue
                        NewUFundRow.uFundName = txtuFundName.Text
                        NewUFundRow.uFundCurrency = txtuFundCurr.Text
                        NewUFundRow.qPoolID = cmbPoolID.EditValue
                        ' Fee rates and margin are always written as zero, on both the insert and
                        ' update paths.
                        NewUFundRow.MgtFeeRate = 0.0
                        NewUFundRow.TrusteeFeeRate = 0.0
                        NewUFundRow.uFundMargin = 0.0
                        If chkActive.EditValue = False Then
                            NewUFundRow.Active = 0
                        Else
                            NewUFundRow.Active = 1
                        End If

                        ' KeyInDate and KeyInBy stamp who saved the record and when.
                        NewUFundRow.KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                        NewUFundRow.KeyInBy = SecurityManager.CurrentUser.U_ID

                        DTUFund.Rows.Add(NewUFundRow)

                        FendarenServices.AssetClassPricingService.UpdateuFund(DTUFund)
                        MessageBox.Show(MYLanguage.Str_NewUFundAdded, MYLanguage.Str_Added, MessageBoxButtons.OK, MessageBoxIcon.Information)

                        ' Records the saved code on the form before it closes.
                        suFundCode = cmbFundCode.EditValue

                        Me.Close()

                    Else
                        If Not CheckFundCurrency() Then Exit Sub
                        ' The fund code combo is disabled in edit mode, so this writes back the
                        ' loaded code unchanged.
                        DTUFund(0).uFundCode = cmbFundCode.EditValue
                        DTUFund(0).uFundName = txtuFundName.Text
                        DTUFund(0).qPoolID = cmbPoolID.EditValue
                        DTUFund(0).uFundCurrency = txtuFundCurr.Text
                        DTUFund(0).MgtFeeRate = 0.0
                        DTUFund(0).TrusteeFeeRate = 0.0

                        DTUFund(0).uFundMargin = 0.0
                        If chkActive.EditValue = False Then
                            DTUFund(0).Active = 0
                        Else
                            DTUFund(0).Active = 1
                        End If
                        DTUFund(0).KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                        DTUFund(0).KeyInBy = SecurityManager.CurrentUser.U_ID

                        FendarenServices.AssetClassPricingService.UpdateuFund(DTUFund)
                        MessageBox.Show(MYLanguage.Str_UFundChangesSaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Me.Close()
                        Exit Sub
                    End If
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbFundCode_EditValueChanged(sender As Object, e As EventArgs) Handles cmbFundCode.EditValueChanged
        Try
            ' Clearing the fund code blanks the dependent fields instead of looking up an empty
            ' key.
            If cmbFundCode.EditValue = "" Then
                txtuFundName.Text = ""
                txtuFundCurr.Text = ""
            Else
                ' The lookup uses the combo's display text, not its EditValue, as the fund code
                ' key.
                txtuFundName.Text = FendarenServices.UtilityService.GetDesc("FundName", "aaAAAFundSdf", "qFundCode", cmbFundCode.Text.ToString, "")
                txtuFundCurr.Text = FendarenServices.UtilityService.GetDesc("FundCurrency", "aaAAAFundSdf", "qFundCode", cmbFundCode.Text.ToString, "")
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Looks up a currency in the same fund table, using the pool ID text as the fund code key. An
    ''' exact string compare follows: fund "USD" against pool "EUR" shows the warning ending in
    ''' "EUR" and returns False. If an exception is swallowed, the function returns its default of
    ''' False, so saving stops.
    ''' </summary>
    Private Function CheckFundCurrency() As Boolean
        Try
            Dim sqFundCurr As String = FendarenServices.UtilityService.GetDesc("FundCurrency", "aaAAAFundSdf", "qFundCode", cmbPoolID.Text.ToString, "")
            If Not sqFundCurr = txtuFundCurr.Text Then
                MessageBox.Show("Umbrella Fund Currency must be the same as Pool Fund Currency - " + sqFundCurr, MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            Else
                Return True
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function
End Class
