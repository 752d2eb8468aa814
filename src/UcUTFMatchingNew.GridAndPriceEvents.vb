' Handles edits in the matching grid and in the header fields of a matching screen, and keeps row
' amounts, settle dates and summary totals consistent. When bGridCalc is set, a cell edit picks
' signs from whether the row's qTrnCode is in sBuyCode. It recomputes net invested amount, units
' or gross proceed and GST on the focused row, then commits DT and rebinds the grid. Header
' changes to counterparty, stock code, value date, price and transaction type clear the grid or
' rebuild it through GetUTFPrice and LoadGrid. Summary boxes, when bSumCalc is set, push the gap
' between typed totals and grid sums onto one row through RebalanceSum.
Imports System.Data.SqlClient
Imports System.Windows
Imports DevExpress.XtraDialogs
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.ColorPickEdit
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.SearchControl
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Imports FendarenServiceRef.FendarenServices
Imports Fendaren
Imports FendarenCommonLib.FendarenFunctionSet
Imports Fendaren.FendarenGlobalVariables

Partial Public Class UcUTFMatchingNew
    Inherits DevExpress.XtraEditors.XtraUserControl


    ''' <summary>
    ''' Works on the focused typed row and does nothing while bGridCalc is false. Purchase rows hold
    ''' negative gross and positive units; sale rows hold positive gross and negative units. For a
    ''' purchase with gross -1000 and charges of 30, NetInvAmt = -1000 - 30 * -1 = -970. At price 2
    ''' the units become Round(-970 / 2) * -1 = 485.
    ''' </summary>
    Private Sub GridView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles GridView.CellValueChanged

        Try


            If bGridCalc Then
                Dim FocusDt As FendarenServiceRef.RS_RadarUTF.DsProUTFFo.spUTFMatchingProcessRetailRow = GridView.GetFocusedDataRow
                ' IndexOf gives -1 when qTrnCode is not in sBuyCode, and the three lines below
                ' then switch every sign to the sale convention.
                Dim TranCode As Integer = sBuyCode.ToList().IndexOf(FocusDt.qTrnCode)
                Dim iBuyCodeMethod As Integer = -1 'Purchase
                Dim iBuyCodeUnits As Integer = 1 'Purchase
                Dim iGrossProc As Integer = -1
                If TranCode <= -1 Then iBuyCodeMethod = 1 'Sales
                If TranCode <= -1 Then iBuyCodeUnits = -1 'Sales
                If TranCode <= -1 Then iGrossProc = 1 'Sales

                ' With bGridCalcCheck set, an edit cascades into the dependent columns. Otherwise
                ' the Else branch only forces the sign of the edited value.
                If bGridCalcCheck Then
                    If e.Column.FieldName = "TranPrice" Then
                        FocusDt.TranPrice = GridView.GetFocusedRowCellValue("TranPrice")

                        FocusDt.NetInvAmt = FocusDt.GrossProceed - (FocusDt.UpfrontCharge + FocusDt.UpfrontRebate + FocusDt.CpgUpFrAmt + FocusDt.BankCharges + FocusDt.ServiceFee + FocusDt.GSTAmount) * iBuyCodeMethod

                        ' Purchases derive units from the net amount at the new price. Sales
                        ' instead derive gross from price times units, rounded to the settle
                        ' currency and negated: sale units -500 at price 2 give a gross of 1000.
                        If iBuyCodeUnits = 1 Then
                            FocusDt.TranUnit = Math.Round(FocusDt.NetInvAmt / FocusDt.TranPrice, FocusDt.UnitRounding) * -1
                        Else
                            FocusDt.GrossProceed = FendarenServices.UtilityService.CurrencyRound(FocusDt.TranPrice * FocusDt.TranUnit, FocusDt.SettleCurrency) * -1
                        End If
                    End If

                    If e.Column.FieldName = "GrossProceed" Then
                        ' The user's sign is discarded; Math.Abs plus iGrossProc makes purchase
                        ' gross negative and sale gross positive.
                        FocusDt.GrossProceed = iGrossProc * Math.Abs(GridView.GetFocusedRowCellValue("GrossProceed"))

                        ' Only non-CASH accounts re-fetch charges for the new gross. The returned
                        ' amounts are applied only when exactly one row comes back; otherwise the
                        ' row keeps its previous charges.
                        If cmbAccountType.EditValue <> "CASH" Then
                            Dim TmpdtCharges As New DataTable
                            TmpdtCharges = FendarenServices.RadarUTFService.GetUTFCommisionChargesRate(FocusDt.ValueDate, FocusDt.qStockCode, FocusDt.qAgentCode, FocusDt.qFundCode, FocusDt.qCampaignCode, FocusDt.GrossProceed, FocusDt.qTrnCode, True, FocusDt.UpfrontRate)
                            If TmpdtCharges.Rows.Count = 1 Then
                                FocusDt.UpfrontCharge = TmpdtCharges.Rows(0).Item("UpfrontAmount")
                                FocusDt.CpgUpFrAmt = TmpdtCharges.Rows(0).Item("CpgUpfrontAmt")
                                FocusDt.BaseCommAmt = TmpdtCharges.Rows(0).Item("CommAmount")
                                FocusDt.CpgCommAmt = TmpdtCharges.Rows(0).Item("CpgCommAmt")
                                FocusDt.GSTAmount = TmpdtCharges.Rows(0).Item("GSTAmount")
                            End If
                        End If

                        FocusDt.NetInvAmt = FocusDt.GrossProceed - (FocusDt.UpfrontCharge + FocusDt.UpfrontRebate + FocusDt.CpgUpFrAmt + FocusDt.BankCharges + FocusDt.ServiceFee + FocusDt.GSTAmount) * iBuyCodeMethod

                        ' A gross edit changes units only for purchases; sale units stay as they
                        ' were.
                        If iBuyCodeUnits = 1 Then
                            FocusDt.TranUnit = Math.Round(FocusDt.NetInvAmt / FocusDt.TranPrice, FocusDt.UnitRounding) * -1
                        End If
                    End If

                    If e.Column.FieldName = "TranUnit" Then
                        FocusDt.TranUnit = iBuyCodeUnits * Math.Abs(GridView.GetFocusedRowCellValue("TranUnit"))

                        ' For sales a unit edit re-derives gross from price. For purchases gross
                        ' is left alone and only NetInvAmt is refreshed after the branch.
                        If iBuyCodeUnits <> 1 Then
                            FocusDt.GrossProceed = FendarenServices.UtilityService.CurrencyRound(FocusDt.TranPrice * FocusDt.TranUnit, FocusDt.SettleCurrency) * -1
                            FocusDt.NetInvAmt = FocusDt.GrossProceed - (FocusDt.UpfrontCharge + FocusDt.UpfrontRebate + FocusDt.CpgUpFrAmt + FocusDt.BankCharges + FocusDt.ServiceFee + FocusDt.GSTAmount) * iBuyCodeMethod
                        End If
                    End If

                    If e.Column.FieldName = "UpfrontCharge" Or e.Column.FieldName = "UpfrontRebate" Or e.Column.FieldName = "CpgUpFrAmt" Or e.Column.FieldName = "BankCharges" Or e.Column.FieldName = "ServiceFee" Or e.Column.FieldName = "GSTAmount" Then
                        ' The edited charge is copied into the row by field name, so the column
                        ' FieldName must match the row's column name.
                        FocusDt(e.Column.FieldName) = GridView.GetFocusedRowCellValue(e.Column.FieldName)
                        ' GST is rebuilt only for upfront and service fee edits; editing
                        ' BankCharges or GSTAmount itself keeps the current GST.
                        If e.Column.FieldName = "UpfrontCharge" Or e.Column.FieldName = "UpfrontRebate" Or e.Column.FieldName = "CpgUpFrAmt" Or e.Column.FieldName = "ServiceFee" Then
                            ' The country comes from the header stock code in cmbStockCode, not
                            ' from the row's qStockCode.
                            Dim sCntry As String = FendarenServices.UtilityService.GetDesc("qCountryID", "aaAAASecuritySdf", "qStockCode", cmbStockCode.EditValue, "")

                            ' GST is the sum of four separately rounded terms. These are the UPF
                            ' rate times the upfront total, and the UPF fixed amount if that total
                            ' is non-zero. Then come the USF rate times the service fee, and the
                            ' USF fixed amount if the fee is non-zero. The tax date is the header
                            ' value date. IIf evaluates both arguments, so each fixed-amount
                            ' lookup runs even when its base is zero.
                            FocusDt.GSTAmount = FendarenServices.UtilityService.CurrencyRound(((FocusDt.UpfrontCharge + FocusDt.UpfrontRebate + FocusDt.CpgUpFrAmt) * FendarenServices.UtilityService.GetTaxRateByTaxCodeNDate("UPF", dtpValueDate.EditValue, sCntry, FocusDt.qFundCode, FocusDt.qStockCode, FocusDt.qCPCode)), FocusDt.SettleCurrency) + FendarenServices.UtilityService.CurrencyRound(IIf((FocusDt.UpfrontCharge + FocusDt.UpfrontRebate + FocusDt.CpgUpFrAmt) = 0, 0, FendarenServices.UtilityService.GetTaxFixAmtByTaxCodeNDate("UPF", dtpValueDate.EditValue, sCntry, FocusDt.qFundCode, FocusDt.qStockCode, FocusDt.qCPCode)), FocusDt.SettleCurrency) + FendarenServices.UtilityService.CurrencyRound((FocusDt.ServiceFee * FendarenServices.UtilityService.GetTaxRateByTaxCodeNDate("USF", dtpValueDate.EditValue, sCntry, FocusDt.qFundCode, FocusDt.qStockCode, FocusDt.qCPCode)), FocusDt.SettleCurrency) + FendarenServices.UtilityService.CurrencyRound(IIf(FocusDt.ServiceFee = 0, 0, FendarenServices.UtilityService.GetTaxFixAmtByTaxCodeNDate("USF", dtpValueDate.EditValue, sCntry, FocusDt.qFundCode, FocusDt.qStockCode, FocusDt.qCPCode)), FocusDt.SettleCurrency)
                        End If

                        FocusDt.NetInvAmt = FocusDt.GrossProceed - (FocusDt.UpfrontCharge + FocusDt.UpfrontRebate + FocusDt.CpgUpFrAmt + FocusDt.BankCharges + FocusDt.ServiceFee + FocusDt.GSTAmount) * iBuyCodeMethod
                        If iBuyCodeUnits = 1 Then
                            FocusDt.TranUnit = Math.Round(FocusDt.NetInvAmt / FocusDt.TranPrice, FocusDt.UnitRounding) * -1
                        End If
                    End If
                Else
                    If e.Column.FieldName = "GrossProceed" Then FocusDt.GrossProceed = iGrossProc * Math.Abs(GridView.GetFocusedRowCellValue("GrossProceed"))
                    If e.Column.FieldName = "TranUnit" Then FocusDt.TranUnit = iBuyCodeUnits * Math.Abs(GridView.GetFocusedRowCellValue("TranUnit"))
                    ' Without the cascade, price is simply made positive; its sign is never tied
                    ' to the transaction direction.
                    If e.Column.FieldName = "TranPrice" Then FocusDt.TranPrice = Math.Abs(GridView.GetFocusedRowCellValue("TranPrice"))
                End If

                ' NetInvAmt is recomputed after every branch, so it reflects whatever charges and
                ' gross the row ended with.
                FocusDt.NetInvAmt = FocusDt.GrossProceed - (FocusDt.UpfrontCharge + FocusDt.UpfrontRebate + FocusDt.CpgUpFrAmt + FocusDt.BankCharges + FocusDt.ServiceFee + FocusDt.GSTAmount) * iBuyCodeMethod
                ' Purchases report gross as net proceed, while sales report the net amount after
                ' charges.
                If iBuyCodeMethod = -1 Then
                    FocusDt.NetProceed = FocusDt.GrossProceed
                Else
                    FocusDt.NetProceed = FocusDt.NetInvAmt
                End If
                If e.Column.FieldName = "ValueDate" Then FocusDt.SettleDate = FendarenServices.RadarUTFService.GetUTFSettDate(FocusDt.qStockCode, FocusDt.qAgentCode, FocusDt.qTrnCode, FocusDt.ValueDate, 1)

                ' AcceptChanges clears the modified state of DT's rows before the grid is rebound
                ' to the same table.
                DT.AcceptChanges()
                Grid_Data.DataSource = DT


            End If

        Catch ex As Exception
            ' The policy decides whether the exception is rethrown; Throw without an argument
            ' keeps the original stack trace.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Maps the chosen description to a code pattern in sTrnCode; Purchase and Sale yield
    ''' pipe-separated pairs and ALL yields "%%". Unlisted text leaves sTrnCode unchanged. The grid
    ''' is unbound first, so RebalanceSum exits early until the grid is loaded again.
    ''' </summary>
    Private Sub cmbTrnCode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTrnCode.SelectedIndexChanged

        Try


            Grid_Data.DataSource = Nothing
            Select Case cmbTrnCode.EditValue
                Case "Purchase"
                    sTrnCode = "UP|UN"
                Case "Sale"
                    sTrnCode = "US|UT"
                Case "Switch In"
                    sTrnCode = "UI"
                Case "Switch Out"
                    sTrnCode = "UO"
                Case "Transfer In"
                    sTrnCode = "UJ"
                Case "Transfer Out"
                    sTrnCode = "UK"
                Case "ALL"
                    sTrnCode = "%%"
                Case "Cancel"
                    sTrnCode = "UC"
            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Despite its name, it fires on LostFocus of the summary boxes, so a total is rebalanced once
    ''' the user leaves the box.
    ''' </summary>
    Private Sub calcSum_EditValueChanged(sender As Object, e As EventArgs) Handles calcSumNetInvAmt.LostFocus, calcSumUnits.LostFocus, calcSumBankCharges.LostFocus, calcSumServiceFee.LostFocus, calcSumUpfrontCharge.LostFocus, calcSumGrossProceed.LostFocus, CalcSumGSTAmount.LostFocus

        Try
            If bSumCalc Then RebalanceSum(sender)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Shared by stock code and value date changes. With a value date, stock code and order ID
    ''' present, it computes the settle date from the first two characters of sTrnCode with no agent
    ''' code. It then fetches the price before LoadGrid runs. Otherwise the settle date simply
    ''' mirrors the value date.
    ''' </summary>
    Private Sub dtpValueDate_EditValueChanged(sender As Object, e As EventArgs) Handles cmbStockCode.EditValueChanged, dtpValueDate.EditValueChanged

        Try


            If dtpValueDate.EditValue IsNot Nothing AndAlso cmbStockCode.EditValue <> "" AndAlso Not Me.txtOrderID.Text = "" Then
                dtpSettleDate.EditValue = FendarenServices.RadarUTFService.GetUTFSettDate(cmbStockCode.EditValue, "", Strings.Left(sTrnCode, 2), dtpValueDate.EditValue, 1)
                GetUTFPrice()
                LoadGrid()
            Else
                dtpSettleDate.EditValue = dtpValueDate.EditValue
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub dtpSettleDate_EditValueChanged(sender As Object, e As EventArgs) Handles dtpSettleDate.EditValueChanged

        Try
            ' And evaluates all three conditions. For CASH accounts, the settle group becomes the
            ' stock code, an asterisk and the settle date as yyyyMMdd.
            If cmbStockCode.EditValue IsNot Nothing And dtpSettleDate.EditValue IsNot Nothing And cmbAccountType.EditValue = "CASH" Then
                txtSettleGroup.Text = cmbStockCode.EditValue + "*" + dtpSettleDate.DateTime.ToString("yyyyMMdd")
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try


    End Sub

    Private Sub chkDisableGridCalc_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' The edit handler below already keeps the retail price in step while typing; the grid reload
    ''' waits until focus leaves the box.
    ''' </summary>
    Private Sub calcFinalPrice_LostFocus(sender As Object, e As EventArgs) Handles calcFinalPrice.LostFocus

        Try

            CalcRetailPrice.Value = calcFinalPrice.Value
            LoadGrid()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try


    End Sub

    Private Sub calcRetailPrice_LostFocus(sender As Object, e As EventArgs) Handles CalcRetailPrice.LostFocus

        Try

            LoadGrid()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try


    End Sub

    Private Sub cmbCPCode_EditValueChanged(sender As Object, e As EventArgs) Handles cmbCPCode.EditValueChanged

        Try

            ' A new counterparty invalidates the stock, order and prices, so all are cleared and
            ' the grid unbound.
            If cmbCPCode.EditValue IsNot Nothing Then
                cmbStockCode.SetMyValue("")
                txtStockName.Text = ""
                txtOrderID.Text = ""

                calcFinalPrice.Value = 0
                CalcRetailPrice.Value = 0
                Grid_Data.DataSource = Nothing
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try


    End Sub

    Private Sub calcFinalPrice_EditValueChanged(sender As Object, e As EventArgs) Handles calcFinalPrice.EditValueChanged

        Try
            CalcRetailPrice.Value = calcFinalPrice.Value
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub


    Private Sub GridView_ValidatingEditor(sender As Object, e As BaseContainerValidateEditorEventArgs) Handles GridView.ValidatingEditor
        ' Rejects a price cell that does not parse as a number or is zero or negative, and keeps
        ' the editor open with the message.
        If TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView).FocusedColumn.FieldName = "TranPrice" Then
            Dim prcValue As Double = 0
            If Not Double.TryParse(TryCast(e.Value, String), prcValue) Then
                e.Valid = False
                e.ErrorText = "Only numeric values are accepted."
                Return
            End If
            If prcValue <= 0 Then
                e.Valid = False
                e.ErrorText = "The unit price must be positive and greater than 0."
            End If
        End If
    End Sub
    Private Sub btnReset_Click(sender As Object, e As EventArgs) Handles btnReset.Click

        Try

            Call Initialise()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub


    ''' <summary>
    ''' The sender's Name decides whether the net invested total is rebuilt. Only the gross,
    ''' upfront, service fee, bank charge and GST boxes rebuild it, as gross minus the four charges
    ''' with no sign flip. Edits to the net or units boxes keep their typed value.
    ''' </summary>
    Private Sub RebalanceSum(v_sObj As Object)

        Select Case v_sObj.Name.ToString.ToUpper
            Case "CALCSUMGROSSPROCEED", "CALCSUMUPFRONTCHARGE", "CALCSUMSERVICEFEE", "CALCSUMBANKCHARGES", "CALCSUMGSTAMOUNT"
                calcSumNetInvAmt.Value = calcSumGrossProceed.Value - calcSumUpfrontCharge.Value - calcSumServiceFee.Value - calcSumBankCharges.Value - CalcSumGSTAmount.Value
        End Select

        Dim dtTemp As New DataTable
        Dim ReturnRow As FendarenServiceRef.RS_RadarUTF.DsProUTFFo.spUTFMatchingProcessRetailRow
        Dim sFirstRowGuID As String = ""
        Dim SortItem As String = ""

        ' A filter change unbinds the grid; there is then nothing to rebalance and DT keeps its
        ' table.
        If Grid_Data.DataSource Is Nothing Then Exit Sub
        ' DT is replaced by whatever table the grid is bound to, so later grid events work on that
        ' table.
        DT = Grid_Data.DataSource
        If DT.Rows.Count > 0 Then

            ' Here the direction comes from the combo description in sBuyCodeDesc, not from each
            ' row's code.
            Dim TranCode As Integer = sBuyCodeDesc.ToList().IndexOf(cmbTrnCode.EditValue)
            ' Rebalancing happens only while the final and retail prices are equal.
            If calcFinalPrice.Value = CalcRetailPrice.Value Then 'set price to similar 
                If TranCode <= -1 Then 'Sales
                    SortItem = "TranUnit ASC"
                Else
                    SortItem = "NetInvAmt ASC"
                End If

                ' The sort is set on DT's default view and stays in place after the method
                ' returns.
                DT.DefaultView.Sort = SortItem

                ' The sorted view's first row takes the whole difference for every column. That
                ' row has the smallest units for sales or the smallest net amount for purchases.
                sFirstRowGuID = DT.DefaultView.ToTable().AsEnumerable(0).Item("qUTFTrnID")
                ReturnRow = DT.FindByqUTFTrnID(sFirstRowGuID)
                If Not ReturnRow Is Nothing Then
                    With ReturnRow
                        ' Each column is shifted by typed total minus current column sum: a typed
                        ' gross of 10000 against a sum of 9999.99 adds 0.01 to this row. Columns
                        ' are adjusted independently and are not recomputed from each other.
                        .GrossProceed += calcSumGrossProceed.Value - DT.Compute("Sum(GrossProceed)", "")
                        ' The upfront target is compared with upfront charge plus rebate, but the
                        ' whole difference lands in UpfrontCharge.
                        .UpfrontCharge += calcSumUpfrontCharge.Value - (DT.Compute("Sum(UpfrontCharge)", "") + DT.Compute("Sum(UpfrontRebate)", ""))
                        .BankCharges += calcSumBankCharges.Value - DT.Compute("Sum(BankCharges)", "")
                        .ServiceFee += calcSumServiceFee.Value - DT.Compute("Sum(ServiceFee)", "")
                        .NetInvAmt += calcSumNetInvAmt.Value - DT.Compute("Sum(NetInvAmt)", "")
                        .TranUnit += calcSumUnits.Value - DT.Compute("Sum(TranUnit)", "")
                        .GSTAmount += CalcSumGSTAmount.Value - DT.Compute("Sum(GSTAmount)", "")
                    End With
                End If
            End If


        End If

    End Sub

End Class
