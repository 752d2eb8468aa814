' Saves, edits and cancels repo, reverse repo and overdraft bookings entered on this control.
' btnEdit_Click loads a chosen transaction into the editors and switches to edit mode, which is
' marked by a non-empty lblEditMode text together with EditTrnID and EditFreezeID; for repos,
' FillEditGrid then reselects the pledged collateral rows. SaveData reads the editors, checks that
' the security record exists and posts through ProcessingService.ReverseRepoToCshEvent, reversing
' the old record first when in edit mode. After a save, and on the cancel path of btnEdit_Click,
' the edit state is cleared and InitialSetting runs, returning the control to new-booking mode.
' Percent editors hold whole percentages, which are divided by 100 on save and multiplied by 100
' on load.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Resources
Imports DevExpress.XtraGrid.Views.Base
Imports Microsoft.Win32

Imports DevExpress.XtraGrid.Columns
Imports FendarenCommonLib

Partial Public Class UCRCBoReverseRepoList
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region " Save Data "

    ''' <summary>
    ''' Posts the booking only after the user confirms with OK. Cancel leaves every editor and the
    ''' edit state unchanged.
    ''' </summary>
    Public Sub SaveData()
        Dim sTrnCode As String, sStockCode As String, sSearchSecurityCode As String, sCPCode As String, sSecurityCode As String
        Dim sCurrency As String
        Dim dPlacementDate, dValueDate, dMaturity As Date
        Dim dTotalNominalUnitAmount As Double
        Dim dAutoSettleInt As Double
        Dim iCountryCodeID As String
        Dim iCustodianCPCode As String
        Dim dQty As Double
        Dim sRefTrnCode As String
        Dim dThreshold As Double
        Dim sPayType As String
        Try
            If System.Windows.Forms.MessageBox.Show("Are you sure to " & btnSave.Text & " the record?", MYLanguage.Hdr_SaveConfirmation, System.Windows.Forms.MessageBoxButtons.OKCancel, System.Windows.Forms.MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.OK Then
                ' The radio choice sets three codes. The trade code goes to the posting, the
                ' reference code prefixes the security key, and the pay type is passed through as
                ' well. REPO compares EditValue, while the other two choices compare Text.
                Dim bIsRepo As Boolean = True
                If rgRROD.EditValue = "REPO" Then
                    bIsRepo = True
                    sTrnCode = "RE"
                    sRefTrnCode = "RER"
                    sPayType = "REPO"
                ElseIf rgRROD.Text = "REVERSEREPO" Then
                    bIsRepo = False
                    sTrnCode = "RG"
                    sRefTrnCode = "REG"
                    sPayType = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("CshTypeDesc", "aaCshTypeSdf", "qCshType", "REG")
                ElseIf rgRROD.Text = "OVERDRAFT" Then
                    sTrnCode = "RD"
                    sRefTrnCode = "RDR"
                    sPayType = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("CshTypeDesc", "aaCshTypeSdf", "qCshType", "RDR")
                End If

                If cePlacementDate.EditValue = True Then

                Else

                End If

                sCurrency = Trim(cmbFundCode.Text)
                ' Resolves the counterparty code from the institution shown in cmbFI. The search
                ' key joins the reference code, the currency and that code with asterisks, for
                ' example RER, USD and ABC give "RER*USD*ABC".
                sCPCode = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("CshCP", "aaCshCounterPartyPdf", "qCPCode", cmbFI.Text)
                sSearchSecurityCode = String.Format("{0}*{1}*{2}", sRefTrnCode, cmbCurrency.Text, sCPCode)
                sStockCode = Trim(cmbFI.Text)
                ' Nothing is posted unless a security record with this key exists. The wait form
                ' has not been shown yet, so exiting here leaves nothing to hide.
                If FendarenServiceRef.FendarenServices.UtilityService.CheckRecExist("qCshLink", sSearchSecurityCode, "aaCshSecurityPdf") = False Then
                    System.Windows.Forms.MessageBox.Show(strMsgSecurityCodeNotFound & vbCrLf & sSearchSecurityCode, strMsgHdrSecurityCodeNotFound, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                sSecurityCode = cmbCurrency.Text

                ' Haircut is entered as a whole percentage. An input of 5 is passed on as 0.05.
                dTotalNominalUnitAmount = ceHairCut.EditValue / 100

                dPlacementDate = dePlacementDate.EditValue
                dValueDate = deValueDate.EditValue
                dMaturity = deMaturityDate.EditValue
                dQty = RndDecimal(ceAmount.Text)
                ' Accrued interest is worked out here, against the dtBoBizDate the control already
                ' holds. In edit mode that date is refreshed only later in this method.
                dAutoSettleInt = MaturityInterestAutoSettleEventHandles(sSearchSecurityCode)

                iCountryCodeID = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("qCountryID", "aaAAACurrencySdf", "qCurrencyCode", cmbCurrency.Text)
                ' Finds the custodian for this fund in the currency's country. Single quotes in
                ' the country ID are doubled, so the value stays inside the quoted SQL literal.
                iCustodianCPCode = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("qCPCode", "aaAAACustodianSdf", "qFundCode", cmbFundCode.Text, " AND qCountryID ='" & Replace(iCountryCodeID, "'", "''") & "'")

                dThreshold = Convert.ToDouble(Decimal.Divide(ceThreshold.Value, 100))
                Dim sFundCurrency As String

                sFundCurrency = FendarenServiceRef.FendarenServices.UtilityService.GetFundCurrency(sCurrency)

                ' From here the wait form must be hidden on every exit. The failure paths below
                ' and the Catch block do this.
                ShowWaitForm(True)
                ' Only the REPO and REVERSEREPO choices reach a posting call. The reset after this
                ' block runs for any choice.
                If rgRROD.Text = "REPO" Then
                    ' Collateral is taken only from the grid rows the user has selected. In edit
                    ' mode these are the rows FillEditGrid selected.
                    Dim iRows() As Integer = gvRR.GetSelectedRows()
                    Dim DTCollateral As New DataTable
                    DTCollateral.TableName = "DTCollateral"
                    DTCollateral.Columns.Add("qMasterID", GetType(String))
                    DTCollateral.Columns.Add("qMasterIDNew", GetType(String))
                    DTCollateral.Columns.Add("qStockCode", GetType(String))
                    DTCollateral.Columns.Add("FaceValue", GetType(Double))
                    DTCollateral.Columns.Add("LastMarketValue", GetType(Double))
                    For Each r In iRows
                        ' Selected rows with no units to freeze are left out. A zero or negative
                        ' sendFreezeUnit adds no collateral line.
                        If gvRR.GetRowCellValue(r, "sendFreezeUnit") > 0 Then

                            Dim newRow As DataRow = DTCollateral.NewRow()
                            Dim objCashServicePosition As FendarenServiceRef.RS_CashService.DsProGenBo.BoAAAPositionTrnDataTable
                            ' If the position has a "BB" transaction, its MasterBuyID replaces the
                            ' grid's master ID. Otherwise the grid value is kept.
                            objCashServicePosition = FendarenServiceRef.FendarenServices.CashService.GetPositionTrnByqTrnCodeqMasterID("BB", gvRR.GetRowCellValue(r, "qMasterID"))
                            If objCashServicePosition.Rows.Count > 0 Then
                                newRow("qMasterID") = objCashServicePosition(0).MasterBuyID
                            Else
                                newRow("qMasterID") = gvRR.GetRowCellValue(r, "qMasterID")
                            End If
                            newRow("qMasterIDNew") = ""
                            newRow("qStockCode") = gvRR.GetRowCellValue(r, "qStockCode")
                            newRow("FaceValue") = gvRR.GetRowCellValue(r, "sendFreezeUnit")
                            ' Market value is frozen units times price. For example, 1000 units at
                            ' 0.98 give 980.
                            newRow("LastMarketValue") = gvRR.GetRowCellValue(r, "sendFreezeUnit") * gvRR.GetRowCellValue(r, "MarketPrice")
                            DTCollateral.Rows.Add(newRow)
                        End If
                    Next
                    Dim DsFreezeMargin As New FendarenServiceRef.RS_CashService.DsProGenBo.BoAAAManualJournalTrnDataTable
                    ' Margin GL keys come from the facility in EditFreezeID. That is the edited
                    ' facility in edit mode and empty for a new booking.
                    DsFreezeMargin = FendarenServiceRef.FendarenServices.CashService.GetMarginByqFacilityID(EditFreezeID)

                    Dim DTMargin As New DataTable
                    DTMargin.TableName = "DTMargin"
                    Dim GLKey As New DataColumn("GLKey")
                    DTMargin.Columns.Add(GLKey)
                    ' Copies only the GL keys of the facility's margin rows. With no rows,
                    ' DTMargin is sent with just its column.
                    If DsFreezeMargin.Rows.Count > 0 Then
                        For i = 0 To DsFreezeMargin.Rows.Count - 1
                            Dim newRow As DataRow = DTMargin.NewRow()
                            newRow("GLKey") = DsFreezeMargin(i).GLKey
                            DTMargin.Rows.Add(newRow)
                        Next
                    End If

                    ' Edit mode rebooks the deal: it reverses the existing transaction and
                    ' facility, then posts the edited values as a new event.
                    If lblEditMode.Text <> "" Then
                        Dim iCashCycle As Integer = 0
                        If cmbFundCode.Text <> "" Then
                            ' The cycle used for the business date comes from the fund and
                            ' security key when a fund is chosen. With no fund, it comes from the
                            ' security key alone.
                            iCashCycle = FendarenServiceRef.FendarenServices.UtilityService.GetCashCycle(cmbFundCode.Text, sSearchSecurityCode)
                        Else
                            iCashCycle = FendarenServiceRef.FendarenServices.UtilityService.GetStockCycle(sSearchSecurityCode)
                        End If

                        dePlacementDate.Enabled = False
                        dtBoBizDate = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(iCashCycle)

                        ' If the reversal fails, the wait form is hidden and the method stops
                        ' before posting. This keeps the old booking from being duplicated.
                        If FendarenServiceRef.FendarenServices.CashService.ReverseReverseRepoRecord(EditTrnID, EditFreezeID, ceBackDate.EditValue, ceBackDate.EditValue) = False Then ShowWaitForm(False) : System.Windows.Forms.MessageBox.Show("Reverse fail.") : Exit Sub
                        ' In edit mode the accounting date comes from deAccDate, and ceBackDate is
                        ' passed in both date-flag positions.
                        FendarenServiceRef.FendarenServices.ProcessingService.ReverseRepoToCshEvent(sTrnCode, sCurrency, sSearchSecurityCode,
                                                         dPlacementDate, dValueDate, dMaturity, sStockCode, sSecurityCode, Convert.ToDouble(Decimal.Divide(ceRate.Value, 100)), dQty, iCustodianCPCode, cmbSourceBankAcc.Text, sPayType, FendarenServiceRef.SecurityManager.CurrentUser.U_ID, deAccDate.EditValue, ceBackDate.EditValue, ceBackDate.EditValue, ceAutoSettle.EditValue,
                                                         dAutoSettleInt, "", dTotalNominalUnitAmount, bIsRepo, DTCollateral, DTMargin, dThreshold)

                    Else
                        ' A new repo uses the placement date as the accounting date. The placement
                        ' and maturity checkboxes are passed as the two date flags.
                        FendarenServiceRef.FendarenServices.ProcessingService.ReverseRepoToCshEvent(sTrnCode, sCurrency, sSearchSecurityCode,
                                                dPlacementDate, dValueDate, dMaturity, sStockCode, sSecurityCode, Convert.ToDouble(Decimal.Divide(ceRate.Value, 100)), dQty, iCustodianCPCode, cmbSourceBankAcc.Text, sPayType, FendarenServiceRef.SecurityManager.CurrentUser.U_ID, dPlacementDate, cePlacementDate.EditValue, ceMaturityDate.EditValue, ceAutoSettle.EditValue,
dAutoSettleInt, "", dTotalNominalUnitAmount, bIsRepo, DTCollateral, DTMargin, dThreshold)
                    End If

                ElseIf rgRROD.Text = "REVERSEREPO" Then
                    ' In this branch the cash cycle comes from the fund code only. With no fund it
                    ' stays 0 before the business date is fetched.
                    If lblEditMode.Text <> "" Then
                        Dim iCashCycle As Integer = 0
                        If cmbFundCode.Text <> "" Then
                            iCashCycle = FendarenServiceRef.FendarenServices.UtilityService.GetCashCycle(cmbFundCode.Text)
                        End If

                        dePlacementDate.Enabled = False
                        dtBoBizDate = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(iCashCycle)

                        ' A failed reversal stops here, as in the repo branch. This prevents a
                        ' second, unmatched booking.
                        If FendarenServiceRef.FendarenServices.CashService.ReverseReverseRepoRecord(EditTrnID, EditFreezeID, ceBackDate.EditValue, ceBackDate.EditValue) = False Then ShowWaitForm(False) : System.Windows.Forms.MessageBox.Show("Reverse fail.") : Exit Sub
                        Dim nullDataTable As DataTable = Nothing

                        ' A reverse repo is posted with a negated amount, the current time as the
                        ' accounting date and auto-settle forced on. No collateral or margin
                        ' tables are sent.
                        FendarenServiceRef.FendarenServices.ProcessingService.ReverseRepoToCshEvent(sTrnCode, sCurrency, sSearchSecurityCode,
                                                    dPlacementDate, dValueDate, dMaturity, sStockCode, sSecurityCode, Convert.ToDouble(Decimal.Divide(ceRate.Value, 100)), dQty * -1, iCustodianCPCode, cmbSourceBankAcc.Text, sPayType, FendarenServiceRef.SecurityManager.CurrentUser.U_ID, Date.Now.ToString, cePlacementDate.EditValue, ceMaturityDate.EditValue, True, dAutoSettleInt,
                                                    "", dTotalNominalUnitAmount, bIsRepo, nullDataTable, nullDataTable, dThreshold)
                    Else
                        Dim nullDataTable As DataTable = Nothing

                        FendarenServiceRef.FendarenServices.ProcessingService.ReverseRepoToCshEvent(sTrnCode, sCurrency, sSearchSecurityCode,
                                                    dPlacementDate, dValueDate, dMaturity, sStockCode, sSecurityCode, Convert.ToDouble(Decimal.Divide(ceRate.Value, 100)), dQty * -1, iCustodianCPCode, cmbSourceBankAcc.Text, sPayType, FendarenServiceRef.SecurityManager.CurrentUser.U_ID, Date.Now.ToString, cePlacementDate.EditValue, ceMaturityDate.EditValue, True, dAutoSettleInt,
                                                    "", dTotalNominalUnitAmount, bIsRepo, nullDataTable, nullDataTable, dThreshold)

                    End If
                End If
                ' This message and the reset below run even if the posting call posted nothing. No
                ' result from ReverseRepoToCshEvent is checked.
                ShowWaitForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show("Reverse Repo Event Done.", MYLanguage.Str_Done, System.Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Information)

                ' Clearing both IDs and lblEditMode returns the control to new-booking mode. The
                ' next save takes the non-edit path.
                EditFreezeID = ""
                EditTrnID = ""
                rgRROD.EditValue = ""
                rgRROD.Enabled = True
                cmbFundCode.EditValue = ""
                cmbFundCode.Enabled = True

                cePlacementDate.EditValue = False
                ceMaturityDate.EditValue = False
                cePlacementDate.Enabled = True
                ceMaturityDate.Enabled = True

                lblEditMode.Text = ""
                ceAutoSettle.EditValue = False

                InitialSetting()

                btnSave.Text = MainMdl.MYLanguage.Btn_Save
                btnEdit.Text = MainMdl.MYLanguage.Btn_EditS
            End If
        Catch ex As Exception
            ShowWaitForm(False)
            ' The exception policy decides whether the error is rethrown to the caller or only
            ' handled here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Returns interest accrued to maturity for auto-settlement. It is nonzero only when the
    ''' maturity date is on or before the business date and the maturity checkbox is checked.
    ''' </summary>
    Private Function MaturityInterestAutoSettleEventHandles(ByVal sStockCode As String) As Double
        Try
            Dim iBasis As Integer
            Dim dTotalInterestAccrued As Double = 0

            ' The day-count basis is read from the security record found by the key passed in. It
            ' becomes the divisor of the accrual.
            iBasis = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("Basis", "aaCshSecurityPdf", "qCshLink", sStockCode)

            If deMaturityDate.DateTime <= dtBoBizDate And ceMaturityDate.EditValue = True Then
                Dim dNominalAmount As Double = ceAmount.Text

                ' Interest is amount times rate over 100, times placement-to-maturity days,
                ' divided by basis. The result is rounded to 2 places away from zero, made
                ' positive, then rounded for the currency. For example, 1,000,000 at 5% for 30
                ' days on basis 365 gives 4109.59.
                dTotalInterestAccrued = FendarenServiceRef.FendarenServices.UtilityService.CurrencyRound(Math.Abs(CDec(Math.Round(dNominalAmount * Convert.ToDouble(Decimal.Divide(ceRate.Value, 100)) * DateDiff("d", dePlacementDate.DateTime, deMaturityDate.DateTime) / iBasis, 2, MidpointRounding.AwayFromZero))).ToString, cmbCurrency.Text)

            End If

            ' If an exception is handled and not rethrown, this assignment is skipped and the
            ' function returns 0.
            MaturityInterestAutoSettleEventHandles = dTotalInterestAccrued
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True Then Throw
        End Try

    End Function

    ''' <summary>
    ''' The button toggles. Outside edit mode it loads a transaction for editing; in edit mode it
    ''' cancels and resets the form.
    ''' </summary>
    Private Sub btnEdit_Click(sender As Object, e As EventArgs) Handles btnEdit.Click
        If lblEditMode.Text = "" Then
            Try
                Dim frmSel As New FormRPReverseRepoListing
                Cursor = Cursors.WaitCursor
                frmSel.ShowDialog()

                EditTrnID = frmSel.ReturnSelectedTrnID()
                frmSel.Dispose()

                ' An empty selection from the listing dialog leaves the form unchanged, apart from
                ' restoring the cursor.
                If EditTrnID = "" Then Me.Cursor = Cursors.Default : Exit Sub

                InitialSetting()

                Dim obj As New FendarenServiceRef.RS_RadarPortFolio.DsProGenBo.BoAAAPositionTrnDataTable
                obj = FendarenServiceRef.FendarenServices.RadarPortFolioService.GetTranByEventID(EditTrnID)
                Cursor = Cursors.Default
                lblEditMode.Text = "Edit Mode"
                ' firstEdit stays True while the editors are filled below and is cleared at the
                ' end of loading.
                firstEdit = True
                btnSave.Enabled = True

                deMaturityDate.Enabled = True
                ceRate.Enabled = True
                ceHairCut.Enabled = True
                ceAmount.Enabled = True
                cmbCurrency.Enabled = True
                cmbFI.Enabled = True
                cmbSourceBankAcc.Enabled = True

                lblAccDate.Visible = True
                deAccDate.Visible = True
                deAccDate.DateTime = obj(0)("TradeDate")

                ceBackDate.Visible = True
                ceBackDate.EditValue = True

                ' A trade dated before the business date is treated as back-dated, so both date
                ' checkboxes are set.
                If obj(0)("TradeDate") < dtBoBizDate Then
                    cePlacementDate.EditValue = True
                    ceMaturityDate.EditValue = True
                Else
                    cePlacementDate.EditValue = False
                    ceMaturityDate.EditValue = False
                End If
                dePlacementDate.Enabled = False
                cePlacementDate.Enabled = False
                ceMaturityDate.Enabled = False
                ceAutoSettle.EditValue = False
                ' The "RE" check runs first, so any code containing RE is loaded as a repo. Repos
                ' and reverse repos take their facility ID from ParcelID. Overdrafts leave
                ' EditFreezeID unchanged.
                If CBool(obj(0)("qTrnCode").Contains("RE")) Then
                    rgRROD.EditValue = "REPO"
                    EditFreezeID = obj(0)("ParcelID")
                ElseIf CBool(obj(0)("qTrnCode").Contains("RD")) Then
                    rgRROD.EditValue = "OVERDRAFT"
                ElseIf CBool(obj(0)("qTrnCode").Contains("RG")) Then
                    rgRROD.EditValue = "REVERSEREPO"
                    EditFreezeID = obj(0)("ParcelID")
                End If
                cmbFundCode.SetMyValue(obj(0)("qFundCode"))
                cmbCurrency.SetMyValue(obj(0)("SettCurrency"))
                cmbFI.SetMyValue(obj(0)("qCPCode"))
                cmbSourceBankAcc.SetMyValue(obj(0)("qBankAccNo"))
                ceAmount.EditValue = Math.Abs(obj(0)("UnitFaceValue"))
                ' Stored rate, haircut and threshold are fractions. They are multiplied by 100
                ' here to match the divide-by-100 in SaveData, so 0.05 shows as 5.
                ceRate.EditValue = obj(0)("TranYTM") * 100
                ceHairCut.EditValue = Val(FendarenServiceRef.FendarenServices.UtilityService.GetDesc("HairCut", "BoCshFacilityTrn", "qFacilityID", EditFreezeID)) * 100

                ' FillGridDate is False while the placement and value dates are set and True again
                ' before the maturity date is set.
                FillGridDate = False
                dePlacementDate.DateTime = obj(0)("TradeDate")
                deValueDate.DateTime = obj(0)("ValueDate")
                FillGridDate = True
                deMaturityDate.DateTime = obj(0)("MaturityDate")

                ceThreshold.Value = CDec(obj(0).fTranRefPrice) * 100

                btnSave.Text = MainMdl.MYLanguage.Str_ModeUpdate
                btnEdit.Text = MainMdl.MYLanguage.Btn_Cancel

                ' Clearing the grid columns and disabling the grid hides the collateral grid for
                ' non-repo types. Repos rebuild it through FillEditGrid.
                gvRR.Columns.Clear()
                gcRR.Enabled = False
                rgRROD.Enabled = False
                cmbFundCode.Enabled = False
                If obj(0)("qTrnCode").Contains("RE") = True Then
                    FillEditGrid()
                End If

                firstEdit = False
            Catch ex As Exception
                If ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True Then Throw

            End Try
        Else
            ' Cancel clears the edit IDs and the edit label, so the next SaveData takes the
            ' new-booking path.
            EditFreezeID = ""
            EditTrnID = ""
            lblEditMode.Text = ""
            rgRROD.EditValue = ""
            rgRROD.Text = ""
            cmbFundCode.EditValue = ""
            cmbFundCode.Text = ""

            cePlacementDate.EditValue = False
            ceMaturityDate.EditValue = False
            cePlacementDate.Enabled = True
            ceMaturityDate.Enabled = True
            ceAutoSettle.EditValue = False

            InitialSetting()

            btnSave.Text = MainMdl.MYLanguage.Btn_Save
            btnEdit.Text = MainMdl.MYLanguage.Btn_EditS
            rgRROD.Enabled = True
            cmbFundCode.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Refills the collateral grid and reselects the rows already pledged to the facility in
    ''' EditFreezeID. SaveData later rebuilds the collateral table from this selection.
    ''' </summary>
    Public Sub FillEditGrid()
        Try
            FillGrid()
            Dim obpCollateral As New FendarenServiceRef.RS_RadarPortFolio.DsProCshBo.BoCshCollateralMstTrnDataTable

            obpCollateral = FendarenServiceRef.FendarenServices.RadarPortFolioService.GetCollateralByFacilityID(EditFreezeID)
            For i = 0 To gvRR.RowCount - 1
                For a = 0 To obpCollateral.Rows.Count - 1
                    ' A grid row matches the first collateral record with the same master ID
                    ' traded before the maturity date. Its face value, made positive, becomes the
                    ' units to freeze.
                    If gvRR.GetRowCellValue(i, "qMasterID") = obpCollateral(a)("qMasterID") And obpCollateral(a)("TradeDate") < deMaturityDate.DateTime Then
                        gvRR.SetRowCellValue(i, "sendFreezeUnit", Math.Abs(obpCollateral(a)("FaceValue")))
                        ' With a zero unit face value, market value is the price times the
                        ' collateral face value. Otherwise it is the unit face value times the
                        ' price.
                        If gvRR.GetRowCellValue(i, "UnitFaceValue") = 0 Then
                            gvRR.SetRowCellValue(i, "MarketValueSC", gvRR.GetRowCellValue(i, "MarketPrice") * obpCollateral(a)("FaceValue"))
                        Else
                            Dim value1 As Double = gvRR.GetRowCellValue(i, "UnitFaceValue") * gvRR.GetRowCellValue(i, "MarketPrice")
                            gvRR.SetRowCellValue(i, "MarketValueSC", value1)
                        End If
                        gvRR.SelectRow(i)
                        Exit For
                    End If
                Next
                ' Scanning stops once the number of selected rows reaches the number of collateral
                ' records. For example, with 2 records the loop ends after the second match.
                If gvRR.GetSelectedRows.Length >= obpCollateral.Rows.Count Then
                    Exit For
                End If
            Next
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True Then Throw
        End Try
    End Sub

#End Region

End Class
