' Lets a user download stock prices for a chosen date and chosen stock exchanges from a remote
' price provider, then review, edit, delete and save those prices. On load, the date defaults to
' the back-office business date, and only exchanges whose country id appears in the security
' lookup data are enabled and checked. A search is then run. Search loads the date's prices into
' DTPrice and binds it to the grid. Cell edits and deletes change DTPrice in place, and nothing
' reaches the server until Save sends DTPrice back. After each download attempt, the grid is
' refreshed by another search.
Imports System.Linq
Imports FendarenServiceRef

Public Class FormPriceDownload
    ''' <summary>
    ''' Field initializers run when the form is constructed, so this service call happens once per
    ''' form instance, before the constructor body. The value becomes the date picker's default in
    ''' Load.
    ''' </summary>
    Dim dtBoBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    Dim sPdtType As String

    Public Sub New()
        InitializeComponent()
        ApplyUIText()

        ' The stock code list is filled on demand rather than at startup. It loads when the
        ' ellipsis button is pressed or when the user types a value that is not yet in the list.
        AddHandler CmbStockCode.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler CmbStockCode.ProcessNewValue, AddressOf ComboControl_ProcessNewValue

    End Sub

    Private Sub ApplyUIText()
        LabelControl1.Text = MainMdl.MYLanguage.Col_PriceDate
        LabelControl2.Text = MainMdl.MYLanguage.Lbl_StockCode
        BtnNew.Text = MainMdl.MYLanguage.Btn_New
        BtnSave.Text = MainMdl.MYLanguage.Btn_Save
        GrpFilter.Text = "Price Download"
        LblTitle.Text = "Price Download"
        Me.Text = "Price Download"
        gvColPriceDate.Caption = MainMdl.MYLanguage.Col_PriceDate
        gvColStockCode.Caption = MainMdl.MYLanguage.Col_StockCode
        gvColSource.Caption = MainMdl.MYLanguage.Col_Source
        gvColPrice.Caption = MainMdl.MYLanguage.Col_Price
        gvColYTM.Caption = MainMdl.MYLanguage.Col_YTM

        CmbStockCode.SuperTip = ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_StockCode, MainMdl.MYLanguage.Stc_StockCode & " " & Environment.NewLine & "Leave empty to display all stocks")
        dtpStartDate.SuperTip = ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_StartDate, MainMdl.MYLanguage.Stc_StartDate)
        BtnSearch.SuperTip = ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_Search, MainMdl.MYLanguage.Stc_Search)
        BtnSave.SuperTip = ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_Save, MainMdl.MYLanguage.Stc_Save)
        BtnNew.SuperTip = ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_New, MainMdl.MYLanguage.Stc_NewEntry)

        ' Hiding the auto-filter row and the filter panel keeps the Source and stock code filters
        ' set in search out of the user's reach.
        gcPriceView.OptionsView.ShowAutoFilterRow = False
        gcPriceView.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never

    End Sub

#Region "Control Events"

    Private Sub ComboControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Only the ellipsis button triggers a load; any other button of the combo does nothing
            ' here. Sender is late-bound, so ShowPopup is resolved at run time.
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

    Private Sub ComboControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' In VB, comparing a string with Nothing treats Nothing as an empty string, so empty
            ' text skips the reload. Otherwise the typed text is passed as the key that narrows
            ' the list.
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

#End Region

    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing)
        Try

            ' The control is picked by its upper-cased name, so a control whose name is not
            ' matched here is silently left unloaded.
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBSTOCKCODE"
                    ModClientUtility.QuickCMBLoad("EQTSECURITYPDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub


#Region "DataTable Data"
    ''' <summary>
    ''' DTPrice is shared state for the whole form. Search replaces it, grid edits and deletes
    ''' mutate it, and Save sends it. It is Nothing until the first search succeeds.
    ''' </summary>
    Dim DTPrice As RS_SDFRateRef.dsSDFRateRef.aaAAAPriceSdfDataTable
#End Region

    Private Sub FormPrice_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            dtpStartDate.DateTime = dtBoBizDate

            'Load list of the stock exchanges that are, in the securities static data table, set as the supported stock exchanges based on the country id.
            Dim dtStockExchange As RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable = FendarenServices.UtilityService.GetLookUpData("qCountryId", "v_aaEqtSecPdf", Nothing, Nothing, Nothing, Nothing)
            Dim view As DataView = New DataView(dtStockExchange)
            ' Passing True to ToTable keeps only distinct country ids, so each configured country
            ' appears once.
            Dim dtStockExchangesConfigured As DataTable = view.ToTable(True, "qCountryId")

            'For each checkbox item in the stock exchange checked list box, enable the download if the country is set as the supported stock exchanges based on the country id.
            For Each item As DevExpress.XtraEditors.Controls.CheckedListBoxItem In cblStockExchange.Items
                ' An item whose value matches a configured country id is enabled and checked. Any
                ' other item is disabled and unchecked, so the download loop, which only walks
                ' checked items, never sends it.
                If dtStockExchangesConfigured.AsEnumerable().Any(Function(x) x.Field(Of String)("qCountryId") = item.Value) Then
                    item.Enabled = True
                    item.CheckState = CheckState.Checked
                Else
                    item.Enabled = False
                    item.CheckState = CheckState.Unchecked
                End If
            Next
            ' The initial search fills the grid with the business date's prices as soon as the
            ' form opens.
            BtnSearch_Click(Nothing, Nothing)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSearch.Click
        Try

            ' Nothing is fetched unless the validation provider accepts the current inputs.
            If dvpPriceSearch.Validate Then

                DTPrice = FendarenServices.SDFRateRefService.GetPriceByDate(dtpStartDate.DateTime.Date)

                If DTPrice.Rows.Count > 0 Then

                    ' The stock filter is set on the column before binding. For example, an
                    ' EditValue of ABC gives the filter [qStockCode] = 'ABC', and an empty value
                    ' clears the filter to show all stocks.
                    If Not String.IsNullOrEmpty(CmbStockCode.EditValue) Then
                        gcPriceView.Columns("qStockCode").FilterInfo = New DevExpress.XtraGrid.Columns.ColumnFilterInfo("[qStockCode] = '" & CmbStockCode.EditValue.ToString & "'")
                    Else
                        gcPriceView.Columns("qStockCode").ClearFilter()
                    End If

                    gcPrice.DataSource = DTPrice
                    ' Only rows whose Source is 1 are displayed. Rows from other sources stay in
                    ' DTPrice and are still sent on save. Disallowing condition changes keeps
                    ' users from altering this filter.
                    gcPriceView.Columns("Source").FilterInfo = New DevExpress.XtraGrid.Columns.ColumnFilterInfo("[Source] = 1")
                    gcPriceView.OptionsFilter.AllowAutoFilterConditionChange = DevExpress.Utils.DefaultBoolean.False
                    gcPriceView.ApplyColumnsFilter()
                Else
                    ' DTPrice now holds the empty result, so a later Save works against that empty
                    ' table rather than the previously shown data.
                    gcPrice.DataSource = Nothing
                    MessageBox.Show(MainMdl.MYLanguage.Str_NoDataFound, MainMdl.MYLanguage.Str_NoRecord, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        Try
            ' Both branches save the same DTPrice after confirmation. The read-only branch simply
            ' skips the validation step.
            If Not CmbStockCode.ReadOnly Then
                If dvpPriceSearch.Validate() Then
                    If MessageBox.Show(MainMdl.MYLanguage.Str_AreYouSureToSavePriceDataChanges, MainMdl.MYLanguage.Str_Save, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        FendarenServices.SDFRateRefService.UpdatePriceSDF(DTPrice)
                        MessageBox.Show(MainMdl.MYLanguage.Str_PriceDataChangesSaved, MainMdl.MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If

                End If
            Else
                If MessageBox.Show(MainMdl.MYLanguage.Str_AreYouSureToSavePriceDataChanges, MainMdl.MYLanguage.Str_Save, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    FendarenServices.SDFRateRefService.UpdatePriceSDF(DTPrice)
                    MessageBox.Show(MainMdl.MYLanguage.Str_PriceDataChangesSaved, MainMdl.MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub RepositoryBtnDelete_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RepositoryBtnDelete.ButtonClick
        Try
            If MessageBox.Show(MainMdl.MYLanguage.Str_AreYouSureToDeleteThisPriceData, MainMdl.MYLanguage.Str_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                If e.Button.Index = 0 Then
                    If gcPriceView.GetRowCellDisplayText(gcPriceView.FocusedRowHandle, "qStockCode") <> String.Empty Then
                        ' The row is found by its composite key (price date, stock code, source),
                        ' rebuilt from the focused row's display text through CDate and CShort.
                        ' Delete only marks the row in DTPrice, and the removal reaches the server
                        ' on the next Save. A blank stock code skips the lookup.
                        DTPrice.FindByPriceDateqStockCodeSource(CDate(gcPriceView.GetRowCellDisplayText(gcPriceView.FocusedRowHandle, "PriceDate")), gcPriceView.GetRowCellDisplayText(gcPriceView.FocusedRowHandle, "qStockCode"), CShort(gcPriceView.GetRowCellDisplayText(gcPriceView.FocusedRowHandle, "Source"))).Delete()
                        Me.gcPrice.Focus()
                    End If
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        Try
            ' The entry form opens modally. This handler does not refresh the grid afterward, so
            ' new prices appear only after the next search.
            Dim FormPriceEntry As New FormPriceEntry
            FormPriceEntry.ShowDialog()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gcPriceView.CellValueChanged
        If e.Column.FieldName = "Price" Then
            ' Non-numeric input is reset to 0 without stamping the user. Numeric input records the
            ' current user and the server's current time as the key-in details on the same data
            ' row.
            If Not IsNumeric(e.Value) Then
                gcPriceView.GetDataRow(e.RowHandle).Item("Price") = 0
            Else
                gcPriceView.GetDataRow(e.RowHandle).Item("KeyInBy") = SecurityManager.CurrentUser.U_ID
                gcPriceView.GetDataRow(e.RowHandle).Item("KeyInDate") = FendarenServices.UtilityService.g_dtSysNow()
            End If

        End If
    End Sub


    Private Sub btnDownloadPrice_Click(sender As Object, e As EventArgs) Handles btnDownloadPrice.Click
        Try
            ' The date is formatted day/month/year only for the confirmation text. The download
            ' call itself receives the full DateTime.
            Dim sMsg = "Are you sure to download the price from Fendaren and override current stock price [" & dtpStartDate.DateTime.ToString("dd/MM/yyyy") & "] at server?"


            If MessageBox.Show(sMsg, "Download", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then

                ' Any splash screen left open is closed before the processing form is shown on top
                ' of this form.
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(FormProcessing), True, True)

                'Download the selected stock exchange from the checked list box
                For Each item As DevExpress.XtraEditors.Controls.CheckedListBoxItem In cblStockExchange.CheckedItems
                    ' Each checked exchange gets one service call with its country id. An
                    ' exception stops the loop, so exchanges after the failing one are not
                    ' downloaded.
                    FendarenServices.SDFRateRefService.DownloadEqtPriceFromFendarenApi(dtpStartDate.DateTime, CStr(item.Value))
                Next

                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                MessageBox.Show("Price Download success. " & Environment.NewLine & "Please verify and check if there's any incorrect or missing stock price before proceed to the EOD process! ", "Download Success", MessageBoxButtons.OK, MessageBoxIcon.Information)

            End If

        Catch ex As Exception
            ' The splash is closed before the exception policy runs, so no progress form stays up
            ' behind the error handling.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        Finally
            ' Finally runs after success, failure and a No answer alike. The search it triggers
            ' replaces DTPrice from the server, which discards any unsaved grid edits.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            BtnSearch_Click(Nothing, Nothing)
        End Try
    End Sub

    Private Sub btnInfo_Click(sender As Object, e As EventArgs) Handles btnInfo.Click
        ' Each {0} in the guide text is replaced with Environment.NewLine, which turns the single
        ' format string into separate lines.
        MessageBox.Show(
            String.Format(
            "Operating Guide : " &
            "{0}- Click on the ""Download Price"" button to download the price from Fendaren Stock Price Provider based on the Date given and the Stock Exchange selected. " &
            "{0}- Process will only download the available stock in the Equity Security Static Data. " &
            "{0}- After download success, the table will be refresh with the latest downloaded data. " &
            "{0}- User must verify and check any incorrect or missing stock price information after download completed " &
            "{0}- If any incorrect or missing stock price, user can edit the price value or delete or add ""New"" stock price." &
            "{0}- If there's any changes (price edited, delete, new), user must click on ""Save"" button to save all the changes, otherwise the changes will not take into effect. " &
            "{0} {0}Stock Exchange :" &
            "{0}- Please note that the stock exchange to download is based on country code " &
            "{0} - The available checkbox is the only supported stock exchange at the moment " &
            "{0}{0}Search/Refresh : " &
            "{0}- Click on the stock code drop down button to filter any stock for viewing and click on the button to refresh. Leave stock code empty to show all stock.{0}",
        Environment.NewLine), "Usage Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
End Class
