' Saves the FX order placement form: each grid row becomes one currency order transaction record,
' written through the RadarDerivative service. btnSave_Click runs ValidateControl, then Validation
' (which uses ValidateEntry and, in wholesale mode, CheckTotalAmt), then CheckEOD for every row
' before it writes anything. Each row is then loaded or created, filled from the header controls
' and the grid, and saved. A linked instruction is marked IN QUEUE, and the row's representative
' is emailed using sHTMLEmailBody. Every row saved in one click shares a single group ID, and the
' bWSFlag field decides both which checks run and which currency side the row records as bought.
Imports System.Data.SqlClient
Imports FendarenServiceRef.RS_RadarDerivative
Imports FendarenServiceRef.FendarenServices
Imports FendarenServiceRef.RS_RadarPortFolio
Imports System.Net.Mail


Imports FendarenMultilingual.ClientSetting
Imports FendarenServiceRef


Imports FendarenMultilingual.ExceptionPolicy
Imports FendarenCommonLib
Imports FendarenCommonLib.ClassCommonLib

Partial Public Class UcRPFXOrder
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Declaration"

    ''' <summary>
    ''' Builds the HTML email body for grid row i. Status codes are mapped as O to IN QUEUE and C to
    ''' CANCELLED, and any other code is printed unchanged. The bank BUY/SELL currencies come only
    ''' from cmbTranType1, whatever bWSFlag is: for example, a Buy with cmbCurr1 USD and cmbCurr2
    ''' EUR reports bank BUY USD and SELL EUR.
    ''' </summary>
    Private Function sHTMLEmailBody(ByVal sID As String, ByVal sStatus As String, ByVal i As Integer)
        Dim s_U_ID As String
        Dim sRepName As String
        Dim sBuyCur As String
        Dim sSellCur As String
        Dim sCPName As String

        Select Case sStatus
            Case "O"
                sStatus = "IN QUEUE"
            Case "C"
                sStatus = "CANCELLED"
        End Select
        s_U_ID = SecurityManager.CurrentUser.U_ID
        ' IIf evaluates both branches in VB, so GetDesc runs even when cmbFI is empty; only the
        ' result is replaced by N/A.
        sCPName = IIf(cmbFI.Text = "", "N/A", FendarenServices.UtilityService.GetDesc("CPName", "aaAAACounterPartySdf", "qCPCode", cmbFI.Text, ""))
        ' The representative is looked up from grid row i, so each row's email names its own PCM.
        sRepName = FendarenServices.UtilityService.GetDesc("RepresentativeName", "aaAAARepresentativeSdf", "qRepresentativeID", GridView1.GetRowCellValue(i, "qRepresentativeID"), "")
        '********************** Currency Pair - Defautl BUY/SELL & AMOUNT ******************
        sBuyCur = ""
        sSellCur = ""
        If cmbTranType1.Text = StrCmdTranTypeBuy Then
            sBuyCur = cmbCurr1.Text
            sSellCur = cmbCurr2.Text
        Else
            sBuyCur = cmbCurr2.Text
            sSellCur = cmbCurr1.Text
        End If
        ' Dates use the default DateTime string form, and Cost to Clients is formatted to 2
        ' decimals. Amount is always shown in cmbCurr1 with the CalcWSAmt1 text.
        Return "<html>" _
        & "<body>" _
        & "Dealer's Name : " & s_U_ID & "<br>" _
        & "Trade Date : " & dtpTradeDate.DateTime & "<br>" _
        & "Settlement Date : " & dtpSpotDate.DateTime & "<br>" _
        & "Counterparty Name : " & sCPName & "<br>" _
        & "PCM Name : " & sRepName & "<br>" _
        & "Client Name : " & GridView1.GetRowCellValue(i, "qFundCode") & "<br>" _
        & "Client : " & GridView1.GetRowCellValue(i, "ClientType") & " - " & GridView1.GetRowCellValue(i, "ClientRegion") & "<br>" _
        & "Deal No. : " & sID & "<br>" _
        & "Currency Pair : " & cmbCurrPair.Text & "<br>" _
        & "Currency - Bank BUY : " & sBuyCur & "<br>" _
        & "Currency - Bank SELL : " & sSellCur & "<br>" _
        & "Amount : " & cmbCurr1.Text & " " & CalcWSAmt1.Text & "<br>" _
        & "Status : " & sStatus & "<br>" _
        & "Cost to GarneVio : " & CalcWSAmt2.Text & "<br>" _
        & "Cost to Clients : " & FormatNumber(GridView1.GetRowCellValue(i, "SellAmt"), 2) & "<br>" _
        & "Remarks : " & GridView1.GetRowCellValue(i, "Remarks") & "<br>" _
        & "</body>" _
        & "</html>"
    End Function

    ''' <summary>
    ''' Saves every grid row in order: validation, then an EOD check across all rows, then one
    ''' load-or-create, fill, email and update per row. A failure during the per-row loop leaves the
    ''' rows already updated saved, because each row is sent to the service on its own.
    ''' </summary>
    Public Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        Dim NewFXOrderTrnRow As DsProDevFo.FoCurOrderTrnRow
        Dim sBuyCur, sSellCur As String
        Dim dBuyWSAmt, dBuyRetailAmt, dSellWSAmt, dSellRetailAmt As Decimal
        Dim sStockCode As String
        Dim bAddNewRec As Boolean
        Dim sValidationErr As String
        Dim sEODErr As String
        Dim dWSRate, dRetailRate As Decimal
        Dim sBuySellFlag As String
        Dim dProfitAmt As Decimal
        Dim sPCMName As String
        sBuySellFlag = ""

        Try
            sValidationErr = ""
            NewFXOrderTrnRow = PlacementDT.NewFoCurOrderTrnRow

            ' All rows from this click share one group ID. When the text box is empty, a new one
            ' is drawn from the FRG run number series.
            Dim sGroupID As String = txtGroupID.Text

            If sGroupID = "" Then
                sGroupID = FendarenServices.UtilityService.GetFendarenRunNo("FRG")
            End If

            Dim bEODMsgRaise As Boolean = False
            Dim sEODMsg As String = ""
            Dim sEODMsgTitle As String = ""
            ' Control-level validation runs first and returns without any message box of its own.
            If Not ValidateControl() Then
                Exit Sub
            End If
            If Validation(sValidationErr) Then
                ' Every row is checked before any write, so one row in an EOD state blocks the
                ' whole save. Only the message of the last failing row is kept. The stock code
                ' joins four parts with asterisks, for example A*USD*EUR*B.
                For iRow As Integer = 0 To GridView1.RowCount - 1
                    With GridView1
                        sStockCode = txtCurr.Text & "*" & txtCurr1.EditValue & "*" & txtCurr2.EditValue & "*" & txtCshCP.EditValue
                        sEODErr = CheckEOD(iRow + 1, .GetRowCellValue(iRow, "qFundCode"), sStockCode, sEODMsg)
                        If sEODErr <> "" Then
                            sEODMsgTitle = sEODMsg
                            bEODMsgRaise = True
                        End If
                    End With
                Next

                If bEODMsgRaise Then
                    MessageBox.Show(sEODMsgTitle, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If

                ' Save loop: each grid row is read again from the service by its qCurTrnID, so a
                ' row that already has a transaction is updated rather than duplicated.
                For i As Integer = 0 To GridView1.RowCount - 1

                    With GridView1
                        PlacementDT = New DsProDevFo.FoCurOrderTrnDataTable
                        PlacementDT = FendarenServices.RadarDerivativeService.GetFoCurOrdTrnByCurOrdID(.GetRowCellValue(i, "qCurTrnID"))
                        ' No stored row means a new transaction. It gets a fresh FRX run number
                        ' and the shared group ID. Its executed amounts and rates start at zero,
                        ' and its dealer key-in is a far-future date with an empty user until
                        ' trading confirmation.
                        If PlacementDT.Rows.Count = 0 Then
                            NewFXOrderTrnRow = PlacementDT.NewFoCurOrderTrnRow
                            'tradekey-in Ref
                            NewFXOrderTrnRow.qCurTrnID = FendarenServices.UtilityService.GetFendarenRunNo("FRX")
                            NewFXOrderTrnRow.qGroupID = sGroupID
                            bAddNewRec = True
                            NewFXOrderTrnRow.BuyWSAmt = 0
                            NewFXOrderTrnRow.BuyRetailAmt = 0
                            NewFXOrderTrnRow.SellWSAmt = 0
                            NewFXOrderTrnRow.SellRetailAmt = 0
                            NewFXOrderTrnRow.ExchgRateWS = 0
                            NewFXOrderTrnRow.ExchgRateRetail = 0
                            'trading confirmation
                            NewFXOrderTrnRow.DealerKeyInDate = ConvertStrToDate("1-Jan-3000")
                            NewFXOrderTrnRow.DealerKeyInBy = ""
                        Else
                            ' An existing row is edited in place, keeping its stored qCurTrnID and
                            ' group ID.
                            NewFXOrderTrnRow = PlacementDT(0)
                            bAddNewRec = False
                        End If

                        ' In wholesale mode the rate comes from CalcWSRate and the retail rate and
                        ' profit come from the grid. The recorded sides are the reverse of the
                        ' non-wholesale branch: a Buy with cmbCurr1 USD and cmbCurr2 EUR stores
                        ' BuyCur EUR with flag XS here, but BuyCur USD with flag XP below.
                        If bWSFlag Then
                            dWSRate = CalcWSRate.Value
                            dRetailRate = .GetRowCellValue(i, "OrderExchgRateRetail")
                            dProfitAmt = .GetRowCellValue(i, "WSProfit")
                            NewFXOrderTrnRow.WSProfit = dProfitAmt

                            If cmbTranType1.Text = StrCmdTranTypeBuy Then
                                sBuyCur = cmbCurr2.Text
                                ' The text is converted implicitly to Decimal. Non-numeric text
                                ' raises an exception that the Catch at the end handles.
                                dBuyWSAmt = CalcWSAmt2.Text
                                dBuyRetailAmt = .GetRowCellValue(i, "SellAmt")
                                sSellCur = cmbCurr1.Text
                                dSellWSAmt = CalcWSAmt1.Text
                                dSellRetailAmt = .GetRowCellValue(i, "BuyAmt")
                                sBuySellFlag = "XS"     'bank rate sell, 'client' rate buy
                            Else
                                sBuyCur = cmbCurr1.Text
                                dBuyWSAmt = CalcWSAmt1.Text
                                dBuyRetailAmt = .GetRowCellValue(i, "BuyAmt")
                                sSellCur = cmbCurr2.Text
                                dSellWSAmt = CalcWSAmt2.Text
                                dSellRetailAmt = .GetRowCellValue(i, "SellAmt")
                                sBuySellFlag = "XP"     'bank rate buy, 'client' rate sell
                            End If
                        Else
                            ' Outside wholesale mode the retail rate equals the wholesale rate and
                            ' no profit is recorded.
                            dWSRate = CalcWSRate.Value
                            dRetailRate = dWSRate
                            NewFXOrderTrnRow.WSProfit = 0
                            If cmbTranType1.Text = StrCmdTranTypeBuy Then
                                sBuyCur = cmbCurr1.Text
                                dBuyWSAmt = CalcWSAmt1.Text
                                dBuyRetailAmt = .GetRowCellValue(i, "BuyAmt")
                                sSellCur = cmbCurr2.Text
                                dSellWSAmt = CalcWSAmt2.Text
                                dSellRetailAmt = .GetRowCellValue(i, "SellAmt")
                                sBuySellFlag = "XP"     'bank rate buy, 'client' rate sell
                            Else
                                sSellCur = cmbCurr1.Text
                                dSellWSAmt = CalcWSAmt1.Text
                                dSellRetailAmt = .GetRowCellValue(i, "BuyAmt")
                                sBuyCur = cmbCurr2.Text
                                dBuyWSAmt = CalcWSAmt2.Text
                                dBuyRetailAmt = .GetRowCellValue(i, "SellAmt")
                                sBuySellFlag = "XS"     'bank rate sell, 'client' rate buy
                            End If
                        End If

                        sStockCode = txtCurr.Text & "*" & txtCurr1.EditValue & "*" & txtCurr2.EditValue & "*" & txtCshCP.EditValue
                        Dim sGlobalCurrency As String = FendarenServices.UtilityService.GetGlobalCurrency()
                        ' A security is auto-created only for new rows whose three
                        ' currency/counterparty boxes are all filled. The part of the pair before
                        ' the first slash is passed, so USD/EUR passes USD, and text with no slash
                        ' passes whole.
                        If txtCurr1.Text <> "" And txtCurr2.Text <> "" And txtCshCP.Text <> "" And bAddNewRec Then
                            Dim sCurrPair() As String = cmbCurrPair.Text.Split("/")
                            CheckSecCodeExist(sStockCode, sCurrPair(0))
                        End If

                        NewFXOrderTrnRow.qCurTrnCloseID = ""
                        NewFXOrderTrnRow.qInstructionID = .GetRowCellValue(i, "qInstructionID")
                        ' The XP/XS flag chosen above becomes the transaction code.
                        NewFXOrderTrnRow.qTrnCode = sBuySellFlag
                        NewFXOrderTrnRow.qFundCode = .GetRowCellValue(i, "qFundCode")
                        ' The product type, the far-future fixing date and the zero reference
                        ' prices are fixed for every saved row. The settlement currency is always
                        ' cmbCurr2.
                        NewFXOrderTrnRow.qProductType = "FRX"
                        NewFXOrderTrnRow.TradeDate = CDate(dtpTradeDate.Text)
                        NewFXOrderTrnRow.SettleDate = CDate(dtpSpotDate.Text)
                        NewFXOrderTrnRow.FixingDate = CDate("3000-Jan-01")
                        NewFXOrderTrnRow.qCPCode = cmbFI.Text
                        NewFXOrderTrnRow.CurrencyPair = cmbCurrPair.Text
                        NewFXOrderTrnRow.BuyCur = sBuyCur
                        NewFXOrderTrnRow.SellCur = sSellCur
                        NewFXOrderTrnRow.SettledCurr = cmbCurr2.Text
                        NewFXOrderTrnRow.OrderBuyWSAmt = dBuyWSAmt
                        NewFXOrderTrnRow.OrderBuyRetailAmt = dBuyRetailAmt
                        NewFXOrderTrnRow.OrderSellWSAmt = dSellWSAmt
                        NewFXOrderTrnRow.OrderSellRetailAmt = dSellRetailAmt
                        NewFXOrderTrnRow.OrderExchgRateWS = dWSRate
                        NewFXOrderTrnRow.OrderExchgRateRetail = dRetailRate
                        NewFXOrderTrnRow.RefPriceWS = 0
                        NewFXOrderTrnRow.RefPriceRetail = 0
                        NewFXOrderTrnRow.CloseRefPrice = 0
                        NewFXOrderTrnRow.qStockCode = sStockCode
                        ' O is the status code that sHTMLEmailBody prints as IN QUEUE.
                        NewFXOrderTrnRow.Uploaded = "O"
                        NewFXOrderTrnRow.ErrDesc = ""
                        NewFXOrderTrnRow.Remarks = .GetRowCellValue(i, "Remarks")
                        NewFXOrderTrnRow.qRepresentativeID = .GetRowCellValue(i, "qRepresentativeID")
                        NewFXOrderTrnRow.TreasuryDealer = txtTreasuryDealer.Text
                        NewFXOrderTrnRow.LastDonePrice = 0
                        NewFXOrderTrnRow.Email_Status = ""
                        NewFXOrderTrnRow.vaHedgeTagKey = ""
                        NewFXOrderTrnRow.ValCode = ""
                        NewFXOrderTrnRow.ReferenceNo = ""
                        NewFXOrderTrnRow.DeliverFXFlag = 0
                        'fxorder-keyon
                        NewFXOrderTrnRow.OrderKeyInDate = FendarenServices.UtilityService.g_dtSysNow
                        NewFXOrderTrnRow.OrderKeyInBy = SecurityManager.CurrentUser.U_ID
                        'fxorder-keyref
                        NewFXOrderTrnRow.KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                        NewFXOrderTrnRow.KeyInBy = SecurityManager.CurrentUser.U_ID

                        'update if placement from instr
                        If .GetRowCellValue(i, "qInstructionID") <> "" Then
                            Dim InstructTrnDT As New DsProGenFo.FoAAAInstructionTrnDataTable
                            Dim InstructTrnRow As DsProGenFo.FoAAAInstructionTrnRow
                            InstructTrnRow = InstructTrnDT.NewFoAAAInstructionTrnRow
                            InstructTrnDT = FendarenServices.RadarPortFolioService.GetFoAAAInstructionTrnByID(.GetRowCellValue(i, "qInstructionID"))
                            InstructTrnDT(0).Status = "IN QUEUE"
                            FendarenServices.RadarPortFolioService.UpdateFoAAAInstructionTrn(InstructTrnDT)
                        End If
                        'SEND EMAIL TO REPRESENTATIVE
                        sPCMName = FendarenServices.UtilityService.GetDesc("RepresentativeName", "aaAAARepresentativeSdf", "qRepresentativeID", .GetRowCellValue(i, "qRepresentativeID"), "")
                        If sPCMName <> "" And sPCMName <> "0" Then
                            Dim sSubject As String
                            Dim sContent As String
                            Dim sEmail As String

                            sEmail = FendarenServices.UtilityService.GetDesc("Email", "aaAAARepresentativeSdf", "qRepresentativeID", .GetRowCellValue(i, "qRepresentativeID"), "")
                            sSubject = sPCMName & " - FX - Order Received"
                            ' The body is built before the row is saved, using its assigned ID and
                            ' its O status. Email_Status becomes Sent once SendMail returns
                            ' without an exception, and is stored with the row.
                            sContent = sHTMLEmailBody(NewFXOrderTrnRow.qCurTrnID, NewFXOrderTrnRow.Uploaded, i)

                            Call ModClientUtility.SendMail(sEmail, sSubject, sContent)
                            NewFXOrderTrnRow.Email_Status = "Sent"
                        End If

                        ' Only new rows are added to the table. An existing row is already part of
                        ' PlacementDT, so the update call saves either kind.
                        If bAddNewRec Then
                            PlacementDT.AddFoCurOrderTrnRow(NewFXOrderTrnRow)
                        End If

                        Call FendarenServices.RadarDerivativeService.UpdateFoCurOrdTrn(PlacementDT)

                    End With
                Next
                MessageBox.Show(MYLanguage.Str_RecordSaved, MYLanguage.Str_Successful, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' After every row is saved, the form is reset and the settle type can be edited
                ' again.
                Init()
                cmbSettleType.Properties.ReadOnly = False
            Else
                ' Validation failed: the message is shown and focus returns to the left wholesale
                ' amount.
                MessageBox.Show(sValidationErr, MYLanguage.Hdr_Error, MessageBoxButtons.OK, MessageBoxIcon.Information)
                CalcWSAmt1.Focus()

            End If
        Catch ex As Exception
            ' The exception policy decides whether the exception is rethrown or only handled.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub
    ''' <summary>
    ''' Returns False with a message on the first failed check. In wholesale mode the checks are the
    ''' grid entries, then that the grid total equals CalcWSAmt1, then that CalcWSAmt1 is positive.
    ''' Otherwise only the grid entries are checked. bChnValid is never changed, so reaching the end
    ''' always returns True.
    ''' </summary>
    Private Function Validation(ByRef r_sErrMsg As String) As Boolean
        Dim bChnValid As Boolean = True
        'TO CHECK BANK RATE (LEFT) HAVE VALUE
        Dim sErrMsg As String = ""

        If bWSFlag Then
            If Not ValidateEntry(sErrMsg) Then
                r_sErrMsg = sErrMsg
                Return False
            End If
            If Not CheckTotalAmt() Then
                r_sErrMsg = MYLanguage.Str_InvalidKeyInAmt
                Return False
            End If
            'LEFT BANK RATE
            If CalcWSAmt1.Value <= 0 Then
                r_sErrMsg = MYLanguage.Str_InvalidWSAmt
                CalcWSAmt1.Focus()
                Return False
            End If
        Else
            If Not ValidateEntry(sErrMsg) Then
                r_sErrMsg = sErrMsg
                Return False
            End If
        End If

        Return bChnValid

    End Function
    ''' <summary>
    ''' Sums the retail amount column of every grid row into the field dTotalAmt and requires an
    ''' exact match with CalcWSAmt1. For example, 600 + 400 against 1000 passes, but 600 + 399.99
    ''' fails. With no rows the total is 0, which never equals a positive CalcWSAmt1.
    ''' </summary>
    Private Function CheckTotalAmt() As Boolean
        Dim bCheckTotalAmt As Boolean = False
        dTotalAmt = 0
        For i = 0 To GridView1.RowCount - 1
            'GET RETAIL AMT FR EDIT GRID
            dTotalAmt += GridView1.GetRowCellValue(i, GcRetailAmt)
        Next
        If dTotalAmt <> CalcWSAmt1.Value Then
            bCheckTotalAmt = False
        Else
            bCheckTotalAmt = True
        End If
        Return bCheckTotalAmt
    End Function

    ''' <summary>
    ''' Runs on load and on clicks of several header controls. Each value is rounded to 12 places,
    ''' formatted as a grouped string, and converted back to a number. The amounts keep 2 decimals,
    ''' so 1234.567 becomes "1,234.57" and then 1234.57, while the rate keeps 12 decimals.
    ''' </summary>
    Private Sub Thousand_Separator(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFI.Click, dtpSpotDate.Click, dtpTradeDate.Click, PanelControl4.Click, MyBase.Load, GcHeaderFX.Click
        Try
            CalcWSAmt1.Value = FormatNumber(Math.Round(CalcWSAmt1.Value, 12, MidpointRounding.AwayFromZero), 2)
            CalcWSAmt2.Value = FormatNumber(Math.Round(CalcWSAmt2.Value, 12, MidpointRounding.AwayFromZero), 2)
            CalcWSRate.Value = FormatNumber(Math.Round(CalcWSRate.Value, 12, MidpointRounding.AwayFromZero), 12)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Counts Monday-to-Friday days from the start date up to but not including the end date, with
    ''' no holiday calendar. Friday to the following Monday gives 1. Equal dates, or a start after
    ''' the end, give 0.
    ''' </summary>
    Public Function getWorkDayDiff(ByVal v_dtStartDate As Date, ByVal v_dtEndDate As Date) As Integer
        Dim i_WorkDayDiff As Integer = 0
        While v_dtStartDate < v_dtEndDate
            If v_dtStartDate.DayOfWeek <> DayOfWeek.Saturday And v_dtStartDate.DayOfWeek <> DayOfWeek.Sunday Then
                i_WorkDayDiff += 1
            End If
            v_dtStartDate = v_dtStartDate.AddDays(1)
        End While
        getWorkDayDiff = i_WorkDayDiff
    End Function

    ''' <summary>
    ''' Reads the fund's ClientRegion and ClientType report attributes. A "0" from GetDesc is
    ''' treated as not found and turned into an empty string.
    ''' </summary>
    Private Sub SetClientInfo(ByVal v_sFundCode As String, ByRef r_sClientRegion As String, ByRef r_sClientType As String)
        r_sClientRegion = FendarenServices.UtilityService.GetDesc("Value", "aaAAARptAttributeSdf", "qFundCode", v_sFundCode, " AND qRptAttGrp = 'FUND' AND Attribute = 'ClientRegion'")
        r_sClientType = FendarenServices.UtilityService.GetDesc("Value", "aaAAARptAttributeSdf", "qFundCode", v_sFundCode, " AND qRptAttGrp = 'FUND' AND Attribute = 'ClientType'")

        If r_sClientRegion = "0" Then r_sClientRegion = ""
        If r_sClientType = "0" Then r_sClientType = ""
    End Sub

    ''' <summary>
    ''' Clears validation error marks: the objValidate controls from the main provider, and the
    ''' objValidateWS controls from the wholesale provider.
    ''' </summary>
    Private Sub RemoveControlError()
        Dim ctrl As Object

        For Each ctrl In objValidate
            dvpFXOrder.RemoveControlError(ctrl)
        Next

        For Each ctrl In objValidateWS
            dvpFXOrderWS.RemoveControlError(ctrl)
        Next
    End Sub

    'CHECK 'SECURITY CODE' HAD IT IN SDF or NOT 
    Private Sub CheckSecCodeExist(ByVal sStockCode As String, ByVal sGlobalCurrency As String)
        ' Only a stock code missing from the security table is auto-created. Its description joins
        ' the two currencies with no separator, for example FX Between USDEUR With Bank B. A
        ' creation failure only shows a message and does not stop the save.
        If Not FendarenServices.UtilityService.CheckRecExist("qStockCode", sStockCode, "aaAAASecuritySdf", "") Then
            If Not FendarenServices.UtilityService.AutoCreateSecurity(sStockCode _
                                                         , sStockCode _
                                                         , "FX Between " & txtCurr1.Text & txtCurr2.Text & " With Bank " & txtCshCP.Text _
                                                         , "FRX" _
                                                         , "FRX" _
                                                         , cmbFI.Text _
                                                         , sGlobalCurrency _
                                                         , "000" _
                                                         , "CSH" _
                                                         , "CUR" _
                                                         , 0 _
                                                         , True _
                                                         , "" _
                                                         , "" _
                                                         , 0 _
                                                         , Nothing _
                                                         , 0.0 _
                                                         , -1) Then
                MessageBox.Show(strFailCreateStockSecurity, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Checks every grid row in order and stops at the first empty fund code or zero BuyAmt,
    ''' leaving that message in r_sErrMsg. A negative BuyAmt passes this check.
    ''' </summary>
    Private Function ValidateEntry(Optional ByRef r_sErrMsg As String = "") As Boolean
        'TO CHECK BUY AMT GRID HAVE VALUE
        Try
            ValidateEntry = True

            With GridView1

                For iIdx As Integer = 0 To .RowCount - 1
                    If .GetRowCellValue(iIdx, "qFundCode") = "" Then
                        r_sErrMsg = MYLanguage.Str_InvalidFndCode
                        GoTo Exit_Function
                    End If

                    If .GetRowCellValue(iIdx, "BuyAmt") = 0 Then
                        r_sErrMsg = MYLanguage.Str_InvalidAmount
                        GoTo Exit_Function
                    End If

                Next iIdx
            End With
            ' Leaving here keeps the True result set at the start. Only the GoTo path reaches the
            ' False assignment.
            Exit Function

Exit_Function:
            ValidateEntry = False

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function

    ''' <summary>
    ''' In wholesale mode both validation providers must pass. OrElse skips the wholesale provider
    ''' when the main one already fails. Otherwise only the main provider is checked.
    ''' </summary>
    Private Function ValidateControl() As Boolean
        ValidateControl = True

        Try

            If bWSFlag Then
                If Not Me.dvpFXOrder.Validate() OrElse Not Me.dvpFXOrderWS.Validate() Then
                    GoTo Exit_Function
                End If
            Else
                If Not Me.dvpFXOrder.Validate() Then
                    GoTo Exit_Function
                End If
            End If

            Exit Function

Exit_Function:
            ValidateControl = False

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function

    ''' <summary>
    ''' Picks a close cycle and asks the EOD service whether it may proceed. With no stock code the
    ''' cycle is 0. For a security not yet in the table, the cycle is 0 if the fund's cycle is 0 and
    ''' 1 otherwise, since iFundCycle stays 0. For an existing security the cycle comes from
    ''' GetCloseCycle for the fund and stock.
    ''' </summary>
    Public Function CheckEOD(ByVal v_iRow As Integer, _
                             ByVal v_sFundCode As String, _
                             ByVal v_sStockCode As String, _
                             ByRef v_sErrMsg As String) As String

        Dim iCloseCycle As Integer = 0
        Dim sEODFlag As String = ""
        Dim iFundCycle As Integer = 0
        Dim sMYLang As String = ""

        If v_sStockCode <> "" Then
            If Not FendarenServices.UtilityService.CheckRecExist("qStockCode", v_sStockCode, "aaAAASecuritySdf", "") Then
                iFundCycle = 0
                If FendarenServices.UtilityService.GetFundCycle(v_sFundCode) = 0 And iFundCycle = 0 Then
                    iCloseCycle = 0
                Else
                    iCloseCycle = 1
                End If
            Else
                iCloseCycle = FendarenServices.UtilityService.GetCloseCycle(v_sFundCode, v_sStockCode)
            End If
        End If

        ' A False result returns the flag text both through v_sErrMsg and as the return value. The
        ' caller treats any non-empty result as blocking the save.
        If FendarenServices.SDFSODEODService.CheckEODFlag(iCloseCycle, sEODFlag) = False Then
            v_sErrMsg = sEODFlag
        Else
            v_sErrMsg = ""
        End If
        Return v_sErrMsg

    End Function

#End Region

End Class
