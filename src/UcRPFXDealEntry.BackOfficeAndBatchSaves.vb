' Turns the deal-entry grid into rows for the service layer in three ways: a single back-office
' forex event, a back-office batch upload, and a front-office batch upload that saves one order
' row per grid row. The back-office saves rebuild DTFRX on each call and skip grid rows with an
' empty qFundCode. The front-office save first checks every row with CheckEOD. Each save calls
' FendarenServices, shows a message and then calls Init. On error, each save passes the exception
' to ExceptionPolicy's "PresentationPolicy" and rethrows it when that returns True. Validation and
' CheckTotalAmt check the entries, and CheckTotalAmt also sets dTotalAmt.
#Region "Imports"
Imports DevExpress.XtraEditors

Imports FendarenCommonLib.ClassCommonLib
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Grid

Imports FendarenServiceRef
Imports FendarenServiceRef.RS_RadarDerivative.DsProDevFo
#End Region

Partial Public Class UcRPFXDealEntry
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Methods"

    ''' <summary>
    ''' Builds DTFRX from the grid and sends it with the form's header values in one FRXEvent call.
    ''' bWSFlag and the buy/sell choice set the direction. In wholesale mode a Buy gives "XS",
    ''' reverses the currencies and swaps BuyAmt/SellAmt. In normal mode a Buy gives "XP" and keeps
    ''' everything as entered. Example: normal mode, Sell, cmbCurr1 USD, cmbCurr2 MYR gives bcurr1
    ''' MYR, bcurr2 USD, "XS", and each row's grid BuyAmt is stored as SellAmt.
    ''' </summary>
    Private Sub SaveToBackOffice()
        Try

            'FRX Buy USD -> 
            Dim bcurr1 As String
            Dim bcurr2 As String
            Dim retailrate As Double
            Dim TranType As String = ""

            '*Business*
            Dim drFRX As DataRow

            ' Recreated on every save so rows from an earlier save are never sent again. Every
            ' column assigned below must exist in the table QuickDTColumn builds from sCol, or
            ' DataRow.Item throws ArgumentException.
            DTFRX = New DataTable
            Call QuickDTColumn(DTFRX, sCol)
            DTFRX.TableName = "FRXTrn"

            ' Read once and passed to FRXEvent in both modes. Only normal mode also copies this
            ' rate into each row; wholesale rows keep their own grid rate.
            retailrate = Convert.ToDouble(CalcWSRate.Value)

            If bWSFlag = True Then

                ' Wholesale Buy is stored from the other side: bcurr1 takes cmbCurr2 and the
                ' amounts are swapped below.
                If cmbTranType1.Text = StrCmdTranTypeBuy Then
                    bcurr1 = cmbCurr2.Text
                    bcurr2 = cmbCurr1.Text

                    TranType = "XS" 'Buy Usd = Sell Myr
                Else
                    bcurr1 = cmbCurr1.Text
                    bcurr2 = cmbCurr2.Text
                    TranType = "XP"

                End If

                For iCount = 0 To GridView1.RowCount - 1
                    With GridView1
                        ' Rows whose fund code compares equal to "" are skipped, so they never
                        ' reach the service.
                        If .GetRowCellValue(iCount, "qFundCode") <> "" Then
                            drFRX = DTFRX.NewRow
                            drFRX.Item("qFundCode") = .GetRowCellValue(iCount, "qFundCode")
                            drFRX.Item("ExchgRateRetail") = .GetRowCellValue(iCount, "ExchgRateRetail")
                            drFRX.Item("WSProfit") = .GetRowCellValue(iCount, "WSProfit")
                            drFRX.Item("Remarks") = .GetRowCellValue(iCount, "Remarks")

                            If cmbTranType1.Text = StrCmdTranTypeBuy Then
                                drFRX.Item("BuyAmt") = .GetRowCellValue(iCount, "SellAmt")
                                drFRX.Item("SellAmt") = .GetRowCellValue(iCount, "BuyAmt")
                            Else
                                drFRX.Item("BuyAmt") = .GetRowCellValue(iCount, "BuyAmt")
                                drFRX.Item("SellAmt") = .GetRowCellValue(iCount, "SellAmt")
                            End If

                            ' Read through the GcEventID column object rather than by field name.
                            drFRX.Item("qEventTrxID") = .GetRowCellValue(iCount, GcEventID)
                            drFRX.Item("qGroupID") = txtGroupID.Text
                            DTFRX.Rows.Add(drFRX)
                        End If
                    End With
                Next

            Else
                'Retain Valid US Dollar Rate Customize based On transaction
                If cmbTranType1.Text = StrCmdTranTypeBuy Then

                    With GridView1
                        bcurr1 = cmbCurr1.Text
                        bcurr2 = cmbCurr2.Text
                        TranType = "XP"
                    End With

                Else
                    bcurr2 = cmbCurr1.Text
                    bcurr1 = cmbCurr2.Text
                    TranType = "XS"
                End If

                For iCount = 0 To GridView1.RowCount - 1

                    With GridView1
                        If .GetRowCellValue(iCount, "qFundCode") <> "" Then
                            drFRX = DTFRX.NewRow
                            drFRX.Item("ExchgRateRetail") = CalcWSRate.Value
                            drFRX.Item("qFundCode") = .GetRowCellValue(iCount, "qFundCode")
                            drFRX.Item("WSProfit") = .GetRowCellValue(iCount, "WSProfit")
                            drFRX.Item("Remarks") = .GetRowCellValue(iCount, "Remarks")

                            If cmbTranType1.Text = StrCmdTranTypeBuy Then
                                drFRX.Item("BuyAmt") = .GetRowCellValue(iCount, "BuyAmt")
                                drFRX.Item("SellAmt") = .GetRowCellValue(iCount, "SellAmt")
                            Else
                                drFRX.Item("SellAmt") = .GetRowCellValue(iCount, "BuyAmt")
                                drFRX.Item("BuyAmt") = .GetRowCellValue(iCount, "SellAmt")
                            End If

                            drFRX.Item("qEventTrxID") = .GetRowCellValue(iCount, GcEventID)
                            drFRX.Item("qGroupID") = txtGroupID.Text
                            DTFRX.Rows.Add(drFRX)
                        End If
                    End With
                Next
            End If

            ' Four parts joined by "*": txtCurr, the two currency editors and the counterparty.
            ' Example: "A*USD*MYR*C1". The same string goes to CheckSecCodeExist and FRXEvent.
            Dim qAttrib As String = txtCurr.Text & "*" & txtCurr1.EditValue _
                     & "*" & txtCurr2.EditValue & "*" & txtCshCP.EditValue

            Call FendarenServices.UtilityService.GetGlobalCurrency()

            ' Uses And, so every operand is evaluated. The lookup check runs only for a new deal
            ' with both currencies and the counterparty filled, and only the code before "/" in
            ' cmbCurrPair is passed.
            If txtCurr1.Text <> "" And txtCurr2.Text <> "" And txtCshCP.Text <> "" And bNew Then
                Dim sCurrencyArray() As String = cmbCurrPair.Text.Split("/")
                Call CheckSecCodeExist(qAttrib, sCurrencyArray(0), False, "", "", "")
            End If

            ' The last argument is simply Not bNew: False for a new deal, True when an existing
            ' one is saved again.
            Call FendarenServices.ProcessingService.FRXEvent(DTFRX, TranType, dtpTradeDate.EditValue, dtpSpotDate.EditValue, cmbCurrPair.EditValue, bcurr1, bcurr2,
                                                               cmbSettCurr.EditValue, cmbFI.EditValue, retailrate, qAttrib, chkAutoSettle.Checked, IIf(bNew = True, False, True))

            XtraMessageBox.Show("Create Forex Event Done.", "Done", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Reached only when FRXEvent returns normally. An exception skips Init, so the form
            ' keeps its entries.
            Call Init()

        Catch ex As Exception
            ' Throw without an argument rethrows with the original stack. When the policy returns
            ' False, the error is swallowed and no success message appears.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Each grid row carries its own currency pair, counterparty, dates and transaction code, so
    ''' nothing comes from the header editors except txtGroupID. All rows go to the service in one
    ''' FRXBatchUpload call.
    ''' </summary>
    Private Sub SaveToBackOfficeBatchUpload()
        Try

            'FRX Buy USD -> 
            Dim drFRX As DataRow
            Dim sCurrency As String = ""
            DTFRX = New DataTable
            ' Adds qStockCode to the column list with the same "|" separator, so each row can
            ' carry its own attribute string.
            sCurrency = sCol & "|qStockCode"
            Call QuickDTColumn(DTFRX, sCurrency)
            DTFRX.TableName = "FRXTrn"

            For iCount = 0 To GridView1.RowCount - 1

                With GridView1
                    If .GetRowCellValue(iCount, "qFundCode") <> "" Then
                        drFRX = DTFRX.NewRow

                        'Retain Valid US Dollar Rate Customize based On transaction
                        Dim sCurrencyArray() As String = .GetRowCellValue(iCount, "CurrencyPair").ToString().Split("/")
                        ' Taken before the sort, so this is the first code as written. For
                        ' "USD/MYR" it is "USD", while the sorted array becomes MYR, USD and
                        ' qAttrib becomes ProductCode*MYR*USD*counterparty. A pair with no "/" has
                        ' one element, so index 1 throws and the Catch handles it.
                        Dim qCurrencyPair As String = sCurrencyArray(0)  ' Currency Pair 

                        Array.Sort(sCurrencyArray)
                        'Kena Swap supaya baca lagi Usd
                        Dim qAttrib As String = ProductCode & "*" & sCurrencyArray(0) & "*" & sCurrencyArray(1) & "*" & .GetRowCellValue(iCount, "qCPCode")

                        ' Lookup creation runs only for new deals and only when both codes and the
                        ' counterparty are non-empty.
                        If sCurrencyArray(0) <> "" And sCurrencyArray(1) <> "" And .GetRowCellValue(iCount, "qCPCode") <> "" And bNew = True Then
                            'Create FX New Lookup Based on FI - Counterparty
                            Call CheckSecCodeExist(qAttrib, qCurrencyPair, True, sCurrencyArray(0), sCurrencyArray(1), .GetRowCellValue(iCount, "qCPCode"))
                        End If

                        drFRX.Item("qFundCode") = .GetRowCellValue(iCount, "qFundCode")
                        ' Stores the sorted attribute, so "USD/MYR" and "MYR/USD" map to the same
                        ' stock code.
                        drFRX.Item("qStockCode") = qAttrib
                        drFRX.Item("qTrnCode") = .GetRowCellValue(iCount, "qTrnCode")

                        drFRX.Item("TradeDate") = .GetRowCellValue(iCount, "TradeDate")
                        drFRX.Item("SettleDate") = .GetRowCellValue(iCount, "SettleDate")

                        'Menurut Blackbox
                        drFRX.Item("ExchgRateRetail") = .GetRowCellValue(iCount, "ExchgRateRetail")

                        drFRX.Item("CurrencyPair") = .GetRowCellValue(iCount, "CurrencyPair")
                        drFRX.Item("qCPCode") = .GetRowCellValue(iCount, "qCPCode")

                        drFRX.Item("WSProfit") = .GetRowCellValue(iCount, "WSProfit")
                        drFRX.Item("Remarks") = .GetRowCellValue(iCount, "Remarks").ToString

                        ' "XP" keeps the grid amounts as entered. Any other code, including blank,
                        ' swaps BuyAmt and SellAmt.
                        If .GetRowCellValue(iCount, "qTrnCode") = "XP" Then
                            drFRX.Item("BuyAmt") = .GetRowCellValue(iCount, "BuyAmt")
                            drFRX.Item("SellAmt") = .GetRowCellValue(iCount, "SellAmt")
                        Else
                            drFRX.Item("SellAmt") = .GetRowCellValue(iCount, "BuyAmt")
                            drFRX.Item("BuyAmt") = .GetRowCellValue(iCount, "SellAmt")
                        End If

                        drFRX.Item("qEventTrxID") = .GetRowCellValue(iCount, GcEventID)
                        drFRX.Item("qGroupID") = txtGroupID.Text

                        DTFRX.Rows.Add(drFRX)
                    End If
                End With
            Next

            Call FendarenServices.ProcessingService.FRXBatchUpload(DTFRX, False, False)

            ' The count covers only rows that were added, so skipped rows are not counted. Zero
            ' rows still shows "0 transactions uploaded."
            If DTFRX.Rows.Count = 1 Then
                XtraMessageBox.Show("Create Forex Event Done. 1 transaction uploaded.", "Done", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                XtraMessageBox.Show("Create Forex Event Done. " & DTFRX.Rows.Count & " transactions uploaded.", "Done", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            Call Init()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Runs in three stages. The first pass runs CheckEOD on every row (numbered from 1) and stops
    ''' if any row fails. Wholesale mode is then rejected. Finally each row is built, saved,
    ''' optionally mailed and its instruction marked DONE.
    ''' </summary>
    Private Sub SaveToFrontOfficeBatchUpload()
        Try
            Dim drFO As FoCurOrderTrnRow = PlacementDT.NewFoCurOrderTrnRow
            Dim bUnit As String
            Dim qUnit As String
            Dim qUnitAmt As Double
            Dim bUnitAmt As Double
            Dim qUnitBook As Double
            Dim bUnitBook As Double

            Dim bOK As Boolean

            'Validation
            Dim bDealBizError As Boolean = False
            Dim sDealBizErrDesc As String = ""
            Dim sDealErrMsg As String = ""

            For iCount = 0 To GridView1.RowCount - 1
                With GridView1
                    Dim sCurrencyArray() As String = .GetRowCellValue(iCount, "CurrencyPair").ToString().Split("/")

                    Array.Sort(sCurrencyArray)
                    'Kena Swap supaya baca lagi Usd
                    Dim qAttrib As String = ProductCode & "*" & sCurrencyArray(0) & "*" & sCurrencyArray(1) & "*" & .GetRowCellValue(iCount, "qCPCode")

                    'Check Previous EOD date
                    If CheckEOD(iCount + 1, .GetRowCellValue(iCount, "qFundCode"), qAttrib, sDealErrMsg) <> "" Then
                        'Error Message
                        sDealBizErrDesc = sDealErrMsg

                        bDealBizError = True
                    End If

                End With
            Next
            If bDealBizError Then
                MessageBox.Show(sDealBizErrDesc, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            'Validation
            If bWSFlag = True Then

                MessageBox.Show("FO Batch Upload does not support whole sale", MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub

            Else

                For iCount = 0 To GridView1.RowCount - 1
                    With GridView1

                        bOK = True

                        ' A fresh table per row means each UpdateFoCurOrdTrn call sends only that
                        ' row. If row n fails, the rows before it are already saved and the later
                        ' ones are not.
                        PlacementDT = New FoCurOrderTrnDataTable
                        drFO = PlacementDT.NewFoCurOrderTrnRow
                        'Newly Added
                        drFO.qCurTrnID = FendarenServices.UtilityService.GetFendarenRunNo("FRX")
                        drFO.qGroupID = FendarenServices.UtilityService.GetFendarenRunNo("FRG")
                        drFO.OrderBuyWSAmt = 0
                        drFO.OrderBuyRetailAmt = 0
                        drFO.OrderSellWSAmt = 0
                        drFO.OrderSellRetailAmt = 0
                        drFO.OrderExchgRateWS = 0
                        drFO.OrderExchgRateRetail = 0
                        drFO.OrderKeyInDate = ConvertStrToDate("1-Jan-3000")
                        drFO.OrderKeyInBy = ""

                        Call FendarenServices.UtilityService.GetGlobalCurrency()

                        Dim sCurrencyArray() As String = .GetRowCellValue(iCount, "CurrencyPair").ToString().Split("/")
                        Dim qCurrencyPair As String = sCurrencyArray(0)  ' Currency Pair 

                        Array.Sort(sCurrencyArray)
                        'Kena Swap supaya baca lagi Usd
                        Dim qAttrib As String = ProductCode & "*" & sCurrencyArray(0) & "*" & sCurrencyArray(1) & "*" & .GetRowCellValue(iCount, "qCPCode")

                        If sCurrencyArray(0) <> "" And sCurrencyArray(1) <> "" And .GetRowCellValue(iCount, "qCPCode") <> "" And bOK = True Then
                            'Create FX New Lookup Based on FI - Counterparty
                            Call CheckSecCodeExist(qAttrib, qCurrencyPair, True, sCurrencyArray(0), sCurrencyArray(1), .GetRowCellValue(iCount, "qCPCode"))
                        End If

                        drFO.WSProfit = 0

                        ' Uses the sorted codes, not the order written. Example: "USD/MYR", BuyAmt
                        ' 1000, SellAmt 4200. "XP" gives BuyCur MYR 1000 and SellCur USD 4200. Any
                        ' other code gives BuyCur USD 4200 and SellCur MYR 1000.
                        If .GetRowCellValue(iCount, "qTrnCode") = "XP" Then
                            'placement
                            bUnit = sCurrencyArray(0)
                            bUnitAmt = .GetRowCellValue(iCount, "BuyAmt")
                            bUnitBook = bUnitAmt

                            qUnit = sCurrencyArray(1)
                            qUnitAmt = .GetRowCellValue(iCount, "SellAmt")
                            qUnitBook = qUnitAmt
                        Else
                            'placement
                            qUnit = sCurrencyArray(0)
                            qUnitAmt = .GetRowCellValue(iCount, "BuyAmt")
                            qUnitBook = qUnitAmt

                            bUnit = sCurrencyArray(1)
                            bUnitAmt = .GetRowCellValue(iCount, "SellAmt")
                            bUnitBook = bUnitAmt
                        End If
                        drFO.qCurTrnCloseID = ""
                        drFO.qInstructionID = ""
                        drFO.qFundCode = .GetRowCellValue(iCount, "qFundCode")
                        drFO.qProductType = "FRX"


                        drFO.TradeDate = .GetRowCellValue(iCount, "TradeDate")
                        drFO.SettleDate = .GetRowCellValue(iCount, "SettleDate")

                        drFO.FixingDate = "3000-Jan-01"
                        drFO.qCPCode = .GetRowCellValue(iCount, "qCPCode")


                        drFO.CurrencyPair = .GetRowCellValue(iCount, "CurrencyPair")
                        drFO.BuyCur = bUnit
                        drFO.SellCur = qUnit
                        ' Always the alphabetically later code of the pair, whatever the trade
                        ' direction.
                        drFO.SettledCurr = sCurrencyArray(1)

                        drFO.qTrnCode = .GetRowCellValue(iCount, "qTrnCode")

                        ' Wholesale and retail amounts are the same, because the book values are
                        ' copies. Both rates also come from the grid's ExchgRateRetail.
                        drFO.BuyWSAmt = bUnitAmt
                        drFO.BuyRetailAmt = bUnitBook
                        drFO.SellWSAmt = qUnitAmt
                        drFO.SellRetailAmt = qUnitBook

                        drFO.ExchgRateWS = .GetRowCellValue(iCount, "ExchgRateRetail")
                        drFO.ExchgRateRetail = .GetRowCellValue(iCount, "ExchgRateRetail")

                        drFO.RefPriceRetail = 0
                        drFO.RefPriceWS = 0
                        drFO.CloseRefPrice = 0

                        drFO.qStockCode = qAttrib
                        drFO.Uploaded = "F"
                        drFO.ErrDesc = ""
                        drFO.Remarks = .GetRowCellValue(iCount, "Remarks").ToString

                        drFO.qRepresentativeID = ""
                        drFO.TreasuryDealer = ""
                        drFO.LastDonePrice = 0
                        drFO.Email_Status = ""
                        drFO.vaHedgeTagKey = ""
                        drFO.ValCode = ""
                        drFO.ReferenceNo = ""
                        drFO.DeliverFXFlag = 0
                        drFO.DealerKeyInDate = FendarenServices.UtilityService.g_dtSysNow
                        drFO.DealerKeyInBy = SecurityManager.CurrentUser.U_ID
                        drFO.KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                        drFO.KeyInBy = SecurityManager.CurrentUser.U_ID


                        Dim sEmailAddress As String
                        Dim sEmailSubject As String

                        'Get Email Address
                        sEmailAddress = FendarenServices.UtilityService.GetDesc("RepresentativeName", "aaAAARepresentativeSdf", "qRepresentativeID", .GetRowCellValue(iCount, "qRepresentativeID"), "")

                        If sEmailAddress <> "" And sEmailAddress <> "0" Then
                            sEmailSubject = sEmailAddress & " - FX - Done"

                            Call SendMail(FendarenServices.UtilityService.GetDesc("Email", "aaAAARepresentativeSdf", "qRepresentativeID", .GetRowCellValue(iCount, "qRepresentativeID"), ""), sEmailSubject, sHTMLEmailBody(drFO.qCurTrnID, drFO.Uploaded, iCount))

                            ' Set before the row is added and saved, so the stored row records
                            ' "Sent". The flag is set after SendMail returns, so an exception
                            ' there skips the save for this row.
                            drFO.Email_Status = "Sent"
                        End If
                        If bOK = True Then
                            PlacementDT.AddFoCurOrderTrnRow(drFO)
                        End If
                        ' The row is saved before any instruction update, so an instruction is
                        ' never marked DONE without its order row.
                        FendarenServices.RadarDerivativeService.UpdateFoCurOrdTrn(PlacementDT)

                        ' The instruction is set to DONE only after the order row is saved. The
                        ' lookup must return at least one row, because Item(0) is read.
                        If .GetRowCellValue(iCount, "qInstructionID") <> "" Then
                            Dim dtoInsKey As New RS_RadarPortFolio.DsProGenFo.FoAAAInstructionTrnDataTable
                            Dim droInsKey As RS_RadarPortFolio.DsProGenFo.FoAAAInstructionTrnRow = dtoInsKey.NewFoAAAInstructionTrnRow


                            dtoInsKey = FendarenServices.RadarPortFolioService.GetFoAAAInstructionTrnByID(.GetRowCellValue(iCount, "qInstructionID"))

                            dtoInsKey.Item(0).Status = "DONE"
                            FendarenServices.RadarPortFolioService.UpdateFoAAAInstructionTrn(dtoInsKey)
                        End If
                    End With
                Next
                ' Shown once after every row has been saved.
                MessageBox.Show(MYLanguage.Str_RecordSaved, MYLanguage.Str_Successful, MessageBoxButtons.OK, MessageBoxIcon.Information)


                Call Init()

            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Returns True unless one check fails, and r_sErrMsg is set only on failure. In import mode
    ''' and wholesale mode, ValidateEntry's own message is discarded and replaced by the
    ''' invalid-fund text. Only the normal path passes that message through. In wholesale mode the
    ''' checks run in order and the first failure wins.
    ''' </summary>
    Private Function Validation(ByRef r_sErrMsg As String) As Boolean
        Validation = True
        Dim sErrMsg As String = ""
        Dim sErrMsgNotUsedHere As String = ""

        If bImport Then
            If Not ValidateEntry(sErrMsgNotUsedHere) Then
                r_sErrMsg = MYLanguage.Str_InvalidFndCode
                Return False
            End If

        Else

            If bWSFlag Then
                If Not ValidateEntry(sErrMsgNotUsedHere) Then
                    r_sErrMsg = MYLanguage.Str_InvalidFndCode
                    Return False
                End If

                ' Runs before the amount check. All-zero rows against a zero amount pass here and
                ' then fail on the non-positive amount below.
                If Not CheckTotalAmt() Then
                    r_sErrMsg = MYLanguage.Str_InvalidKeyInAmt
                    Return False
                End If

                ' Zero or negative fails, and focus moves to the amount editor so it can be
                ' corrected.
                If CalcWSAmt1.Value <= 0 Then
                    r_sErrMsg = MYLanguage.Str_InvalidWSAmt
                    CalcWSAmt1.Focus()
                    Return False
                End If
            Else
                'normal
                If Not ValidateEntry(sErrMsg) Then
                    r_sErrMsg = sErrMsg
                    Return False
                End If
            End If

        End If

    End Function
    ''' <summary>
    ''' This sums the retail column over all grid rows and stores the sum in dTotalAmt. The sum is
    ''' taken in Decimal and compared exactly. Example: rows of 400 and 600 pass against 1000, and
    ''' 333.33 three times passes against 999.99.
    ''' </summary>
    Private Function CheckTotalAmt() As Boolean

        CheckTotalAmt = False
        ' dTotalAmt is set to the grid sum whether or not the check passes.
        dTotalAmt = 0
        Dim dSum As Decimal = 0
        For iCount = 0 To GridView1.RowCount - 1
            ' A Nothing cell adds 0. A DBNull cell makes Convert.ToDecimal throw
            ' InvalidCastException, and no Catch here handles it.
            dSum += Convert.ToDecimal(GridView1.GetRowCellValue(iCount, GcRetailAmt))
        Next
        dTotalAmt = dSum
        ' Exact comparison with no tolerance. A sum of 999.98 against 999.99 fails.
        If dSum = Convert.ToDecimal(CalcWSAmt1.Value) Then
            CheckTotalAmt = True
        End If

    End Function

#End Region

End Class
