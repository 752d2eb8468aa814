' The form looks up price rows for one stock code over a date range, lets the user edit prices or
' delete rows in a grid, and saves the table back through the SDF rate service. The code comes
' from the lookup combo, whose items load on demand, or, when the override toggle is on, from a
' free-text box; forward products get the maturity date appended. A search fills the shared
' DTPrice table, and grid edits and deletes change its rows in place. Save sends the whole table
' to UpdatePriceSDF, passes qualifying fund prices to the portfolio service, then closes the form.
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_SDFRateRef
Imports FendarenServiceRef.RS_SDFRateRef.dsSDFRateRef

Public Class FormPrice
    ''' <summary>
    ''' Business date fetched once when the form is built; it seeds all three date pickers on load
    ''' and resets the maturity date when a non-forward code is picked.
    ''' </summary>
    Dim dtBoBizDate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
    ''' <summary>
    ''' Rows from the latest search, bound to the grid; delete and price edits change these rows,
    ''' and Save sends the table back whole. It stays Nothing until a search assigns it.
    ''' </summary>
    Dim DTPrice As dsSDFRateRef.aaAAAPriceSdfDataTable
    ''' <summary>
    ''' Product type of the combo's current code, refreshed on each edit; "FWD" makes the search
    ''' append the maturity date to the code.
    ''' </summary>
    Dim sPdtType As String
    Sub New()
        InitializeComponent()
        Call ApplyUIText()
        ' Both the ellipsis button and typed text load combo items on demand rather than at form
        ' load; the controls must exist, so this follows InitializeComponent.
        AddHandler CmbStockCode.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler CmbStockCode.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
    End Sub

    ''' <summary>
    ''' Sets every caption and tooltip from the MainMdl.MYLanguage text set.
    ''' </summary>
    Private Sub ApplyUIText()
        ' Search Criteria
        LabelControl1.Text = MainMdl.MYLanguage.Lbl_StartDate
        LabelControl2.Text = MainMdl.MYLanguage.Lbl_StockCode
        LabelControl3.Text = MainMdl.MYLanguage.Lbl_EndDate
        LabelControl4.Text = MainMdl.MYLanguage.Lbl_MaturityDate

        ' Toolbar Buttons
        BtnSearch.Text = MainMdl.MYLanguage.Btn_Search
        BtnNew.Text = MainMdl.MYLanguage.Btn_New
        BtnSave.Text = MainMdl.MYLanguage.Btn_Save

        ' Section Header
        GrpFilter.Text = MainMdl.MYLanguage.Hdr_NewPrice
        LblTitle.Text = MainMdl.MYLanguage.Hdr_Price
        Me.Text = MainMdl.MYLanguage.Hdr_Price

        ' Grid Column Captions
        gvColPriceDate.Caption = MainMdl.MYLanguage.Col_PriceDate
        gvColStockCode.Caption = MainMdl.MYLanguage.Col_StockCode
        gvColSource.Caption = MainMdl.MYLanguage.Col_Source
        gvColPrice.Caption = MainMdl.MYLanguage.Col_Price
        gvColYTM.Caption = MainMdl.MYLanguage.Col_YTM

        ' SuperToolTip
        CmbStockCode.SuperTip = ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_StockCode, MainMdl.MYLanguage.Stc_StockCode)
        dtpStartDate.SuperTip = ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_StartDate, MainMdl.MYLanguage.Stc_StartDate)
        dtpEndDate.SuperTip = ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_EndDate, MainMdl.MYLanguage.Stc_EndDate)
        dtpMaturityDate.SuperTip = ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_MaturityDate, MainMdl.MYLanguage.Stc_MaturityDate)
        BtnSearch.SuperTip = ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_Search, MainMdl.MYLanguage.Stc_Search)
        BtnSave.SuperTip = ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_Save, MainMdl.MYLanguage.Stc_Save)
        BtnNew.SuperTip = ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_New, MainMdl.MYLanguage.Stc_NewEntry)
    End Sub

    Private Sub ComboControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Only the ellipsis button loads the list; other button kinds fall through untouched.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                Call LoadCMB(sender)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            ' The policy decides whether the error is rethrown; when it returns False the error is
            ' swallowed and the form stays open.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub ComboControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' Typed text is passed as the lookup key; empty text loads nothing and shows no popup.
            If Not sender.Text = Nothing Then
                Call LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional v_sKey As String = Nothing)
        Try
            ' The name is upper-cased so the match ignores case; any control other than
            ' CmbStockCode does nothing.
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBSTOCKCODE"
                    Call ModClientUtility.QuickCMBLoad("STOCKSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    Private Sub FormPrice_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            dtpStartDate.DateTime = dtBoBizDate
            dtpEndDate.DateTime = dtBoBizDate
            dtpMaturityDate.DateTime = dtBoBizDate
            ' Maturity date stays disabled until a forward code is picked, and the override box
            ' stays hidden until the toggle is checked.
            LabelControl4.Enabled = False
            dtpMaturityDate.Enabled = False
            txtValCode.Visible = False

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Try
            Dim GetStockcode As String
            ' A read-only combo means override mode, where the code comes from txtValCode instead.
            If CmbStockCode.ReadOnly = False Then
                ' A failed validation stops the search silently, with DTPrice and the grid left as
                ' they were.
                If dvpPriceSearch.Validate() Then
                    If sPdtType = "FWD" Then
                        ' Day, month and year follow an asterisk with no separators; "yyy" still
                        ' prints a four-digit year in full, so code X maturing on day 5 of month 3
                        ' becomes X*0503 followed by the four year digits.
                        GetStockcode = CmbStockCode.EditValue.ToString + "*" + dtpMaturityDate.DateTime.Date.ToString("ddMMyyy")
                    Else
                        GetStockcode = CmbStockCode.EditValue.ToString
                    End If
                    DTPrice = FendarenServices.SDFRateRefService.GetPriceByStockDateRange(GetStockcode, dtpStartDate.DateTime.Date, dtpEndDate.DateTime.Date)
                    ' An empty result leaves the grid on its previous source, though DTPrice now
                    ' holds the empty table.
                    If DTPrice.Rows.Count > 0 Then
                        gcPrice.DataSource = DTPrice
                    Else
                        MessageBox.Show(MYLanguage.Str_NoDataFound, MYLanguage.Str_NoRecord, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                End If
            Else
                ' Override mode skips the validator and uses the typed code as-is, with no
                ' maturity suffix even for forwards.
                If txtValCode.EditValue = "" Then
                    MessageBox.Show(MYLanguage.Str_StockCodeRequired, MYLanguage.Stc_StockCode, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                Else
                    GetStockcode = txtValCode.EditValue.ToString
                End If
                DTPrice = FendarenServices.SDFRateRefService.GetPriceByStockDateRange(GetStockcode, dtpStartDate.DateTime.Date, dtpEndDate.DateTime.Date)
                If DTPrice.Rows.Count > 0 Then
                    gcPrice.DataSource = DTPrice
                Else
                    MessageBox.Show(MYLanguage.Str_NoDataFound, MYLanguage.Str_NoRecord, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            If CmbStockCode.ReadOnly = False Then
                ' Only combo mode runs the validator before asking to save; the override branch
                ' goes straight to the confirmation.
                If dvpPriceSearch.Validate() Then
                    If MessageBox.Show(MYLanguage.Str_AreYouSureToSavePriceDataChanges, MYLanguage.Str_Save, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        ' Persist first, then push fund prices, so the portfolio service only
                        ' hears of prices after UpdatePriceSDF returns without error; on an
                        ' exception neither the success message nor Close runs.
                        Call FendarenServices.SDFRateRefService.UpdatePriceSDF(DTPrice)
                        Call SELDALIX_CallProcessFundPriceAPI()
                        MessageBox.Show(MYLanguage.Str_PriceDataChangesSaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Me.Close()
                    End If
                End If
            Else
                    If MessageBox.Show(MYLanguage.Str_AreYouSureToSavePriceDataChanges, MYLanguage.Str_Save, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        Call FendarenServices.SDFRateRefService.UpdatePriceSDF(DTPrice)
                        Call SELDALIX_CallProcessFundPriceAPI()
                        MessageBox.Show(MYLanguage.Str_PriceDataChangesSaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Me.Close()
                    End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub RepositoryItemButtonEdit1_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RepositoryItemButtonEdit1.ButtonClick
        Try
            ' The confirmation is asked before the button index is checked, so any button of this
            ' editor raises it.
            If MessageBox.Show(MYLanguage.Str_AreYouSureToDeleteThisPriceData, MYLanguage.Str_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                If e.Button.Index = 0 Then
                    ' A blank stock code cell, such as when no row is focused, skips the delete.
                    If Not gcPriceView.GetRowCellDisplayText(gcPriceView.FocusedRowHandle, "qStockCode") = String.Empty Then
                        ' Finds the row by its three-part key (PriceDate, qStockCode, Source)
                        ' using the cells' display text, then marks it Deleted in DTPrice; it goes
                        ' to the service with the next Save and is skipped by the fund-price pass.
                        DTPrice.FindByPriceDateqStockCodeSource(gcPriceView.GetRowCellDisplayText(gcPriceView.FocusedRowHandle, "PriceDate"), gcPriceView.GetRowCellDisplayText(gcPriceView.FocusedRowHandle, "qStockCode"), gcPriceView.GetRowCellDisplayText(gcPriceView.FocusedRowHandle, "Source")).Delete()
                        gcPrice.Focus()
                    End If
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnNew_Click(sender As Object, e As EventArgs) Handles BtnNew.Click
        Try
            ' New prices are entered in a modal dialog; this grid is not searched again
            ' afterwards.
            Dim FrmEntry As New FormPriceEntry
            FrmEntry.ShowDialog()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gcPriceView.CellValueChanged
        If e.Column.FieldName = "Price" Then
            Dim EditRow As DataRow = gcPriceView.GetDataRow(e.RowHandle)
            ' A non-numeric price is reset to 0 without stamping; a numeric one records the
            ' current user and system time on the row.
            If Not IsNumeric(e.Value) Then
                EditRow.Item("Price") = 0
            Else
                EditRow.Item("KeyInBy") = SecurityManager.CurrentUser.U_ID
                EditRow.Item("KeyInDate") = FendarenServices.UtilityService.g_dtSysNow
            End If
        End If
    End Sub

    Private Sub CmbStockCode_EditValueChanged(sender As Object, e As EventArgs) Handles CmbStockCode.EditValueChanged
        ' Looks up qProductType for the entered code in aaAAASecuritySdf; the result decides
        ' whether the maturity date is used.
        sPdtType = FendarenServices.UtilityService.GetDesc("qProductType", "aaAAASecuritySdf", "qStockCode", CmbStockCode.Text, "")
        If sPdtType = "FWD" Then
            LabelControl4.Enabled = True
            dtpMaturityDate.Enabled = True
        Else
            LabelControl4.Enabled = False
            ' Resetting the date before disabling keeps a stale maturity from lingering once a
            ' non-forward code is chosen.
            dtpMaturityDate.DateTime = dtBoBizDate
            dtpMaturityDate.Enabled = False
        End If
    End Sub

    Private Sub BtnOverride_CheckedChanged(sender As Object, e As EventArgs) Handles BtnOverride.CheckedChanged
        ' Checked means override mode: the combo is locked and the free-text code box appears.
        If BtnOverride.Checked = True Then
            CmbStockCode.ReadOnly = True
            txtValCode.Visible = True
        Else
            CmbStockCode.ReadOnly = False
            txtValCode.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Sends each saved price to the portfolio service only when the row is not deleted, its Source
    ''' is 1 and its product type is "UTF".
    ''' </summary>
    Private Sub SELDALIX_CallProcessFundPriceAPI()
        Try
            For Each aPrice As aaAAAPriceSdfRow In DTPrice
                ' Deleted rows are skipped first because reading their current field values
                ' throws.
                If aPrice.RowState = DataRowState.Deleted Then
                    Continue For
                End If
                If aPrice.Source <> 1 Then
                    Continue For
                End If

                Dim sPrdType As String
                ' One product-type lookup runs per remaining row, so a large table means as many
                ' service calls.
                sPrdType = FendarenServices.UtilityService.GetDesc("qProductType", "aaAAASecuritySdf", "qStockCode", aPrice.qStockCode, "")
                If sPrdType <> "UTF" Then
                    Continue For
                End If
                ' Passes code, price and price date from the row as it stands after
                ' UpdatePriceSDF.
                FendarenServices.RadarPortFolioService.SELDALIX_ProcessFundPrice(aPrice.qStockCode, aPrice.Price, aPrice.PriceDate)

            Next
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


End Class
