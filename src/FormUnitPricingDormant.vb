' A DevExpress form for keying in and saving unit pricing for a dormant fund on a chosen value
' date. The user picks a fund from a lookup combo that is filled from a service query. Each fund
' selection runs LoadDetails, which checks that the fund has the Dormant attribute and fills the
' editors from the pricing row for the value date, or else from the previous business day's row.
' Save sends the editor values to UpdDormantUnitPricing, and Init resets the form after a
' successful save or a rejection. Exceptions go through the "PresentationPolicy" handler and are
' rethrown only when it returns True.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports FendarenServiceRef
Public Class FormUnitPricingDormant

#Region "Combo Box Handling.."

    ''' <summary>
    ''' Fills the fund lookup from a dynamic lookup query limited to rows with UTFlag = 1 and
    ''' ShadowFlag = 0 and filtered by v_sFundCode, with v_sTop passed through. The columns are
    ''' cleared before they are added, so repeated loads do not stack duplicate columns. When no
    ''' rows come back, the combo keeps its previous data source and no popup opens.
    ''' </summary>
    Private Sub LoadcmbFundCode(ByVal v_sFundCode As String, v_sTop As String)
        Try
            Dim lFund As RS_SDFCommon.dsSDFCommon.pDynamicLookUpDataTable = FendarenServices.SDFCommonService.GetLookUpDataDynamically("aaAAAFundSdf", "qFundCode", "FundName", "", v_sFundCode, "UTFlag = 1 AND ShadowFlag = 0", v_sTop)
            If lFund.Rows.Count > 0 Then
                With cmbFund.Properties
                    .Columns.Clear()
                    .Columns.Add(New LookUpColumnInfo("qFundCode", 250, "Fund Code"))
                    .Columns.Add(New LookUpColumnInfo("FundName", 100, "Fund's Name"))
                    .DisplayMember = "qFundCode"
                    .ValueMember = "qFundCode"
                    .DataSource = lFund
                End With
                BestFitColumns(cmbFund)
                cmbFund.ShowPopup()
            End If
        Catch ex As Exception
            ' Exceptions are swallowed unless the policy asks for a rethrow, so a failed lookup
            ' leaves the form open.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True Then
                Throw
            End If

        End Try
    End Sub

    Private Sub cmbFundCode_ButtonPressed(sender As Object, e As ButtonPressedEventArgs) Handles cmbFund.ButtonPressed
        ' Only the ellipsis button triggers a reload, passing "%%" as the fund filter and no Top
        ' argument.
        If e.Button.Kind = ButtonPredefines.Ellipsis Then
            LoadcmbFundCode("%%", "")
        End If
    End Sub

    Private Sub cmbFundCode_ProcessNewValue(sender As Object, e As EventArgs) Handles cmbFund.ProcessNewValue
        ' Typed text becomes the lookup filter with the "Top" argument; empty text does nothing.
        If cmbFund.Text <> "" Then
            LoadcmbFundCode(cmbFund.Text.ToString, "Top")
        End If
    End Sub

