' Saves currency forward order rows from the grid into the FoCurOrderTrn table through
' RadarDerivativeService, and checks grid rows entered by hand or uploaded from Excel.
' SaveToFOTable runs CheckEOD on every row first and stops with an error list if any row fails. It
' then loads or creates one record per row that has a fund code, fills it from the header controls
' and the row, and saves each record on its own. The class-level values PlacementDT, bNew, bOpen
' and bWSFlag control how records are found, signed and priced. The two Boolean functions walk the
' rows in order and stop at the first failed check, returning False and a row-numbered message
' through their ByRef argument.
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices
Imports FendarenCommonLib.ClassCommonLib

Partial Public Class UcRPCurrencyForward
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Variables"

#End Region

    ''' <summary>
    ''' v_sTrnCode is written to qTrnCode on every record and also picks the pricing path: "WO"
    ''' zeroes the amounts and rates, and any other code fills them from the grid and the calculator
    ''' controls. Exceptions go to ExceptionPolicy and are rethrown only when the policy asks for
    ''' it.
    ''' </summary>
    Private Sub SaveToFOTable(ByVal v_sTrnCode As String)
        Try
            ' This starting row is replaced inside the loop before it is used, either by a new row
            ' or by the row fetched for the grid line.
            Dim r_FoCurTrn As RS_RadarDerivative.DsProDevFo.FoCurOrderTrnRow = PlacementDT.NewFoCurOrderTrnRow()
            Dim dsDuplicate As New DataTable
            Dim sSecurityCode, sHPFC As String
            Dim iHedgeCurrFlag As Integer
            Dim dHPNow As Decimal
            Dim dClientBuyAmt As Double
            Dim dBankBuyAmt As Double
            Dim sGroupID As String = txtGroupID.Text
            Dim dBnkPrice, dClosePrice As Decimal
            Dim ErrMsg As String = ""
            Dim bDuplicate As Boolean = False

            ' A blank group ID draws one new "FWG" run number before any row is checked, so every
            ' record saved in this call shares the same qGroupID.
            If sGroupID = "" Then
                sGroupID = FendarenServices.UtilityService.GetFendarenRunNo("FWG")
            End If

            ' An empty grid shows the no-record message and leaves without writing anything.
            If GridView1.RowCount > 0 Then
                For iRow As Integer = 0 To GridView1.RowCount - 1
                    ' The security code joins four header values with "*", so inputs X, A, B and C
                    ' give "X*A*B*C". The result is the same for every row.
                    sSecurityCode = txtCurr.Text & "*" &
                                    txtCurr1.EditValue & "*" &
                                    txtCurr2.EditValue & "*" &
                                    txtCshCP.EditValue

                    ' CheckEOD gets a 1-based row number. A non-empty return means the row failed,
                    ' and its message is added to the upload error list. All rows are checked
                    ' before stopping, so the user sees every failing row at once.
                    If CheckEOD(iRow + 1, GridView1.GetRowCellValue(iRow, "qFundCode"), sSecurityCode, ErrMsg) <> "" Then
                        ListBoxExcelUpload.Items.Add(ErrMsg)
                        bDuplicate = True
                    End If
                Next
                ' Any CheckEOD failure stops the save before a single record is written.
                If bDuplicate = True Then
                    grpUploadErrorList.Visible = True
                    MessageBox.Show(MYLanguage.Str_PlsChkErr, MYLanguage.Str_Error)
                    Exit Sub
                End If
                For iRow As Integer = 0 To GridView1.RowCount - 1
                    With GridView1
                        ' A row whose fund code is blank after trimming is skipped, and no record
                        ' is made for it.
                        If Trim(.GetRowCellValue(iRow, "qFundCode")) <> "" Then
                            PlacementDT = New RS_RadarDerivative.DsProDevFo.FoCurOrderTrnDataTable
                            ' The lookup by the row's qCurTrnID replaces PlacementDT, so the table
                            ' holds at most this row's stored record when the update runs.
                            PlacementDT = RadarDerivativeService.GetFoCurOrdTrnByCurOrdID(CStr(.GetRowCellValue(iRow, "qCurTrnID")))

                            ' With no stored record, a new row gets a fresh "FWD" run number as
                            ' its ID, a fixed OrderKeyInDate of 1 Jan 3000 and a blank
                            ' OrderKeyInBy. bNew marks that the row must be added before the
                            ' update.
                            If PlacementDT.Rows.Count = 0 Then
                                r_FoCurTrn = PlacementDT.NewFoCurOrderTrnRow()
                                r_FoCurTrn.qCurTrnID = FendarenServices.UtilityService.GetFendarenRunNo("FWD")
                                r_FoCurTrn.OrderKeyInDate = ConvertStrToDate("1-jan-3000")
                                r_FoCurTrn.OrderKeyInBy = ""
                                bNew = True
                            Else
                                ' Only the first returned row is edited. Changes are made in
                                ' place, so the update call saves them.
                                r_FoCurTrn = PlacementDT(0)
                                bNew = False
                            End If

                            sSecurityCode = txtCurr.Text & "*" &
                                            txtCurr1.EditValue & "*" &
                                            txtCurr2.EditValue & "*" &
                                            txtCshCP.EditValue

                            ' The security code check runs only for new records, and only when all
                            ' three currency and counterparty fields have text.
                            If txtCurr1.Text <> "" And txtCurr2.Text <> "" And txtCshCP.Text <> "" And bNew Then
                                ' iHedgeCurrFlag is 1 when the hedge currency equals the part of
                                ' the currency pair that GetParam returns for index 1 with "/" as
                                ' the separator; otherwise it is -1. The flag and the settled
                                ' currency go to CheckSecCodeExist.
                                sHPFC = GetParam(cmbCurrPair.Text, "/", 1).ToString

                                If cmbHedgeCurr.Text = sHPFC Then
                                    iHedgeCurrFlag = 1
                                Else
                                    iHedgeCurrFlag = -1
                                End If
                                CheckSecCodeExist(sSecurityCode, cmbSettledCurr.EditValue, iHedgeCurrFlag)

                            End If

                            ' When bOpen is False, the face value is stored with its sign flipped,
                            ' so a grid value of 1,000,000 is saved as -1,000,000. The close ID
                            ' comes from qMasterID in both branches.
                            If bOpen = True Then
                                r_FoCurTrn.qCurTrnCloseID = .GetRowCellValue(iRow, "qMasterID")
                                r_FoCurTrn.DEV_FaceValue = .GetRowCellValue(iRow, "DEV_FaceValue")
                            Else
                                r_FoCurTrn.qCurTrnCloseID = .GetRowCellValue(iRow, "qMasterID")
                                r_FoCurTrn.DEV_FaceValue = .GetRowCellValue(iRow, "DEV_FaceValue") * -1
                            End If
                            r_FoCurTrn.qGroupID = sGroupID
                            r_FoCurTrn.qInstructionID = ""
                            r_FoCurTrn.qTrnCode = v_sTrnCode
                            r_FoCurTrn.qFundCode = .GetRowCellValue(iRow, "qFundCode")
                            r_FoCurTrn.qProductType = "FWD"
                            ' CDate parses the date pickers' text. Text that cannot be parsed
                            ' throws into the Catch, and rows already sent to the update stay
                            ' saved.
                            r_FoCurTrn.TradeDate = CDate(dtpTradeDate.Text)
                            r_FoCurTrn.SettleDate = CDate(dtpSpotDate.Text)
                            r_FoCurTrn.FixingDate = CDate(dtpFixingDate.Text)

                            r_FoCurTrn.DEV_MaturityDate = CDate(dtpMaturityDate.Text)
                            r_FoCurTrn.CurrencyPair = cmbCurrPair.Text
                            r_FoCurTrn.DEV_HedgeCurr = cmbHedgeCurr.Text
                            r_FoCurTrn.SettledCurr = cmbSettledCurr.Text

                            ' For "WO", the retail price comes from the row's fRefPrice when
                            ' bWSFlag is set, otherwise from CalcListRefPrice. dClosePrice is
                            ' never assigned on this path during the call, so the later
                            ' CloseRefPrice assignment still writes 0.
                            If v_sTrnCode = "WO" Then
                                If bWSFlag = True Then
                                    dBnkPrice = .GetRowCellValue(iRow, "fRefPrice")
                                    dHPNow = CalcListWSPrice.Value
                                Else
                                    dBnkPrice = CalcListRefPrice.Value
                                    dHPNow = dBnkPrice
                                End If

                                r_FoCurTrn.CloseRefPrice = 0

                                ' stlt amt WS buy/sell
                                r_FoCurTrn.BuyWSAmt = 0
                                r_FoCurTrn.BuyRetailAmt = 0
                                r_FoCurTrn.ExchgRateWS = 0
                                r_FoCurTrn.ExchgRateRetail = 0
                                r_FoCurTrn.WSProfit = 0
                                r_FoCurTrn.DeliverFXFlag = 0
                            Else
                                ' With bWSFlag set, WSProfit and the client amount come from the
                                ' row, and the bank amount comes from CalcSettleAmt. Without it,
                                ' the bank amount copies the client amount, so a SettledAmt of
                                ' 50,000 sets both BuyWSAmt and BuyRetailAmt to 50,000.
                                If bWSFlag = True Then
                                    r_FoCurTrn.WSProfit = .GetRowCellValue(iRow, "WSProfit")
                                    dClientBuyAmt = .GetRowCellValue(iRow, "SettledAmt")
                                    dBankBuyAmt = CalcSettleAmt.Value
                                    dHPNow = CalcListWSPrice.Value
                                    dBnkPrice = .GetRowCellValue(iRow, "fRefPrice")
                                    dClosePrice = .GetRowCellValue(iRow, "fRefPrice")
                                Else
                                    r_FoCurTrn.WSProfit = 0
                                    dClientBuyAmt = .GetRowCellValue(iRow, "SettledAmt")
                                    dBankBuyAmt = dClientBuyAmt
                                    dBnkPrice = CalcListRefPrice.Value
                                    dHPNow = dBnkPrice
                                    dClosePrice = CalcCloseRefPrice.Value
                                End If
                                r_FoCurTrn.BuyWSAmt = dBankBuyAmt
                                r_FoCurTrn.BuyRetailAmt = dClientBuyAmt

                                ' Both exchange rates are taken from the same CalcExRateBnk
                                ' control.
                                r_FoCurTrn.ExchgRateWS = CalcExRateBnk.EditValue
                                r_FoCurTrn.ExchgRateRetail = CalcExRateBnk.EditValue
                                ' The checkbox state is stored as 1 when checked and 0 otherwise.
                                r_FoCurTrn.DeliverFXFlag = IIf(chkDeliverFXFlag.Checked = True, 1, 0)
                            End If

                            ' These fields are reset on every save, including for stored records,
                            ' so any earlier values in them are overwritten.
                            r_FoCurTrn.OrderBuyRetailAmt = 0
                            r_FoCurTrn.DEV_ForwardPointBank = 0
                            r_FoCurTrn.DEV_ForwardPointClient = 0
                            ' RefPriceWS takes the price from CalcListWSPrice on the bWSFlag
                            ' paths. RefPriceRetail takes the bank or reference price chosen
                            ' above.
                            r_FoCurTrn.RefPriceWS = dHPNow
                            r_FoCurTrn.RefPriceRetail = dBnkPrice
                            r_FoCurTrn.CloseRefPrice = dClosePrice
                            r_FoCurTrn.LastDonePrice = 0
                            r_FoCurTrn.qCPCode = cmbFI.Text
                            r_FoCurTrn.qStockCode = sSecurityCode
                            ' Each save resets the upload flag to "F" and clears ErrDesc.
                            r_FoCurTrn.Uploaded = "F"
                            r_FoCurTrn.ErrDesc = ""
                            ' ToString turns a DBNull cell into an empty string.
                            r_FoCurTrn.Remarks = .GetRowCellValue(iRow, "Remarks").ToString
                            r_FoCurTrn.qRepresentativeID = .GetRowCellValue(iRow, "qRepresentativeID").ToString
                            r_FoCurTrn.TreasuryDealer = txtTreasuryDealer.Text
                            r_FoCurTrn.Email_Status = ""
                            r_FoCurTrn.vaHedgeTagKey = txtHedgeTagKey.Text
                            r_FoCurTrn.ValCode = txtValCode.Text
                            r_FoCurTrn.ReferenceNo = txtRefNo.Text

                            ' Both the dealer and the general key-in stamps get the same system
                            ' time and current user, on new records and on edited ones alike.
                            r_FoCurTrn.DealerKeyInDate = UtilityService.g_dtSysNow
                            r_FoCurTrn.DealerKeyInBy = SecurityManager.CurrentUser.U_ID

                            r_FoCurTrn.KeyInDate = UtilityService.g_dtSysNow
                            r_FoCurTrn.KeyInBy = SecurityManager.CurrentUser.U_ID

                            ' Only a new row must be added to the table. A fetched row already
                            ' belongs to PlacementDT.
                            If bNew Then
                                PlacementDT.AddFoCurOrderTrnRow(r_FoCurTrn)
                            End If

                            ' The update runs once per grid row. If a later row throws, the rows
                            ' already saved are kept.
                            RadarDerivativeService.UpdateFoCurOrdTrn(PlacementDT)

                        End If
                    End With
                Next

                ' After the loop, the grid's data source is cleared and Init is called to reset
                ' the screen for the next entry.
                MessageBox.Show(MYLanguage.Str_RecordSaved, MYLanguage.Str_Successful, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                GridControl1.DataSource.Clear()
                Init()

            Else
                MessageBox.Show(MYLanguage.Str_NoRecord, MYLanguage.Stt_NotDone, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Exit Sub
            End If

        Catch ex As Exception
            ' When the "PresentationPolicy" handler returns True, the exception is rethrown with
            ' its stack kept. Otherwise it is absorbed and the method ends.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Checks each row in turn: a fund code is present, the face value is non-zero, Veto is True,
    ''' and fRefPrice is non-zero when bWSFlag is set. The first failure sets a message such as "Row
    ''' 3 - " plus the invalid fund code text and returns False. An empty grid returns True.
    ''' </summary>
    Private Function ValidateFWDEntry(Optional ByRef r_sErrMsg As String = "") As Boolean
        Dim Rowindex As Integer
        Try
            ValidateFWDEntry = True

            With GridView1
                For Rowindex = 0 To .RowCount - 1
                    If .GetRowCellValue(Rowindex, "qFundCode") = "" Then
                        r_sErrMsg = "Row " & Rowindex + 1 & " - " & MYLanguage.Str_InvalidFndCode
                        ' GoTo leaves the loop and the With block and jumps straight to InvldHdr,
                        ' so later rows are not checked.
                        GoTo InvldHdr
                    End If

                    If .GetRowCellValue(Rowindex, "DEV_FaceValue") = 0 Then
                        r_sErrMsg = "Row " & Rowindex + 1 & " - " & MYLanguage.Str_InvalidFV
                        GoTo InvldHdr
                    End If

                    ' The row passes only when its Veto cell holds True.
                    If .GetRowCellValue(Rowindex, "Veto") = False Then
                        r_sErrMsg = "Row " & Rowindex + 1 & " - " & MYLanguage.Str_VetoFailed
                        GoTo InvldHdr
                    End If


                    If bWSFlag Then
                        If .GetRowCellValue(Rowindex, "fRefPrice") = 0 Then
                            r_sErrMsg = "Row " & Rowindex + 1 & " - " & "Invalid " & MYLanguage.Col_ClientFwdRefPrice
                            GoTo InvldHdr
                        End If
                    End If

                Next
            End With

            ' This point is reached only when the loop finishes without a jump, so the result is
            ' still True and the function exits. The code under the label runs only through GoTo.
            If ValidateFWDEntry = True Then
                Exit Function
            End If

InvldHdr:
            ValidateFWDEntry = False

        Catch ex As Exception
            ' If the policy absorbs an exception, the function returns its last assigned value,
            ' which is True unless InvldHdr was reached.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function

    ''' <summary>
    ''' Applies the Excel upload checks to each row in a fixed order: the four dates, then the text
    ''' fields, prices, face value, stock code and Veto. Each message has the form "Row n - Invalid"
    ''' plus the column caption, except the veto message. The first failure returns False.
    ''' </summary>
    Private Function ValidateFWDExcelEntry(Optional ByRef r_sErrMsg As String = "") As Boolean

        Dim Rowindex As Integer

        Try
            ValidateFWDExcelEntry = True
            With GridView1
                For Rowindex = 0 To .RowCount - 1

                    ' A date cell fails only when it holds DBNull; the value itself is not checked
                    ' here.
                    If IsDBNull(.GetRowCellValue(Rowindex, "TradeDate")) Then
                        r_sErrMsg = "Row " & Rowindex + 1 & " - Invalid " & MYLanguage.Col_TradeDate
                        GoTo InvldHdr
                    End If

                    If IsDBNull(.GetRowCellValue(Rowindex, "SettleDate")) Then
                        r_sErrMsg = "Row " & Rowindex + 1 & " - Invalid " & MYLanguage.Col_SettlementDate
                        GoTo InvldHdr
                    End If

                    If IsDBNull(.GetRowCellValue(Rowindex, "MaturityDate")) Then
                        r_sErrMsg = "Row " & Rowindex + 1 & " - Invalid " & MYLanguage.Col_MaturityDate
                        GoTo InvldHdr
                    End If

                    If IsDBNull(.GetRowCellValue(Rowindex, "FixingDate")) Then
                        r_sErrMsg = "Row " & Rowindex + 1 & " - Invalid " & MYLanguage.Col_FixingDate
                        GoTo InvldHdr
                    End If

                    If .GetRowCellValue(Rowindex, "qTrnCode") = "" Then
                        r_sErrMsg = "Row " & Rowindex + 1 & " - Invalid " & MYLanguage.Col_TranCode
                        GoTo InvldHdr
                    End If

                    If .GetRowCellValue(Rowindex, "qCPCode") = "" Then
                        r_sErrMsg = "Row " & Rowindex + 1 & " - Invalid " & MYLanguage.Col_CounterParty
                        GoTo InvldHdr
                    End If

                    If .GetRowCellValue(Rowindex, "CurrencyPair") = "" Then
                        r_sErrMsg = "Row " & Rowindex + 1 & " - Invalid " & MYLanguage.Col_CurrencyPair
                        GoTo InvldHdr
                    End If

                    If .GetRowCellValue(Rowindex, "HedgeCurrency") = "" Then
                        r_sErrMsg = "Row " & Rowindex + 1 & " - Invalid " & MYLanguage.Col_HedgeCurrency
                        GoTo InvldHdr
                    End If

                    If .GetRowCellValue(Rowindex, "SettledCurrency") = "" Then
                        r_sErrMsg = "Row " & Rowindex + 1 & " - Invalid " & MYLanguage.Col_SettleCurrency
                        GoTo InvldHdr
                    End If

                    If .GetRowCellValue(Rowindex, "qFundCode") = "" Then
                        r_sErrMsg = "Row " & Rowindex + 1 & " - Invalid " & MYLanguage.Col_FundCode
                        GoTo InvldHdr
                    End If

                    ' The DBNull test comes before the zero test, so the numeric comparison only
                    ' runs on a value that is present.
                    If IsDBNull(.GetRowCellValue(Rowindex, "fRefPrice")) Then
                        r_sErrMsg = "Row " & Rowindex + 1 & " - Invalid " & MYLanguage.Col_ClientFwdRefPrice
                        GoTo InvldHdr
                    End If

                    If .GetRowCellValue(Rowindex, "fRefPrice") = 0 Then
                        r_sErrMsg = "Row " & Rowindex + 1 & " - Invalid " & MYLanguage.Col_ClientFwdRefPrice
                        GoTo InvldHdr
                    End If

                    If IsDBNull(.GetRowCellValue(Rowindex, "ForwardPrice")) Then
                        r_sErrMsg = "Row " & Rowindex + 1 & " - Invalid " & MYLanguage.Col_FwdPrice
                        GoTo InvldHdr
                    End If

                    ' ForwardPrice must be present on every row, but it must be non-zero only when
                    ' the row's transaction code is "WC".
                    If .GetRowCellValue(Rowindex, "qTrnCode") = "WC" Then
                        If .GetRowCellValue(Rowindex, "ForwardPrice") = 0 Then
                            r_sErrMsg = "Row " & Rowindex + 1 & " - Invalid " & MYLanguage.Col_FwdPrice
                            GoTo InvldHdr
                        End If
                    End If


                    If IsDBNull(.GetRowCellValue(Rowindex, "DEV_FaceValue")) Then
                        r_sErrMsg = "Row " & Rowindex + 1 & " - Invalid " & MYLanguage.Col_FaceValue
                        GoTo InvldHdr
                    End If

                    If .GetRowCellValue(Rowindex, "DEV_FaceValue") = 0 Then
                        r_sErrMsg = "Row " & Rowindex + 1 & " - Invalid " & MYLanguage.Col_FaceValue
                        GoTo InvldHdr
                    End If

                    If .GetRowCellValue(Rowindex, "qStockCode") = "" Then
                        r_sErrMsg = "Row " & Rowindex + 1 & " - Invalid " & MYLanguage.Col_StockCode
                        GoTo InvldHdr
                    End If

                    ' This check comes last, so a veto failure is reported only after every field
                    ' on the row has passed.
                    If .GetRowCellValue(Rowindex, "Veto") = False Then
                        r_sErrMsg = "Row " & Rowindex + 1 & " - " & MYLanguage.Str_VetoFailed
                        GoTo InvldHdr
                    End If

                Next
            End With

            ' Reaching this point after the loop means every row passed, so True is returned.
            ' Failures arrive at InvldHdr only through GoTo.
            If ValidateFWDExcelEntry = True Then
                Exit Function
            End If

InvldHdr:
            ValidateFWDExcelEntry = False
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function

End Class
