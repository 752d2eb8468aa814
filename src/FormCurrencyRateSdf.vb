' A form for looking up and entering the buy and sell rate of one currency pair for a given date
' and FX source. Search asks the rate service for a matching row, puts it in the shared DT table,
' locks the four key fields and opens the rate group for editing. Save updates that row if one was
' found, or otherwise adds a new row built from the locked keys, sends DT back to the service and
' calls Init. Init unlocks the keys, restores the defaults and empties DT, so a Save that follows
' it takes the insert path. The currency combos fill their lists only on demand, either from the
' ellipsis button or from typed text.
Imports MainMdl
Imports OnePortFolioMdl
Imports DevExpress.XtraEditors
Imports FendarenServiceRef
Public Class FormCurrencyRateSdf
    Private sMode As String
    ''' <summary>
    ''' This is evaluated once, when the form is constructed, so every Init resets the date to that
    ''' same business date rather than fetching a new one.
    ''' </summary>
    Private dtBoBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    ''' <summary>
    ''' This holds the rows of the current search. Save checks its row count to choose between
    ''' update and insert, so it must keep the search result until Save runs.
    ''' </summary>
    Private DT As New RS_SDFRateRef.dsSDFRateRef.aaAAACurrencyRateSdfDataTable
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        ApplyUIText()

        ' Lists are loaded only when the ellipsis button is pressed, not when the form opens.
        AddHandler CMBCommodityID.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler CMBPriceCurrID.ButtonPressed, AddressOf ComboControl_ButtonPressed

        ' ProcessNewValue fires when the typed text is not in the list, and the handler reloads
        ' the list filtered by that text.
        AddHandler CMBCommodityID.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
        AddHandler CMBPriceCurrID.ProcessNewValue, AddressOf ComboControl_ProcessNewValue

    End Sub
    Private Sub ApplyUIText()
        Me.lblCurrDate.Text = MainMdl.MYLanguage.Lbl_CurrencyDate
        Me.lblComCurrID.Text = MainMdl.MYLanguage.Lbl_CommodityCcyID
        Me.lblPriceCurrID.Text = MainMdl.MYLanguage.Lbl_PriceCcyID
        Me.lblBuyRate.Text = MainMdl.MYLanguage.Lbl_BuyRate
        Me.lblSellRate.Text = MainMdl.MYLanguage.Lbl_SellRate
        Me.lblCalType.Text = MainMdl.MYLanguage.Lbl_CalcType
        Me.lblSource.Text = MainMdl.MYLanguage.Lbl_FXSource
        Me.BtnSearch.Text = MainMdl.MYLanguage.Btn_Search
        Me.BtnSave.Text = MainMdl.MYLanguage.Btn_Save
        Me.btnClear.Text = MainMdl.MYLanguage.Btn_Clear
        Me.GrpRate.Text = MainMdl.MYLanguage.Hdr_CcyRate
        Me.LblTitle.Text = MainMdl.MYLanguage.Hdr_CcyRate
        Me.GrpCurInfo.Text = MainMdl.MYLanguage.Hdr_PlsSelCcyInfo
        Me.Text = MainMdl.MYLanguage.Hdr_CcyRate
        Me.dtpCurrencyDate.SuperTip = GetSuperTips(MainMdl.MYLanguage.Stt_CcyDate, MainMdl.MYLanguage.Stc_CcyDate)
        Me.CMBCommodityID.SuperTip = GetSuperTips(MainMdl.MYLanguage.Stt_ComCcyID, MainMdl.MYLanguage.Stc_ComCcyID)
        Me.CMBPriceCurrID.SuperTip = GetSuperTips(MainMdl.MYLanguage.Stt_ComPriceCurrID, MainMdl.MYLanguage.Stc_ComCcyID)
        Me.txtBuyRate.SuperTip = GetSuperTips(MainMdl.MYLanguage.Stt_BuyRate, MainMdl.MYLanguage.Stc_BuyRate)
        Me.txtSellRate.SuperTip = GetSuperTips(MainMdl.MYLanguage.Stt_SellRate, MainMdl.MYLanguage.Stc_SellRate)
        Me.cmbCalType.SuperTip = GetSuperTips(MainMdl.MYLanguage.Stt_CalcType, MainMdl.MYLanguage.Stc_CalcType)
        Me.BtnSearch.SuperTip = GetSuperTips(MainMdl.MYLanguage.Stt_Search, MainMdl.MYLanguage.Stc_Search)
        Me.BtnSave.SuperTip = GetSuperTips(MainMdl.MYLanguage.Stt_Save, MainMdl.MYLanguage.Stc_Save)
        Me.btnClear.SuperTip = GetSuperTips(MainMdl.MYLanguage.Stt_Clear, MainMdl.MYLanguage.Stc_Clear)
        Me.CMBFXSource.SuperTip = GetSuperTips(MainMdl.MYLanguage.Stt_FXSource, MainMdl.MYLanguage.Stc_FXSource)
    End Sub

    ''' <summary>
    ''' The sender is late-bound, so ShowPopup is resolved at run time. Other button kinds are
    ''' ignored.
    ''' </summary>
    Private Sub ComboControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                LoadCMB(sender)
                sender.ShowPopup()
            End If
        Catch ex As Exception

            ' HandleException applies the named policy and returns True when the exception should
            ' be rethrown.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw

        End Try
    End Sub

    Private Sub ComboControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)

        Try
            ' VB treats Nothing as an empty string here, so both empty and missing text skip the
            ' reload.
            If sender.Text <> Nothing Then
                LoadCMB(sender, CStr(sender.text))
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    ''' <summary>
    ''' Both combos use the same CURRENCYSDF lookup. The key is the typed text, or Nothing when the
    ''' list is opened from the ellipsis. The name is upper-cased, so the match ignores case, and
    ''' any other control name loads nothing.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing)
        'LOAD LOOKUP
        Try
            Select Case UCase(v_ObjCmb.Name)

                Case "CMBCOMMODITYID"
                    Call ModClientUtility.QuickCMBLoad("CURRENCYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBPRICECURRID"
                    ModClientUtility.QuickCMBLoad("CURRENCYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

            End Select

        Catch ex As Exception

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw

        End Try
    End Sub

    ''' <summary>
    ''' Both branches lock the key fields and enable the rate group. A found rate comes up prefilled
    ''' for editing, and a missing one is entered as a new rate.
    ''' </summary>
    Private Sub BtnSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSearch.Click
        Try
            If dvpCurrencySearch.Validate = True Then
                ' The FX source edit value is parsed as text, so "1" becomes 1. The returned table
                ' replaces DT.
                DT = FendarenServices.SDFRateRefService.GetCurrencyByDateCommPrice(dtpCurrencyDate.DateTime, CMBCommodityID.EditValue.ToString(), CMBPriceCurrID.EditValue.ToString, CInt(CMBFXSource.EditValue.ToString))
                If DT.Rows.Count > 0 Then
                    txtBuyRate.EditValue = DT(0).BuyRate.ToString
                    txtSellRate.EditValue = DT(0).SellRate.ToString
                    ' The stored CalcType is used directly as the list index, so the stored values
                    ' must follow the order of the combo items.
                    cmbCalType.SelectedIndex = DT(0).CalcType
                    dtpCurrencyDate.Enabled = False
                    CMBCommodityID.Enabled = False
                    CMBPriceCurrID.Enabled = False
                    CMBFXSource.Enabled = False
                    GrpRate.Enabled = True
                Else
                    MessageBox.Show(MYLanguage.Str_CcyRateNotExist, MYLanguage.Str_NewCcyRate, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    dtpCurrencyDate.Enabled = False
                    CMBCommodityID.Enabled = False
                    CMBPriceCurrID.Enabled = False
                    CMBFXSource.Enabled = False
                    GrpRate.Enabled = True
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' The rates are parsed with CDbl, which follows the current culture, so "1.25" gives 1.25
    ''' where the decimal separator is a period. Both paths stamp the service time and the current
    ''' user before sending DT.
    ''' </summary>
    Private Sub BtnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        Try
            If dvpSave.Validate = True Then
                If MessageBox.Show(MYLanguage.Str_ConfirmSaveCcyRate, MYLanguage.Str_Save, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    ' A row left in DT by Search means this is an edit. Row 0 is changed in place,
                    ' so the table sent to the service carries it as a modified row.
                    If DT.Rows.Count > 0 Then
                        DT(0).BuyRate = CDbl(txtBuyRate.EditValue.ToString)
                        DT(0).SellRate = CDbl(txtSellRate.EditValue.ToString)
                        DT(0).CalcType = cmbCalType.SelectedIndex
                        DT(0).KeyInDate = FendarenServices.UtilityService.g_dtSysNow()
                        DT(0).KeyInBy = SecurityManager.CurrentUser.U_ID
                        FendarenServices.SDFRateRefService.UpdateCurrencyRateSdf(DT)
                        MessageBox.Show(MYLanguage.Str_CcyRateChgSaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Me.Init()
                    Else
                        ' No row was found, so a new row is built from the locked key fields.
                        ' Because it is added to DT before the call, the service receives it as an
                        ' added row.
                        Dim drVM = DT.NewaaAAACurrencyRateSdfRow
                        drVM.CurrencyDate = dtpCurrencyDate.DateTime
                        drVM.qCommodityCurrID = CMBCommodityID.EditValue.ToString()
                        drVM.qPriceCurrID = CMBPriceCurrID.EditValue.ToString
                        drVM.FXSource = CInt(CMBFXSource.EditValue.ToString)
                        drVM.BuyRate = CDbl(txtBuyRate.EditValue.ToString)
                        drVM.SellRate = CDbl(txtSellRate.EditValue.ToString)
                        drVM.CalcType = cmbCalType.SelectedIndex
                        drVM.KeyInDate = FendarenServices.UtilityService.g_dtSysNow()
                        drVM.KeyInBy = SecurityManager.CurrentUser.U_ID
                        DT.Rows.Add(drVM)
                        FendarenServices.SDFRateRefService.UpdateCurrencyRateSdf(DT)
                        MessageBox.Show(MYLanguage.Str_NewCcyRateAdded, MYLanguage.Str_Added, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Me.Init()
                    End If
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' This is public, so code outside the form can reset it as well. The rate group stays disabled
    ''' until the next Search.
    ''' </summary>
    Public Sub Init()
        Try
            dtpCurrencyDate.DateTime = dtBoBizDate
            GrpRate.Enabled = False
            CMBCommodityID.SetMyValue("")
            CMBPriceCurrID.SetMyValue("")
            ' The FX source defaults to "1", and calculation type -1 leaves the combo with no
            ' selection.
            CMBFXSource.EditValue = "1"
            txtBuyRate.EditValue = 0
            txtSellRate.EditValue = 0
            cmbCalType.SelectedIndex = -1
            ' Emptying DT sends the next Save down the insert branch unless a new Search runs
            ' first.
            DT.Rows.Clear()
            dtpCurrencyDate.Enabled = True
            CMBCommodityID.Enabled = True
            CMBPriceCurrID.Enabled = True
            CMBFXSource.Enabled = True
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Clear drops any unsaved edits and returns the form to its search state.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClear.Click
        Try
            Init()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
