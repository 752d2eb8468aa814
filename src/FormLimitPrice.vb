' Edits the price limit (maximum price, minimum price and active flag) for one stock code. A
' caller may pass a stock code through Set_StockCode before the form loads; Load then fetches that
' record, fills the controls and locks the stock combo. The stock combo fills its list on demand
' from the utility lookup service, either when its ellipsis button is pressed or when a value is
' typed. Save looks the record up again by the combo text and either updates the row found or
' appends a new row to the empty table. Every handler routes exceptions to ExceptionPolicy with
' "PresentationPolicy" and rethrows only when that call returns True.
Imports FendarenServiceRef

Public Class FormLimitPrice

#Region "Properties"
    ''' <summary>
    ''' An empty value means the form opens to add a new record; Load checks it against "" to choose
    ''' between add and edit.
    ''' </summary>
    Dim M_StockCode As String = "" 'Variable to store the stock code

    ' Setter for Stock Code
    Public Sub Set_StockCode(ByVal v_sStockCode As String)
        ' This must be called before the form loads, because Load is the only place that reads
        ' M_StockCode.
        M_StockCode = v_sStockCode ' Set the stock code
    End Sub

#End Region

#Region "Page Event"
    Public Sub New()
        InitializeComponent()
        ApplyUIText()
        ' The stock combo has no items until one of these two handlers calls LoadCMB.
        AddHandler CMBStockCode.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler CMBStockCode.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
    End Sub

    Private Sub ApplyUIText()
        Me.Text = MYLanguage.Str_SecPriceLimit
        LblTitle.Text = MYLanguage.Str_SecPriceLimit
        GrpLimitPrice.Text = MYLanguage.Str_SecPriceLimit
        BtnSave.Text = MYLanguage.Btn_Save
        lblStockCode.Text = MYLanguage.Lbl_StockCode
        lblMaxPrice.Text = MYLanguage.Lbl_PriceMax
        lblMinPrice.Text = MYLanguage.Lbl_PriceMin
        lblActive.Text = MYLanguage.Lbl_Active

        'superToolTip
        BtnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
        CmbStockCode.SuperTip = GetSuperTips(MYLanguage.Stt_StockCode, MYLanguage.Stc_StockCode)
        TxtMaxPrice.SuperTip = GetSuperTips(MYLanguage.Stt_MaxPrice, MYLanguage.Stc_MaxPrice)
        TxtMinPrice.SuperTip = GetSuperTips(MYLanguage.Stt_MinPrice, MYLanguage.Stc_MinPrice)
        ChkActive.SuperTip = GetSuperTips(MYLanguage.Stt_Active, MYLanguage.Stc_Active)
    End Sub
    Private Sub ComboControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Only the ellipsis button loads the list. No key is passed here, so the lookup is
            ' filtered only by product type.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                LoadCMB(sender)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub ComboControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' In VB string comparison an empty Text equals Nothing, so a cleared combo does no
            ' lookup. The typed text becomes the lookup key.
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

            ' The combo is chosen by its upper-cased control name. Any name other than
            ' CMBSTOCKCODE falls through and leaves the combo unchanged.
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBSTOCKCODE"
                    ' These three pipe-separated strings line up by position. The qStockCode
                    ' column is shown as "Stock Code" at width 100, and StockName as "Stock Name"
                    ' at width 250.
                    Dim v_sSelCol As String = "qStockCode|StockName"
                    Dim v_sSelName As String = "Stock Code| Stock Name"
                    Dim v_sSelWidth As String = "100|250"
                    Dim v_dt As FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
                    ' Only securities whose product type is EQT or BND are offered. When v_sKey is
                    ' Nothing, nothing narrows the list beyond that filter.
                    v_dt = FendarenServices.UtilityService.GetLookUpData(v_sSelCol, "aaAAASecuritySdf", v_sKey, " qProductType IN ('EQT', 'BND')", Nothing, Nothing)
                    SetCMB(v_ObjCmb, v_dt, v_sSelCol, v_sSelName, v_sSelWidth, 0, 0)
            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    '---------------------Form Onload Event---------------------
    ' Check if an existing stock code is provided (record loading).
    'Loads data if record exists for loading.
    Private Sub FormLimitTransaction_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try

            If M_StockCode <> "" Then  'data loading with existing M_StockCode
                Dim dtLimitPrice As New FendarenServiceRef.RS_SDFCompliance.dsSDFCompliance._Limit_PriceLimitSdfDataTable
                dtLimitPrice = FendarenServices.SDFComplianceService.Get_Limit_PriceLimitByStockCode(M_StockCode)
                ' If no row is found, the form stays in add mode with the combo still editable.
                If dtLimitPrice.Rows.Count > 0 Then
                    CmbStockCode.SetMyValue(dtLimitPrice(0).qStockCode)
                    'make sure can not change key and add after click ADD
                    CmbStockCode.Enabled() = False
                    TxtMaxPrice.Text = dtLimitPrice(0).MAX_Price
                    TxtMinPrice.Text = dtLimitPrice(0).MIN_Price
                    ' The stored flag is mapped to a two-state checkbox, so the control never
                    ' starts out indeterminate.
                    If dtLimitPrice(0).ActiveFlag = True Then
                        ChkActive.CheckState = CheckState.Checked
                    Else
                        ChkActive.CheckState = CheckState.Unchecked
                    End If

                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ' Validate user entry before saving.
    ' If validation is successful...
    Private Sub BtnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnSave.Click
        Try
            ' If the validation provider fails, nothing is saved and the form stays open.
            If dvpSave.Validate Then
                Dim dtLimitPrice As New FendarenServiceRef.RS_SDFCompliance.dsSDFCompliance._Limit_PriceLimitSdfDataTable
                ' The lookup uses the current combo text, not M_StockCode. Whether this save
                ' updates or inserts depends on whether that code already has a row.
                dtLimitPrice = FendarenServices.SDFComplianceService.Get_Limit_PriceLimitByStockCode(CmbStockCode.Text)
                If dtLimitPrice.Rows.Count > 0 Then
                    dtLimitPrice(0).MAX_Price = TxtMaxPrice.Text
                    dtLimitPrice(0).MIN_Price = TxtMinPrice.Text
                    ' An indeterminate check state matches neither branch, so the row's existing
                    ' flag is left as it is.
                    If ChkActive.CheckState = CheckState.Checked Then
                        dtLimitPrice(0).ActiveFlag = True
                    ElseIf ChkActive.CheckState = CheckState.Unchecked Then
                        dtLimitPrice(0).ActiveFlag = False
                    End If


                    ' Each save stamps the row with the service's system time and the signed-in
                    ' user's ID.
                    dtLimitPrice(0).KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                    dtLimitPrice(0).KeyInBy = SecurityManager.CurrentUser.U_ID
                    FendarenServices.SDFComplianceService.Update_Limit_PriceLimit(dtLimitPrice)
                    MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.Close()

                Else
                    ' The table returned by the empty lookup carries the new row, and the same
                    ' Update call used for edits sends it.
                    Dim dtrLimitPriceLimit As FendarenServiceRef.RS_SDFCompliance.dsSDFCompliance._Limit_PriceLimitSdfRow
                    dtrLimitPriceLimit = dtLimitPrice.New_Limit_PriceLimitSdfRow
                    dtrLimitPriceLimit.qStockCode = CmbStockCode.Text
                    dtrLimitPriceLimit.MAX_Price = TxtMaxPrice.Text
                    dtrLimitPriceLimit.MIN_Price = TxtMinPrice.Text
                    If ChkActive.CheckState = CheckState.Checked Then
                        dtrLimitPriceLimit.ActiveFlag = True
                    ElseIf ChkActive.CheckState = CheckState.Unchecked Then
                        dtrLimitPriceLimit.ActiveFlag = False
                    End If

                    dtrLimitPriceLimit.KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                    dtrLimitPriceLimit.KeyInBy = SecurityManager.CurrentUser.U_ID
                    dtLimitPrice.Rows.Add(dtrLimitPriceLimit)

                    ' The code is checked a second time just before sending. If a row has appeared
                    ' since the first lookup, the user sees the record-exists message and the form
                    ' stays open.
                    If ValidationBeforeSave() = True Then
                        FendarenServices.SDFComplianceService.Update_Limit_PriceLimit(dtLimitPrice)
                        MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Me.Close()
                    Else
                        MessageBox.Show(MYLanguage.Str_RecordExist, MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If

                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ' Returns False when a price limit already exists for the selected stock code.
    Private Function ValidationBeforeSave() As Boolean
        Try
            Dim dtLimitPrice As New FendarenServiceRef.RS_SDFCompliance.dsSDFCompliance._Limit_PriceLimitSdfDataTable
            dtLimitPrice = FendarenServices.SDFComplianceService.Get_Limit_PriceLimitByStockCode(CmbStockCode.Text)
            ' Any existing row for the combo text counts as a duplicate.
            If dtLimitPrice.Rows.Count > 0 Then
                Return False
            End If
            Return True
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
        ' This is reached only when an exception was handled and not rethrown. Returning False
        ' then blocks the insert.
        Return False
    End Function
#End Region
End Class
