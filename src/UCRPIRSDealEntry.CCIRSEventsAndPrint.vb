' Event handlers for the cross-currency (C-prefixed) IRS entry tab, lookup combos and the approval
' printout. Switching tabs rebinds gcIRS between DTVIRS and DTCCIRS with a matching view. Edits in
' gvCCIRS recompute net proceeds through RadarPortFolioService.IRSInterest and keep the second
' principal and FX rate consistent through UtilityService. The bCalcCell flag stops the grid's own
' cell writes from triggering the reconciliation again. Lookup combos are filled lazily by
' LoadCmbCtrl, and most handlers pass exceptions to the "PresentationPolicy" handler, rethrowing
' only when it returns True.
Imports FendarenServiceRef.FendarenServices
Imports FendarenServiceRef.RS_UtilityService.dsSDFGeneral
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports FendarenServiceRef
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient
Imports ObreRo.MainMdl
Imports DevExpress.XtraPrinting

Partial Public Class UCRPIRSDealEntry
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Dispatches on the upper-cased control name, so it only reacts to the two fix/float combos.
    ''' Selection index 0 clears and disables the matching float index combo, and any other index
    ''' enables it.
    ''' </summary>
    Private Sub HandleFloatIndexEnable(v_obj)
        Select Case v_obj.name.ToString.ToUpper
            Case "CMBCFIXFLOAT"
                If cmbCFixFloat.SelectedIndex = 0 Then
                    ' The value is cleared before the combo is disabled so that a leg with index 0
                    ' keeps no leftover float index.
                    cmbCFloatIndex.SetMyValue("") : ControlEnable(New Object() {cmbCFloatIndex}, False)
                Else
                    ControlEnable(New Object() {cmbCFloatIndex}, True)
                End If
            Case "CMBCSWAPFIXFLOAT"
                If cmbCSwapFixFloat.SelectedIndex = 0 Then
                    cmbCSwapFloatIndex.SetMyValue("") : ControlEnable(New Object() {cmbCSwapFloatIndex}, False)
                Else
                    ControlEnable(New Object() {cmbCSwapFloatIndex}, True)
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Tab 0 shows PanelVIRS and binds DTVIRS to the open view when sVTrnMode is "B", or to the
    ''' close view otherwise. Tab 1 hides the panel and binds DTCCIRS to gvCCIRS, and other tabs
    ''' change nothing. The view is assigned before the data source so the new view receives the
    ''' table.
    ''' </summary>
    Private Sub xtcIRS_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles xtcIRS.SelectedPageChanged
        Try
            If xtcIRS.SelectedTabPageIndex = 0 Then
                PanelVIRS.Visible = True

                If sVTrnMode <> "B" Then
                    gcIRS.MainView = gcIRSCloseView
                    gcIRSCloseView.BestFitColumns()
                Else
                    gcIRS.MainView = gcIRSOpenView
                    gcIRSOpenView.BestFitColumns()
                End If
                gcIRS.DataSource = DTVIRS
            ElseIf xtcIRS.SelectedTabPageIndex = 1 Then
                PanelVIRS.Visible = False
                gcIRS.MainView = gvCCIRS
                gvCCIRS.BestFitColumns()

                gcIRS.DataSource = DTCCIRS
            End If
        Catch err As Exception
            If ExceptionPolicy.HandleException(err, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Reacts only when the currency pair, the currency and the swap currency are all filled. Face
    ''' value, second principal and FX rate are read from the focused row before any branch runs.
    ''' </summary>
    Private Sub gvCCIRS_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gvCCIRS.CellValueChanged
        Try
            Dim d_UnitFaceValue As Double, d_SecondPrincipal As Double, d_FXExchgRate As Double
            Dim d_NetProceed As Double

            If cmbCCurrencyPair.EditValue <> "" And cmbCCurr.EditValue <> "" And txtCSwapCurr.Text <> "" Then
                d_UnitFaceValue = gvCCIRS.GetFocusedRowCellValue(gccCUFV)
                d_SecondPrincipal = gvCCIRS.GetFocusedRowCellValue(gccCSecondPrincipal)
                d_FXExchgRate = gvCCIRS.GetFocusedRowCellValue(gccCFXExchgRate)

                If e.Column.FieldName = "qFundCode" Then
                    Dim sErrMsg As String = ""
                    ' sErrMsg starts empty, and whatever it holds after VetoChecking is written to
                    ' the veto error column beside the flag.
                    gvCCIRS.SetFocusedRowCellValue(gccCVeto, VetoChecking("CRS", gvCCIRS.GetFocusedRowCellValue(gccCFundCode), txtCStockCode.Text, sErrMsg))
                    gvCCIRS.SetFocusedRowCellValue(gccCVetoErr, sErrMsg) : gvCCIRS.BestFitColumns()
                End If

                If e.Column.FieldName = "UnitFaceValue" Then
                    ' Net proceed is face value × CheckState plus interest, and CheckState is 0
                    ' when unchecked and 1 when checked. For example, a face value of 1,000,000
                    ' with 5,000 interest gives 1,005,000 when checked and 5,000 when unchecked.
                    ' Interest is computed only outside mode "B" and when either LCD rate is
                    ' nonzero.
                    Dim dNetInt As Double = 0.0 : If sCTrnMode <> "B" And (calcCLCDRate.Value <> 0 Or CalcCLCDSwapRate.Value <> 0) Then dNetInt = RadarPortFolioService.IRSInterest("", d_UnitFaceValue, calcCLCDRate.Value, 0, dtpCNCD.EditValue, dtpCLCD.EditValue, dtpCNCD.EditValue, dtCPurchaseDate, dtpCMaturityDate.EditValue, cmbCExcelBasis.SelectedIndex, txtCFrequency.Text, cmbCCurr.EditValue, False, DateTime.MinValue, 0)
                    gvCCIRS.SetFocusedRowCellValue(gccCNetProceed, d_UnitFaceValue * chkExchgPrincipal.CheckState + dNetInt)
                End If

                If e.Column.FieldName = "SecondPrincipal" Then
                    ' Mirrors the first leg, using the swap rate and swap currency. The Exit Sub
                    ' means the principal/FX reconciliation below does not run for this column,
                    ' while Finally still resets bCalcCell.
                    Dim d_NetProceed2 As Double = 0.0 : If sCTrnMode <> "B" Then d_NetProceed2 = RadarPortFolioService.IRSInterest("", d_SecondPrincipal, CalcCLCDSwapRate.Value, 0, dtpCNCD.EditValue, dtpCLCD.EditValue, dtpCNCD.EditValue, dtCPurchaseDate, dtpCMaturityDate.EditValue, cmbCExcelBasis.SelectedIndex, txtCFrequency.Text, txtCSwapCurr.Text, False, DateTime.MinValue, 0)
                    gvCCIRS.SetFocusedRowCellValue(gccCSwapNetProceed, d_SecondPrincipal * chkExchgPrincipal.CheckState + d_NetProceed2) : Exit Sub
                End If

                ' bCalcCell is set False before each SetFocusedRowCellValue, so the
                ' CellValueChanged raised by that write skips this block, and Finally restores it
                ' to True.
                If d_UnitFaceValue <> 0 And bCalcCell = True Then
                    Select Case e.Column.FieldName
                        Case "SecondPrincipal", "FXExchgRate", "UnitFaceValue"
                            ' When the second principal is zero or the FX rate was the edited
                            ' column, the second principal is derived from face value and rate and
                            ' given the opposite sign. Otherwise the rate is derived from face
                            ' value and the second principal with its sign reversed.
                            If d_SecondPrincipal = 0 Or e.Column.FieldName = "FXExchgRate" Then
                                d_SecondPrincipal = -UtilityService.GetAmountByCcyPairExchg(cmbCCurrencyPair.EditValue, cmbCCurr.EditValue, d_UnitFaceValue, d_FXExchgRate) : bCalcCell = False : gvCCIRS.SetFocusedRowCellValue(gccCSecondPrincipal, d_SecondPrincipal)
                            Else
                                d_FXExchgRate = UtilityService.CalcCcyPairExchgRate(cmbCCurrencyPair.EditValue, cmbCCurr.EditValue, d_UnitFaceValue, txtCSwapCurr.Text, -d_SecondPrincipal) : bCalcCell = False : gvCCIRS.SetFocusedRowCellValue(gccCFXExchgRate, d_FXExchgRate)
                            End If
                    End Select
                End If
            End If

        Catch err As Exception
            If ExceptionPolicy.HandleException(err, "PresentationPolicy") Then
                Throw
            End If
        Finally
            bCalcCell = True
        End Try
    End Sub

    ''' <summary>
    ''' All currency fields are cleared first so that an emptied pair leaves none of them behind.
    ''' GetCurrency then refills them, and sCFirstCur/sCSecCur later restrict the currency lookup in
    ''' LoadCmbCtrl.
    ''' </summary>
    Private Sub cmbCCurrencyPair_EditValueChanged(sender As Object, e As System.EventArgs) Handles cmbCCurrencyPair.EditValueChanged
        Try
            txtCSwapCurr.Text = "" : cmbCCurr.SetMyValue("") : sCFirstCur = "" : sCSecCur = ""

            If cmbCCurrencyPair.EditValue <> "" Then
                GetCurrency(cmbCCurrencyPair.EditValue)
            End If

        Catch err As Exception
            If ExceptionPolicy.HandleException(err, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnCashFlow_Click(sender As Object, e As EventArgs) Handles btnCashFlow.Click
        Try
            ' The cash-flow dialog is modal, and Using disposes it once it closes.
            Using CShForm As New FormIRSCashFlow
                CShForm.ShowDialog()
            End Using

        Catch err As Exception
            If ExceptionPolicy.HandleException(err, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub dtpDealDate_EditValueChanged(sender As Object, e As EventArgs) Handles dtpDealDate.EditValueChanged
        Try
            ' Only for transaction code "IO" does the purchase date follow the deal date.
            If sVTrnCode = "IO" Then dtPurchaseDate = dtpDealDate.EditValue
        Catch err As Exception
            If ExceptionPolicy.HandleException(err, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub dtpAccDate_EditValueChanged(sender As Object, e As EventArgs) Handles dtpAccDate.EditValueChanged
        Try
            ' For CLOSE or FIXING, an accounting date before the deal date is rejected and reset
            ' to the deal date. The reset raises this event again, but the dates are then equal,
            ' so it does not loop.
            If cmbTranType.Text.ToUpper = "CLOSE" Or cmbTranType.Text.ToUpper = "FIXING" Then
                If Not dtpAccDate.EditValue >= dtpDealDate.EditValue Then
                    MessageBox.Show("Accounting Date must be larger than or equal to Purchase Date", MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    dtpAccDate.EditValue = dtpDealDate.EditValue
                End If
            End If
        Catch err As Exception
            If ExceptionPolicy.HandleException(err, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub dtpCAccDate_EditValueChanged(sender As Object, e As EventArgs) Handles dtpCAccDate.EditValueChanged
        Try
            ' Same rule as dtpAccDate, applied to the C tab's accounting and deal dates.
            If cmbCTranType.Text.ToUpper = "CLOSE" Or cmbCTranType.Text.ToUpper = "FIXING" Then
                If Not dtpCAccDate.EditValue >= dtpCDealDate.EditValue Then
                    MessageBox.Show("Accounting Date must be larger than or equal to Purchase Date", MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    dtpCAccDate.EditValue = dtpCDealDate.EditValue
                End If
            End If
        Catch err As Exception
            If ExceptionPolicy.HandleException(err, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Shared handler for six rate, date and checkbox controls, and it does nothing until sCTrnMode
    ''' is set. Modes other than "S" with a currency chosen recalculate interest for "CRS", and
    ''' every other case recalculates the principal.
    ''' </summary>
    Private Sub calcCRSInterest(sender As Object, e As EventArgs) Handles calcCRate.EditValueChanged, calcCSwapRate.EditValueChanged, dtpCNCD.EditValueChanged, chkExchgPrincipal.CheckedChanged, calcCLCDRate.EditValueChanged, CalcCLCDSwapRate.EditValueChanged
        Try
            If sCTrnMode IsNot Nothing Then
                If sCTrnMode <> "S" And cmbCCurr.EditValue <> "" Then RecalcInt("CRS") Else RecalcPrincipal()
            End If

        Catch err As Exception
            If ExceptionPolicy.HandleException(err, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Picks the lookup source and columns by control name, and v_skey is passed through as the
    ''' search text. Names not listed leave the combo untouched.
    ''' </summary>
    Private Sub LoadCmbCtrl(v_ObjCtrl As LookUpEdit, Optional v_skey As String = Nothing)
        Dim v_Properties As RepositoryItemLookUpEdit = v_ObjCtrl.Properties

        Dim v_ColumnsList, v_ColumnsName, v_ColumnsWidth As String
        Dim v_Table As GeneralLookUpDataTable = New GeneralLookUpDataTable
        Try
            Select Case v_ObjCtrl.Name
                Case "cmbCounterParty", "cmbCCounterParty"
                    v_ColumnsList = "qCPCode|CshCP" : v_ColumnsName = MYLanguage.Col_CounterPartyCode & "|" & MYLanguage.Stt_CashCP : v_ColumnsWidth = "100|250"
                    v_Table = UtilityService.GetLookUpData(v_ColumnsList, "aaCshCounterPartyPdf", v_skey, "", Nothing, Nothing)
                    ModClientUtility.SetCMB(v_ObjCtrl, v_Table, v_ColumnsList, v_ColumnsName, v_ColumnsWidth, 0, 0)
                Case "cmbSettCurr"
                    v_ColumnsList = "qCurrencyCode|CurrencyName" : v_ColumnsName = MYLanguage.Col_CurrencyCode & "|" & MYLanguage.Str_LUCCurrencyName : v_ColumnsWidth = "100|250"
                    v_Table = UtilityService.GetLookUpData(v_ColumnsList, "aaAAACurrencySdf", v_skey, "", Nothing, Nothing)
                    ModClientUtility.SetCMB(v_ObjCtrl, v_Table, v_ColumnsList, v_ColumnsName, v_ColumnsWidth, 0, 0)
                Case "cmbCSettCurr", "cmbCCurr"
                    ' The currency list is limited to the two currencies of the selected pair, so
                    ' sCFirstCur and sCSecCur must already be filled by GetCurrency.
                    ModClientUtility.QuickCMBLoad("CURRENCYSDF", v_ObjCtrl, v_skey, "qCurrencyCode IN ('" & sCFirstCur & "','" & sCSecCur & "')", Nothing, Nothing, Nothing, 0, 0)
                Case "cmbFloatIndex", "cmbCFloatIndex", "cmbCSwapFloatIndex"
                    v_ColumnsList = "qBenchmarkCode|Description" : v_ColumnsName = MYLanguage.Stt_FloatIndex & "|" & MYLanguage.Col_Description : v_ColumnsWidth = "100|250"
                    v_Table = UtilityService.GetLookUpData(v_ColumnsList, "aaAAABenchmarkSdf", v_skey, "", Nothing, Nothing)
                    ModClientUtility.SetCMB(v_ObjCtrl, v_Table, v_ColumnsList, v_ColumnsName, v_ColumnsWidth, 0, 0)
                Case "cmbCCurrencyPair"
                    ModClientUtility.QuickCMBLoad("CURRENCYPAIRSDF", v_ObjCtrl, Nothing, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch err As Exception
            If ExceptionPolicy.HandleException(err, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub comboControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Button kind 1 reloads the whole list and opens the popup. Kind 4 on a float index
            ' combo opens the new-record wizard for "IaaAAABenchmarkSdf".
            If e.Button.Kind = CType(1, DevExpress.XtraEditors.Controls.ButtonPredefines) Then
                LoadCmbCtrl(CType(sender, LookUpEdit), Nothing)
                sender.showpopup()
            ElseIf e.Button.Kind = CType(4, DevExpress.XtraEditors.Controls.ButtonPredefines) Then
                Select Case sender.name
                    Case "cmbFloatIndex", "cmbCFloatIndex", "cmbCSwapFloatIndex"
                        AutoWizard.ShowNewRecord("IaaAAABenchmarkSdf")
                End Select
            End If
        Catch err As Exception
            If ExceptionPolicy.HandleException(err, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub comboControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' Typed text that is not in the list becomes the search key for a reload, and the
            ' popup reopens with the narrowed rows.
            If sender.text <> Nothing Then
                LoadCmbCtrl(sender, sender.text)
                sender.showpopup()
            End If
        Catch err As Exception
            If ExceptionPolicy.HandleException(err, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub LinkPrintApproval_CreateDetailArea(sender As Object, e As DevExpress.XtraPrinting.CreateAreaEventArgs) Handles LinkPrintApproval.CreateDetailArea
        e.Graph.ForeColor = Color.Black
        e.Graph.BackColor = Color.White
    End Sub

    Private Sub LinkPrintApproval_CreateMarginalFooterArea(sender As Object, e As DevExpress.XtraPrinting.CreateAreaEventArgs) Handles LinkPrintApproval.CreateMarginalFooterArea
        ' A 20-unit band across the full page width holds the centred "Page X of Y" text.
        Dim r As RectangleF = New RectangleF(0, 0, e.Graph.ClientPageSize.Width, 20)
        e.Graph.BackColor = Color.White
        e.Graph.StringFormat = New DevExpress.XtraPrinting.BrickStringFormat(StringAlignment.Center)
        e.Graph.DrawPageInfo(DevExpress.XtraPrinting.PageInfo.NumberOfTotal, "Page {0} of {1}", Color.Black, r, DevExpress.XtraPrinting.BorderSide.None)
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        Try
            Dim i_Cnt As Integer
            ' When the last row has an empty qFundCode, it is deleted before printing, and the
            ' guard on i_Cnt covers an empty table. This deletion is not undone after the preview.
            Dim y = CType(gcIRS.DataSource, DataTable) : i_Cnt = y.Rows.Count - 1
            If i_Cnt >= 0 AndAlso y(i_Cnt).Item("qFundCode") = "" Then y(i_Cnt).Delete()

            ' Grid columns are hidden while the document is built with these margins in landscape,
            ' and shown again once the preview is opened.
            SetGridColsVisible(False) : PrintingSystem1.PageSettings.TopMargin = 150 : PrintingSystem1.PageSettings.LeftMargin = 50 : PrintingSystem1.PageSettings.RightMargin = 50
            LinkPrintApproval.Landscape = True : LinkPrintApproval.CreateDocument() : LinkPrintApproval.ShowPreview() : SetGridColsVisible(True)

        Catch err As Exception
            If ExceptionPolicy.HandleException(err, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CheckSecCodeExist(ByVal v_sStockCode As String, ByVal v_sIRSType As String, ByVal v_bPromptMsg As Boolean)

        ' Acts only when no aaDerSecurityPdf row matches the stock code on qDerLink and the leg's
        ' settlement currency (found through GetObj) is set. With v_bPromptMsg the user confirms
        ' creation with Yes/No, and otherwise the security is created without asking.
        If Not UtilityService.CheckRecExist("qDerLink", v_sStockCode, "aaDerSecurityPdf", "") AndAlso GetObj(v_sIRSType, "SettCurr").EditValue <> "" Then

            If v_bPromptMsg Then
                If MessageBox.Show(MYLanguage.Str_AutoCreateStock + sStockCode + "?", MYLanguage.Hdr_CreateNewSecurity, MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                    AutoCreateSecurity(v_sStockCode, v_sIRSType)
                End If
            Else
                AutoCreateSecurity(v_sStockCode, v_sIRSType)
            End If

        End If

    End Sub
End Class