#End Region


    Sub New()

        ' This call is required by the designer.
        CenterToScreen()
        InitializeComponent()
        ' ApplyUIText and Init run after InitializeComponent because they set properties on the
        ' controls it creates.
        ApplyUIText()
        Init()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub ApplyUIText()

        ' Every caption and super tip comes from MYLanguage; the price and last-price editors
        ' share the same unit-price tip.
        With MYLanguage

            Me.LblValueDate.Text = .Lbl_ValueDate
            Me.LblFundCode.Text = .Lbl_FundCode
            Me.LblNAV.Text = .Lbl_NAV
            Me.LblPrice.Text = .Lbl_Price
            Me.LblLastPrice.Text = .Lbl_LastPrice
            Me.LblUnitInCirculation.Text = .Lbl_UnitInCirculation
            Me.LblDistStatus.Text = .Lbl_DistStatus

            Me.Text = .Hdr_UPInputDormantNAV

            Me.LblTitle.Text = .Hdr_UPInputDormantNAV
            Me.BtnSave.Text = .Btn_Save

            Me.BtnSave.SuperTip = GetSuperTips(.Stt_Save, .Stc_Save)
            Me.DateEditValueDate.SuperTip = GetSuperTips(.Stt_ValueDate, .Stc_ValueDate)
            Me.cmbFund.SuperTip = GetSuperTips(.Stt_FundCode, .Stc_FundCode)
            Me.CalcEditNAV.SuperTip = GetSuperTips(.Stt_NAV, .Stc_KeyInNAV)
            Me.CalcEditPrice.SuperTip = GetSuperTips(.Stt_UnitPrice, .Stc_UnitPrice)
            Me.CalcEditLstPrice.SuperTip = GetSuperTips(.Stt_UnitPrice, .Stc_UnitPrice)
            Me.CalcEditUnit.SuperTip = GetSuperTips(.Stt_UnitInCirculation, .Stc_UnitInCirculation)
            Me.txtDistStatus.SuperTip = GetSuperTips(.Stt_DistriStatus, .Stc_DistriStatus)

        End With
    End Sub

    ''' <summary>
    ''' Resets the form to its defaults: the value date from GetBoBizDate(0, 0), an empty fund, zero
    ''' in every numeric editor and "N/A" for distribution status. It runs at startup, after a
    ''' rejected fund and after a successful save.
    ''' </summary>
    Private Sub Init()
        Try
            'Date 
            Me.DateEditValueDate.EditValue = FendarenServices.UtilityService.GetBoBizDate(0, 0)

            'Fund
            Me.cmbFund.SetMyValue("")

            'Nav
            Me.CalcEditNAV.EditValue = 0.0F

            'Unit Price 
            Me.CalcEditPrice.EditValue = 0.0F

            'Unit Price 
            Me.CalcEditLstPrice.EditValue = 0.0F

            'Unit In Circulation 
            Me.CalcEditUnit.EditValue = 0.0F

            'Distribution Status
            Me.txtDistStatus.EditValue = "N/A"

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True Then
                Throw
            End If
        End Try
    End Sub

    'Unit Pricing LOAD HERE
    Private Sub LoadDetails(v_sFundCode As String, v_dtValDate As Date)

        Try
            ' Reads the fund's Dormant attribute value and treats it as a Boolean; any value that
            ' converts to False rejects the fund. Single quotes in the fund code are doubled so
            ' the code stays one SQL literal.
            If Not CBool(FendarenServices.UtilityService.GetDesc("Value", "aaAAARptAttributeSdf", "qRptAttGrp", "FUND", " And qFundCode ='" & Replace(v_sFundCode, "'", "''") & "' and Attribute = 'Dormant'")) Then
                MessageBox.Show("Kindly Please select Dormant Fund", "Invalid Fund Code", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Me.DateEditValueDate.Focus()
                ' Clears the fund and the values by hand instead of calling Init, so the chosen
                ' value date is kept here.
                Me.cmbFund.SetMyValue("")

                'Nav
                Me.CalcEditNAV.EditValue = 0.0F

                'Unit Price 
                Me.CalcEditPrice.EditValue = 0.0F

                'Unit Price 
                Me.CalcEditLstPrice.EditValue = 0.0F

                'Unit In Circulation 
                Me.CalcEditUnit.EditValue = 0.0F

                'Distribution Status
                Me.txtDistStatus.EditValue = "N/A"
                Exit Sub
            End If

            Dim lPrevDate As Date
            Dim sCountryID As String
            Dim lPricing As RS_UnitPricing.DsProGenUp.BoAAAUPricingTrnDataTable = New RS_UnitPricing.DsProGenUp.BoAAAUPricingTrnDataTable
            Dim lPriceTemp As RS_UnitPricing.DsProGenUp.BoAAAUPricingTrnDataTable = New RS_UnitPricing.DsProGenUp.BoAAAUPricingTrnDataTable

            ' Default previous date is one business day back from the current business date; the
            ' setting below replaces it only when the setting row exists.
            lPrevDate = FendarenServices.UtilityService.GetBoBizDate(0, -1)
            lPricing = FendarenServices.UnitPricingService.GetUnitPricingTrnByDateByFund(v_sFundCode, v_dtValDate)

            Dim lSetting As RS_Setting.dsClSetting._SettingDataTable = New RS_Setting.dsClSetting._SettingDataTable
            lSetting = FendarenServices.SettingService.GetSettingBySettingName("UPEOMWeekendPricing")
            ' With UPEOMWeekendPricing set to "True", the previous date is the prior weekday of
            ' the value date; any other value uses the prior working day for the fund's country.
            If lSetting.Rows.Count > 0 Then
                If lSetting(0).S_Value = "True" Then
                    lPrevDate = FendarenServices.UtilityService.GetWeekDay(v_dtValDate, -1)
                Else
                    sCountryID = FendarenServices.UtilityService.GetDesc("FundCountryID", "aaAAAFundsdf", "qFundCode", v_sFundCode, "")
                    lPrevDate = FendarenServices.UtilityService.GetWorkDay(v_dtValDate, -1, sCountryID)
                End If
            End If

            ' The previous-day row is used only when the value date itself has no pricing row.
            lPriceTemp = FendarenServices.UnitPricingService.GetUnitPricingTrnByDateByFund(v_sFundCode, lPrevDate)

            ' A row on the value date takes priority; its CloseFlag must be "D", otherwise Init
            ' resets the whole form, including the date.
            If lPricing.Rows.Count <> 0 Then
                If lPricing(0).CloseFlag <> "D" Then
                    MessageBox.Show("Kindly Please select Dormant Fund", "Invalid Fund Code", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Init()
                    Exit Sub
                Else
                    'Nav
                    Me.CalcEditNAV.EditValue = lPricing(0).NAV

                    'Unit Price 
                    Me.CalcEditPrice.EditValue = lPricing(0).BuyPrice

                    'Unit Price 
                    Me.CalcEditLstPrice.EditValue = lPricing(0).ValPriceBF

                    'Unit In Circulation 
                    Me.CalcEditUnit.EditValue = lPricing(0).TotalUnits

                    'Distribution Status
                    Me.txtDistStatus.EditValue = lPricing(0).DistriStatus
                End If
            ElseIf lPriceTemp.Rows.Count <> 0 Then
                ' In the fallback case only the last price is filled, from the previous day's
                ' BuyPrice; the other editors keep their current values. When neither date has a
                ' row, nothing changes.
                If lPriceTemp(0).CloseFlag <> "D" Then
                    MessageBox.Show("Kindly Please select Dormant Fund", "Invalid Fund Code", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Init()
                    Exit Sub
                Else
                    'Unit Price 
                    Me.CalcEditLstPrice.EditValue = lPriceTemp(0).BuyPrice
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnOk_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Dim sErrLog As String = ""
        Dim sErrMessage As String = ""
        Try
            ' Passes the raw editor values to the service; on False, the message box shows
            ' whatever sErrMessage holds after the call.
            If FendarenServices.UnitPricingService.UpdDormantUnitPricing(Me.DateEditValueDate.EditValue, Me.cmbFund.EditValue, Me.CalcEditPrice.EditValue, Me.CalcEditNAV.EditValue, Me.CalcEditLstPrice.EditValue, Me.CalcEditUnit.EditValue, Me.txtDistStatus.Text, sErrLog, sErrMessage) = True Then
                MessageBox.Show("Record Saved", "Update Successful", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' A successful save resets the form, including the value date, through Init.
                Init()
            Else
                MessageBox.Show(sErrMessage, "Update Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True Then
                Throw
            End If
        End Try
    End Sub

    Private Sub cmbFund_EditValueChanged(sender As Object, e As EventArgs) Handles cmbFund.EditValueChanged
        ' Details load only for a non-empty fund value and use whatever value date is currently
        ' set.
        If Me.cmbFund.EditValue <> "" And Me.cmbFund.EditValue IsNot Nothing Then
            LoadDetails(Me.cmbFund.EditValue, Me.DateEditValueDate.EditValue)
        End If
    End Sub
End Class
