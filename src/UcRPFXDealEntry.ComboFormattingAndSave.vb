' Implements deal entry and saving for foreign-exchange deals on a DevExpress user control, with
' one deal row per client in GridView1 and the deal terms in header controls. Changing the settle
' type or trade date recomputes the spot date, and several clicks and the control's load re-round
' the wholesale amounts and rate. Saving validates the input, then branches on the bImport and bFO
' fields to one of four save routines. The front-office save checks every grid row for end of day
' before it writes anything. It then loads or creates an order record for each row through the
' shared PlacementDT table, fills it from the header and the row, closes any linked instruction,
' emails the representative, and writes the record back.
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices
Imports FendarenServiceRef.SecurityManager

Imports FendarenServiceRef.RS_RadarDerivative
Imports FendarenServiceRef.RS_RadarPortfolio
Imports FendarenServiceRef.RS_RadarDerivative.DsProDevFo
Imports FendarenServiceRef.RS_RadarPortFolio.DsProGenFo

Imports FendarenCommonLib
Imports FendarenCommonLib.ClassCommonLib
Imports DevExpress.XtraBars
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors.Controls
Imports Newtonsoft.Json
Imports System.Net.Http
Imports System.Net.Http.Headers
Imports DevExpress.Utils
Imports DevExpress.Utils.Paint
Imports DevExpress.XtraPrinting
Imports System
Imports System.Deployment.Application
Imports System.Data.Common
Imports System.Data.OleDb
Imports DevExpress.XtraVerticalGrid
Imports DevExpress.Office.Utils

Partial Public Class UcRPFXDealEntry
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Combobox Formating"
    ''' <summary>
    ''' Shared by the settle-type and trade-date controls, so a change to either recomputes the spot
    ''' date. Nothing happens while the settle type is empty. Index 0 gives the trade date itself,
    ''' index 1 one working day later and index 2 two working days later; any other index leaves the
    ''' spot date unchanged.
    ''' </summary>
    Private Sub cmbSettTypeNDate_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbSettleType.EditValueChanged, dtpTradeDate.EditValueChanged
        Try
            If cmbSettleType.EditValue <> Nothing Then
                If cmbSettleType.SelectedIndex = 0 Then
                    dtpSpotDate.DateTime = CDate(dtpTradeDate.EditValue)
                ElseIf cmbSettleType.SelectedIndex = 1 Then
                    ' The country ID of the current company is looked up through GetDesc and
                    ' passed to GetWorkDay, so the working-day offset is computed for that
                    ' company's country.
                    dtpSpotDate.DateTime = FendarenServices.UtilityService.GetWorkDay(CDate(dtpTradeDate.EditValue), 1, FendarenServices.UtilityService.GetDesc("qCountryID", "aaAAACompanySdf", "qCompanyID", g_CurrentCompanyID))
                ElseIf cmbSettleType.SelectedIndex = 2 Then
                    dtpSpotDate.DateTime = FendarenServices.UtilityService.GetWorkDay(CDate(dtpTradeDate.EditValue), 2, FendarenServices.UtilityService.GetDesc("qCountryID", "aaAAACompanySdf", "qCompanyID", g_CurrentCompanyID))
                End If
            End If
        Catch ex As Exception
            ' Errors go to the presentation exception policy and are rethrown only when the policy
            ' returns True.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Runs on load and on clicks of several header controls. Each value is first rounded to 12
    ''' places, then FormatNumber turns it into a grouped string that converts back into the numeric
    ''' Value. The amounts therefore keep 2 decimals and the rate keeps 12, so 1234.5678 becomes
    ''' "1,234.57" and is stored as 1234.57.
    ''' </summary>
    Private Sub Thousand_Separator(ByVal sender As Object, ByVal e As EventArgs) Handles _
        cmbFI.Click, dtpSpotDate.Click, dtpTradeDate.Click, GcHeaderFX.Click, PanelControl4.Click, MyBase.Load
        Try
            CalcWSAmt1.Value = FormatNumber(Math.Round(CalcWSAmt1.Value, 12, MidpointRounding.AwayFromZero), 2)
            CalcWSAmt2.Value = FormatNumber(Math.Round(CalcWSAmt2.Value, 12, MidpointRounding.AwayFromZero), 2)
            CalcWSRate.Value = FormatNumber(Math.Round(CalcWSRate.Value, 12, MidpointRounding.AwayFromZero), 12)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Has no Handles clause, so it runs only for controls that attach it elsewhere. It reapplies
    ''' the same rounding when their edit value changes.
    ''' </summary>
    Private Sub cmbControl_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Thousand_Separator(sender, e)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
