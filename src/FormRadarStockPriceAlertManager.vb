' A form for maintaining the current user's price alerts, one per security, each holding a target
' buy price, a target sell price and a cut-loss price. The side panel picks an exchange, then a
' security, through lookup editors whose lists are loaded only when opened or typed into; it then
' shows the stock's details and saves a new or changed alert. The grid lists the user's alerts and
' supports inline editing and deletion. Every write follows the same round trip: fetch the user's
' row for that stock from the radar stock service, change, add or delete it, send the table back
' with UpdateFoEqtPriceAlertSdf, then rebuild the grid with LoadMyAlert.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports FendarenServiceRef
Public Class FormRadarStockPriceAlertManager
    ''' <summary>
    ''' Fills every caption, tooltip and grid column header from MYLanguage. The subtitle is the
    ''' literal "User: " followed by the current user's ID. It can only run once InitializeComponent
    ''' has created the controls.
    ''' </summary>
    Private Sub ApplyUIText()
        lblExchange.Text = MYLanguage.Lbl_Exchange
        lblSecCode.Text = MYLanguage.Lbl_SecCode
        lblSecName.Text = MYLanguage.Lbl_SecName
        lblSecCurrency.Text = MYLanguage.Lbl_Currency
        lblLastPrice.Text = MYLanguage.Lbl_LastPrice
        lblBuyPrice.Text = MYLanguage.Lbl_BuyPrice
        lblSellPrice.Text = MYLanguage.Lbl_SellPrice
        lblCutLostPrice.Text = MYLanguage.Lbl_CutLostPrice
        Me.Text = MYLanguage.Hdr_PriceAlertManagement
        LbTitle.Text = MYLanguage.Hdr_PriceAlertManagement
        LbSubTitle.Text = "User: " + SecurityManager.CurrentUser.U_ID
        GrpAlert.Text = MYLanguage.Hdr_PriceAlertList
        BtnAdd.Text = MYLanguage.Btn_Add
        GrpSideBar.Text = MYLanguage.Hdr_AddNewAlert
        gvColStockCode.Caption = MYLanguage.Col_Security
        gvColStockName.Caption = MYLanguage.Col_SecurityName
        gvColTargetBuyPrice.Caption = MYLanguage.Col_TargetBuyPrice
        gvColTargetSellPrice.Caption = MYLanguage.Col_TargetSellPrice
        gvColCutLostPrice.Caption = MYLanguage.Col_CutLostPrice
        CmbExchange.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Exchange, MYLanguage.Stc_Exchange)
        CmbSecCode.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Security, MYLanguage.Stc_Security)
        TxtTargetBuyPrice.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_TargetBuyPrice, MYLanguage.Stc_TargetBuyPrice)
        TxtTargetSellPrice.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_TargetSellPrice, MYLanguage.Stc_TargetSellPrice)
        TxtCutLostPrice.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_CutLostPrice, MYLanguage.Stc_CutLostPrice)
    End Sub

    ''' <summary>
    ''' The order matters: controls are created first, then their texts, then the shared lookup
    ''' handlers are attached, and last the grid is filled with the user's existing alerts.
    ''' </summary>
    Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()

        ' Both lookup editors share one set of three handlers; LoadCMB tells them apart by the
        ' sender's control name.
        AddHandler CmbExchange.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbExchange.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbExchange.Spin, AddressOf CmbControl_Spin
        AddHandler CmbSecCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbSecCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbSecCode.Spin, AddressOf CmbControl_Spin
        LoadMyAlert()
    End Sub
    ''' <summary>
    ''' The dropdown button reloads the list before opening it, so the security list reflects the
    ''' exchange chosen at that moment. The clear button sets EditValue to an empty string. Calls on
    ''' sender are late-bound, so any control wired here must expose ShowPopup and EditValue.
    ''' </summary>
    Private Sub CmbControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Down Then
                LoadCMB(sender, Nothing)
                sender.ShowPopup()
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Clear Then
                sender.EditValue = ""
            End If
        Catch ex As Exception
            ' When the policy returns True the exception is rethrown with its original stack;
            ' otherwise the policy alone deals with it. Every handler in this form uses this
            ' pattern.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Runs when typed text matches no list item. The list is reloaded with that text as the filter
    ''' key and opened. In Visual Basic, comparing a string with Nothing treats Nothing as "", so
    ''' empty text skips the reload.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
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

    ''' <summary>
    ''' Cancels spinning, so arrow keys or the mouse wheel cannot step through values; the value
    ''' changes only through the popup or typed text.
    ''' </summary>
    Private Sub CmbControl_Spin(sender As Object, e As DevExpress.XtraEditors.Controls.SpinEventArgs)
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Dispatches on the upper-cased control name, so the match ignores case; any other editor
    ''' passed in is ignored. A null key loads the unfiltered list.
    ''' </summary>
    Private Sub LoadCMB(v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional v_sKey As String = Nothing)
        Try
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBEXCHANGE"
                    QuickCMBLoad("EXCHANGESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBSECCODE"
                    ' The security list is filtered by the exchange editor's current text, so the
                    ' exchange has to be chosen first to narrow it.
                    QuickCMBLoad("EQTSECURITYPDFBYEXCHANGE", v_ObjCmb, v_sKey, CmbExchange.Text, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Runs after focus leaves the security editor. It fills name, currency and last close price
    ''' from the first row returned for that code. An empty code does nothing and leaves the
    ''' previous details in place. If no row comes back, indexing row 0 throws and the exception
    ''' goes to the policy.
    ''' </summary>
    Private Sub CmbSecCode_Validated(sender As Object, e As EventArgs) Handles CmbSecCode.Validated
        Try
            If CmbSecCode.Text <> "" Then
                Dim dtSecDetail As DataTable = FendarenServices.RadarStockService.GetStockDetails(CmbSecCode.Text, "BUY")
                TxtSecName.Text = dtSecDetail(0).Item("StockName").ToString
                TxtSecCurrency.Text = dtSecDetail(0).Item("Currency").ToString
                TxtLastPrice.Text = dtSecDetail(0).Item("PriceClose").ToString
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Adds or updates the alert for the selected stock. At most one row per user and stock is
    ''' touched: an existing first row is overwritten, otherwise a new row is created with the user
    ''' and stock as keys.
    ''' </summary>
    Private Sub BtnAdd_Click(sender As Object, e As EventArgs) Handles BtnAdd.Click
        Try
            ' Nothing is saved unless dvpNew.Validate returns True.
            If dvpNew.Validate Then
                ' The empty table created here is immediately replaced by the service result.
                Dim dtFoEqtPriceAlertSdf As New RS_RadarStock.DsProEqtFo.FoEqtPriceAlertSdfDataTable
                dtFoEqtPriceAlertSdf = FendarenServices.RadarStockService.GetFoEqtPriceAlertSdfByUserByStock(SecurityManager.CurrentUser.U_ID, CmbSecCode.Text)
                If dtFoEqtPriceAlertSdf.Rows.Count > 0 Then
                    ' The price text boxes are assigned to typed columns through implicit
                    ' conversion, so text that cannot convert throws and reaches the policy.
                    dtFoEqtPriceAlertSdf.Item(0).TargetBuyPrice = TxtTargetBuyPrice.Text
                    dtFoEqtPriceAlertSdf.Item(0).TargetSellPrice = TxtTargetSellPrice.Text
                    dtFoEqtPriceAlertSdf.Item(0).CutLostPrice = TxtCutLostPrice.Text
                    dtFoEqtPriceAlertSdf.Item(0).KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                    dtFoEqtPriceAlertSdf.Item(0).KeyInBy = SecurityManager.CurrentUser.U_ID
                Else
                    Dim drFoEqtPriceAlertSdf As RS_RadarStock.DsProEqtFo.FoEqtPriceAlertSdfRow
                    drFoEqtPriceAlertSdf = dtFoEqtPriceAlertSdf.NewFoEqtPriceAlertSdfRow
                    drFoEqtPriceAlertSdf.qUserID = SecurityManager.CurrentUser.U_ID
                    drFoEqtPriceAlertSdf.qStockCode = CmbSecCode.Text
                    drFoEqtPriceAlertSdf.TargetBuyPrice = TxtTargetBuyPrice.Text
                    drFoEqtPriceAlertSdf.TargetSellPrice = TxtTargetSellPrice.Text
                    drFoEqtPriceAlertSdf.CutLostPrice = TxtCutLostPrice.Text
                    drFoEqtPriceAlertSdf.KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                    drFoEqtPriceAlertSdf.KeyInBy = SecurityManager.CurrentUser.U_ID
                    dtFoEqtPriceAlertSdf.Rows.Add(drFoEqtPriceAlertSdf)
                End If

                ' The service receives the table with its modified or added row. The form is then
                ' reset, and the grid is reloaded so it shows the saved values.
                FendarenServices.RadarStockService.UpdateFoEqtPriceAlertSdf(dtFoEqtPriceAlertSdf)
                ResetNewAlert()
                LoadMyAlert()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Finds the alert by the focused grid row's stock code and re-fetches it from the service.
    ''' Delete only marks the row, so the update call performs the removal. If the row is no longer
    ''' found, nothing is sent and the grid is not refreshed.
    ''' </summary>
    Private Sub RepositoryItemButtonDelete_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RepositoryItemButtonDelete.ButtonPressed
        Try
            Dim indexRow As Integer = GridView.FocusedRowHandle

            Dim dtFoEqtPriceAlertSdf As New RS_RadarStock.DsProEqtFo.FoEqtPriceAlertSdfDataTable
            dtFoEqtPriceAlertSdf = FendarenServices.RadarStockService.GetFoEqtPriceAlertSdfByUserByStock(SecurityManager.CurrentUser.U_ID, GridView.GetRowCellValue(indexRow, "qStockCode").ToString)
            If dtFoEqtPriceAlertSdf.Rows.Count > 0 Then
                dtFoEqtPriceAlertSdf.Item(0).Delete()
                FendarenServices.RadarStockService.UpdateFoEqtPriceAlertSdf(dtFoEqtPriceAlertSdf)
                LoadMyAlert()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Any cell edit saves the whole focused row. All three prices are copied from the grid into a
    ''' freshly fetched row, stamped with the current user and time, and written back. The grid is
    ''' then rebound, which discards the edited view.
    ''' </summary>
    Private Sub GridView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView.CellValueChanged
        Try
            Dim indexRow As Integer = GridView.FocusedRowHandle

            Dim dtFoEqtPriceAlertSdf As New RS_RadarStock.DsProEqtFo.FoEqtPriceAlertSdfDataTable
            dtFoEqtPriceAlertSdf = FendarenServices.RadarStockService.GetFoEqtPriceAlertSdfByUserByStock(SecurityManager.CurrentUser.U_ID, GridView.GetRowCellValue(indexRow, "qStockCode").ToString)
            If dtFoEqtPriceAlertSdf.Rows.Count > 0 Then
                dtFoEqtPriceAlertSdf.Item(0).TargetBuyPrice = GridView.GetRowCellValue(indexRow, "TargetBuyPrice")
                dtFoEqtPriceAlertSdf.Item(0).TargetSellPrice = GridView.GetRowCellValue(indexRow, "TargetSellPrice")
                dtFoEqtPriceAlertSdf.Item(0).CutLostPrice = GridView.GetRowCellValue(indexRow, "CutLostPrice")
                dtFoEqtPriceAlertSdf.Item(0).KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                dtFoEqtPriceAlertSdf.Item(0).KeyInBy = SecurityManager.CurrentUser.U_ID

                FendarenServices.RadarStockService.UpdateFoEqtPriceAlertSdf(dtFoEqtPriceAlertSdf)
                LoadMyAlert()

            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Clears both lookups and the detail fields. The three target prices are set to 0, which
    ''' appears as the text "0".
    ''' </summary>
    Private Sub ResetNewAlert()
        Try
            CmbExchange.SetMyValue("")
            CmbSecCode.SetMyValue("")
            TxtSecName.Text = ""
            TxtSecCurrency.Text = ""
            TxtLastPrice.Text = ""
            TxtTargetBuyPrice.Text = 0
            TxtTargetSellPrice.Text = 0
            TxtCutLostPrice.Text = 0
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the alert grid for the current user. The data source is detached first, so the grid
    ''' is not bound to a table while it is being changed. StockName is not part of the typed table,
    ''' so it is added as a column and filled one row at a time: three alerts mean three lookup
    ''' calls.
    ''' </summary>
    Private Sub LoadMyAlert()
        Try
            GridAlertList.DataSource = Nothing

            Dim dtFoEqtPriceAlertSdf As New RS_RadarStock.DsProEqtFo.FoEqtPriceAlertSdfDataTable
            dtFoEqtPriceAlertSdf = FendarenServices.RadarStockService.GetFoEqtPriceAlertSdfByUser(SecurityManager.CurrentUser.U_ID)

            Dim stCol As New DataColumn("StockName", GetType(System.String))
            dtFoEqtPriceAlertSdf.Columns.Add(stCol)

            For i As Integer = 0 To dtFoEqtPriceAlertSdf.Rows.Count - 1
                ' Reads StockName for this row's stock code from the aaAAASecuritySdf table, keyed
                ' on qStockCode.
                dtFoEqtPriceAlertSdf.Item(i).Item("StockName") = FendarenServices.UtilityService.GetDesc("StockName", "aaAAASecuritySdf", "qStockCode", dtFoEqtPriceAlertSdf.Item(i).qStockCode, "")
            Next

            GridAlertList.DataSource = dtFoEqtPriceAlertSdf
            ' Resizes the columns to fit the freshly bound values.
            GridView.BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
