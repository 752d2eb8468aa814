' Edits one property parcel record identified by a stock code and a parcel code. The caller sets
' the Code property before showing the form, and Load uses those two codes to fetch the stored row
' into the controls. The parcel-type, deposit-type and tenant combos share handlers that reload
' their lists through LoadCMB, either in full or filtered by the typed text. Leaving the parcel
' code box checks whether that code is already used under the same stock code. Save builds a new
' row or edits the fetched one, copies the control values into it, stamps entry time and user,
' sends the table to the property service and closes the form.
Imports FendarenServiceRef

Public Class FormRProParcel
    ''' <summary>
    ''' Stock code of the parcel. It stays empty until Code is set, and Load fetches nothing unless
    ''' it is non-empty.
    ''' </summary>
    Dim m_sStockCode As String = ""
    ''' <summary>
    ''' Parcel code being edited. An empty value means a new parcel, and BtnSave_Click uses it to
    ''' choose between inserting and updating.
    ''' </summary>
    Dim m_sParcelCode As String = ""

    ''' <summary>
    ''' Write-only indexed property, used as form.Code(stockCode) = parcelCode. Load reads both
    ''' fields, so the property must be set before the form loads; setting it later does not refill
    ''' the controls.
    ''' </summary>
    Public WriteOnly Property Code(v_sStockCode As String) As String
        Set(v_sParcelCode As String)
            m_sStockCode = v_sStockCode
            m_sParcelCode = v_sParcelCode
        End Set
    End Property
    ''' <summary>
    ''' ApplyUIText runs after InitializeComponent because it writes to the designer-created labels
    ''' and editors.
    ''' </summary>
    Public Sub New()
        Me.InitializeComponent()
        ApplyUIText()

        Me.Text = MYLanguage.Hdr_PropertyParcel

        'Combo Controls
        AddHandler Me.CmbParcelType.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        ' The three lookup combos share one set of handlers. LoadCMB uses the sender's control
        ' name to decide which list to load.
        AddHandler Me.CmbParcelType.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler Me.CmbParcelType.Spin, AddressOf CmbControl_Spin
        AddHandler Me.CmbRentDepositType.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler Me.CmbRentDepositType.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler Me.CmbRentDepositType.Spin, AddressOf CmbControl_Spin
        AddHandler Me.CmbTenant.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler Me.CmbTenant.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler Me.CmbTenant.Spin, AddressOf CmbControl_Spin


    End Sub

    ''' <summary>
    ''' Fills every caption and super tip from MYLanguage. The title, the window text and the group
    ''' box all use the same header string.
    ''' </summary>
    Private Sub ApplyUIText()
        LbTitle.Text = MYLanguage.Hdr_PropertyParcel
        lblParcelCode.Text = MYLanguage.Lbl_ParcelCode
        lblParcelType.Text = MYLanguage.Lbl_ParcelType
        lblLettableArea.Text = MYLanguage.Lbl_LettableArea
        lblRentedFlag.Text = MYLanguage.Lbl_RentedFlag
        lblRentPerSF.Text = MYLanguage.Lbl_RentPerSF
        lblGrossRent.Text = MYLanguage.Lbl_GrossRent
        lblRentFreePeriod.Text = MYLanguage.Lbl_RentFreePeriod
        lblRentDeposit.Text = MYLanguage.Lbl_RentDeposit
        lblRentDepositType.Text = MYLanguage.Lbl_RentDepositType
        lblOtherDeposit.Text = MYLanguage.Lbl_OtherDeposit
        lblTenant.Text = MYLanguage.Lbl_Tenant
        lblLastBillingDate.Text = MYLanguage.Lbl_LastBillingDate
        lblLastPaymentDate.Text = MYLanguage.Lbl_LastPaymentDate
        lblNoOfPaymentMake.Text = MYLanguage.Lbl_NoOfPaymentMake
        lblNoOfPaymentFailed.Text = MYLanguage.Lbl_NoOfPaymentFailed
        lblNoOfMonthOutstanding.Text = MYLanguage.Lbl_NoOfMonthOutstanding
        lblAgreementStartDate.Text = MYLanguage.Lbl_AgreementStartDate

        GrpProParcel.Text = MYLanguage.Hdr_PropertyParcel
        BtnSave.Text = MYLanguage.Btn_Save

        'Super Tips
        TxtParcelCode.SuperTip = GetSuperTips(MYLanguage.Stt_ParcelCode, MYLanguage.Stc_ParcelCode)
        CmbParcelType.SuperTip = GetSuperTips(MYLanguage.Stt_ParcelType, MYLanguage.Stc_ParcelType)
        TxtLettableArea.SuperTip = GetSuperTips(MYLanguage.Stt_LettableArea, MYLanguage.Stc_LettableArea)
        CmbRentedFlag.SuperTip = GetSuperTips(MYLanguage.Stt_RentedFlag, MYLanguage.Stc_RentedFlag)
        TxtRentPerSF.SuperTip = GetSuperTips(MYLanguage.Stt_RentPerSF, MYLanguage.Stc_RentPerSF)
        TxtGrossRent.SuperTip = GetSuperTips(MYLanguage.Stt_GrossRent, MYLanguage.Stc_GrossRent)
        TxtRentFreePeriod.SuperTip = GetSuperTips(MYLanguage.Stt_RentFreePeriod, MYLanguage.Stc_RentFreePeriod)
        TxtRentDeposit.SuperTip = GetSuperTips(MYLanguage.Stt_RentDeposit, MYLanguage.Stc_RentDeposit)
        CmbRentDepositType.SuperTip = GetSuperTips(MYLanguage.Stt_RentDepositType, MYLanguage.Stc_RentDepositType)
        TxtOtherDeposit.SuperTip = GetSuperTips(MYLanguage.Stt_OtherDeposit, MYLanguage.Stc_OtherDeposit)
        CmbTenant.SuperTip = GetSuperTips(MYLanguage.Stt_Tenant, MYLanguage.Stc_Tenant)
        dtLastBillingDate.SuperTip = GetSuperTips(MYLanguage.Stt_LastBillingDate, MYLanguage.Stc_LastBillingDate)
        dtLastPaymentDate.SuperTip = GetSuperTips(MYLanguage.Stt_LastPaymentDate, MYLanguage.Stc_LastPaymentDate)
        TxtNoOfPaymentMake.SuperTip = GetSuperTips(MYLanguage.Stt_NoOfPaymentMake, MYLanguage.Stc_NoOfPaymentMake)
        TxtNoOfPaymentFailed.SuperTip = GetSuperTips(MYLanguage.Stt_NoOfPaymentFailed, MYLanguage.Stc_NoOfPaymentFailed)
        TxtNoOfMonthOutstanding.SuperTip = GetSuperTips(MYLanguage.Stt_NoOfMonthOutstanding, MYLanguage.Stc_NoOfMonthOutstanding)
        dtAgreementStartDate.SuperTip = GetSuperTips(MYLanguage.Stt_AgreementStartDate, MYLanguage.Stc_AgreementStartDate)
        BtnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)

    End Sub

    ''' <summary>
    ''' Chooses the lookup source from the upper-cased control name. There is no Case Else, so a
    ''' combo whose name matches none of the cases is left unchanged. v_sKey is passed on as a
    ''' filter; Nothing loads the list unfiltered. Exceptions go to the presentation policy and are
    ''' rethrown only when the policy returns True.
    ''' </summary>
    Private Sub LoadCMB(v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional v_sKey As String = Nothing)
        Try

            Select Case UCase(v_ObjCmb.Name)
                Case "CMBPARCELTYPE"
                    ModClientUtility.QuickCMBLoad("PROPARCELTYPE", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBRENTDEPOSITTYPE"
                    ModClientUtility.QuickCMBLoad("RENTDEPOSITTYPE", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBTENANT"
                    ModClientUtility.QuickCMBLoad("CP_TENANT", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' sender is late-bound, so ShowPopup and EditValue are resolved at run time. Ellipsis reloads
    ''' the full list without a key and then opens it. Delete clears the selection by setting an
    ''' empty string. The Combo button does nothing here.
    ''' </summary>
    Private Sub CmbControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                LoadCMB(sender)
                sender.ShowPopup()
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete Then
                sender.EditValue = ""
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Runs when the typed text does not match an existing list value. The list is reloaded,
    ''' filtered by that text, and reopened so the user can pick a match. Blank text compares equal
    ''' to Nothing, so it skips the reload.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            If sender.Text <> Nothing Then
                Call LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbControl_Spin(sender As Object, e As DevExpress.XtraEditors.Controls.SpinEventArgs)
        ' Marking the spin as handled stops the mouse wheel and arrow keys from stepping through
        ' list values. The value can then change only through the popup or typing.
        e.Handled = True
    End Sub


    ''' <summary>
    ''' Any row returned for this stock code and the typed parcel code means the code is taken. The
    ''' label turns red and focus goes back to the box; otherwise it turns green. Empty text leaves
    ''' the label as it was. Save does not read this label and relies on dvpParcel instead. Load
    ''' disables the box when editing, so this check runs only for new codes.
    ''' </summary>
    Private Sub TxtParcelCode_Validated(sender As Object, e As EventArgs) Handles TxtParcelCode.Validated
        Try
            If TxtParcelCode.Text <> "" Then
                If FendarenServices.RadarPropertyService.GetaaProParcelSdfByStockCode_ParcelCode(m_sStockCode, TxtParcelCode.Text).Rows.Count > 0 Then
                    lblNewCodeStatus.Text = MYLanguage.Str_NotAvailable
                    lblNewCodeStatus.ForeColor = Color.Red
                    lblNewCodeStatus.Appearance.Image = My.Resources.Fendaren_Indicator_No
                    TxtParcelCode.Focus()
                Else
                    lblNewCodeStatus.Text = MYLanguage.Str_Available
                    lblNewCodeStatus.ForeColor = Color.Green
                    lblNewCodeStatus.Appearance.Image = My.Resources.Fendaren_Indicator_Yes
                End If
                lblNewCodeStatus.Visible = True
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            ' Nothing is built or sent unless every rule on the validation provider passes.
            If dvpParcel.Validate() = True Then


                Dim dtProParcel As New RS_RadarProperty.dsProProFo.aaProParcelPdfDataTable
                Dim r_dr As RS_RadarProperty.dsProProFo.aaProParcelPdfRow
                If m_sParcelCode = "" Then
                    r_dr = dtProParcel.NewaaProParcelPdfRow
                Else
                    ' The edit path re-fetches the stored row and changes it in place. If the row
                    ' no longer exists, indexing (0) throws, and the exception goes to the policy
                    ' handler below.
                    dtProParcel = FendarenServices.RadarPropertyService.GetaaProParcelSdfByStockCode_ParcelCode(m_sStockCode, m_sParcelCode)
                    r_dr = dtProParcel(0)
                End If

                ' Values are assigned from control Text through implicit conversion. Where a
                ' column is not a string type, text that cannot be converted throws before the
                ' update, and nothing is saved.
                r_dr.qStockCode = m_sStockCode
                r_dr.qParcelCode = TxtParcelCode.Text
                r_dr.qParcelType = CmbParcelType.Text
                r_dr.LettableArea = TxtLettableArea.Text
                r_dr.RentedFlag = CmbRentedFlag.Text
                r_dr.RentPerSF = TxtRentPerSF.Text
                r_dr.GrossRent = TxtGrossRent.Text
                r_dr.AgreementStartDate = dtAgreementStartDate.Text

                r_dr.RentFreePeriod = TxtRentFreePeriod.Text
                r_dr.RentDeposit = TxtRentDeposit.Text
                r_dr.RentDepositType = CmbRentDepositType.Text
                r_dr.OtherDeposit = TxtOtherDeposit.Text
                r_dr.qCPCode = CmbTenant.Text
                r_dr.LastBillingDate = dtLastBillingDate.DateTime
                r_dr.LastPaymentDate = dtLastPaymentDate.DateTime
                r_dr.NumberOfPaymentMake = TxtNoOfPaymentMake.Text
                r_dr.NumberOfPaymentFailed = TxtNoOfPaymentFailed.Text
                r_dr.NumberOfMonthOutstanding = TxtNoOfMonthOutstanding.Text


                ' The entry time comes from the utility service rather than the local clock, and
                ' the user from the current security context. Both are refreshed on every save,
                ' including edits.
                r_dr.KeyInDate = FendarenServices.UtilityService.g_dtSysNow()
                r_dr.KeyInBy = SecurityManager.CurrentUser.U_ID

                ' Only a new row has to be added. A fetched row already belongs to dtProParcel, so
                ' its changes are tracked as modifications.
                If m_sParcelCode = "" Then dtProParcel.Rows.Add(r_dr)

                ' The whole table goes to the service in one call. The success message and Close
                ' run only if this call does not throw.
                FendarenServices.RadarPropertyService.Update_aaProParcelPdf(dtProParcel)
                MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Save, MessageBoxButtons.OK, MessageBoxIcon.Information)

                Me.Close()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub FormRProParcel_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Both codes must be set before anything is fetched. With either one empty, the form
            ' opens blank for a new parcel. A code pair that returns no rows also leaves the
            ' controls blank.
            If m_sParcelCode <> "" And m_sStockCode <> "" Then
                Dim dtProParcel As New RS_RadarProperty.dsProProFo.aaProParcelPdfDataTable
                dtProParcel = FendarenServices.RadarPropertyService.GetaaProParcelSdfByStockCode_ParcelCode(m_sStockCode, m_sParcelCode)
                If dtProParcel.Rows.Count > 0 Then
                    TxtParcelCode.Text = dtProParcel(0).qParcelCode
                    ' The combos receive stored codes through SetMyValue, while CmbRentedFlag and
                    ' the text boxes receive plain Text.
                    CmbParcelType.SetMyValue(dtProParcel(0).qParcelType)
                    TxtLettableArea.Text = dtProParcel(0).LettableArea
                    TxtRentPerSF.Text = dtProParcel(0).RentPerSF
                    CmbRentedFlag.Text = dtProParcel(0).RentedFlag
                    TxtGrossRent.Text = dtProParcel(0).GrossRent
                    dtAgreementStartDate.DateTime = dtProParcel(0).AgreementStartDate
                    TxtRentFreePeriod.Text = dtProParcel(0).RentFreePeriod
                    TxtRentDeposit.Text = dtProParcel(0).RentDeposit
                    CmbRentDepositType.SetMyValue(dtProParcel(0).RentDepositType)
                    TxtOtherDeposit.Text = dtProParcel(0).OtherDeposit
                    CmbTenant.SetMyValue(dtProParcel(0).qCPCode)
                    dtLastBillingDate.DateTime = dtProParcel(0).LastBillingDate
                    dtLastPaymentDate.DateTime = dtProParcel(0).LastPaymentDate
                    TxtNoOfPaymentMake.Text = dtProParcel(0).NumberOfPaymentMake
                    TxtNoOfPaymentFailed.Text = dtProParcel(0).NumberOfPaymentFailed
                    TxtNoOfMonthOutstanding.Text = dtProParcel(0).NumberOfMonthOutstanding

                    ' Locking the parcel code on edit keeps the record key unchanged. Because a
                    ' disabled box cannot take focus, the availability check in
                    ' TxtParcelCode_Validated does not run for it.
                    TxtParcelCode.Enabled = False
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
