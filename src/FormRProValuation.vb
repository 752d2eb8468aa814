' Lets a user record a new property valuation for one stock code, or edit an existing one. Callers
' set Code, and for an edit also ValueDate, before the form loads. On load in edit mode it fetches
' the stored record by code and value date, locks the date, and fills the editors from it. Save
' validates the editors and either reuses the fetched row or creates a new one after rejecting a
' duplicate date. It then copies the editors back with numeric conversions, stamps who keyed it
' and when, and sends the table to the property service.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports FendarenServiceRef.FendarenServices
Imports FendarenServiceRef

Public Class FormRProValuation
#Region "Declare Variables"
    ''' <summary>
    ''' Stock code the valuation belongs to; it is shown in the title and is the lookup key on load
    ''' and on save.
    ''' </summary>
    Private m_sStockCode As String
    ''' <summary>
    ''' Value date of the record being edited; only read when m_bEdit is True.
    ''' </summary>
    Private m_dtValueDate As DateTime
    ''' <summary>
    ''' False means a new record is being entered; it becomes True only through the ValueDate
    ''' property and chooses the load and save paths.
    ''' </summary>
    Private m_bEdit As Boolean = False
#End Region
    ''' <summary>
    ''' The title is set again here because ApplyUIText ran in the constructor while m_sStockCode
    ''' was still Nothing, which left the title as the header text followed by ": " and no code.
    ''' </summary>
    Public WriteOnly Property Code As String
        Set(ByVal v_sStockCode As String)
            m_sStockCode = v_sStockCode
            LbTitle.Text = MYLanguage.Hdr_PropertyValuation + ": " + m_sStockCode
        End Set
    End Property
    ''' <summary>
    ''' Parameterised setter, used as form.ValueDate(date) = True, so one assignment sets both the
    ''' date and the edit flag. It must run before the form loads, because Load reads both values.
    ''' </summary>
    Public WriteOnly Property ValueDate(ByVal v_dtValueDate As DateTime) As Boolean
        Set(ByVal v_bEdit As Boolean)
            m_dtValueDate = v_dtValueDate
            m_bEdit = v_bEdit
        End Set
    End Property
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()

        Me.Text = MYLanguage.Hdr_PropertyValuation

        ' Both combos share one set of handlers, and LoadCMB tells them apart by control name.
        AddHandler CmbValuer.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbValuer.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbValuer.Spin, AddressOf CmbControl_Spin

        AddHandler CmbTenant.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbTenant.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbTenant.Spin, AddressOf CmbControl_Spin
    End Sub


#Region "Form Controls - Label + Super tip"
    Private Sub ApplyUIText()
        ' Called from the constructor, so m_sStockCode is empty here; the Code setter rewrites
        ' this title later.
        LbTitle.Text = MYLanguage.Hdr_PropertyValuation + ": " + m_sStockCode
        GrpValuation.Text = MYLanguage.Hdr_PropertyValuation
        lblValueDate.Text = MYLanguage.Lbl_ValueDate
        lblValuer.Text = MYLanguage.Lbl_Valuer
        BtnSave.Text = MYLanguage.Btn_Save

        lblAgeOfProperty.Text = MYLanguage.Lbl_AgeOfProperty
        lblLandValue.Text = MYLanguage.Lbl_LandValue
        lblLandAreaSF.Text = MYLanguage.Lbl_LandAreaSF
        lblEffectiveArea.Text = MYLanguage.Lbl_EffectiveArea
        lblValuePerSF.Text = MYLanguage.Lbl_ValuePerSF
        lblPropValue.Text = MYLanguage.Lbl_PropValue
        lblTenant.Text = MYLanguage.Lbl_AnchorTenant
        lblGrossRentalSpace.Text = MYLanguage.Lbl_GrossRentalSpace
        lblGrossAnnualRental.Text = MYLanguage.Lbl_GrossAnnualRental
        lblManagementFee.Text = MYLanguage.Lbl_PropertyManagementFee
        lblStatutoryCharges.Text = MYLanguage.Lbl_StatutoryCharges
        lblOtherAnnualExpenses.Text = MYLanguage.Lbl_OtherAnnualExpenses
        lblAssumeOccupanceRate.Text = MYLanguage.Lbl_AssumeOccupancyRate
        lblActualOccupancyRate.Text = MYLanguage.Lbl_ActualOccupancyRate
        lblNetRental.Text = MYLanguage.Lbl_NetRental
        lblGrossYield.Text = MYLanguage.Lbl_Yield
        lblNetYield.Text = MYLanguage.Lbl_NetYield
        lblMarketValueYield.Text = MYLanguage.Lbl_MarketValueYield

        '------------------------------------------------------------------------ super tips
        BtnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
        dtValueDate.SuperTip = GetSuperTips(MYLanguage.Stt_ValueDate, MYLanguage.Stc_ValueDate)
        CmbValuer.SuperTip = GetSuperTips(MYLanguage.Stt_Valuer, MYLanguage.Stc_Valuer)
        TxtAgeOfProperty.SuperTip = GetSuperTips(MYLanguage.Stt_AgeOfProperty, MYLanguage.Stc_AgeOfProperty)
        TxtLandValue.SuperTip = GetSuperTips(MYLanguage.Stt_LandValue, MYLanguage.Stc_LandValue)
        TxtLandAreaSF.SuperTip = GetSuperTips(MYLanguage.Stt_LandAreaSF, MYLanguage.Stc_LandAreaSF)
        TxtEffectiveArea.SuperTip = GetSuperTips(MYLanguage.Stt_EffectiveArea, MYLanguage.Stc_EffectiveArea)
        TxtValuePerSF.SuperTip = GetSuperTips(MYLanguage.Stt_ValuePerSF, MYLanguage.Stc_ValuePerSF)
        TxtPropValue.SuperTip = GetSuperTips(MYLanguage.Stt_PropValue, MYLanguage.Stc_PropValue)
        CmbTenant.SuperTip = GetSuperTips(MYLanguage.Stt_Tenant, MYLanguage.Stc_Tenant)
        TxtGrossRentalSpace.SuperTip = GetSuperTips(MYLanguage.Stt_GrossRentalSpace, MYLanguage.Stc_GrossRentalSpace)
        TxtGrossAnnualRental.SuperTip = GetSuperTips(MYLanguage.Stt_GrossAnnualRental, MYLanguage.Stc_GrossAnnualRental)
        TxtManagementFee.SuperTip = GetSuperTips(MYLanguage.Stt_ManagementFee, MYLanguage.Stc_ManagementFee)
        TxtStatutoryCharges.SuperTip = GetSuperTips(MYLanguage.Stt_StatutoryCharges, MYLanguage.Stt_StatutoryCharges)
        TxtOtherAnnualExpenses.SuperTip = GetSuperTips(MYLanguage.Stt_OtherAnnualExpenses, MYLanguage.Stc_OtherAnnualExpenses)
        TxtAssumeOccupancyRate.SuperTip = GetSuperTips(MYLanguage.Stt_AssumeOccupancyRate, MYLanguage.Stc_AssumeOccupancyRate)
        TxtActualOccupancyRate.SuperTip = GetSuperTips(MYLanguage.Stt_ActualOccupancyRate, MYLanguage.Stc_ActualOccupancyRate)
        TxtNetRental.SuperTip = GetSuperTips(MYLanguage.Stt_NetRental, MYLanguage.Stc_NetRental)
        TxtGrossYield.SuperTip = GetSuperTips(MYLanguage.Stt_GrossYield, MYLanguage.Stc_GrossYield)
        TxtNetYield.SuperTip = GetSuperTips(MYLanguage.Stt_NetYield, MYLanguage.Stc_NetYield)
        TxtMarketValueYield.SuperTip = GetSuperTips(MYLanguage.Stt_MarketValueYield, MYLanguage.Stc_MarketValueYield)
    End Sub

#End Region

#Region "Lookup Edit"
    ''' <summary>
    ''' Picks the list source by the upper-cased control name, so renaming CmbValuer or CmbTenant in
    ''' the designer makes this load nothing. Any other name also does nothing. v_sKey passes typed
    ''' text through to QuickCMBLoad. Errors go to the presentation policy and are rethrown only
    ''' when the policy asks for it.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Try
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBVALUER"
                    QuickCMBLoad("COUNTERPARTYSDF_FULL", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBTENANT"
                    QuickCMBLoad("TENANTPDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    ''' <summary>
    ''' sender is typed Object, so ShowPopup and EditValue are late-bound calls on the lookup
    ''' editor.
    ''' </summary>
    Private Sub CmbControl_ButtonPressed(ByVal sender As Object, ByVal e As ButtonPressedEventArgs)
        Try
            If e.Button.Kind = ButtonPredefines.Down Then
                ' The list is reloaded on every drop-down press rather than cached, so it reflects
                ' the current data each time it opens.
                LoadCMB(sender)
                sender.ShowPopup()
            ElseIf e.Button.Kind = ButtonPredefines.Delete Then
                ' The delete button clears the selection by setting EditValue to an empty string.
                sender.EditValue = ""
            ElseIf e.Button.Kind = ButtonPredefines.Ellipsis Then
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Runs when the typed text is not in the loaded list. It reloads the list using that text as
    ''' the key and reopens the popup; empty text does nothing.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As ProcessNewValueEventArgs)
        Try
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text) 'new value added to the list
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw

        End Try

    End Sub
    Private Sub CmbControl_Spin(sender As Object, e As Controls.SpinEventArgs)
        ' Marking the spin as handled stops up and down keys and the mouse wheel from stepping
        ' through the list values.
        e.Handled = True 'disable spin
    End Sub
