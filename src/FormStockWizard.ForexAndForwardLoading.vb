' Drives the forex (FRX) and forward (FWD) panels of the stock wizard form. The Load methods reset
' each panel to blank defaults and fetch a default valuation method. The LoadEdit methods fill the
' panel from service data for the stock in CmbStockCode and then lock the fields that make up its
' code. The event handlers keep the derived text boxes, the shared sBaseCurr/sQuoteCurr fields and
' the rebate rate in step with the combos. SaveFRX joins ID, two currencies and counterparty with
' "*" into one link, fills a cash row and a security row from it, and sends both in a single
' service call. RadioGrpMode index 0 builds new rows, while index 1 fetches existing rows by that
' link.
Imports System.Windows.Forms
Imports FendarenServiceRef.FendarenServices
Imports FendarenServiceRef

Partial Public Class FormStockWizard
   Inherits DevExpress.XtraEditors.XtraForm

   ''' <summary>
   ''' Returns a sign for the derivative calculation: 1 when the first three characters of the
   ''' selected pair text equal that type's chosen currency, otherwise -1. Any type other than DCI,
   ''' FWD or DRS always gives 1. For example, pair "USD/JPY" with base "USD" gives 1, and base
   ''' "JPY" gives -1.
   ''' </summary>
   Private Function GetDerCalcMethod(ByVal v_sDerType As String) As Integer
      Select Case v_sDerType
         Case "DCI"
            If Strings.Left(cmbDerDCICurrPair.Text, 3) = cmbDerDCIBaseCurr.Text Then
               Return 1
            Else
               Return -1
            End If
         Case "FWD"
            If Strings.Left(cmbFwdCurrPair.Text, 3) = cmbFwdHedgeCurr.Text Then
               Return 1
            Else
               Return -1
            End If
         Case "DRS"
            If Strings.Left(cmbIRSCurrPair.Text, 3) = cmbIRSRoundCurr.Text Then
               Return 1
            Else
               Return -1
            End If
         Case Else
            Return 1
      End Select
   End Function
   ''' <summary>
   ''' Clears the dependent currency combos and the shared base/quote fields before re-deriving
   ''' them, so a pair that fails to parse never leaves stale values behind. "USD/JPY" gives
   ''' sBaseCurr "USD" and sQuoteCurr "JPY". A value without exactly one "/" leaves both fields
   ''' empty.
   ''' </summary>
   Private Sub cmbDerDCICurrPair_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbDerDCICurrPair.EditValueChanged

      cmbDerDCIAltCurr.SetMyValue("")
      cmbDerDCIBaseCurr.SetMyValue("")
      sBaseCurr = ""
      sQuoteCurr = ""

      If cmbDerDCICurrPair.EditValue <> "" Then
         Dim arrtmp() As String
         arrtmp = Split(CStr(cmbDerDCICurrPair.EditValue), "/")
         If arrtmp.Length = 2 Then
            sBaseCurr = arrtmp(0)
            sQuoteCurr = arrtmp(1)
         End If
      End If
   End Sub

   ''' <summary>
   ''' The rebate rate starts disabled, and only the rebatable-flag handler enables it. In this
   ''' file, HandleException returning true rethrows the exception; otherwise it is swallowed and
   ''' the method simply ends.
   ''' </summary>
   Private Sub LoadFrx()
      Try
         Call InitializeFrx()
         calcFrxRebateRate.Enabled = False
      Catch Ex As Exception
         If ObreRo.ExceptionPolicy.HandleException(Ex, "PresentationPolicy") Then
            Throw
         End If
      End Try
   End Sub

   ''' <summary>
   ''' Puts every FRX control back to an empty or unselected state, so leftovers from a previously
   ''' loaded stock cannot reach SaveFRX.
   ''' </summary>
   Private Sub InitializeFrx()
      Try
         ' reset index of generic data
         cmbFrxCshCP.Enabled = True
         cmbFrxCurr1.Enabled = True
         cmbFrxCurr2.Enabled = True
         cmbFrxCurr1.EditValue = ""
         cmbFrxCurr2.EditValue = ""
         cmbFrxCshCP.EditValue = ""
         cmbFrxAccType.EditValue = ""
         cmbFrxAssetClass.EditValue = ""
         cmbFrxComplianceAssetClass.EditValue = ""
         cmbFrxCommAssetClass.EditValue = ""
         cmbFrxCountryID.EditValue = ""
         cmbFrxIDSource.EditValue = ""
         txtFrxStockName.EditValue = ""
         txtFrxCshCP.EditValue = ""
         txtFrxCurr1.EditValue = ""
         txtFrxCurr2.EditValue = ""
         txtFrxDesc.EditValue = ""
         txtFrxISINCode.EditValue = ""
         txtFrxWithHoldingTax.Text = 0
         cmbFrxBasis.SelectedIndex = -1
         cmbFrxFBank.SelectedIndex = -1
         cmbFrxIslamic.SelectedIndex = -1
         cmbFrxListedTrade.SelectedIndex = -1
         cmbFrxStockCycle.EditValue = ""
         cmbFrxRebatableFlag.SelectedIndex = -1

         ' Mirrors SaveFRX. In mode 0 with creation approval on, the declaration is not taken from
         ' this combo, because Inactive is written as 99.
         If RadioGrpMode.SelectedIndex = 0 And m_bStockCreationApproval = True Then
            cmbFrxDecla.Enabled = False
         Else
            cmbFrxDecla.Enabled = True
         End If
         cmbFrxDecla.SelectedIndex = -1

         ' reset index of specific data
         cmbFrxValMethod.SetMyValue(FendarenServices.SDFTranService.GetValuationMethod("FRX", ""))
         ForexMain.Text = MYLanguage.Str_ForexSecurity
      Catch Ex As Exception
         If ObreRo.ExceptionPolicy.HandleException(Ex, "PresentationPolicy") Then
            Throw
         End If
      End Try
   End Sub

   ''' <summary>
   ''' Fills the FRX panel for the stock in CmbStockCode. The stock code must split on "*" into at
   ''' least four parts in the order SaveFRX builds them (ID, currency 1, currency 2, counterparty).
   ''' The service must also return at least one row; otherwise the index error goes to the
   ''' exception policy and the panel stays partly filled.
   ''' </summary>
   Private Sub LoadEditFrxData()
      Try

         Dim frxData As New RS_SDFCash.dsSDFCash.pvaaCshSecurityPdfSelectDataTable
         frxData = FendarenServices.SDFCashService.GetCshSecurityDataByStock(CmbStockCode.EditValue.ToString())
         Dim words As String() = frxData(0).qStockCode.Split(New Char() {"*"c})
         cmbFrxCurr1.SetMyValue(words(1).ToString())
         cmbFrxCurr2.SetMyValue(words(2).ToString())
         cmbFrxCshCP.SetMyValue(words(3).ToString())

         txtFrxCshCP.Text = words(3).ToString()
         txtFrxStockName.EditValue = frxData(0).StockName
         txtFrxDesc.EditValue = frxData(0).Description
         txtFrxCPCode.EditValue = frxData(0).qCPCode
         txtFrxCurr1.EditValue = words(1).ToString()
         txtFrxCurr2.EditValue = words(2).ToString()
         txtWithHoldingTax.EditValue = frxData(0).WithHoldingTax

         cmbFrxAccType.SetMyValue(frxData(0).qAssetAccType)
         cmbFrxAssetClass.SetMyValue(frxData(0).qAssetClass)
         cmbFrxComplianceAssetClass.SetMyValue(frxData(0).ComplianceAssetClass)
         cmbFrxCommAssetClass.SetMyValue(frxData(0).qCommAssetClass)
         cmbFrxCountryID.SetMyValue(frxData(0).qCountryID)
         cmbFrxIDSource.SetMyValue(CStr(frxData(0).IDSource))
         ' Stored flag values are used directly as combo positions, so 0 selects the first item
         ' and 1 the second.
         cmbFrxIslamic.SelectedIndex = CInt(frxData(0).IslamicFlag)

         cmbFrxFBank.SelectedIndex = CInt(frxData(0).ForeignBnk)
         cmbFrxBasis.EditValue = frxData(0).Basis
         cmbFrxStockCycle.SetMyValue(CStr(frxData(0).StockCycle))
         txtFrxISINCode.EditValue = frxData(0).ISINCode
         cmbFrxListedTrade.SelectedIndex = CInt(frxData(0).ListedFlag)
         ' True maps to index 1 and False to index 0, the same mapping SaveFRX and the
         ' rebatable-flag handler use.
         If frxData(0).RebatableFlag = True Then
            cmbFrxRebatableFlag.SelectedIndex = 1
         Else
            cmbFrxRebatableFlag.SelectedIndex = 0
         End If
         ' The rate is set after the flag because setting the flag to index 0 can run the handler,
         ' which zeroes the rate. Reversing the order would lose the loaded value.
         calcFrxRebateRate.Value = frxData(0).RebateFeeRate
         ' Inactive 99 means no declaration was set when the record was saved. The combo is then
         ' disabled and blank; otherwise 0 or 1 is used as its index.
         If frxData(0).Inactive = 99 Then
            cmbFrxDecla.Enabled = False
            cmbFrxDecla.SelectedIndex = -1
         Else
            cmbFrxDecla.Enabled = True
            cmbFrxDecla.SelectedIndex = CInt(frxData(0).Inactive)
         End If

         ' The valuation method comes from a separate security lookup by the same stock code,
         ' using its first row.
         cmbFrxValMethod.SetMyValue(FendarenServices.SDFTranService.GetSecurityByStockCode(CmbStockCode.EditValue.ToString())(0).ValMethod)

         ForexMain.Text = MYLanguage.Str_ForexSecurity & " :  " & frxData(0).qStockCode & " - " & frxData(0).StockName

         ' These three fields form the stock code, so they are locked once an existing record is
         ' shown.
         cmbFrxCurr1.Enabled = False
         cmbFrxCurr2.Enabled = False
         cmbFrxCshCP.Enabled = False

         dvpFrx.Validate()
      Catch Ex As Exception
         If ObreRo.ExceptionPolicy.HandleException(Ex, "PresentationPolicy") Then
            Throw
         End If
      End Try
   End Sub

   ''' <summary>
   ''' Shared by both currency combos. Once both have values, their texts are sorted so the pair is
   ''' stored in one fixed order: "USD" and "EUR" give "EUR" then "USD" in either selection order.
   ''' If either combo is empty, both text boxes are cleared.
   ''' </summary>
   Private Sub CmbFrxCurCode_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbFrxCurr1.LostFocus, cmbFrxCurr2.LostFocus
      Try
         If (cmbFrxCurr1.EditValue <> "") And (cmbFrxCurr2.EditValue <> "") Then
            Dim o() As String = {cmbFrxCurr1.Text, cmbFrxCurr2.Text}
            Array.Sort(o)
            Call ArrangeCurr(o)
         Else
            txtFrxCurr1.Text = ""
            txtFrxCurr2.Text = ""
         End If
      Catch Ex As Exception
         If ObreRo.ExceptionPolicy.HandleException(Ex, "PresentationPolicy") Then
            Throw
         End If
      End Try
   End Sub

   ''' <summary>
   ''' Copies the counterparty's value into the code box and its display text into the name box. An
   ''' empty selection leaves both boxes unchanged.
   ''' </summary>
   Private Sub cmbFrxCshCP_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbFrxCshCP.LostFocus
      Try
         If cmbFrxCshCP.EditValue <> "" Then
            txtFrxCPCode.Text = cmbFrxCshCP.EditValue.ToString
            txtFrxCshCP.Text = cmbFrxCshCP.Text
         End If
      Catch Ex As Exception
         If ObreRo.ExceptionPolicy.HandleException(Ex, "PresentationPolicy") Then
            Throw
         End If
      End Try
   End Sub

   ''' <summary>
   ''' Only index 1 (rebatable) allows a rate. Any other index, including -1, disables the field and
   ''' forces the rate to 0.
   ''' </summary>
   Private Sub cmbFrxRebatableFlag_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbFrxRebatableFlag.SelectedIndexChanged
      Try
         If cmbFrxRebatableFlag.SelectedIndex = 1 Then
            calcFrxRebateRate.Enabled = True
         Else
            calcFrxRebateRate.Enabled = False
            calcFrxRebateRate.EditValue = 0
         End If
      Catch Ex As Exception
         If ObreRo.ExceptionPolicy.HandleException(Ex, "PresentationPolicy") Then
            Throw
         End If
      End Try
   End Sub

   ''' <summary>
   ''' Receives the sorted two-element array from the currency LostFocus handler and writes elements
   ''' 0 and 1 to the text boxes. The indexing is late-bound, so the argument must support an index
   ''' and hold at least two items.
   ''' </summary>
   Private Sub ArrangeCurr(ByVal myList As System.Collections.IEnumerable)
      Try
         Dim listCount As Integer = 0
         For Each item As Object In myList
            listCount += 1
         Next

         txtFrxCurr1.Text = CType(myList(0), String)
         txtFrxCurr2.Text = CType(myList(1), String)
      Catch Ex As Exception
         If ObreRo.ExceptionPolicy.HandleException(Ex, "PresentationPolicy") Then
            Throw
         End If
      End Try
   End Sub

   ''' <summary>
   ''' Returns the service result, or False if an exception is swallowed by the policy before the
   ''' call completes.
   ''' </summary>
   Private Function SaveFRX() As Boolean
      Try
         SaveFRX = False

         ' 01. Add CashSecurity Wizard
         Dim sCshLink As String = ""
         ' For example, ID "FX1" with "EUR", "USD" and counterparty "BNK" gives "FX1*EUR*USD*BNK".
         ' This string is both the cash link and the stock code, and LoadEditFrxData splits it
         ' back on "*".
         sCshLink = txtFrxID.Text + "*" + txtFrxCurr1.Text + "*" + txtFrxCurr2.Text + "*" + txtFrxCshCP.Text

         Dim sCPCode As String = FendarenServices.UtilityService.GetDesc("qCPCode", "aaCshCounterPartyPdf", "CshCP", CmbCshCP.EditValue, "")
         Dim rowCash As New RS_SDFTran.dsSDFCash.aaCshSecurityPdfDataTable
         Dim oRowCash As RS_SDFTran.dsSDFCash.aaCshSecurityPdfRow
         ' In mode 1, the existing row is fetched by the link and edited in place. In mode 0, a
         ' detached new row is created.
         If RadioGrpMode.SelectedIndex = 1 Then
            rowCash = FendarenServices.SDFTranService.GetCshSecurityByStockCode(sCshLink)
            oRowCash = rowCash(0)
         Else
            oRowCash = rowCash.NewaaCshSecurityPdfRow
         End If

         oRowCash.qCshLink = sCshLink
         oRowCash.qCPCode = txtFrxCPCode.Text
         oRowCash.qCshType = "CUR"
         oRowCash.WithHoldingTax = CDbl(txtWithHoldingTax.EditValue)
         oRowCash.UpfrontRate = ""
         oRowCash.ForeignBnk = CShort(cmbFrxFBank.SelectedIndex.ToString())
         oRowCash.Basis = CInt(cmbFrxBasis.EditValue.ToString())

         ' Only a new row needs adding; a fetched row already belongs to its table.
         If RadioGrpMode.SelectedIndex = 0 Then rowCash.Rows.Add(oRowCash)

         ' 02. Add Security Wizard
         Dim dsSecurity As New RS_SDFTran.dsSDFTran.aaAAASecuritySdfDataTable
         Dim drSecurity As RS_SDFTran.dsSDFTran.aaAAASecuritySdfRow
         ' Same mode split as the cash row, keyed by the same link.
         If RadioGrpMode.SelectedIndex = 1 Then
            dsSecurity = FendarenServices.SDFTranService.GetSecurityByStockCode(sCshLink)
            drSecurity = dsSecurity(0)
         Else
            drSecurity = dsSecurity.NewaaAAASecuritySdfRow
         End If

         drSecurity.qStockCode = sCshLink
         drSecurity.qEqtLink = "N/A"
         drSecurity.qBndLink = "N/A"
         drSecurity.qCshLink = sCshLink
         drSecurity.qDerLink = "N/A"
         drSecurity.qUTFLink = "N/A"
         drSecurity.ISINCode = txtFrxISINCode.Text
         drSecurity.qAssetClass = cmbFrxAssetClass.EditValue.ToString
         drSecurity.ComplianceAssetClass = cmbFrxComplianceAssetClass.EditValue.ToString
         drSecurity.qCommAssetClass = cmbFrxCommAssetClass.EditValue.ToString
         drSecurity.StockName = txtFrxStockName.Text
         drSecurity.Description = txtFrxDesc.Text
         drSecurity.qProductType = "FRX"
         drSecurity.IssuedSize = 0
         drSecurity.qIssuerCode = "N/A"
         drSecurity.qKLSESector = 0
         drSecurity.qIntSector = 0
         drSecurity.qAssetAccType = cmbFrxAccType.EditValue.ToString
         drSecurity.StockCurrency = FendarenServices.UtilityService.GetGlobalCurrency()
         drSecurity.qCountryID = cmbFrxCountryID.EditValue.ToString
         ' In mode 0 with approval on, 99 marks the declaration as not yet set. Otherwise the
         ' combo's index 0 or 1 is copied, and with no selection Inactive is left as the row
         ' already holds it.
         If RadioGrpMode.SelectedIndex = 0 And m_bStockCreationApproval = True Then
            drSecurity.Inactive = 99 'Declare Bday is not mandatory during creation.
         Else
            If (cmbFrxDecla.SelectedIndex = 0) Then
               drSecurity.Inactive = 0
            ElseIf (cmbFrxDecla.SelectedIndex = 1) Then
               drSecurity.Inactive = 1
            End If
         End If
         drSecurity.StockCycle = CInt(cmbFrxStockCycle.EditValue.ToString())
         drSecurity.LowCostMV = 0
         drSecurity.ListedFlag = CShort(cmbFrxListedTrade.SelectedIndex.ToString())
         drSecurity.IslamicFlag = CShort(cmbFrxIslamic.SelectedIndex.ToString)
         ' Stores the date only, with the time of day dropped.
         drSecurity.KeyInDate = Now().Date
         drSecurity.KeyInBy = SecurityManager.CurrentUser.U_ID
         drSecurity.ValMethod = cmbFrxValMethod.EditValue.ToString
         ' Uses the same index-1-means-rebatable mapping as the load and handler code.
         If cmbFrxRebatableFlag.SelectedIndex = 1 Then
            drSecurity.RebatableFlag = True
         Else
            drSecurity.RebatableFlag = False
         End If
         drSecurity.RebateFeeRate = CDec(calcFrxRebateRate.EditValue)
         drSecurity.IDSource = CInt(cmbFrxIDSource.EditValue.ToString)
         If RadioGrpMode.SelectedIndex = 0 Then dsSecurity.Rows.Add(drSecurity)

         ' Both tables go in one call, so the cash and security rows are saved together under the
         ' same link.
         SaveFRX = FendarenServices.SDFTranService.AddCshStockSecurityWizard(rowCash, dsSecurity)
      Catch ex As Exception
         If ObreRo.ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
            Throw
         End If
      End Try
   End Function
   ''' <summary>
   ''' Resets the forward panel and disables the rebate rate until the rebatable flag selects index
   ''' 1.
   ''' </summary>
   Private Sub LoadFwd()
      Try
         Call InitializeFwd()
         CalcFwdRebateRate.Enabled = False
      Catch Ex As Exception
         If ObreRo.ExceptionPolicy.HandleException(Ex, "PresentationPolicy") Then
            Throw
         End If
      End Try
   End Sub

   ''' <summary>
   ''' Clears all forward fields, resets the multiplier to 1, and re-enables the key fields that
   ''' LoadEditFwdData locks. The settlement currency combo stays disabled here.
   ''' </summary>
   Private Sub InitializeFwd()
      Try
         txtFwdHedgeCurr.Text = ""
         txtFwdSettleCurr.Text = ""
         txtFwdCP.Text = ""

         ' reset index of generic data
         cmbFwdCurrPair.EditValue = ""
         cmbFwdHedgeCurr.EditValue = ""
         cmbFwdSettleCurr.EditValue = ""
         cmbFwdCPCode.EditValue = ""
         txtFwdStockName.Text = ""
         txtFwdStockDesc.Text = ""
         cmbFwdAssetClass.EditValue = ""
         cmbFwdComplianceAssetClass.EditValue = ""
         cmbFwdCommAssetClass.EditValue = ""
         cmbFwdAccType.EditValue = ""
         cmbFwdCountryID.EditValue = ""
         cmbFwdStockCurr.EditValue = ""
         cmbFwdExchange.EditValue = ""
         cmbFwdStockCycle.EditValue = ""
         cmbFwdListed.SelectedIndex = -1
         cmbFwdIslamicFlag.SelectedIndex = -1
         calcFwdMultiplier.Value = 1
         CalcFwdRebateRate.Value = 0
         cmbFwdRebatableFlag.SelectedIndex = -1
         txtFwdISINCode.Text = ""
         cmbFwdIssuerCode.EditValue = ""
         cmbFwdIDSource.EditValue = ""

         ' Same approval rule as the FRX panel: in mode 0 with approval on, the declaration combo
         ' is disabled.
         If RadioGrpMode.SelectedIndex = 0 And m_bStockCreationApproval = True Then
            cmbFwdDeclare.Enabled = False
         Else
            cmbFwdDeclare.Enabled = True
         End If
         cmbFwdDeclare.SelectedIndex = -1

         cmbFwdCurrPair.Enabled = True
         cmbFwdHedgeCurr.Enabled = True
         cmbFwdCPCode.Enabled = True
         cmbFwdSettleCurr.Enabled = False

         ' reset index of specific data
         cmbFwdValMethod.SetMyValue(FendarenServices.SDFTranService.GetValuationMethod("FWD", ""))
         ForwardMain.Text = MYLanguage.Str_ForwardSecurity
      Catch Ex As Exception
         If ObreRo.ExceptionPolicy.HandleException(Ex, "PresentationPolicy") Then
            Throw
         End If
      End Try
   End Sub

   ''' <summary>
   ''' Fills the forward panel for the stock in CmbStockCode. The ID and counterparty come from
   ''' parts 0 and 3 of the "*"-split stock code, and the rest comes from the first row of the
   ''' derivative view. A missing row or fewer than four parts ends in the exception policy.
   ''' </summary>
   Private Sub LoadEditFwdData()
      Try

         Dim FwdData As New RS_SDFDer.dsSDFDer.pvaaDerSecurityPDFSelectDataTable
         FwdData = FendarenServices.SDFDerService.GetDerSecurityByStockCodeView(CStr(CmbStockCode.EditValue))

         Dim words As String() = CmbStockCode.EditValue.ToString().Split(New Char() {"*"c})

         txtFwdID.Text = words(0).ToString()
         txtFwdCP.Text = words(3).ToString()
         cmbFwdCurrPair.SetMyValue(FwdData(0).qCurrencyPair)
         cmbFwdHedgeCurr.SetMyValue(FwdData(0).qCurrencyCode)
         cmbFwdSettleCurr.SetMyValue(FwdData(0).qFloatCurrency)
         cmbFwdCPCode.SetMyValue(FwdData(0).qCPCode)
         txtFwdStockName.Text = FwdData(0).StockName
         txtFwdStockDesc.Text = FwdData(0).Description
         cmbFwdStockCurr.SetMyValue(FwdData(0).StockCurrency)
         cmbFwdIssuerCode.SetMyValue(FwdData(0).qIssuerCode)
         cmbFwdAccType.SetMyValue(FwdData(0).qAssetAccType)
         cmbFwdAssetClass.SetMyValue(FwdData(0).qAssetClass)
         cmbFwdComplianceAssetClass.SetMyValue(FwdData(0).ComplianceAssetClass)
         cmbFwdCommAssetClass.SetMyValue(FwdData(0).qCommAssetClass)
         cmbFwdCountryID.SetMyValue(FwdData(0).qCountryID)
         cmbFwdIDSource.SetMyValue(CStr(FwdData(0).IDSource))
         cmbFwdIslamicFlag.SelectedIndex = CInt(FwdData(0).IslamicFlag)
         cmbFwdExchange.SetMyValue(FwdData(0).Exchange)
         cmbFwdStockCycle.SetMyValue(CStr(FwdData(0).StockCycle))
         txtFwdISINCode.EditValue = FwdData(0).ISINCode
         cmbFwdListed.SelectedIndex = CInt(FwdData(0).ListedFlag)
         calcFwdMultiplier.Value = CDec(FwdData(0).fPriceMultiple)

         ' Flag before rate, for the same reason as in LoadEditFrxData: setting index 0 can zero
         ' the rate through the handler.
         If FwdData(0).RebatableFlag = True Then
            cmbFwdRebatableFlag.SelectedIndex = 1
         Else
            cmbFwdRebatableFlag.SelectedIndex = 0
         End If
         CalcFwdRebateRate.Value = FwdData(0).RebateFeeRate

         ' Inactive 99 means the declaration is unset, so the combo is disabled and blank.
         ' Otherwise the stored 0 or 1 becomes its index.
         If FwdData(0).Inactive = 99 Then
            cmbFwdDeclare.Enabled = False
            cmbFwdDeclare.SelectedIndex = -1
         Else
            cmbFwdDeclare.Enabled = True
            cmbFwdDeclare.SelectedIndex = CInt(FwdData(0).Inactive)
         End If

         cmbFwdValMethod.SetMyValue(FendarenServices.SDFTranService.GetSecurityByStockCode(CmbStockCode.EditValue.ToString())(0).ValMethod)

         ForwardMain.Text = MYLanguage.Str_ForwardSecurity & " :    " & FwdData(0).qStockCode

         ' The pair, hedge currency and counterparty are locked for an existing forward, and
         ' InitializeFwd re-enables them.
         cmbFwdCurrPair.Enabled = False
         cmbFwdHedgeCurr.Enabled = False
         cmbFwdCPCode.Enabled = False

         dvpFwd.Validate()
      Catch Ex As Exception
         If ObreRo.ExceptionPolicy.HandleException(Ex, "PresentationPolicy") Then
            Throw
         End If
      End Try
   End Sub


End Class
