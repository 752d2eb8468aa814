' Looks up currency forward transactions by fund code, stock code and trade date, lets the user
' tick rows and edit their valuation codes, and sends the ticked rows back to the service. The
' List button fills the shared table DT and binds it to the grid. The Save button filters that
' same bound table to ticked rows and submits a copy of them. Both lookup combos share one pair of
' handlers, which go through LoadCMB by control name.
Imports FendarenServiceRef.RS_RadarDerivative
Imports DevExpress.XtraEditors.Controls

Public Class FormCurrencyFwdChgValCode

    ''' <summary>
    ''' Holds the current listing. ListTrn replaces it with the service result and binds it, so the
    ''' grid's DataSource is this same object.
    ''' </summary>
    Private DT As New DsProDevBo.pGetFWDTrnValCodeDataTable

    ''' <summary>
    ''' Read once when the form is built, so every reset by Initialize restores this same business
    ''' date.
    ''' </summary>
    Private dtBoBizDate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()
        Initialize()

        ' LoadCMB tells the two combos apart by control name, so they can share these handlers.
        AddHandler cmbFundCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler cmbFundCode.ProcessNewValue, AddressOf cmbControl_ProcessNewValue

        AddHandler cmbStockCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler cmbStockCode.ProcessNewValue, AddressOf cmbControl_ProcessNewValue

    End Sub

    Private Sub ApplyUIText()

        Me.Text = MYLanguage.Hdr_CurrencyForwardTrnList

        GcFwdTrn.Text = MYLanguage.Str_TransactionListing
        btnList.Text = MYLanguage.Btn_List
        btnSave.Text = MYLanguage.Btn_Save

        lblTradeDate.Text = MYLanguage.Lbl_TradeDate
        lblStockCode.Text = MYLanguage.Lbl_StockCode
        lblFundCode.Text = MYLanguage.Lbl_FundCode


        gccSelect.Caption = MYLanguage.Col_Select
        gccValCode.Caption = MYLanguage.Stt_ValCode
        gccMasterID.Caption = MYLanguage.Col_MasterID
        gccRefNo.Caption = MYLAnguage.Col_ReferenceNo
        gccFundCode.Caption = MYLanguage.Col_FundCode
        gccStockCode.Caption = MYLanguage.Col_StockCode
        gccTradeDate.Caption = MYLanguage.Col_TradeDate
        gccAccDate.Caption = MYLAnguage.Col_AccDate
        gccMaturityDate.Caption = MYLanguage.Col_MaturityDate
        gccUnit.Caption = MYLanguage.Col_Unit
        gccCurrPair.Caption = MYLanguage.Col_CurrencyPair
        gccHedgeCurr.Caption = MYLanguage.Col_HedgeCurrency
        gccSettleCurr.Caption = MYLanguage.Col_SettleCurrency
        gccRefPrice.Caption = MYLanguage.Col_RefPrice

        btnList.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_List, MYLanguage.Stc_List)
        btnSave.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)

        cmbStockCode.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_StockCode, MYLanguage.Stc_StockCode)
        cmbFundCode.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_FundCode, MYLanguage.Stc_FundCode)
        dtpTradeDate.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_TradeDate, MYLanguage.Stc_TradeDate)

    End Sub

    Public Sub Initialize()

        dtpTradeDate.DateTime = dtBoBizDate
        cmbFundCode.SetMyValue("")
        cmbStockCode.SetMyValue("")

        ' Unbinding leaves the grid empty until the next List.
        gcFWDList.DataSource = Nothing
        gvTrnList.BestFitColumns()

    End Sub

    Private Sub ListTrn()

        DT.Rows.Clear()

        gcFWDList.DataSource = Nothing

        ' A blank fund or stock code is sent as "%%" instead of an empty string. For example, fund
        ' "" with stock "ABC" passes "%%", "ABC" and the picked date.
        DT = FendarenServiceRef.FendarenServices.RadarDerivativeService.GetFWDTrnListValCode(IIf(cmbFundCode.EditValue = "", "%%", cmbFundCode.EditValue), IIf(cmbStockCode.EditValue = "", "%%", cmbStockCode.EditValue), dtpTradeDate.EditValue)

        ' The tick column is added only when the returned table lacks it, and it defaults to False
        ' for rows added later.
        If DT.Columns.Contains("Select") = False Then
            DT.Columns.Add("Select", GetType(Boolean))
            DT.Columns("Select").DefaultValue = False
        End If

        ' Each returned row starts unticked, so nothing is saved unless the user ticks it.
        For Idx As Integer = 0 To DT.Rows.Count - 1
            DT(Idx).Item("Select") = False
        Next

        ' Only these two columns are made writable for grid editing.
        DT.Columns("Select").ReadOnly = False
        DT.Columns("ValCode").ReadOnly = False

        gcFWDList.DataSource = DT

        gvTrnList.BestFitColumns()

    End Sub

    Private Sub UpdateValCode()

        Dim sErrMsg As String = ""
        Dim DVTrn As New DataTable
        ' After ListTrn this is the same object as DT, so the filter set next also applies to
        ' DT.DefaultView.
        DVTrn = gcFWDList.DataSource
        DVTrn.DefaultView.RowFilter = "Select = True"

        ' ToTable copies only the rows that pass the filter, so just the ticked rows, with their
        ' edited ValCode, are counted and sent.
        If DT.DefaultView.ToTable.Rows.Count > 0 Then
            If FendarenServiceRef.FendarenServices.RadarDerivativeService.UpdateFWDValCode(DT.DefaultView.ToTable, sErrMsg) = True Then
                MessageBox.Show("Please Roll Currency Forward Valuation!" & sErrMsg, MYLanguage.Col_Status, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Success resets the filters and unbinds the grid, so the user must list again to
                ' see the codes.
                Call Initialize()
            Else
                MessageBox.Show(sErrMsg, MYLanguage.Col_Status, MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Clearing the filter shows all rows again so the user can correct them and retry.
                DVTrn.DefaultView.RowFilter = ""
            End If
        Else
            MessageBox.Show("No Record Selected!", MYLanguage.Str_NoSelection, MessageBoxButtons.OK, MessageBoxIcon.Information)
            DVTrn.DefaultView.RowFilter = ""
        End If

    End Sub

    Private Sub cmbControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)

        Try

            ' Both branches reload the list and open the popup, so the button kind does not change
            ' the outcome.
            If e.Button.Kind = 1 Then
                Call LoadCMB(sender)
                sender.ShowPopUp()
            Else
                Call LoadCMB(sender)
                sender.ShowPopUp()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub cmbControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)

        Try

            ' Typed text that is not in the list becomes the search key. Blank text is skipped,
            ' because VB compares Nothing as an empty string.
            If sender.Text <> Nothing Then
                Call LoadCMB(sender, sender.Text)
                sender.ShowPopup()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub LoadCMB(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = Nothing)

        ' Matching uses the upper-cased control name, so a combo with any other name loads
        ' nothing.
        Select Case UCase(v_ObjCmb.Name)

            Case "CMBFUNDCODE"

                Call ModClientUtility.QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

            Case "CMBSTOCKCODE"

                ' Stock codes are limited to product type FWD. v_sKey is Nothing when the call
                ' comes from a button press.
                Call ModClientUtility.QuickCMBLoad("STOCKSDF", v_ObjCmb, v_sKey, " qProductType='FWD'", Nothing, Nothing, Nothing, 0, 0)

        End Select

    End Sub

    Private Sub btnList_Click(sender As Object, e As EventArgs) Handles btnList.Click

        Try
            Call ListTrn()
        Catch ex As Exception
            ' The exception is rethrown only when the presentation policy returns True.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click

        Try
            Call UpdateValCode()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

End Class
