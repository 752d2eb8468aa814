' Shows the price alerts for a chosen fund in a grid, adds a live price to each row from the Yahoo
' quotes CSV service, and lets the user add or overwrite their own buy, sell and cut-loss targets
' for a stock. Picking a fund or toggling the only-my-alerts box runs LoadPriceAlertView. It
' fetches the alert rows, looks up each stock's stored external symbol, downloads prices for all
' symbols in one request and binds the result. GridView_CustomDrawCell then colours cells by
' comparing the targets with the live price, or with the last price when no live price came back.
' The refresh button, and the timer that LoadPriceAlertView switches on, re-download prices for
' the Symbol values already in the grid. The update-symbol button and grid cell edits write
' local-code to external-symbol mappings back through the matching engine service. All three price
' downloads read and then delete the same quotes.csv file in the working directory.
Imports DevExpress.Utils
Imports System.IO
Imports System.Xml
Imports System.Net
Imports FendarenServiceRef

''' <summary>
''' The form holds no fields of its own, so its only state is in the controls and in the data table
''' bound to GridPriceAlert; every handler reads and writes that grid directly.
''' </summary>
Public Class UcRSPriceAlertView

#Region " Windows Controls Code (Initial, ApplyUIText) "
    ''' <summary>
    ''' Clears the fund selection and unbinds the grid. The grid stays empty until a fund is chosen
    ''' and LoadPriceAlertView binds a new table.
    ''' </summary>
    Private Sub Initial()
        CmbFundCode.SetMyValue("")
        TxtFundName.Text = ""
        ChkShowOnlyMyView.CheckState = CheckState.Unchecked
        GridPriceAlert.DataSource = Nothing
    End Sub

    ''' <summary>
    ''' Takes every label, column caption, super tip and button text from MYLanguage, so a caption
    ''' change for this view is made there and not here.
    ''' </summary>
    Private Sub ApplyUIText()
        GrpHeader.Text = MYLanguage.Hdr_ViewSelection
        GrpSideBar.Text = MYLanguage.Hdr_AddNewAlert

        lblFundCode.Text = MYLanguage.Lbl_FundCode
        lblFundName.Text = MYLanguage.Lbl_FundName
        lblExchange.Text = MYLanguage.Lbl_Exchange
        lblSecCode.Text = MYLanguage.Lbl_SecCode
        lblSecName.Text = MYLanguage.Lbl_SecName
        lblLastPrice.Text = MYLanguage.Lbl_LastPrice
        lblSecCurrency.Text = MYLanguage.Lbl_Currency
        lblBuyPrice.Text = MYLanguage.Lbl_BuyPrice
        lblSellPrice.Text = MYLanguage.Lbl_SellPrice
        lblCutLostPrice.Text = MYLanguage.Lbl_CutLostPrice

        ChkShowOnlyMyView.Text = MYLanguage.Str_OnlyShowMyAlert

        gvColSecCode.Caption = MYLanguage.Col_Security
        gvColSecName.Caption = MYLanguage.Col_SecurityName
        gvColSymbol.Caption = MYLanguage.Col_YahooSymbol
        gvColCurrency.Caption = MYLanguage.Col_CurrencyCode
        gvColCurrentHolding.Caption = MYLanguage.Col_CurrentHolding
        gvColLivePrice.Caption = MYLanguage.Col_LivePrice
        gvColLastPrice.Caption = MYLanguage.Col_LastPrice
        gvColTargetBuyPrice.Caption = MYLanguage.Col_TargetBuyPrice
        gvColTargetSellPrice.Caption = MYLanguage.Col_TargetSellPrice
        gvColCutLostPrice.Caption = MYLanguage.Col_CutLostPrice
        gvColStockChart.Caption = MYLanguage.Col_LiveChart

        CmbFundCode.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_FundCode, MYLanguage.Stc_MJFundCode)
        CmbExchange.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Exchange, MYLanguage.Stc_Exchange)
        CmbSecCode.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_StockCode, MYLanguage.Stc_StockCode)
        TxtTargetBuyPrice.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_TargetBuyPrice, MYLanguage.Stc_TargetBuyPrice)
        TxtTargetSellPrice.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_TargetSellPrice, MYLanguage.Stc_TargetSellPrice)
        TxtCutLostPrice.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_CutLostPrice, MYLanguage.Stc_CutLostPrice)
        BtnAdd.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Add, MYLanguage.Stc_Add)

        BtnManageMyAlert.Text = MYLanguage.Btn_ManageMyAlert
        BtnAdd.Text = MYLanguage.Btn_Add
        BtnUpdate.Text = MYLanguage.Btn_UpdateSymbol
        btnRefresh.Text = MYLanguage.Btn_RefreshLivePrice
    End Sub
