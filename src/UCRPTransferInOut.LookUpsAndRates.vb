' Fills the transfer screen's lookup combos, fetches exchange rates and accrued interest, turns
' the radio-group choices into product and transfer codes, and defines and checks the in-memory
' transfer table. Both combo event handlers route through LoadCMB, which picks a lookup source and
' filter from the combo's name and the current product and transfer selections. The stock, master
' ID and bank account filters read the fund and stock already chosen, so those must be set first.
' accruedInterset relies on getLCDNCD to fill shared coupon fields, and CheckEquityHolding reads
' transferType, which GetProductAndTransferType sets, and rows of dtTransferData, whose columns
' CreateTemporaryTable defines.
Imports FendarenCommonLib.ClassCommonLib
Imports System.Data.SqlClient
Imports FendarenControls.ctlAlert
Imports FendarenMultiLingual.clsLanguage
Imports FendarenServiceRef

Partial Public Class UcRPTransferInOut
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Data Members"
#End Region

    ''' <summary>
    ''' Chooses a lookup key and filter text for QuickCMBLoad from the combo's name. v_skey is
    ''' passed through unchanged; from ProcessNewValue it carries the typed text. All member access
    ''' on v_ObjCmb is late-bound, so any object without the expected members fails at run time and
    ''' goes to the handler below.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_skey As String = Nothing)
        Try
            Dim strName As String = v_ObjCmb.name

            'Ensuring that we have value for strName
            If Len(strName) = 0 Then
                ' Falls back to the editor's properties name when the control's own Name is empty.
                strName = v_ObjCmb.properties.name
            End If

            ' Upper-casing makes the name match case-insensitive; a name matching no case loads
            ' nothing and raises no error.
            Select Case UCase(strName)

                Case "CMBFUNDCODE"
                    QuickCMBLoad("FUNDSDF", v_ObjCmb, v_skey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBFUNDTRAN"
                    QuickCMBLoad("FUNDSDF", v_ObjCmb, v_skey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBSTOCKCODE"
                    ' Product index 0 is bond, 1 is equity and anything else is money market,
                    ' matching the BND, EQT and CSH codes used in the filters. Transfer index 0
                    ' lists from a security master table; other indexes list from holdings
                    ' (STOCKCODE) for the chosen fund.
                    If rgProductType.SelectedIndex = 0 Then
                        If rgTransferType.SelectedIndex = 0 Then
                            ' Bonds are listed only if they mature on or after the accounting
                            ' date, while the money-market holdings query below needs a maturity
                            ' strictly after it.
                            QuickCMBLoad("BNDSECURITYPDF", v_ObjCmb, v_skey, "MaturityDate>='" & dtpAccDate.DateTime.ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "'", Nothing, Nothing, Nothing, 0, 0)
                        Else
                            ' The filter ends in a GROUP BY on stock code and name, so a stock
                            ' held under several master rows appears once.
                            QuickCMBLoad("STOCKCODE", v_ObjCmb, v_skey, "MaturityDate>='" & dtpAccDate.DateTime.ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "'and qMasterFlag=1 and qProductType='BND' and qFundCode='" & Replace(cmbFundCode.Text, "'", "''") & "' group by qStockCode,StockName", Nothing, Nothing, Nothing, 0, 0)
                        End If

                    ElseIf rgProductType.SelectedIndex = 1 Then
                        If rgTransferType.SelectedIndex = 0 Then
                            QuickCMBLoad("EQTSECURITYPDF", v_ObjCmb, v_skey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                        Else
                            QuickCMBLoad("STOCKCODE", v_ObjCmb, v_skey, "qFundCode='" & Replace(cmbFundCode.Text, "'", "''") & "' and qProductType='EQT' and qMasterFlag=1 group by qStockCode,StockName", Nothing, Nothing, Nothing, 0, 0)
                        End If

                    Else
                        If rgTransferType.SelectedIndex = 0 Then
                            ' Unlike the other filters this one starts with " and", and it leaves
                            ' out cash types that begin with C.
                            QuickCMBLoad("CSHSECURITYPDF", v_ObjCmb, v_skey, " and qCshType not like 'C%'", Nothing, Nothing, Nothing, 0, 0)
                        Else
                            ' Money-market holdings going out must mature after the accounting
                            ' date and have been bought before it. The dates are joined as text in
                            ' the ISO 8601 form, which the database reads the same in any culture.
                            QuickCMBLoad("STOCKCODE", v_ObjCmb, v_skey, "MaturityDate>'" & dtpAccDate.DateTime.ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "'and PurchaseDate < '" & dtpAccDate.DateTime.ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "'and qMasterFlag=1 and qProductType='CSH' and qStockCode not like 'C%' and qFundCode='" & Replace(cmbFundCode.Text, "'", "''") & "' group by qStockCode,StockName", Nothing, Nothing, Nothing, 0, 0)
                            ' Picks the first holding. The check below relies on the index staying
                            ' -1 when the load returned no rows, which shows the no-holding
                            ' message for the fund.
                            cmbStockCode.ItemIndex = 0

                            If cmbStockCode.ItemIndex = -1 Then
                                MessageBox.Show(MYLanguage.Str_NoHoldingFoundFor & cmbFundCode.Text.ToString, MYLanguage.Hdr_Error, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            End If
                        End If
                    End If

                ' The master ID list is narrowed by fund, product code and the chosen stock, so it
                ' is only useful after a stock is picked. With no stock chosen, the filter
                ' compares against an empty code.
                Case "CMBMASTERID"
                    If rgProductType.SelectedIndex = 0 Then
                        QuickCMBLoad("MASTERID", v_ObjCmb, v_skey, "qFundCode='" & Replace(cmbFundCode.Text, "'", "''") & "' and qProductType='BND' and qMasterFlag=1" & " and qStockCode='" & Replace(cmbStockCode.Text, "'", "''") & "'", Nothing, Nothing, Nothing, 0, 0)
                    ElseIf rgProductType.SelectedIndex = 1 Then
                        QuickCMBLoad("MASTERID", v_ObjCmb, v_skey, "qFundCode='" & Replace(cmbFundCode.Text, "'", "''") & "' and qProductType='EQT' and qMasterFlag=1" & " and qStockCode='" & Replace(cmbStockCode.Text, "'", "''") & "'", Nothing, Nothing, Nothing, 0, 0)
                    Else
                        QuickCMBLoad("MASTERID", v_ObjCmb, v_skey, "qFundCode='" & Replace(cmbFundCode.Text, "'", "''") & "' and qProductType='CSH' and qMasterFlag=1" & " and qStockCode='" & Replace(cmbStockCode.Text, "'", "''") & "'", Nothing, Nothing, Nothing, 0, 0)
                    End If

                Case "CMBINVTYPE"
                    QuickCMBLoad("INVESTMENTTYPE", v_ObjCmb, v_skey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBBANKACCMM"
                    ' Bank accounts are limited to the stock's currency and to the local or
                    ' foreign payment entity of a fund. That fund is cmbFundCode for transfer
                    ' index 0 and cmbFundTran otherwise. The entities are matched with LIKE, so
                    ' any % or _ in a stored value acts as a wildcard.
                    Dim strCurrency As String = FendarenServices.UtilityService.GetStockCurrency(cmbStockCode.Text)
                    Dim strFromLoc As String
                    Dim strFromFor As String
                    If rgTransferType.SelectedIndex = 0 Then
                        strFromLoc = FendarenServices.UtilityService.GetDesc("PaymentEntityLoc", "aaAAAFundSdf", "qFundCode", cmbFundCode.Text, "")
                        strFromFor = FendarenServices.UtilityService.GetDesc("PaymentEntityFor", "aaAAAFundSdf", "qFundCode", cmbFundCode.Text, "")
                    Else
                        strFromLoc = FendarenServices.UtilityService.GetDesc("PaymentEntityLoc", "aaAAAFundSdf", "qFundCode", cmbFundTran.Text, "")
                        strFromFor = FendarenServices.UtilityService.GetDesc("PaymentEntityFor", "aaAAAFundSdf", "qFundCode", cmbFundTran.Text, "")
                    End If

                    QuickCMBLoad("BANKACC", v_ObjCmb, v_skey, "(PaymentEntity like '" & Replace(strFromLoc, "'", "''") & "' or PaymentEntity like '" & Replace(strFromFor, "'", "''") & "') and qCurrencyCode = '" & Replace(strCurrency, "'", "''") & "'", Nothing, Nothing, Nothing, 0, 0)

            End Select
        Catch ex As Exception
            ' The policy decides whether the exception goes on; a bare Throw keeps the original
            ' stack trace.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then

                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Only the drop-down arrow button reloads the list, so each opening reflects the current fund,
    ''' stock and radio selections. Other editor buttons are ignored.
    ''' </summary>
    Private Sub cmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then

                LoadCMB(sender)

                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then

                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Runs when typed text matches no item. Comparing a string to Nothing in VB treats Nothing as
    ''' "", so empty text skips the reload.
    ''' </summary>
    Private Sub cmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            'User enter own value in text portion of combobox and no item is selected
            'Add self enter value to combo list and select it as the selected item
            If sender.text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then

                Throw
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Looks up the rate between the fund currency and the stock currency on the accounting date,
    ''' using the FX source set for the fund. If either fund or stock is blank, dExchange stays 0
    ''' and the field shows 0.
    ''' </summary>
    Private Sub exchangeRate(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim dtCalcDate As Date
        Dim dExchange As Double
        Try
            Dim strFundCcy As String
            Dim strStockCcy As String

            If cmbFundCode.Text <> "" And cmbStockCode.Text <> "" Then
                strStockCcy = FendarenServices.UtilityService.GetStockCurrency(cmbStockCode.Text)
                strFundCcy = FendarenServices.UtilityService.GetFundCurrency(cmbFundCode.Text)
                dtCalcDate = dtpAccDate.DateTime

                ' The GetDesc text is converted implicitly to Integer. A non-numeric value raises
                ' an exception, which goes to the policy before the rate field is written.
                Dim strFxSource As Integer = 0
                strFxSource = FendarenServices.UtilityService.GetDesc("FXSource", "aaAAAFundSdf", "qFundCode", cmbFundCode.Text, "")

                dExchange = FendarenServices.UtilityService.GetExchangeRate(dtCalcDate, strFundCcy, strStockCcy, 1, "T", 1, "", "", strFxSource)
            End If

            CalcExchangeRate.Text = dExchange

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then

                Throw
            End If

        End Try
    End Sub

    ''' <summary>
    ''' Runs only for transfer code SK. It returns True for every other code and for an empty table,
    ''' and it needs dtTodayBizDate already set.
    ''' </summary>
    Public Function CheckEquityHolding() As Boolean
        If transferType = "SK" Then
            For i As Integer = 0 To (dtTransferData.Rows.Count - 1)
                ' Only rows dated before today's business date are looked up in history. Rows on
                ' or after that date pass without a check, and the first row checked with no
                ' holding stops the save.
                If dtTransferData(i).Item("AccDate") < dtTodayBizDate Then
                    ' The master ID is the fund code and stock code joined by an asterisk. For
                    ' example, fund F1 and stock S1 query F1*S1 on that row's AccDate, and an
                    ' empty result makes the method return False.
                    Dim objDataTable As DataTable = FendarenServices.RadarPortFolioService.GetDataByHistoryDateNMasterID(dtTransferData(i).Item("AccDate"), dtTransferData(i).Item("qFundCode") & "*" & dtTransferData(i).Item("qStockCode"), 0)
                    If objDataTable.Rows.Count = 0 Then
                        MessageBox.Show(MYLanguage.Str_NoHolding & dtTransferData(i).Item("qFundCode") & "*" & dtTransferData(i).Item("qStockCode") & " (" & dtTransferData(i).Item("AccDate") & ")", MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return False
                    End If
                End If
            Next
        End If
        Return True
    End Function

    ''' <summary>
    ''' Maps the three radio groups to codes. For example, product index 2, transfer index 1 and MM
    ''' index 0 give CSH and RK. Any product index other than 0 or 1, including -1 for no selection,
    ''' is treated as CSH, and rgMMType is read only in that branch.
    ''' </summary>
    Private Sub GetProductAndTransferType()
        Try
            'To identify the selected transfer type
            If rgProductType.SelectedIndex = 0 Then
                productType = "BND"
            ElseIf rgProductType.SelectedIndex = 1 Then
                productType = "EQT"
            Else
                productType = "CSH"
            End If
            If rgProductType.SelectedIndex = 0 Then
                If rgTransferType.SelectedIndex = 0 Then
                    transferType = "BJ"
                Else
                    transferType = "BK"
                End If

            ElseIf rgProductType.SelectedIndex = 1 Then
                If rgTransferType.SelectedIndex = 0 Then
                    transferType = "SJ"
                Else
                    transferType = "SK"
                End If
            Else
                If rgTransferType.SelectedIndex = 0 Then
                    If rgMMType.SelectedIndex = 0 Then
                        transferType = "RJ"
                    Else
                        transferType = "FJ"
                    End If

                Else
                    If rgMMType.SelectedIndex = 0 Then
                        transferType = "RK"
                    Else
                        transferType = "FK"
                    End If

                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then

                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Sets dtValueDate to two working days after the accounting date, using the "MY" calendar of
    ''' GetWorkDay. Interest is computed only when the unit face value is non-zero; otherwise the
    ''' accrued interest field keeps its value.
    ''' </summary>
    Private Sub accruedInterset(ByVal sender As Object, ByVal e As System.EventArgs)
        Try

            dtValueDate = FendarenServices.UtilityService.GetWorkDay(dtpAccDate.DateTime, 2, "MY")
            If CalcUFV.Value <> 0 Then
                'only calculate for fix bond, not frn bond
                If (dtpLCD.Text = "" Or dtpNCD.Text = "") AndAlso rgProductType.SelectedIndex = 0 Then
                    'get lcd,ncd  coupon,  freq 
                    getLCDNCD(sender, e)
                    ' Copies the coupon dates just fetched into the pickers. Dates the user
                    ' already entered are left alone, because the fetch runs only when one is
                    ' blank.
                    dtpLCD.DateTime = dtLCD
                    dtpNCD.DateTime = dtNCD
                End If

                ' The service result is scaled by face value over 100 and rounded to 2 places away
                ' from zero. For example, a result of 1.5 on a face value of 1,000,000 gives
                ' 15,000.00. dtMatDate comes from shared state and is not set by getLCDNCD.
                CalcAccruedInterest.Value = Math.Round(FendarenServices.RadarBondService.GetBndAccrInterest(CDate(dtpAccDate.EditValue), dtpLCD.DateTime, dtpNCD.DateTime, dCoupon, iFreq, iExcelBasis, 0, 0, dtMatDate, ConvertStrToDate("1-Jan-1999"), ConvertStrToDate("1-Jan-1999")) * CalcUFV.Value / 100, 2, MidpointRounding.AwayFromZero)

            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then

                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Fills the shared dtLCD, dtNCD, dCoupon, iFreq and iExcelBasis fields from the first bond
    ''' security row for the stock. With no stock chosen, those fields keep their previous values.
    ''' If the lookup returns no rows, indexing (0) throws and the policy handles it.
    ''' </summary>
    Public Sub getLCDNCD(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim objdrBndSecurity As RS_SDFBond.dsSDFBond.aaBndSecurityPdfRow

            If Not cmbStockCode.Text = "" Then
                objdrBndSecurity = FendarenServices.SDFBondService.GetBndSecurityByStockCode(cmbStockCode.Text)(0)
                dtLCD = objdrBndSecurity.LCD
                dtNCD = objdrBndSecurity.NCD
                dCoupon = objdrBndSecurity.Coupon
                iFreq = objdrBndSecurity.Frequency
                iExcelBasis = objdrBndSecurity.ExcelBasis
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then

                Throw
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Defines the columns of dtTransferData. It must run before any rows are added and before
    ''' CheckEquityHolding compares AccDate as a Date. Columns added without a type are String.
    ''' Calling it a second time throws, because the column names already exist.
    ''' </summary>
    Private Sub CreateTemporaryTable()
        Try
            dtTransferData.TableName = "dtTransfer"
            dtTransferData.Columns.Add("qProductType")
            dtTransferData.Columns.Add("qTrnCode")

            dtTransferData.Columns.Add("qFundCode")
            dtTransferData.Columns.Add("qStockCode")
            dtTransferData.Columns.Add("PurchasePrice", GetType(Decimal))
            dtTransferData.Columns.Add("UnitFaceValue", GetType(Decimal))
            dtTransferData.Columns.Add("AccDate", GetType(Date))
            dtTransferData.Columns.Add("ExchangeRate", GetType(Decimal))
            dtTransferData.Columns.Add("PurchaseDate", GetType(Date))
            dtTransferData.Columns.Add("PurchaseYield", GetType(Decimal))
            dtTransferData.Columns.Add("AccruedInterest", GetType(Decimal))
            dtTransferData.Columns.Add("LCD", GetType(Date))
            dtTransferData.Columns.Add("NCD", GetType(Date))
            dtTransferData.Columns.Add("Proceed", GetType(Decimal))
            dtTransferData.Columns.Add("qMasterID")
            dtTransferData.Columns.Add("Cost", GetType(Decimal))
            dtTransferData.Columns.Add("Amount", GetType(Decimal))
            dtTransferData.Columns.Add("Remarks")
            dtTransferData.Columns.Add("MaturityDate", GetType(Date))
            dtTransferData.Columns.Add("TranYTM", GetType(Decimal))
            dtTransferData.Columns.Add("qBankAccNo")
            dtTransferData.Columns.Add("IsBackDatedPlace", GetType(Boolean))
            dtTransferData.Columns.Add("IsBackDatedMature", GetType(Boolean))
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then

                Throw
            End If
        End Try
    End Sub


End Class
