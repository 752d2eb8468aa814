' Lets a user pick an order through a listing dialog, loads the matching transactions for it into
' a grid, and saves the selected rows as one matching batch. A search fills the stock,
' counterparty, order and date fields from the dialog, fetches prices, then calls LoadGrid, which
' replaces the shared DT table from RadarUTFService and selects every grid row. Save validates the
' input, copies the selected non-group rows into a fresh table, runs the validation helpers, sends
' the batch to SaveUTFMatchingTrn and then calls Initialise to reset the form. When
' bMatchSwitchPair is set, a second stock, price and value date set (the _UI controls) also takes
' part in loading and validation.
Imports DevExpress.Office.Utils
Imports DevExpress.Utils.Filtering.Internal
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout.Customization.Dialogs
Imports DevExpress.XtraSpreadsheet.Commands
Imports FendarenControls
Imports FendarenServiceRef
Imports FendarenServiceRef.CeTranx
Imports FendarenServiceRef.FendarenServices
Imports FendarenServiceRef.RS_RadarUTF

Partial Public Class UcUTFMatching
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Shared working table: LoadGrid replaces it with the service result, while BtnSave and
    ''' chkAll_CheckedChanged reassign it from the grid's DataSource.
    ''' </summary>
    Dim DT As New RS_RadarUTF.DsProUTFFo.spUTFMatchingProcessDataTable

    Dim sBuyCode() As String = {"UP", "UI", "UJ", "UN"}
    ''' <summary>
    ''' Set to True by LoadGrid only when the account type is CASH, and cleared again by Initialise.
    ''' </summary>
    Dim bSumCalc As Boolean = False

    Dim bGridCalc As Boolean = False
    Dim bGridCalcCheck As Boolean = True
    Dim iPRSFlag As Integer = 0
    Dim iEPFFlag As Integer = 0

    ''' <summary>
    ''' Filled by the listing dialog's GetUTFFoOrderID call; when True, the _UI price is fetched,
    ''' the _UI value date is used and dvpUI must validate before saving.
    ''' </summary>
    Dim bMatchSwitchPair As Boolean = False

    ''' <summary>
    ''' Evaluated once when the control is created; every reset of the value and settle dates uses
    ''' this same date.
    ''' </summary>
    Dim dtBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)

    ''' <summary>
    ''' Emptied on every Initialise.
    ''' </summary>
    Dim errorIDs As New List(Of Object)

    Public Sub New()

        InitializeComponent()

        ' The same two handlers serve all three lookup combos, and LoadCmb tells them apart by
        ' control name.
        AddHandler cmbStockCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbStockCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        AddHandler cmbStockCode_UI.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbStockCode_UI.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        AddHandler cmbCPCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbCPCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        ' Sets the order HandleGridAppearance uses for column visible indexes.
        gridviews = {gvColUTFTrnID, gvColPRSOriUTFID, gvColTrnCode, gvColFundCode, gvColFundName, gvColTradeDate, gvColValueDate, gvColSettleDate _
                     , gvColSettleCurrency, gvColTranUnit, gvColTranPrice, gvColProceed, gvColUpfrontCharge, gvColUpfrontRebate, gvColCpgUpFrAmt _
                     , gvColServiceFee, gvColGSTAmount, gvColBankCharges, gvColNetInvAmt}

        ' Handlers are wired before Initialise so the combos are already hooked when their values
        ' are cleared.
        Initialise()
        ApplyUIText()

    End Sub

    ''' <summary>
    ''' Returns the form to its empty state: flags cleared, both date pairs set to the business
    ''' date, lookups and text blanked, DT emptied and unbound, and validation errors removed.
    ''' </summary>
    Private Sub Initialise()

        bSumCalc = False
        bGridCalc = False
        bGridCalcCheck = True
        bMatchSwitchPair = False
        chkDisableGridCalc.Checked = False
        iEPFFlag = 0
        iPRSFlag = 0
        dtpValueDate.EditValue = dtBizDate
        dtpSettleDate.EditValue = dtBizDate

        dtpValueDate_UI.EditValue = dtBizDate
        dtpSettleDate_UI.EditValue = dtBizDate

        cmbStockCode.SetMyValue("")
        meStockName.Text = ""
        cmbCPCode.SetMyValue("")
        txtOrderID.Text = ""

        cmbStockCode_UI.SetMyValue("")
        meStockName_UI.Text = ""

        cmbAccountType.SelectedIndex = 0
        CmbTranMode.SelectedIndex = 0
        txtSettleGroup.Text = ""
        calcFinalPrice.Value = 0
        grpUI.Visible = False
        ' DT is cleared and the grid unbound together so no stale rows stay on screen after a save
        ' or reset.
        DT.Clear()
        Grid_Data.DataSource = Nothing

        dvpCashAcc.RemoveControlError(cmbStockCode)
        dvpCashAcc.RemoveControlError(calcFinalPrice)
        dvpCashAcc.RemoveControlError(cmbCPCode)

        dvpUI.RemoveControlError(cmbStockCode_UI)
        dvpUI.RemoveControlError(calcFinalPrice_UI)
        errorIDs.Clear()

        GridView.RefreshData()

    End Sub
    ''' <summary>
    ''' Only the value date label and the two buttons take text from MYLanguage; the other labels
    ''' keep fixed English text.
    ''' </summary>
    Private Sub ApplyUIText()

        With MYLanguage
            lblValueDate.Text = .Lbl_ValueDate
            LblStockCode.Text = "UTF Stock Code:"
            LblStockName.Text = "UTF Stock Name:"
            lblPrice.Text = "Price:"
            lblSettleGroup.Text = "Settle Group:"
            lblCPCode.Text = "Counter Party:"
            LblOrderID.Text = "Order ID:"
            btnSearch.Text = .Btn_Search
            BtnSave.Text = .Btn_Save
        End With

    End Sub
    ''' <summary>
    ''' Fetches matching rows with the current filters and binds them. For CASH the counterparty
    ''' filter is "%%" and a settle group is built; any other account type passes the chosen
    ''' counterparty and clears the settle group.
    ''' </summary>
    Private Sub LoadGrid()

        Try
            ' Compared in upper case, so any casing of "cash" takes this branch.
            If cmbAccountType.EditValue.ToString().ToUpper() = "CASH" Then
                DT = FendarenServices.RadarUTFService.GetUTFMatchingData(cmbStockCode.EditValue, "01-JAN-3000", dtpValueDate.EditValue, CmbTranMode.EditValue.ToString().ToUpper _
                                                                      , cmbAccountType.EditValue.ToString().ToUpper, "%%", True, calcFinalPrice.Text, "%%", sTrnCode, txtOrderID.Text, bMatchSwitchPair _
                                                                      , cmbStockCode_UI.EditValue, True, calcFinalPrice_UI.EditValue, dtpValueDate_UI.EditValue)

                ' The settle date is taken from the first returned row; with no rows it keeps its
                ' previous value.
                If DT.Rows.Count > 0 Then
                    dtpSettleDate.EditValue = DT.Item(0).SettleDate
                End If

                ' Settle group is the stock code, an asterisk, then the settle date as yyyyMMdd.
                txtSettleGroup.Text = cmbStockCode.EditValue + "*" + dtpSettleDate.DateTime.ToString("yyyyMMdd")
            Else
                DT = FendarenServices.RadarUTFService.GetUTFMatchingData(cmbStockCode.EditValue, "01-JAN-3000", dtpValueDate.EditValue, CmbTranMode.EditValue.ToString().ToUpper _
                                                                      , cmbAccountType.EditValue.ToString().ToUpper, "%%", True, calcFinalPrice.Text, cmbCPCode.EditValue, sTrnCode, txtOrderID.Text _
                                                                      , bMatchSwitchPair, cmbStockCode_UI.EditValue, True, calcFinalPrice_UI.EditValue, dtpValueDate_UI.EditValue)
                txtSettleGroup.Text = ""
            End If

            ' The grid binds to the same DT instance, so grid edits land in DT.
            Grid_Data.DataSource = DT


            GridView.BestFitColumns()

            GridView.ExpandAllGroups()
            ' Groups are expanded before SelectAll so that every data row, not only the group
            ' headers, ends up selected and is picked up by BtnSave.
            GridView.SelectAll()
            bGridCalc = True

            If cmbAccountType.EditValue = "CASH" Then
                bSumCalc = True
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Makes every listed column visible in array order, groups by transaction code, then hides or
    ''' groups columns by account type.
    ''' </summary>
    Private Sub HandleGridAppearance()
        Dim count = 1
        gvColPRSOriUTFID.Visible = True
        gvColSettleDate.Visible = True
        gvColValueDate.Visible = True
        gvColTranPrice.Visible = True
        gvColTrnCode.GroupIndex = 0
        ' Visible indexes start at 1, so gvColUTFTrnID gets 1 and gvColNetInvAmt, the nineteenth
        ' entry, gets 19.
        For Each column In gridviews
            column.Visible = True
            column.VisibleIndex = count
            count += 1
        Next

        ' CASH hides the original-ID, settle date, value date and price columns; PRS adds a second
        ' grouping level on the original ID; any other type hides only the original-ID column.
        Select Case cmbAccountType.EditValue
            Case "CASH"
                gvColPRSOriUTFID.GroupIndex = -1
                gvColPRSOriUTFID.Visible = False
                gvColSettleDate.Visible = False
                gvColValueDate.Visible = False
                gvColTranPrice.Visible = False
            Case "PRS"
                gvColPRSOriUTFID.GroupIndex = 1

            Case Else
                gvColPRSOriUTFID.GroupIndex = -1
                gvColPRSOriUTFID.Visible = False
        End Select


        GridView.BestFitColumns()
    End Sub
    ''' <summary>
    ''' Saves only what is selected in the grid; any failed validation step exits without saving and
    ''' without resetting the form.
    ''' </summary>
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            If Not dvpCashAcc.Validate() Then
                Exit Sub
            End If

            If bMatchSwitchPair AndAlso Not dvpUI.Validate() Then
                Exit Sub
            End If
            ' Commits pending row edits before the selected rows are copied out.
            DT.AcceptChanges()
            If Grid_Data.DataSource IsNot Nothing Then DT = Grid_Data.DataSource
            Dim dtData As New RS_RadarUTF.DsProUTFFo.spUTFMatchingProcessDataTable
            Dim drData As RS_RadarUTF.DsProUTFFo.spUTFMatchingProcessRow

            ' Selected handles may include group rows, which are skipped below because they carry
            ' no transaction ID.
            Dim selectedRows = GridView.GetSelectedRows
            If selectedRows.Count = 0 Then
                MessageBox.Show("No Data Selected!", "Select Data", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            For i As Integer = 0 To selectedRows.Length - 1
                If Not GridView.IsGroupRow(selectedRows(i)) Then
                    drData = dtData.NewspUTFMatchingProcessRow
                    ' Each data row is looked up in DT by its transaction ID from the grid and its
                    ' whole value array copied, so dtData holds detached copies rather than the
                    ' bound rows.
                    drData.ItemArray = DT.FindByqUTFTrnID(GridView.GetRowCellValue(selectedRows(i), gvColUTFTrnID)).ItemArray
                    dtData.Rows.Add(drData)
                End If
            Next

            ' The three checks run in this order on the copied batch, and the first one that fails
            ' stops the save.
            If Not ValidateSwitchPairBeforeSave(dtData) Then Exit Sub

            If Not ValidateZeroUnitAmount(dtData) Then Exit Sub

            If Not ValidateUnitRoundingBeforeSave(dtData) Then Exit Sub

            ' The boolean argument is True only for CASH; the settle group is empty for other
            ' account types because LoadGrid cleared it.
            FendarenServices.RadarUTFService.SaveUTFMatchingTrn(dtData, IIf(cmbAccountType.EditValue = "CASH", True, False), dtpValueDate.EditValue, dtpSettleDate.EditValue, txtSettleGroup.Text)

            MessageBox.Show("Saved!", "Matching Process Done", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' A successful save resets the form, so the next batch needs a new search.
            Initialise()
        Catch ex As Exception

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            Else
                ' When the policy handles the error without rethrowing, the grid is reloaded from
                ' the service so it shows current data.
                LoadGrid()
            End If

        End Try
    End Sub

    ''' <summary>
    ''' Fills a lookup combo chosen by its upper-cased control name; v_sKey narrows the lookup when
    ''' text was typed, and a name that matches no case loads nothing.
    ''' </summary>
    Private Sub LoadCmb(v_ObjCmb As LookUpEdit, Optional v_sKey As String = "")
        Try

            Select Case UCase(v_ObjCmb.Name)
                Case "CMBSTOCKCODE", "CMBSTOCKCODE_UI"
                    ModClientUtility.QuickCMBLoad("UTFSECURITYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBCPCODE"
                    Dim dtCPCode As New DataTable
                    ' Counterparty codes come only from position transactions with a non-empty
                    ' order ID and an upload status of A or AA, joined to counterparty names.
                    Dim dtLook As RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable = FendarenServices.UtilityService.GetLookUpData("A.qCPCode|B.CPName", "FoUTFPositionTrn A LEFT OUTER JOIN aaAAACounterPartySdf B ON A.qCPCode=B.qCPCode", v_sKey, "A.Uploaded IN ('A','AA') AND A.qUTFOrderID <> ''", Nothing, Nothing)
                    ' A VB string compare treats Nothing and "" as equal, so the ellipsis path (no
                    ' key) gets the extra "%%"/ALL row, while typed text does not.
                    If v_sKey = Nothing Then
                        Dim dr As RS_UtilityService.dsSDFGeneral.GeneralLookUpRow = dtLook.NewGeneralLookUpRow
                        dr("qCPCode") = "%%"
                        dr("CPName") = "ALL"
                        dtLook.Rows.InsertAt(dr, 0)
                    End If
                    ' Taking distinct code/name pairs collapses duplicates from the join; the ALL
                    ' row, inserted at position 0, comes first.
                    dtCPCode = dtLook.DefaultView.ToTable(True, "qCPCode", "CPName")
                    SetCMB(v_ObjCmb, dtCPCode, "qCPCode|CPName", MYLanguage.Str_CPCode & "|" & MYLanguage.Str_CPName, "100|250", 0, 0)
                Case "CMBORDERID"
                    ' The counterparty code is embedded in the filter text with single quotes
                    ' doubled.
                    Dim dtLook As RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable = FendarenServices.UtilityService.GetLookUpData("DISTINCT qUTFOrderID", "FoUTFPositionTrn", v_sKey,
                                                                                                                                     "qUTFOrderID<>'' And qCPCode = '" & Replace(Convert.ToString(cmbCPCode.EditValue), "'", "''") & "' AND Uploaded IN ('A','AA')", Nothing, "qUTFOrderID ASC")
                    SetCMB(v_ObjCmb, dtLook, "qUTFOrderID", "Order ID", "100", 0, 0)
            End Select
        Catch ex As Exception

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try
    End Sub
    ''' <summary>
    ''' Ellipsis reloads the whole list and opens it; Delete clears the value. Other buttons do
    ''' nothing.
    ''' </summary>
    Private Sub CmbControl_ButtonPressed(sender As Object, e As ButtonPressedEventArgs)
        Try
            If e.Button.Kind = ButtonPredefines.Ellipsis Then
                LoadCmb(sender)
                sender.ShowPopup()
            ElseIf e.Button.Kind = ButtonPredefines.Delete Then
                sender.SetMyValue("")
            End If

        Catch ex As Exception

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try
    End Sub

    ''' <summary>
    ''' Typed text that is not in the list triggers a filtered reload using that text as the key,
    ''' then reopens the popup.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(sender As Object, e As ProcessNewValueEventArgs)
        Try
            If sender.Text IsNot Nothing Then
                LoadCmb(sender, sender.text)
                sender.ShowPopup()
            End If


        Catch ex As Exception

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try
    End Sub
    ''' <summary>
    ''' Clears the stock, transaction code and order fields, lets the user pick an order in the
    ''' listing dialog, then refills the fields from that pick and loads the grid.
    ''' </summary>
    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        Try
            ' Only dvpCP is checked here; the stock and price providers are checked at save time.
            If Not dvpCP.Validate() Then Exit Sub
            Grid_Data.DataSource = Nothing
            cmbStockCode.SetMyValue("")
            meStockName.Text = ""
            cmbTrnCode.Text = ""
            cmbStockCode_UI.SetMyValue("")
            meStockName_UI.Text = ""
            cmbTrnCode_UI.Text = ""
            txtOrderID.Text = ""

            Dim rows As FormUTFFoTrnListing = New FormUTFFoTrnListing("A", cmbCPCode.EditValue, cmbAccountType.EditValue, CmbTranMode.EditValue)
            rows.ShowDialog()

            ' The dialog hands back its selection through these fields, and this includes whether
            ' the pick is a switch pair.
            rows.GetUTFFoOrderID(sUTFOrderID, sStockCode, sTrnGrp, sSelCPCode, dtValueDate, sStockName, bMatchSwitchPair, sStockCode_UI, sTrnGrp_UI, dtValueDate_UI, sStockName_UI)
            rows.Dispose()

            ' No order picked: the value dates return to the business date and the rest of the
            ' form stays cleared.
            If sUTFOrderID = "" Or sUTFOrderID Is Nothing Then
                dtpValueDate.EditValue = dtBizDate
                dtpValueDate_UI.EditValue = dtBizDate
                Exit Sub
            End If

            ' When ALL was chosen, the counterparty becomes the one of the picked order, so
            ' LoadGrid filters on a real code for non-CASH types.
            If cmbCPCode.EditValue = "%%" Then
                cmbCPCode.SetMyValue(sSelCPCode)
            End If

            cmbTrnCode.Text = sTrnGrp
            cmbStockCode.SetMyValue(sStockCode)
            meStockName.Text = sStockName
            dtpValueDate.EditValue = dtValueDate
            txtOrderID.Text = sUTFOrderID

            cmbTrnCode_UI.Text = sTrnGrp_UI
            cmbStockCode_UI.SetMyValue(sStockCode_UI)
            meStockName_UI.Text = sStockName_UI

            ' Without a switch pair, the _UI value date stays at the business date rather than the
            ' dialog's value.
            If bMatchSwitchPair Then
                dtpValueDate_UI.EditValue = dtValueDate_UI
            Else
                dtpValueDate_UI.EditValue = dtBizDate
            End If

            ' Prices are fetched before LoadGrid because LoadGrid passes the price fields to the
            ' service.
            If sUTFOrderID <> "" Then

                GetUTFPrice()

                If bMatchSwitchPair Then
                    GetUTFPrice_UI()
                End If

                LoadGrid()
            End If

        Catch ex As Exception

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try
    End Sub

    ''' <summary>
    ''' Takes the table currently bound to the grid, commits its edits, rebinds it and refits the
    ''' columns.
    ''' </summary>
    Private Sub chkAll_CheckedChanged(sender As Object, e As EventArgs)
        Try
            DT = Grid_Data.DataSource
            DT.AcceptChanges()
            Grid_Data.DataSource = DT
            GridView.BestFitColumns()

        Catch ex As Exception

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try

    End Sub

End Class