#End Region

    ''' <summary>
    ''' ApplyUIText and Initial run before the handlers are attached. All three lookup editors share
    ''' the same three handlers, and LoadCMB tells them apart by the control's name.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ApplyUIText()
        Initial()

        ' ButtonPressed loads the full list, ProcessNewValue loads a list filtered by the typed
        ' text, and Spin is swallowed. The same wiring repeats for CmbExchange and CmbSecCode.
        AddHandler CmbFundCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbFundCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbFundCode.Spin, AddressOf CmbControl_Spin

        AddHandler CmbExchange.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbExchange.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbExchange.Spin, AddressOf CmbControl_Spin

        AddHandler CmbSecCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbSecCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbSecCode.Spin, AddressOf CmbControl_Spin
    End Sub

    ''' <summary>
    ''' Fills one lookup editor, chosen by its upper-cased control name, so renaming a control makes
    ''' it fall through every Case and silently load nothing. v_sKey filters the list; Nothing asks
    ''' for the full list.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Try
            Dim o_dtCMB As RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
            Dim o_drCMB As RS_UtilityService.dsSDFGeneral.GeneralLookUpRow
            Dim s_KeyField As String
            Dim s_DisplayField As String
            Dim s_FieldsWidth As String

            Select Case UCase(v_ObjCmb.Name)
                Case "CMBFUNDCODE"
                    s_KeyField = "qFundCode|FundName"
                    s_DisplayField = "Fund Code|Fund Name"
                    s_FieldsWidth = "100|250"

                    ' The filter string limits funds to rows where Inactive and ShadowFlag are
                    ' both 0. The key and display specs are pipe-separated pairs, so qFundCode
                    ' goes with "Fund Code" and a width of 100, and FundName goes with "Fund Name"
                    ' and 250.
                    o_dtCMB = FendarenServices.UtilityService.GetLookUpData(s_KeyField, "aaAAAFundSdf", v_sKey,
                                                                         " Inactive = 0 AND ShadowFlag = 0 ", Nothing, Nothing)

                    ' The synthetic ALL row is added only to the unfiltered list, and it goes in
                    ' at index 0 so it heads the popup. CmbFundCode_EditValueChanged and
                    ' LoadPriceAlertView treat "ALL" as a real fund code.
                    If v_sKey = Nothing Then
                        o_drCMB = o_dtCMB.NewGeneralLookUpRow
                        o_drCMB.Item("qFundCode") = "ALL"
                        o_drCMB.Item("FundName") = "ALL Fund"
                        o_dtCMB.Rows.InsertAt(o_drCMB, 0)
                    End If
                    ModClientUtility.SetCMB(v_ObjCmb, o_dtCMB, s_KeyField, s_DisplayField, s_FieldsWidth, 0, 0)

                Case "CMBEXCHANGE"
                    ModClientUtility.QuickCMBLoad("EXCHANGESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBSECCODE"
                    ' The security list is filtered by whatever text CmbExchange currently shows,
                    ' so the exchange must be picked first; with an empty exchange the filter
                    ' receives an empty string.
                    ModClientUtility.QuickCMBLoad("EQTSECURITYPDFBYEXCHANGE", v_ObjCmb, v_sKey, CmbExchange.Text, Nothing, Nothing, Nothing, 0, 0)

            End Select
        Catch ex As Exception
            ' The exception policy decides whether an error is only logged or shown, or is
            ' rethrown to the caller; every handler in this view uses the same
            ' "PresentationPolicy" pattern.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    Private Sub CmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Only the ellipsis button triggers a reload, and it passes Nothing so the fund list
            ' also gets its ALL row. sender is late-bound here, so ShowPopup is resolved at run
            ' time on the editor.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                LoadCMB(sender, Nothing)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' An empty entry leaves the list as it is. Otherwise the typed text becomes the
            ' LoadCMB key, so typing part of a code narrows the popup to the matching rows.
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CmbControl_Spin(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.SpinEventArgs)
        ' Marking the spin as handled stops the editor from stepping through its list with the
        ' keyboard or mouse wheel, so a value changes only by a pick from the popup or by typing.
        e.Handled = True
    End Sub

    Private Sub CmbFundCode_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbFundCode.EditValueChanged
        Try
            ' "ALL" is the synthetic row from LoadCMB and has no fund record, so its name is set
            ' directly instead of being looked up. Any other code fetches FundName from the fund
            ' table by qFundCode.
            If CmbFundCode.Text = "ALL" Then
                TxtFundName.Text = "ALL FUND"
            Else
                TxtFundName.Text = FendarenServices.UtilityService.GetDesc("FundName", "aaAAAFundSdf", "qFundCode", CmbFundCode.Text, "")
            End If
            ' Every fund change rebuilds the grid, including its live-price download, so picking a
            ' fund can take as long as one quote request.
            Call LoadPriceAlertView()
        Catch Ex As Exception
            If ExceptionPolicy.HandleException(Ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Runs when focus leaves the security box and fills the read-only detail fields from the first
    ''' row of the stock details. If no row comes back, tbl(0) throws and the exception policy
    ''' handles it.
    ''' </summary>
    Private Sub CmbSecCode_Validated(sender As Object, e As EventArgs) Handles CmbSecCode.Validated
        Try
            If CmbSecCode.Text <> "" Then
                Dim tbl As DataTable = FendarenServices.RadarStockService.GetStockDetails(CmbSecCode.Text, "BUY")
                TxtSecName.Text = tbl(0).Item("StockName").ToString
                TxtSecCurrency.Text = tbl(0).Item("Currency").ToString
                TxtLastPrice.Text = tbl(0).Item("PriceClose").ToString

            End If
        Catch Ex As Exception
            If ExceptionPolicy.HandleException(Ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' The manager dialog is modal, so the grid is reloaded only after it closes, which picks up
    ''' any alerts edited or removed there.
    ''' </summary>
    Private Sub BtnManageMyAlert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnManageMyAlert.Click
        Try
            Dim frm As New FormRadarStockPriceAlertManager
            frm.ShowDialog()

            LoadPriceAlertView()

        Catch Ex As Exception
            If ExceptionPolicy.HandleException(Ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Saves one alert per user and stock code. If the user already has an alert for that code, its
    ''' first row is overwritten; otherwise a new row is added. The same table then goes back to
    ''' UpdateFoEqtPriceAlertSdf, so an existing row is saved as a change and a new row as an
    ''' insert.
    ''' </summary>
    Private Sub BtnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAdd.Click
        Try
            ' dvpNew holds the validation rules for the add-alert side panel. Nothing is fetched
            ' or saved unless every rule passes.
            If dvpNew.Validate() Then

                Dim tbl As RS_RadarStock.DsProEqtFo.FoEqtPriceAlertSdfDataTable = FendarenServices.RadarStockService.GetFoEqtPriceAlertSdfByUserByStock(SecurityManager.CurrentUser.U_ID, CmbSecCode.Text)

                If tbl.Rows.Count > 0 Then

                    ' CDbl throws on text it cannot convert to a number, and the exception policy
                    ' then handles it, so no partial save is sent.
                    tbl(0).TargetBuyPrice = CDbl(TxtTargetBuyPrice.Text)
                    tbl(0).TargetSellPrice = CDbl(TxtTargetSellPrice.Text)
                    tbl(0).CutLostPrice = CDbl(TxtCutLostPrice.Text)
                    ' The key-in time comes from g_dtSysNow on the utility service, and the key-in
                    ' user is the current user.
                    tbl(0).KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                    tbl(0).KeyInBy = SecurityManager.CurrentUser.U_ID
                Else
                    Dim tbl_NewRow As RS_RadarStock.DsProEqtFo.FoEqtPriceAlertSdfRow
                    tbl_NewRow = tbl.NewFoEqtPriceAlertSdfRow

                    tbl_NewRow.qUserID = SecurityManager.CurrentUser.U_ID
                    tbl_NewRow.qStockCode = CmbSecCode.Text

                    tbl_NewRow.TargetBuyPrice = CDbl(TxtTargetBuyPrice.Text)
                    tbl_NewRow.TargetSellPrice = CDbl(TxtTargetSellPrice.Text)
                    tbl_NewRow.CutLostPrice = CDbl(TxtCutLostPrice.Text)
                    tbl_NewRow.KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                    tbl_NewRow.KeyInBy = SecurityManager.CurrentUser.U_ID

                    tbl.Rows.Add(tbl_NewRow)
                End If
                FendarenServices.RadarStockService.UpdateFoEqtPriceAlertSdf(tbl)
                MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Save, MessageBoxButtons.OK, MessageBoxIcon.Information)

                ' The panel is cleared before the reload, so the grid that comes back already
                ' shows the saved targets next to an empty entry form.
                Call ResetNewAlert()
                Call LoadPriceAlertView()
            End If

        Catch Ex As Exception
            If ExceptionPolicy.HandleException(Ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Colours each cell by comparing it with a reference price. The reference is LivePrice, or
    ''' LastPrice when LivePrice is the "N/A" placeholder that LoadPriceAlertView puts in. CDbl on
    ''' these cells throws on values it cannot convert, and the catch below hands that to the
    ''' policy.
    ''' </summary>
    Private Sub GridView_CustomDrawCell(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles GridView.CustomDrawCell
        Try
            ' A buy target turns green once the reference price has fallen to or below it. With a
            ' target of 1.20 and a live price of 1.15, 1.20 >= 1.15, so the cell is green; at a
            ' live price of 1.25 the cell keeps the default colour.
            If e.Column.FieldName = ("TargetBuyPrice") Then
                If GridView.GetRowCellValue(e.RowHandle, "LivePrice").ToString.Equals("N/A") Then
                    If CDbl(GridView.GetRowCellValue(e.RowHandle, "TargetBuyPrice")) >= CDbl(GridView.GetRowCellValue(e.RowHandle, "LastPrice")) Then
                        e.Appearance.BackColor = Color.LightGreen
                    Else
                        e.Appearance.BackColor = DefaultBackColor
                    End If
                Else
                    If CDbl(GridView.GetRowCellValue(e.RowHandle, "TargetBuyPrice")) >= CDbl(GridView.GetRowCellValue(e.RowHandle, "LivePrice")) Then
                        e.Appearance.BackColor = Color.LightGreen
                    Else
                        e.Appearance.BackColor = DefaultBackColor
                    End If
                End If

            End If

            ' A sell target of 0 means no target was set, so it always keeps the default colour.
            ' Otherwise it turns green once the reference price reaches it: a target of 2.00 with
            ' a live price of 2.10 gives 2.00 <= 2.10, so the cell is green.
            If e.Column.FieldName = ("TargetSellPrice") Then
                If GridView.GetRowCellValue(e.RowHandle, "LivePrice").ToString.Equals("N/A") Then
                    If CDbl(GridView.GetRowCellValue(e.RowHandle, "TargetSellPrice")) <> 0 Then
                        If CDbl(GridView.GetRowCellValue(e.RowHandle, "TargetSellPrice")) <= CDbl(GridView.GetRowCellValue(e.RowHandle, "LastPrice")) Then
                            e.Appearance.BackColor = Color.LightGreen
                        Else
                            e.Appearance.BackColor = DefaultBackColor
                        End If
                    Else
                        e.Appearance.BackColor = DefaultBackColor
                    End If
                Else
                    If CDbl(GridView.GetRowCellValue(e.RowHandle, "TargetSellPrice")) <> 0 Then
                        If CDbl(GridView.GetRowCellValue(e.RowHandle, "TargetSellPrice")) <= CDbl(GridView.GetRowCellValue(e.RowHandle, "LivePrice")) Then
                            e.Appearance.BackColor = Color.LightGreen
                        Else
                            e.Appearance.BackColor = DefaultBackColor
                        End If
                    Else
                        e.Appearance.BackColor = DefaultBackColor
                    End If
                End If

            End If

            ' The cut-loss cell turns pink when the reference price is at or below the cut-loss
            ' level. A live price of 0.90 against a cut-loss of 0.95 gives pink. A cut-loss of 0
            ' only turns pink if the price is 0 or less.
            If e.Column.FieldName = ("CutLostPrice") Then
                If GridView.GetRowCellValue(e.RowHandle, "LivePrice").ToString.Equals("N/A") Then
                    If CDbl(GridView.GetRowCellValue(e.RowHandle, "LastPrice")) <= CDbl(GridView.GetRowCellValue(e.RowHandle, "CutLostPrice")) Then
                        e.Appearance.BackColor = Color.LightPink
                    Else
                        e.Appearance.BackColor = DefaultBackColor
                    End If
                Else
                    If CDbl(GridView.GetRowCellValue(e.RowHandle, "LivePrice")) <= CDbl(GridView.GetRowCellValue(e.RowHandle, "CutLostPrice")) Then
                        e.Appearance.BackColor = Color.LightPink
                    Else
                        e.Appearance.BackColor = DefaultBackColor
                    End If
                End If
            End If

            ' The live price text is green when it is above the last close and red when it is
            ' below; when they are equal the fore colour is left unchanged. The TryParse guard
            ' keeps text such as "N/A" out of the CDbl comparisons.
            If e.Column.FieldName = ("LivePrice") Then
                Dim number As Double
                If Not GridView.GetRowCellValue(e.RowHandle, "LivePrice").ToString = "N/A" Then
                    If Double.TryParse(GridView.GetRowCellValue(e.RowHandle, "LivePrice").ToString(), number) Then
                        If CDbl(GridView.GetRowCellValue(e.RowHandle, "LivePrice")) > CDbl(GridView.GetRowCellValue(e.RowHandle, "LastPrice")) Then
                            e.Appearance.ForeColor = Color.Green
                        ElseIf CDbl(GridView.GetRowCellValue(e.RowHandle, "LivePrice")) < CDbl(GridView.GetRowCellValue(e.RowHandle, "LastPrice")) Then
                            e.Appearance.ForeColor = Color.Red
                        End If
                    End If
                End If

                ' An empty live price, for example from a refresh that got no line back for that
                ' symbol, is shown as "N/A" without changing the stored value.
                If GridView.GetRowCellValue(e.RowHandle, "LivePrice").ToString.Equals("") Then
                    e.DisplayText = "N/A"
                End If

            End If

        Catch Ex As Exception
            If ExceptionPolicy.HandleException(Ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Opens the chart popup for the focused row, but only when that row's LivePrice parses as a
    ''' number. That happens only when a price was downloaded, which needs a mapped symbol;
    ''' otherwise the user is asked to update the symbol.
    ''' </summary>
    Private Sub RepositoryItemButtonEdit1_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RepositoryItemButtonEdit1.ButtonClick
        Dim amount As Double
        If Double.TryParse(GridView.GetFocusedRowCellValue("LivePrice").ToString(), amount) Then
            Try
                Dim stockCurrency As String = CStr(GridView.GetFocusedRowCellValue("StockCurrency"))

                Dim yahooSymbol As String = CStr(GridView.GetFocusedRowCellValue("Symbol"))

                Dim check = True
                If GridView.GetFocusedRowCellValue("LivePrice").ToString.Equals("N/A") Or GridView.GetFocusedRowCellValue("LivePrice").ToString.Equals("") Then
                    check = False
                    MessageBox.Show("Couldn't find the related data.")
                End If

                If check = True Then
                    ' The chart image is requested with the upper-cased Symbol and loads
                    ' asynchronously into the popup's picture box while the quote XML below is
                    ' fetched.
                    Dim stockGraph As String = String.Format("http://chart.finance.yahoo.com/z?s={0}&t=1d&q=1&l=on&z=l&p=e10,e30,v&a=m26-12-9,w14", yahooSymbol.ToUpper())
                    FormPopUpStockChart.picStockChart.LoadAsync(stockGraph)

                    Dim client As New WebClient
                    ' The quote query is downloaded as a string in one blocking call and parsed
                    ' from memory. A network or XML error goes to the exception policy and the
                    ' popup is not shown.
                    Dim reader As XmlReader = XmlReader.Create(New StringReader(client.DownloadString(String.Format("http://query.yahooapis.com/v1/public/yql?q=select%20*%20from%20yahoo.finance.quotes%20where%20symbol%20=%20%27{0}%27&env=store://datatables.org/alltableswithkeys", yahooSymbol.ToUpper()))))


                    Dim NameString As String
                    Dim LastTradeTimeString As String
                    Dim LastTradeDateString As String
                    Dim LastTradePriceOnlyString As String
                    Dim Ask As String
                    Dim Bid As String
                    Dim DaysLow As String
                    Dim DaysHigh As String

                    'Create a Data Table

                    Dim myDt As New DataTable
                    myDt.Columns.Add("qName", GetType(String))
                    myDt.Columns.Add("qLastTradeTime", GetType(String))
                    myDt.Columns.Add("qLastPrice", GetType(String))
                    myDt.Columns.Add("qAsk", GetType(String))
                    myDt.Columns.Add("qBid", GetType(String))
                    myDt.Columns.Add("qDayLow", GetType(String))
                    myDt.Columns.Add("qDayHigh", GetType(String))

                    ' Takes each named field from the element with that name. ReadInnerXml moves
                    ' the reader past the element it reads, so the later If tests in the same pass
                    ' look at the node after it. A field that never appears stays Nothing and ends
                    ' up as an empty cell.
                    While reader.Read()
                        If reader.NodeType = XmlNodeType.Element Then
                            If reader.Name = "Name" Then
                                NameString = reader.ReadInnerXml.ToString
                            End If
                            If reader.Name = "LastTradeTime" Then
                                LastTradeTimeString = reader.ReadInnerXml.ToString
                            End If
                            If reader.Name = "LastTradePriceOnly" Then
                                LastTradePriceOnlyString = reader.ReadInnerXml.ToString
                            End If
                            If reader.Name = "Ask" Then
                                Ask = reader.ReadInnerXml.ToString
                            End If
                            If reader.Name = "Bid" Then
                                Bid = reader.ReadInnerXml.ToString
                            End If
                            If reader.Name = "DaysLow" Then
                                DaysLow = reader.ReadInnerXml.ToString
                            End If
                            If reader.Name = "DaysHigh" Then
                                DaysHigh = reader.ReadInnerXml.ToString
                            End If
                            If reader.Name = "LastTradeDate" Then
                                LastTradeDateString = reader.ReadInnerXml.ToString
                            End If
                        End If
                    End While

                    ' Date and time are joined as "date - time" into the single qLastTradeTime
                    ' column, so a missing part leaves only the separator and the other part.
                    Dim StockTime As String = String.Format("{0} - {1}", LastTradeDateString, LastTradeTimeString)

                    ' Values are added in column order: name, trade time, last price, ask, bid,
                    ' day low, day high. Reordering the Columns.Add calls above would put values
                    ' under the wrong headers.
                    myDt.Rows.Add(NameString, StockTime, LastTradePriceOnlyString, Ask, Bid, DaysLow, DaysHigh)

                    FormPopUpStockChart.gvStockLiveInfo.DataSource = myDt


                    ' The popup is shown modally, so the grid cannot be used again until the chart
                    ' is closed.
                    FormPopUpStockChart.ShowDialog()

                End If
            Catch ex As Exception
                If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
            End Try
        Else
            MessageBox.Show("Couldn't find the related data. Please update the symbol.")
        End If
    End Sub

    ''' <summary>
    ''' Works out an external symbol for every grid row whose LivePrice is "N/A", fetches prices for
    ''' those symbols, and stores a mapping for each new symbol that returned a numeric price. It
    ''' needs a fund selected, because without one the grid has no rows to work on.
    ''' </summary>
    Private Sub BtnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUpdate.Click
        If CmbFundCode.Text <> "" Then
            Try
                'Get all stock
                Dim stockTable As New DataTable
                Dim stockCodeColumn As New DataColumn("qStockCode", GetType(String))
                stockTable.Columns.Add(stockCodeColumn)
                Dim stockCurrencyColumn As New DataColumn("StockCurrency", GetType(String))
                stockTable.Columns.Add(stockCurrencyColumn)
                Dim livePriceColumn As New DataColumn("LivePrice", GetType(String))
                stockTable.Columns.Add(livePriceColumn)
                Dim changeStockCodeColumn As New DataColumn("ChangeStockCode", GetType(String))
                stockTable.Columns.Add(changeStockCodeColumn)

                'Loop this Data Table to Add
                For i As Integer = 0 To GridView.DataRowCount - 1


                    ' stockTable copies the grid row by row in grid order, so stockTable index k
                    ' and grid row handle k refer to the same row; the SetRowCellValue calls
                    ' further down depend on that.
                    Dim dr As DataRow = stockTable.NewRow
                    dr("qStockCode") = GridView.GetRowCellValue(i, "qStockCode")
                    dr("StockCurrency") = GridView.GetRowCellValue(i, "StockCurrency")
                    dr("LivePrice") = GridView.GetRowCellValue(i, "LivePrice")
                    dr("ChangeStockCode") = ""
                    stockTable.Rows.Add(dr)

                Next

                Dim yahooParam As String = ""

                If stockTable.Rows.Count > 0 Then
                    pbDownloadLivePrice.Visible = True
                    ' The bar has one step per row, and every row performs a step whether or not
                    ' it needs a new symbol.
                    pbDownloadLivePrice.Properties.Maximum = stockTable.Rows.Count
                    pbDownloadLivePrice.Properties.Minimum = 0
                    pbDownloadLivePrice.EditValue = 0
                    pbDownloadLivePrice.Properties.Step = 1

                    For i As Integer = 0 To stockTable.Rows.Count - 1
                        ' Only rows without a price are re-resolved. A row that already has a live
                        ' price keeps its ChangeStockCode empty and is skipped when mappings are
                        ' saved below.
                        If stockTable(i)("LivePrice").Equals("N/A") Then
                            ' A code exactly 12 characters long is sent to the isin table named in
                            ' the query. Each non-empty Isin element that comes back becomes the
                            ' row's new symbol and is appended to the "+"-joined request list.
                            If stockTable(i)("qStockCode").Length = 12 Then
                                Dim isinClient As New WebClient
                                Dim reader As XmlReader = XmlReader.Create(New StringReader(isinClient.DownloadString(String.Format("http://query.yahooapis.com/v1/public/yql?q=select%20*%20from%20yahoo.finance.isin%20where%20symbol%20in%20(%27{0}%27)&env=store://datatables.org/alltableswithkeys", stockTable(i)("qStockCode").ToString.ToUpper))))

                                While reader.Read()
                                    If reader.NodeType = XmlNodeType.Element Then
                                        If reader.Name = "Isin" Then
                                            Dim resultNewCode As String = reader.ReadInnerXml.ToString

                                            If Not resultNewCode.Equals("") Then
                                                stockTable(i)("ChangeStockCode") = resultNewCode
                                                If yahooParam.Equals("") Then
                                                    yahooParam = resultNewCode
                                                Else
                                                    yahooParam = String.Format("{0}+{1}", yahooParam, resultNewCode)
                                                End If
                                            End If
                                        End If
                                    End If
                                End While
                            Else
                                ' Any other code is resolved only when its currency is MYR, by
                                ' adding ".KL" to the upper-cased code, so "abc" becomes "ABC.KL".
                                ' A row with any other currency gets no symbol and is not priced.
                                If stockTable(i)("StockCurrency").Equals("MYR") Then
                                    Dim newCode As String = stockTable(i)("qStockCode").ToString.ToUpper + ".KL"
                                    stockTable(i)("ChangeStockCode") = newCode
                                    If yahooParam.Equals("") Then
                                        yahooParam = newCode
                                    Else
                                        yahooParam = String.Format("{0}+{1}", yahooParam, newCode)
                                    End If
                                End If
                            End If
                        End If
                        pbDownloadLivePrice.PerformStep()
                        pbDownloadLivePrice.Update()
                    Next


                    'Download LIVE PRICE, put to DataTable
                    Dim url As String = String.Format("http://finance.yahoo.com/d/quotes.csv?s={0}&f=sl1", yahooParam)

                    Dim client As New WebClient
                    ' The request asks for symbol and last price (f=sl1). The response is saved to
                    ' quotes.csv in the working directory and removed again below.
                    client.DownloadFile(url, "quotes.csv")

                    If File.Exists("quotes.csv") Then
                        Using sr As StreamReader = New StreamReader("quotes.csv")
                        While sr.Peek <> -1
                            Dim csv As String = sr.ReadLine

                            ' A line such as "ABC.KL",1.23 splits into two parts. Splitting the
                            ' first part on the double quote and taking element 1 gives ABC.KL,
                            ' and the second part is the price text.
                            If csv.Contains(",") Then
                                Dim data() As String = csv.Split(",")
                                Dim livePriceString As String = data(1)
                                Dim symbolString As String = data(0).Split("""")(1)

                                ' Only lines with exactly two comma-separated parts update a row.
                                If data.Length = 2 Then

                                    ' The first row whose ChangeStockCode matches the returned
                                    ' symbol gets the price, both in stockTable and at the same
                                    ' index in the grid. The grid's Symbol cell is also set to the
                                    ' returned symbol.
                                    For k As Integer = 0 To stockTable.Rows.Count - 1
                                        If stockTable(k)("ChangeStockCode").Equals(symbolString) Then
                                            stockTable(k)("LivePrice") = livePriceString

                                            GridView.SetRowCellValue(k, "LivePrice", livePriceString)
                                            GridView.SetRowCellValue(k, "Symbol", CStr(symbolString))
                                            Exit For
                                        End If
                                    Next
                                End If


                            End If

                        End While

                        sr.Close()
                        End Using
                    End If

                    ' The file is deleted even when it could not be read line by line, so the next
                    ' download starts without a leftover file.
                    If File.Exists("quotes.csv") Then
                        File.Delete("quotes.csv")
                    End If

                    'SET THE PRICE
                    For i As Integer = 0 To stockTable.Rows.Count - 1
                        ' A mapping is saved only for rows that now hold a numeric price and
                        ' received a new symbol in this run, so a symbol that returned no price is
                        ' never stored.
                        Dim number As Double
                        If Double.TryParse(stockTable(i)("LivePrice").ToString(), number) Then
                            Dim tblMapStockByLocalCode As New RS_MatchingEngine.DsProGenFo.FoCTMMapStockPdfDataTable
                            tblMapStockByLocalCode = FendarenServices.MatchingEngineService.GetFoCTMMapStockByLocalCode(stockTable(i)("qStockCode"))
                            'Check if got inside
                            If Not stockTable(i)("ChangeStockCode") = "" Then
                                If tblMapStockByLocalCode.Rows.Count > 0 Then
                                    ' An existing mapping with a different external code is
                                    ' replaced: the old code's mapping is deleted, then the new
                                    ' one is inserted under the "YAHOO" source with the business
                                    ' date from GetBoBizDate(0, 0). A matching mapping is left
                                    ' untouched.
                                    If Not tblMapStockByLocalCode(0).qExtCode = stockTable(i)("ChangeStockCode") Then

                                        FendarenServices.MatchingEngineService.DeleteFoCTMMapStockByExtCode(tblMapStockByLocalCode(0).qExtCode)
                                        FendarenServices.MatchingEngineService.InsertFoCTMMapStock(CStr(stockTable(i)("ChangeStockCode")), CStr(stockTable(i)("qStockCode")), "YAHOO", FendarenServices.UtilityService.GetBoBizDate(0, 0), SecurityManager.CurrentUser.U_ID)
                                    End If
                                Else
                                    FendarenServices.MatchingEngineService.InsertFoCTMMapStock(CStr(stockTable(i)("ChangeStockCode")), CStr(stockTable(i)("qStockCode")), "YAHOO", FendarenServices.UtilityService.GetBoBizDate(0, 0), SecurityManager.CurrentUser.U_ID)
                                End If
                            End If
                        End If
                    Next

                End If

            Catch ex As Exception
                If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
            End Try
        Else
            MessageBox.Show("Nothing can UPDATE. Please select a FUND.")
        End If
    End Sub

    ''' <summary>
    ''' Re-prices the grid from the Symbol values it already holds, without resolving or saving any
    ''' mapping. The timer calls it as well as the button.
    ''' </summary>
    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        Try

            Dim YahooParam As String = ""
            ' Joins every row's Symbol with "+", in grid order. Rows with an empty Symbol still
            ' add a separator, so two grid rows with symbols A and B give "A+B".
            For i As Integer = 0 To GridView.DataRowCount - 1
                If YahooParam.Equals("") Then
                    YahooParam = GridView.GetRowCellValue(i, "Symbol")

                Else
                    YahooParam = String.Format("{0}+{1}", YahooParam, GridView.GetRowCellValue(i, "Symbol"))
                End If
            Next

            Dim url As String = String.Format("http://finance.yahoo.com/d/quotes.csv?s={0}&f=sl1", YahooParam)

            Dim client As New WebClient
            client.DownloadFile(url, "quotes.csv")

            If File.Exists("quotes.csv") Then
                Using sr As StreamReader = New StreamReader("quotes.csv")
                While sr.Peek <> -1
                    Dim csv As String = sr.ReadLine

                    If csv.Contains(",") Then
                        Dim data() As String = csv.Split(",")

                        Dim LivePriceString As String = data(1)
                        Dim SymbolString As String = data(0).Split("""")(1)

                        If data.Length = 2 Then
                            For k As Integer = 0 To GridView.DataRowCount - 1
                                ' The first grid row whose Symbol equals the returned symbol,
                                ' compared case-sensitively, takes the price; any other rows with
                                ' the same symbol keep their old value.
                                If SymbolString.Equals(GridView.GetRowCellValue(k, "Symbol")) Then
                                    GridView.SetRowCellValue(k, "LivePrice", LivePriceString)
                                    Exit For
                                End If
                            Next
                        End If
                    End If
                End While
                sr.Close()
                End Using
            End If

            If File.Exists("quotes.csv") Then
                File.Delete("quotes.csv")
            End If


        Catch ex As Exception
            ' Besides going through the policy, the full exception text is shown in a message box,
            ' so a failed timer refresh also interrupts the user.
            MessageBox.Show(ex.ToString())
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Syncs the focused row's Symbol into the stock mapping after any cell edit. It reads the
    ''' focused row, not the row named in the event arguments.
    ''' </summary>
    Private Sub GridView_CellValueChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView.CellValueChanged

        Dim stockCode As String = GridView.GetFocusedRowCellValue("qStockCode").ToString
        ' The symbol is upper-cased before it is compared and stored, so typing "abc.kl" saves
        ' "ABC.KL".
        Dim yahooStockCode As String = GridView.GetFocusedRowCellValue("Symbol").ToString.ToUpper


        ' Clearing the symbol saves nothing, so an existing mapping is never removed from here.
        If Not yahooStockCode = "" Then

            Dim tblMapStockByLocalCode As New RS_MatchingEngine.DsProGenFo.FoCTMMapStockPdfDataTable
            tblMapStockByLocalCode = FendarenServices.MatchingEngineService.GetFoCTMMapStockByLocalCode(stockCode)

            'Check if got inside
            If tblMapStockByLocalCode.Rows.Count > 0 Then
                ' Same rule as in BtnUpdate_Click: a different stored external code is deleted and
                ' the new one inserted, an equal one is left alone, and a missing mapping is
                ' simply inserted.
                If Not tblMapStockByLocalCode(0).qExtCode = yahooStockCode Then

                    FendarenServices.MatchingEngineService.DeleteFoCTMMapStockByExtCode(tblMapStockByLocalCode(0).qExtCode)

                    FendarenServices.MatchingEngineService.InsertFoCTMMapStock(yahooStockCode, stockCode, "YAHOO", FendarenServices.UtilityService.GetBoBizDate(0, 0), SecurityManager.CurrentUser.U_ID)
                End If

            Else
                FendarenServices.MatchingEngineService.InsertFoCTMMapStock(yahooStockCode, stockCode, "YAHOO", FendarenServices.UtilityService.GetBoBizDate(0, 0), SecurityManager.CurrentUser.U_ID)
            End If
        End If


    End Sub

    ''' <summary>
    ''' The timer only refreshes while a fund code is showing, and LoadPriceAlertView switches it on
    ''' after its first successful load.
    ''' </summary>
    Private Sub timerRefreshbtn_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timerRefreshbtn.Tick
        If CmbFundCode.Text <> "" Then
            btnRefresh_Click(sender, e)
        End If
    End Sub


    ''' <summary>
    ''' Rebuilds the grid for the selected fund. It fetches the alert rows, adds LivePrice and
    ''' Symbol columns, fills Symbol from the stored mapping, downloads all prices in one request,
    ''' writes them back by stock code, and fills gaps with "N/A" so the draw and chart handlers see
    ''' a placeholder instead of an empty value.
    ''' </summary>
    Private Sub LoadPriceAlertView()
        Try
            ' dvpFund holds the validation rules for the fund selection; when they fail, the grid
            ' is left as it was and the timer is not switched on.
            If dvpFund.Validate = True Then

                GridPriceAlert.DataSource = Nothing

                Dim tblPriceAlert As New RS_RadarStock.DsProEqtFo.sp_GetPriceAlertViewDataTable


                ' The checkbox chooses between the current user's alerts only (True) and all
                ' alerts for the fund (False); the user ID is passed in both cases.
                If ChkShowOnlyMyView.CheckState = CheckState.Checked Then
                    tblPriceAlert = FendarenServices.RadarStockService.GetPriceAlertView(CmbFundCode.Text, True, SecurityManager.CurrentUser.U_ID)
                ElseIf ChkShowOnlyMyView.CheckState = CheckState.Unchecked Then
                    tblPriceAlert = FendarenServices.RadarStockService.GetPriceAlertView(CmbFundCode.Text, False, SecurityManager.CurrentUser.U_ID)
                End If


                timerRefreshbtn.Enabled = True

                If tblPriceAlert.Rows.Count > 0 Then

                    pbDownloadLivePrice.Visible = True
                    ' The bar allows one step per row for the symbol lookup plus half as many
                    ' again for the CSV lines. With 4 rows, Maximum is 4 + 4 / 2 = 6; the division
                    ' gives a Double that is converted back to a whole number.
                    pbDownloadLivePrice.Properties.Maximum = tblPriceAlert.Rows.Count + tblPriceAlert.Rows.Count / 2
                    pbDownloadLivePrice.Properties.Minimum = 0
                    pbDownloadLivePrice.EditValue = 0
                    pbDownloadLivePrice.Properties.Step = 1

                    Dim YahooParam As String = ""

                    Dim colLivePrice As New DataColumn("LivePrice", GetType(String))
                    Dim colSymbol As New DataColumn("Symbol", GetType(String))
                    ' The two columns are added only when rows came back, so an empty result is
                    ' bound without LivePrice and Symbol.
                    tblPriceAlert.Columns.Add(colLivePrice)
                    tblPriceAlert.Columns.Add(colSymbol)

                    Dim ParamSymbolString As String = ""
                    For i As Integer = 0 To tblPriceAlert.Rows.Count - 1
                        Dim tblMapStockByLocalCode As New RS_MatchingEngine.DsProGenFo.FoCTMMapStockPdfDataTable
                        ' Each row's Symbol is the qExtCode of the first stored mapping for its
                        ' stock code, or empty when it has no mapping.
                        tblMapStockByLocalCode = FendarenServices.MatchingEngineService.GetFoCTMMapStockByLocalCode(tblPriceAlert(i)("qStockCode"))

                        Dim SymbolString As String
                        If tblMapStockByLocalCode.Rows.Count > 0 Then
                            SymbolString = tblMapStockByLocalCode(0).qExtCode
                        Else
                            SymbolString = ""
                        End If

                        tblPriceAlert(i)("Symbol") = SymbolString

                        ' Two lists are built in step. YahooParam is "S1+S2" for the request, and
                        ' ParamSymbolString is "code1,S1+code2,S2", so a returned symbol can be
                        ' traced back to its stock code. For codes 1155 and 5347 mapped to A and
                        ' B, the lists are "A+B" and "1155,A+5347,B".
                        If YahooParam.Equals("") Then
                            YahooParam = SymbolString
                            ParamSymbolString = String.Format("{0},{1}", tblPriceAlert(i)("qStockCode"), SymbolString)
                        Else
                            YahooParam = String.Format("{0}+{1}", YahooParam, SymbolString)
                            ParamSymbolString = String.Format("{0}+{1},{2}", ParamSymbolString, tblPriceAlert(i)("qStockCode"), SymbolString)
                        End If

                        pbDownloadLivePrice.PerformStep()
                        pbDownloadLivePrice.Update()
                    Next


                    Dim url As String = String.Format("http://finance.yahoo.com/d/quotes.csv?s={0}&f=sl1", YahooParam)
                    Dim clients As New WebClient

                    clients.DownloadFile(url, "quotes.csv")

                    If File.Exists("quotes.csv") Then
                        Using sr As StreamReader = New StreamReader("quotes.csv")

                        ' Splitting on "+" gives one "code,symbol" entry per alert row, in the
                        ' same order as the rows.
                        Dim arrSplit As String() = ParamSymbolString.Split("+")

                        While sr.Peek <> -1
                            Dim csv As String = sr.ReadLine

                            If csv.Contains(",") Then
                                Dim data() As String = csv.Split(",")

                                Dim LivePriceString As String = data(1)
                                Dim SymbolString As String = data(0).Split("""")(1)

                                If data.Length = 2 Then

                                    For b As Integer = 0 To arrSplit.Length - 1
                                        ' The symbol must equal the symbol part of a
                                        ' "code,symbol" entry, and the first entry that matches
                                        ' it wins. The Exit For below then stops the search.
                                        Dim SplitCode As String() = arrSplit(b).Split(",")
                                        If SplitCode(SplitCode.Length - 1).Equals(SymbolString) Then
                                            Dim qStockCode As String = SplitCode(0)

                                            ' The price goes onto the first row carrying that
                                            ' stock code, so duplicate rows for the same stock
                                            ' only get a price on the first one.
                                            For k As Integer = 0 To tblPriceAlert.Rows.Count - 1
                                                If qStockCode.Equals(tblPriceAlert(k)("qStockCode")) Then
                                                    tblPriceAlert(k)("LivePrice") = LivePriceString
                                                    Exit For
                                                End If
                                            Next

                                            Exit For
                                        End If
                                    Next
                                End If
                            End If

                            ' One step is counted for every line read, including lines skipped as
                            ' malformed, which is what the extra half in Maximum is there for.
                            pbDownloadLivePrice.PerformStep()
                            pbDownloadLivePrice.Update()

                        End While
                        sr.Close()
                        End Using


                    End If

                    ' Rows that the response did not price, including rows with no mapped symbol,
                    ' are set to "N/A". GridView_CustomDrawCell then falls back to LastPrice for
                    ' them, and the chart button refuses them.
                    For i As Integer = 0 To tblPriceAlert.Rows.Count - 1
                        If tblPriceAlert(i)("LivePrice").ToString().Equals("") Then
                            tblPriceAlert(i)("LivePrice") = "N/A"
                        End If
                    Next


                    If File.Exists("quotes.csv") Then
                        File.Delete("quotes.csv")
                    End If

                End If

                ' The table is bound even when it is empty, which clears the grid for a fund with
                ' no alerts; BestFitColumns then sizes the columns to the new data.
                GridPriceAlert.DataSource = tblPriceAlert
                GridView.BestFitColumns()
                pbDownloadLivePrice.Visible = False

            End If

        Catch Ex As Exception
            If ExceptionPolicy.HandleException(Ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Switching between all alerts and only the current user's alerts reloads everything,
    ''' including the price download.
    ''' </summary>
    Private Sub ChkShowOnlyMyView_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkShowOnlyMyView.CheckStateChanged
        Try
            LoadPriceAlertView()
        Catch Ex As Exception
            If ExceptionPolicy.HandleException(Ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub ResetNewAlert()
        Try
            CmbExchange.SetMyValue("")
            CmbSecCode.SetMyValue("")
            TxtSecName.Text = ""
            TxtSecCurrency.Text = ""
            TxtLastPrice.Text = ""
            ' The price boxes are reset to 0, which is also the value GridView_CustomDrawCell
            ' reads as no sell target.
            TxtTargetBuyPrice.Text = 0
            TxtTargetSellPrice.Text = 0
            TxtCutLostPrice.Text = 0

        Catch Ex As Exception
            If ExceptionPolicy.HandleException(Ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when the current user already has an alert row for the given stock code. If the
    ''' lookup fails and the policy does not rethrow, the function ends without a Return and so
    ''' yields False.
    ''' </summary>
    Private Function CheckStockExist(ByVal v_sStockCode As String) As Boolean
        Dim tbl As RS_RadarStock.DsProEqtFo.FoEqtPriceAlertSdfDataTable

        Try
            tbl = FendarenServices.RadarStockService.GetFoEqtPriceAlertSdfByUserByStock(SecurityManager.CurrentUser.U_ID, v_sStockCode)
            If tbl.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch Ex As Exception
            If ExceptionPolicy.HandleException(Ex, "PresentationPolicy") Then Throw
        End Try
    End Function

End Class