#End Region


    ''' <summary>
    ''' Builds the HTML notification for grid row i. sStatus codes O, C and F become readable words,
    ''' and any other code is printed as given. The front-office save passes the record's Uploaded
    ''' value "F", so those emails read DONE.
    ''' </summary>
    Private Function sHTMLEmailBody(ByVal sID As String, ByVal sStatus As String, ByVal i As Integer)
        If sStatus = "O" Then
            sStatus = "IN QUEUE"
        ElseIf sStatus = "C" Then
            sStatus = "CANCELLED"
        ElseIf sStatus = "F" Then
            sStatus = "DONE"
        End If

        Dim DealerName As String = SecurityManager.CurrentUser.U_ID
        ' With no counterparty selected the email shows "N/A" instead of looking up a name.
        Dim CounterParty As String = IIf(cmbFI.Text = "", "N/A", FendarenServices.UtilityService.GetDesc("CPName", "aaAAACounterPartySdf", "qCPCode", cmbFI.Text))
        Dim PCMName As String = FendarenServices.UtilityService.GetDesc("RepresentativeName", "aaAAARepresentativeSdf", "qRepresentativeID", GridView1.GetRowCellValue(i, "qRepresentativeID"))

        Dim Currency1 As String = ""
        Dim Currency2 As String = ""
        ' The bank's buy and sell currencies swap with the transaction type: a Buy shows currency
        ' 1 as bought and currency 2 as sold, and any other type shows the reverse.
        If cmbTranType1.Text = StrCmdTranTypeBuy Then
            Currency1 = cmbCurr1.Text
            Currency2 = cmbCurr2.Text
        Else
            Currency1 = cmbCurr2.Text
            Currency2 = cmbCurr1.Text
        End If

        ' Dates are printed with the default DateTime string conversion. Client fields come from
        ' grid row i, and the client cost is formatted to 2 decimals.
        Return "<html>" &
                "<body>" &
                "Dealer's Name : " & DealerName & "<br>" &
                "Trade Date : " & dtpTradeDate.DateTime & "<br>" &
                "Settlement Date : " & dtpSpotDate.DateTime & "<br>" &
                "Counterparty Name : " & CounterParty & "<br>" &
                "PCM Name : " & PCMName & "<br>" &
                "Client Name : " & GridView1.GetRowCellValue(i, "qFundCode") & "<br>" &
                "Client : " & GridView1.GetRowCellValue(i, "ClientType") & " - " & GridView1.GetRowCellValue(i, "ClientRegion") & "<br>" &
                "Deal No. " & sID & "<br>" &
                "Currency Pair : " & cmbCurrPair.Text & "<br>" &
                "Currency - Bank BUY : " & Currency1 & "<br>" &
                "Currency - Bank SELL : " & Currency2 & "<br>" &
                "Amount : " & cmbCurr1.Text & " " & CalcWSAmt1.Text & "<br>" &
                "Status : " & sStatus & "<br>" &
                "Cost to GarneVio : " & CalcWSAmt2.Text & "<br>" &
                "Cost to Clients : " & FormatNumber(GridView1.GetRowCellValue(i, "SellAmt"), 2) & "<br>" &
                "Remarks : " & GridView1.GetRowCellValue(i, "Remarks") & "<br>" &
                "</body>" &
                "</html>"
    End Function

#Region "Save"
    ''' <summary>
    ''' Nothing is saved unless ValidateControl passes. Validation must then succeed for the chosen
    ''' path, otherwise the message it filled into FOBOStrErr is shown instead. bImport selects the
    ''' batch-upload pair of routines, and bFO chooses front office over back office within the
    ''' pair.
    ''' </summary>
    Public Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            If ValidateControl() = False Then Exit Sub

            If bImport Then
                Dim FOBOStrErr As String = ""
                If bFO Then
                    If Validation(FOBOStrErr) Then
                        SaveToFrontOfficeBatchUpload()
                    Else
                        MessageBox.Show(FOBOStrErr, MYLanguage.Hdr_Error, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                Else
                    If Validation(FOBOStrErr) Then
                        SaveToBackOfficeBatchUpload()
                    Else
                        MessageBox.Show(FOBOStrErr, MYLanguage.Hdr_Error, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                End If
            Else
                Dim FOBOStrErr As String = ""
                If bFO Then
                    If Validation(FOBOStrErr) Then
                        SaveToFrontOffice()
                    Else
                        MessageBox.Show(FOBOStrErr, MYLanguage.Hdr_Error, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                Else
                    If Validation(FOBOStrErr) Then
                        SaveToBackOffice()
                    Else
                        MessageBox.Show(FOBOStrErr, MYLanguage.Hdr_Error, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub SaveToFrontOffice()
        Try
            ' This row is replaced for every grid row in the save loop below.
            Dim drBuySell As FoCurOrderTrnRow = PlacementDT.NewFoCurOrderTrnRow()
            Dim sSellCodeBuyCode As String

            Dim sSellCur As String
            Dim sBuyCur As String
            Dim dSellAmt As Double
            Dim dBuyAmt As Double
            Dim dRetailSellAmt As Double
            Dim dRetailBuyAmt As Double
            Dim dExchgRateRetail As Decimal
            Dim dExchgRateWS As Decimal
            Dim sTrnCode As String = ""
            Dim bIsNew As Boolean
            Dim bExcludeEODCheck As Boolean = False
            Dim strErrOut As String = ""
            Dim strEODCheckError As String = ""
            ' One group ID is shared by every new record saved in this call. If the text box is
            ' empty, a fresh FRG run number is drawn.
            Dim sGroupID As String = txtGroupID.Text

            If sGroupID = "" Then
                sGroupID = FendarenServices.UtilityService.GetFendarenRunNo("FRG")
            End If

            ' First pass: every grid row is checked for end of day before anything is written. The
            ' row number is passed one-based, and the code is the four currency and cash fields
            ' joined with "*".
            For i As Integer = 0 To GridView1.RowCount - 1
                With GridView1
                    sSellCodeBuyCode = txtCurr.Text & "*" & txtCurr1.EditValue & "*" & txtCurr2.EditValue & "*" & txtCshCP.EditValue

                    If CheckEOD(i + 1, .GetRowCellValue(i, "qFundCode"), sSellCodeBuyCode, strErrOut) <> "" Then
                        ' Each failing row overwrites the message, so only the last failure is
                        ' shown.
                        strEODCheckError = strErrOut
                        bExcludeEODCheck = True
                    End If
                End With
            Next

            ' A single failing row aborts the whole save, so no record is written.
            If bExcludeEODCheck = True Then
                MessageBox.Show(strEODCheckError, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            ' Second pass: each grid row is saved as its own service call. An exception partway
            ' through leaves the earlier rows already written.
            For i As Integer = 0 To GridView1.RowCount - 1
                With GridView1
                    PlacementDT = New FoCurOrderTrnDataTable
                    ' Fetches any existing record keyed by the row's qCurTrnID. An empty result
                    ' means the deal is new.
                    PlacementDT = FendarenServices.RadarDerivativeService.GetFoCurOrdTrnByCurOrdID(.GetRowCellValue(i, "qCurTrnID"))

                    If PlacementDT.Rows.Count = 0 Then
                        ' New records get an FRX run number, the shared group ID, zeroed order
                        ' amounts and rates, an order key-in date of 1-Jan-3000 and no order
                        ' key-in user.
                        drBuySell = PlacementDT.NewFoCurOrderTrnRow()  'GET new row to Insert
                        drBuySell.qCurTrnID = FendarenServices.UtilityService.GetFendarenRunNo("FRX")
                        drBuySell.qGroupID = sGroupID
                        bIsNew = True
                        drBuySell.OrderBuyWSAmt = 0
                        drBuySell.OrderBuyRetailAmt = 0
                        drBuySell.OrderSellWSAmt = 0
                        drBuySell.OrderSellRetailAmt = 0
                        drBuySell.OrderExchgRateWS = 0
                        drBuySell.OrderExchgRateRetail = 0
                        drBuySell.OrderKeyInDate = ConvertStrToDate("1-Jan-3000")
                        drBuySell.OrderKeyInBy = ""
                    Else
                        ' An existing record is updated in place as the first row of the fetched
                        ' table.
                        drBuySell = PlacementDT.Item(0) 'GET Existing row to Update
                        bIsNew = False
                    End If

                    ' In wholesale mode the wholesale rate comes from the header and the retail
                    ' rate and WSProfit from the grid row. The wholesale amounts come from the
                    ' header calculators and the retail amounts from the row, with currency 1 and
                    ' 2 swapped by the transaction type.
                    If bWSFlag Then 'GarneVio Vs Retail (Spread Rate) -------------------------------------------------------------------------
                        dExchgRateWS = System.Math.Round(CalcWSRate.Value, 12, MidpointRounding.AwayFromZero)
                        dExchgRateRetail = CDec(.GetRowCellValue(i, "ExchgRateRetail"))
                        drBuySell.WSProfit = CDec(.GetRowCellValue(i, "WSProfit"))

                        If cmbTranType1.Text = StrCmdTranTypeBuy Then 'Buy, SELL
                            sSellCur = cmbCurr2.Text 'Sell Code
                            dSellAmt = CDbl(CalcWSAmt2.Text) 'Bank Get, client Buy
                            dRetailSellAmt = CDbl(.GetRowCellValue(i, "SellAmt"))

                            sBuyCur = cmbCurr1.Text 'Buy Code
                            dBuyAmt = CDbl(CalcWSAmt1.Text) 'Bank Buy, Client Sell
                            dRetailBuyAmt = CDbl(.GetRowCellValue(i, "BuyAmt"))
                            ' A Buy is coded XS and any other type XP in this branch.
                            sTrnCode = "XS"
                        Else
                            sSellCur = cmbCurr1.Text  'Sell Code
                            dSellAmt = CDbl(CalcWSAmt1.Text) 'Bank Get, client Buy
                            dRetailSellAmt = CDbl(.GetRowCellValue(i, "BuyAmt"))

                            sBuyCur = cmbCurr2.Text 'Buy Code
                            dBuyAmt = CDbl(CalcWSAmt2.Text) 'Bank Pay, Client Sell
                            dRetailBuyAmt = CDbl(.GetRowCellValue(i, "SellAmt"))
                            sTrnCode = "XP"
                        End If
                    Else 'GarneVio Vs Retail -------------------------------------------------------------------------------------------------
                        ' Without wholesale mode the retail rate equals the wholesale rate and the
                        ' profit is zero. Both the wholesale and retail amounts come from the grid
                        ' row's BuyAmt and SellAmt.
                        dExchgRateWS = System.Math.Round(CalcWSRate.Value, 12, MidpointRounding.AwayFromZero)
                        dExchgRateRetail = dExchgRateWS
                        drBuySell.WSProfit = 0

                        If cmbTranType1.Text = StrCmdTranTypeBuy Then 'Buy, SELL
                            sSellCur = cmbCurr1.Text 'Sell Code
                            dSellAmt = CDbl(.GetRowCellValue(i, "BuyAmt")) 'Bank Get, client Buy
                            dRetailSellAmt = dSellAmt

                            sBuyCur = cmbCurr2.Text 'Buy Code
                            dBuyAmt = CDbl(.GetRowCellValue(i, "SellAmt")) 'Bank Pay, Client Sell
                            dRetailBuyAmt = dBuyAmt
                            ' This branch codes a Buy as XP and any other type as XS, the opposite
                            ' of the wholesale branch.
                            sTrnCode = "XP"
                        Else
                            sBuyCur = cmbCurr1.Text  'Buy Code
                            dBuyAmt = CDbl(.GetRowCellValue(i, "BuyAmt"))
                            dRetailBuyAmt = dBuyAmt

                            sSellCur = cmbCurr2.Text  'Sell Code
                            dSellAmt = CDbl(.GetRowCellValue(i, "SellAmt"))
                            dRetailSellAmt = dSellAmt
                            sTrnCode = "XS"
                        End If
                    End If

                    sSellCodeBuyCode = txtCurr.Text & "*" & txtCurr1.EditValue & "*" & txtCurr2.EditValue & "*" & txtCshCP.EditValue

                    Dim aGlobalCurr As String
                    aGlobalCurr = FendarenServices.UtilityService.GetGlobalCurrency()
                    ' The code check runs only for new records and only when all three currency
                    ' and cash fields are filled. It is given the first currency of the pair,
                    ' split on "/", so "USD/EUR" passes "USD".
                    If txtCurr1.Text <> "" And txtCurr2.Text <> "" And txtCshCP.Text <> "" Then
                        If bIsNew Then
                            Dim aCurrency() As String = cmbCurrPair.Text.Split("/")
                            CheckSecCodeExist(sSellCodeBuyCode, aCurrency(0))
                        End If
                    End If

                    drBuySell.qCurTrnCloseID = ""
                    drBuySell.qInstructionID = .GetRowCellValue(i, "qInstructionID")
                    drBuySell.qFundCode = .GetRowCellValue(i, "qFundCode")
                    drBuySell.qProductType = "FRX"
                    drBuySell.TradeDate = CType(dtpTradeDate.Text, Date)
                    drBuySell.SettleDate = CType(dtpSpotDate.Text, Date)
                    ' The fixing date is always written as 1-Jan-3000 for these deals.
                    drBuySell.FixingDate = CDate("3000-Jan-01")
                    drBuySell.qCPCode = cmbFI.Text

                    drBuySell.CurrencyPair = cmbCurrPair.Text
                    ' The record's Buy fields receive the values held in the sSell locals and its
                    ' Sell fields the sBuy locals. The stored buy side is therefore what the
                    ' locals call the sell side.
                    drBuySell.BuyCur = sSellCur
                    drBuySell.SellCur = sBuyCur
                    drBuySell.SettledCurr = cmbCurr2.Text

                    drBuySell.qTrnCode = sTrnCode
                    drBuySell.BuyWSAmt = dSellAmt
                    drBuySell.BuyRetailAmt = dRetailSellAmt
                    drBuySell.SellWSAmt = dBuyAmt
                    drBuySell.SellRetailAmt = dRetailBuyAmt

                    drBuySell.ExchgRateWS = dExchgRateWS
                    drBuySell.ExchgRateRetail = dExchgRateRetail

                    drBuySell.RefPriceRetail = 0
                    drBuySell.RefPriceWS = 0
                    drBuySell.CloseRefPrice = 0

                    drBuySell.qStockCode = sSellCodeBuyCode
                    ' Uploaded is set to "F" here, and the email below reports it as DONE.
                    drBuySell.Uploaded = "F"
                    drBuySell.ErrDesc = ""
                    drBuySell.Remarks = .GetRowCellValue(i, "Remarks")
                    drBuySell.qRepresentativeID = .GetRowCellValue(i, "qRepresentativeID")
                    drBuySell.TreasuryDealer = txtTreasuryDealer.Text
                    drBuySell.LastDonePrice = 0
                    drBuySell.Email_Status = ""
                    drBuySell.vaHedgeTagKey = ""
                    drBuySell.ValCode = ""
                    drBuySell.ReferenceNo = ""
                    drBuySell.DeliverFXFlag = 0
                    ' The dealer and key-in stamps both use the service's current time and the
                    ' signed-in user.
                    drBuySell.DealerKeyInDate = FendarenServices.UtilityService.g_dtSysNow()
                    drBuySell.DealerKeyInBy = SecurityManager.CurrentUser.U_ID

                    drBuySell.KeyInDate = FendarenServices.UtilityService.g_dtSysNow()
                    drBuySell.KeyInBy = SecurityManager.CurrentUser.U_ID

                    ' A row linked to an instruction marks that instruction's first returned row
                    ' DONE and writes it back before the deal record is saved.
                    If .GetRowCellValue(i, "qInstructionID") <> "" Then
                        Dim dtInstruct As FoAAAInstructionTrnDataTable = New FoAAAInstructionTrnDataTable
                        Dim drInstruct As FoAAAInstructionTrnRow = dtInstruct.NewFoAAAInstructionTrnRow
                        dtInstruct = FendarenServices.RadarPortFolioService.GetFoAAAInstructionTrnByID(.GetRowCellValue(i, "qInstructionID"))
                        dtInstruct(0).Status = "DONE"
                        FendarenServices.RadarPortFolioService.UpdateFoAAAInstructionTrn(dtInstruct)
                    End If

                    'Email to PCM
                    Dim PCMName As String = FendarenServices.UtilityService.GetDesc("RepresentativeName", "aaAAARepresentativeSdf", "qRepresentativeID", .GetRowCellValue(i, "qRepresentativeID"))
                    ' An email is sent only when the representative lookup returns a name that is
                    ' neither empty nor "0". The address comes from the same representative table.
                    If PCMName <> "" And PCMName <> "0" Then
                        Dim mySubject As String = PCMName & " - FX - Done"

                        SendMail(FendarenServices.UtilityService.GetDesc("Email", "aaAAARepresentativeSdf", "qRepresentativeID", .GetRowCellValue(i, "qRepresentativeID")),
                                 mySubject,
                                 sHTMLEmailBody(drBuySell.qCurTrnID, drBuySell.Uploaded, i))
                        ' Email_Status is set before the update below, so the record is stored as
                        ' "Sent" once SendMail returns without an error.
                        drBuySell.Email_Status = "Sent"
                    End If

                    ' Only new rows are added to the table, because an existing row already
                    ' belongs to it. Both cases are then written by the same update call.
                    If bIsNew Then
                        PlacementDT.AddFoCurOrderTrnRow(drBuySell)
                    End If
                    FendarenServices.RadarDerivativeService.UpdateFoCurOrdTrn(PlacementDT)

                End With
            Next
            ' The form is reset through Init only after every row has been saved.
            MessageBox.Show(MYLanguage.Str_RecordSaved, MYLanguage.Str_Successful, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Init()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

#End Region

End Class