#End Region

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            ' Nothing is read or saved unless the validation provider accepts every rule on the
            ' form.
            If dvpValuation.Validate Then
                Dim drRow As RS_RadarProperty.dsProProFo.BoProValuationHstRow
                Dim dtValuation As New RS_RadarProperty.dsProProFo.BoProValuationHstDataTable
                If m_bEdit Then
                    ' In edit mode the row is fetched again by the stored code and date and
                    ' changed in place. If no row comes back, dtValuation(0) throws and the policy
                    ' handler takes over.
                    dtValuation = FendarenServices.RadarPropertyService.GetBoProValuationHstByCode_ValueDate(m_sStockCode, m_dtValueDate)
                    drRow = dtValuation(0)
                Else
                    dtValuation = FendarenServices.RadarPropertyService.GetBoProValuationHstByCode_ValueDate(m_sStockCode, CDate(dtValueDate.DateTime.ToShortDateString))
                    If dtValuation.Rows.Count > 0 Then
                        Windows.Forms.MessageBox.Show("Value Date: " + dtValueDate.DateTime.ToShortDateString + " for Property: " + m_sStockCode + " already exist", MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                    ' NewBoProValuationHstRow makes a detached row; it joins the table only at the
                    ' Rows.Add below.
                    drRow = dtValuation.NewBoProValuationHstRow
                End If
                drRow.ValueDate = dtValueDate.DateTime
                drRow.qStockCode = m_sStockCode
                ' CDec and CDbl throw on empty or non-numeric text and parse with the current
                ' culture. The first bad field aborts the save, and the exception goes to the
                ' policy handler with nothing sent.
                drRow.LandValue = CDec(TxtLandValue.Text)
                drRow.LandAreaSF = CDbl(TxtLandAreaSF.Text)
                drRow.EffectiveArea = CDbl(TxtEffectiveArea.Text)
                drRow.ValuePerSF = CDbl(TxtValuePerSF.Text)
                drRow.PropertyValue = CDec(TxtPropValue.Text)
                drRow.AgeOfProperty = CDbl(TxtAgeOfProperty.Text)

                ' Tenant and Valuer store the combos' display text; Load puts them back with
                ' SetMyValue.
                drRow.Tenant = CmbTenant.Text
                drRow.Valuer = CmbValuer.Text


                drRow.GrossRentalSpace = CDbl(TxtGrossRentalSpace.Text)
                drRow.GrossAnnualRental = CDec(TxtGrossAnnualRental.Text)
                drRow.ManagementFee = CDec(TxtManagementFee.Text)
                drRow.StatutoryCharges = CDec(TxtStatutoryCharges.Text)
                drRow.OtherAnnualExpenses = CDec(TxtOtherAnnualExpenses.Text)
                drRow.AssumeOccupancyRate = CDbl(TxtAssumeOccupancyRate.Text)
                drRow.ActualOccupancyRate = CDbl(TxtActualOccupancyRate.Text)
                drRow.NetRental = CDec(TxtNetRental.Text)
                drRow.GrossYield = CDbl(TxtGrossYield.Text)
                drRow.NetYield = CDbl(TxtNetYield.Text)
                drRow.MarketValueYield = CDbl(TxtMarketValueYield.Text)

                ' The key-in time comes from the service's clock rather than the local machine.
                ' The time and user are overwritten on every save, edits included.
                drRow.KeyInDate = FendarenServices.UtilityService.g_dtSysNow()
                drRow.KeyInBy = SecurityManager.CurrentUser.U_ID
                ' An edited row already belongs to dtValuation, and adding it again would make
                ' Rows.Add throw, so only a new row is added.
                If Not m_bEdit Then
                    dtValuation.Rows.Add(drRow)
                End If
                ' The whole table is sent: for an edit it holds the modified fetched row, for a
                ' new entry the single added row.
                FendarenServices.RadarPropertyService.Update_BoProValuationHst(dtValuation)

                Windows.Forms.MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Save, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' The form closes only after the update call returns without throwing.
                Me.Close()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub FormRProValuation_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            If m_bEdit Then
                ' The date is locked in edit mode because it is the key that BtnSave_Click uses to
                ' fetch the same row again.
                dtValueDate.Enabled = False
                Dim dtValuation As New RS_RadarProperty.dsProProFo.BoProValuationHstDataTable
                dtValuation = FendarenServices.RadarPropertyService.GetBoProValuationHstByCode_ValueDate(m_sStockCode, m_dtValueDate)
                ' If no row matches, the editors stay blank while the form remains in edit mode.
                If dtValuation.Rows.Count > 0 Then
                    dtValueDate.DateTime = dtValuation(0).ValueDate
                    CmbValuer.SetMyValue(dtValuation(0).Valuer)
                    ' Numeric fields are assigned to Text through implicit conversion to strings
                    ' in the current culture. BtnSave_Click parses them back the same way, so a
                    ' round trip keeps their format.
                    TxtAgeOfProperty.Text = dtValuation(0).AgeOfProperty
                    TxtLandValue.Text = dtValuation(0).LandValue
                    TxtLandAreaSF.Text = dtValuation(0).LandAreaSF
                    TxtEffectiveArea.Text = dtValuation(0).EffectiveArea
                    TxtValuePerSF.Text = dtValuation(0).ValuePerSF
                    TxtPropValue.Text = dtValuation(0).PropertyValue
                    CmbTenant.SetMyValue(dtValuation(0).Tenant)


                    TxtGrossRentalSpace.Text = dtValuation(0).GrossRentalSpace
                    TxtGrossAnnualRental.Text = dtValuation(0).GrossAnnualRental
                    TxtManagementFee.Text = dtValuation(0).ManagementFee
                    TxtStatutoryCharges.Text = dtValuation(0).StatutoryCharges
                    TxtOtherAnnualExpenses.Text = dtValuation(0).OtherAnnualExpenses
                    TxtAssumeOccupancyRate.Text = dtValuation(0).AssumeOccupancyRate
                    TxtActualOccupancyRate.Text = dtValuation(0).ActualOccupancyRate
                    TxtNetRental.Text = dtValuation(0).NetRental
                    TxtGrossYield.Text = dtValuation(0).GrossYield
                    TxtNetYield.Text = dtValuation(0).NetYield
                    TxtMarketValueYield.Text = dtValuation(0).MarketValueYield
                End If
            Else
                ' In new mode the date stays editable because it chooses which record will be
                ' created.
                dtValueDate.Enabled = True
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw

        End Try
    End Sub
End Class
