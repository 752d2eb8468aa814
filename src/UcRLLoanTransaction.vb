' Drives one loan transaction screen: drawdown, payment instalment, interest capitalisation,
' maturity, cancellation or early termination, chosen by a navigation link that sets the
' transaction code in sTrnCode. HandleUIAppearance uses that code to show or hide groups of panels
' and enable or disable groups of fields, held in arrays built once in the constructor. A row is
' filled in by hand, from an existing holding (PopLoanHoldingToGrid) or from a saved event
' (LoadLoanTran). Amount edits feed Calc, which keeps the net proceed in step. SaveLoanTran sends
' the row to the service layer, and Initialise resets the shared fields to a blank new
' transaction.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.XtraNavBar
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports FendarenServiceRef
Imports System.Linq
Imports FendarenServiceRef.RS_RadarLoan.DSRadarLon
Imports FendarenServiceRef.RS_GeneralLedgerService

Public Class UcRLLoanTransaction
    ''' <summary>
    ''' The business date is fetched once, when the control is built. Initialise reuses it, so a
    ''' control left open keeps that date.
    ''' </summary>
    Private dtBizDate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
    ''' <summary>
    ''' Holds the application master rows last looked up by loan account code. The values shown are
    ''' taken from its first row.
    ''' </summary>
    Private DTAppMst As New RS_RadarLoan.DSProLonBo.pvBoLonApplicationMstSdfDataTable
    ''' <summary>
    ''' True for a fresh entry. Only then does a trade date change copy into the accounting and
    ''' settlement dates. Loading a holding or a saved event clears it.
    ''' </summary>
    Private bNew As Boolean = True

    ''' <summary>
    ''' Each of these arrays lists the panels hidden in one mode, or a group of fields enabled
    ''' together. HandleUIAppearance applies them to all controls in the array.
    ''' </summary>
    Private objNDrawdown() As Object
    Private objNPymt() As Object
    Private objNIntCap() As Object
    Private objNMat() As Object
    Private objAll() As Object
    Private objEnable() As Object
    Private objNTerminate() As Object
    Private objNCancel() As Object
    Private objDtPymt() As Object
    ''' <summary>
    ''' Transaction code, one of LD, LP, LK, LM, LC or LT as handled in HandleUIAppearance. The
    ''' constructor replaces this default with LD before the first Initialise.
    ''' </summary>
    Private sTrnCode As String = "LP"
    Private sParcelID As String = ""
    Private sMasterID As String = ""
    Private sEventID As String = ""
    ''' <summary>
    ''' Calc recalculates only while this is True. LoadLoanTran clears it so that filling the amount
    ''' fields does not overwrite the stored net proceed.
    ''' </summary>
    Private bCalc As Boolean = True
    ''' <summary>
    ''' Outstanding principal of the selected holding, used as the base for the penalty amount. Only
    ''' PopLoanHoldingToGrid sets it; Initialise does not reset it.
    ''' </summary>
    Private dPrincipalOS As Double = 0.0#
#Region "Initial"
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' The two lookups load their lists on demand, when the drop-down button is pressed or text
        ' is typed, instead of at start-up.
        AddHandler cmbLoanAccCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler cmbLoanAccCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbFundCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler cmbFundCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        'Add any initialization after the InitializeComponent() call.
        objAll = {PanelPrincipal, PanelInterest, PanelPenalty, PanelPayDate, btnHolding}
        objEnable = {dtpTradeDate, dtpAccDate, dtpSettleDate, cmbLoanAccCode, calcPrincipalAmt, calcIntRate, calcPenaltyAmt, calcPenaltyRate, calcExpenses, calcInterestAmt, dtpNPD, dtpLPD, mmRemarks, calcSCNetProceed, calcExRate, cmbFundCode}
        objNDrawdown = {PanelPenalty, btnHolding}
        objNPymt = {}
        objNIntCap = {PanelPenalty, PanelPrincipal, PanelPayDate}
        objNTerminate = {PanelPenalty, PanelPayDate}
        objNMat = {PanelPayDate}
        objNCancel = {PanelPrincipal, PanelInterest, PanelPayDate}
        objDtPymt = {dtpNPD, dtpLPD}
        ApplyUIText()
        ' The code is set before Initialise, because Initialise ends by applying the layout for
        ' the current sTrnCode. The control therefore opens in drawdown mode.
        sTrnCode = "LD"
        Initialise()

    End Sub

    ''' <summary>
    ''' Resets every input, the event, master and parcel IDs and the flags to a blank new
    ''' transaction, then reapplies the layout for the current sTrnCode. Clear, save, mode switches
    ''' and cancelled look-ups all come back here.
    ''' </summary>
    Private Sub Initialise()
        cmbLoanAccCode.SetMyValue("")
        cmbFundCode.SetMyValue("")
        calcPrincipalAmt.Value = 0
        calcInterestAmt.Value = 0
        calcIntRate.Value = 0
        calcExpenses.Value = 0
        calcPenaltyRate.Value = 0
        calcPenaltyAmt.Value = 0
        calcSCNetProceed.Value = 0
        calcExRate.Value = 0
        dtpTradeDate.EditValue = dtBizDate
        dtpAccDate.EditValue = dtBizDate
        dtpSettleDate.EditValue = dtBizDate
        dtpLPD.EditValue = dtBizDate
        dtpNPD.EditValue = dtBizDate
        txtCurrCode.Text = ""
        mmRemarks.Text = ""
        sParcelID = ""
        sEventID = ""
        sMasterID = ""
        bNew = True
        bCalc = True
        lblEvtID.Text = MYLanguage.Lbl_TransactionID
        lblEventID.Text = ""
        lblEventID.Visible = False
        lblEvtID.Visible = False
        lblPrincipalOS.Text = ""
        lblPrincipalOS.Visible = False
        lblOS.Visible = False
        cmbLoanAccCode.Enabled = True
        lblIntPlusDesc.Text = ""
        lblBenchmarkDesc.Text = ""
        lblIntTypeDesc.Text = ""
        HandleUIAppearance(sTrnCode)
    End Sub

    Private Sub ApplyUIText()
        With MYLanguage
            lblTradeDate.Text = .Lbl_TradeDate
            lblAccDate.Text = .Lbl_AccountingDate
            lblSettleDate.Text = .Lbl_SettlementDate
            lblLoanAccCode.Text = .Lbl_LoanAccCode
            lblCurrencyCode.Text = .Lbl_CurrencyCode
            lblPrincipalAmt.Text = .Lbl_PrincipalAmount
            lblInterestAmt.Text = "Interest Amount:"
            lblIntRate.Text = .Lbl_InterestRate
            lblExpenses.Text = "Handling Fee:"
            lblPenaltyAmt.Text = "Penalty Amount:"
            lblPenaltyRate.Text = "Penalty Rate:"
            lblLPD.Text = "Last Payment Date:"
            lblNPD.Text = "Next Payment Date:"
            lblSCNetProceed.Text = "Net Proceed:"
            lblExRate.Text = "Exchange Rate:"
            lblFundCode.Text = .Lbl_FundCode
            lblRemarks.Text = .Lbl_Remarks
            lblTranType.Text = .Lbl_TranType
            lblOS.Text = "Principal O/S:"
            lblEvtID.Text = .Lbl_TransactionID
            lblIntType.Text = "Interest Type:"
            lblBenchmark.Text = .Lbl_BenchMark
            lblIntPlus.Text = "Interest Plus:"
            btnHolding.Text = "O/S Holding"
            btnSave.Text = .Btn_Save
            btnClear.Text = .Btn_Clear
            grpTranDetails.Text = "Loan Transaction Details"
            grpAmount.Text = "Amount"
            grpOthers.Text = "Other Informations"
            grpTranType.Text = "Transaction Type"
            grpRelatedInfo.Text = .Hdr_RelatedInformation
            grpLoanAccInfo.Text = "Account Information "
        End With
    End Sub


    ''' <summary>
    ''' Late-bound: each element must expose a Visible property. An empty array, such as objNPymt,
    ''' changes nothing.
    ''' </summary>
    Private Sub ObjVisible(ByVal v_objObj() As Object, ByVal v_bVisible As Boolean)
        ' Set all controls visible
        Dim ctrl As Object
        For Each ctrl In v_objObj
            ctrl.visible = v_bVisible
        Next
    End Sub

    ''' <summary>
    ''' Sets VisibleIndex from 0 upward in array order, so the array order becomes the column order.
    ''' </summary>
    Private Sub SetGridVisibleIndex(ByVal v_objObj() As Object)
        Dim iCount As Integer = 0
        Dim ctrl As Object
        For Each ctrl In v_objObj
            ctrl.visibleindex = iCount
            iCount = iCount + 1
        Next
    End Sub

#End Region

#Region "Save"
    ''' <summary>
    ''' Sends the current screen values, with the stored event, master and parcel IDs, to the loan
    ''' event service. An exception here stops the success message from showing.
    ''' </summary>
    Private Sub SaveLoanTran()
        Dim dLDExpiryDate As Date
        dLDExpiryDate = dtpNPD.EditValue
        ' Termination and maturity have no further payment, so the date 1 Jan 3000 is passed in
        ' place of the next payment date.
        If sTrnCode = "LT" Or sTrnCode = "LM" Then
            dLDExpiryDate = CDate("01-JAN-3000")
        End If
        FendarenServices.ProcessingService.LoanEVT(sEventID, sMasterID,
                                      dtpTradeDate.EditValue, dtpAccDate.EditValue, dtpSettleDate.EditValue, dtpTradeDate.EditValue,
                                      cmbLoanAccCode.EditValue, cmbFundCode.EditValue, calcSCNetProceed.Value, sTrnCode, calcPrincipalAmt.Value,
                                      CDbl(calcIntRate.Value), calcInterestAmt.Value, CDbl(calcPenaltyRate.Value), calcPenaltyAmt.Value, calcExpenses.Value,
                                      CDbl(calcExRate.Value), dtpLPD.EditValue, dLDExpiryDate, "N/A", mmRemarks.Text, sParcelID, False)
        XtraMessageBox.Show("Record(s) Save!", MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
#End Region
#Region "Main Process"
    Private Sub CalcIntAmt(ByVal v_dPrincipal As Double, ByVal v_dIntRate As Double, ByVal v_dtValDate As Date, ByVal v_dtLPD As Date)

    End Sub

    ''' <summary>
    ''' Lets the user pick an outstanding holding for the current transaction type. It then copies
    ''' the holding's account, fund, principal outstanding and exchange rate into the screen.
    ''' Closing the picker with no table resets the screen.
    ''' </summary>
    Private Sub PopLoanHoldingToGrid()
        Dim iType As Integer
        Dim frmLoanHolding As New FormRLLoanHolding(sTrnCode)
        frmLoanHolding.ShowDialog()
        Dim dtHolding As New DataTable
        Dim dtResults As New DataTable
        ' The later row filter and field values use sParcelID, sMasterID and iType as they stand
        ' after this call.
        dtHolding = frmLoanHolding.ReturnSelectedMethod(sParcelID, sMasterID, iType)
        frmLoanHolding.Dispose()
        If dtHolding Is Nothing Then
            Initialise()
            Exit Sub
        End If
        If dtHolding.DefaultView.Count > 0 Then
            ' When iType is 0, only rows of the selected master ID are kept. Otherwise the whole
            ' returned table is used. In both cases the first row supplies the values.
            If iType = 0 Then
                dtHolding.DefaultView.RowFilter = "qMasterID = '" & sMasterID & "'"
            End If
            dtResults = dtHolding.DefaultView.ToTable
            cmbLoanAccCode.SetMyValue(dtResults(0).Item("qLoanAccCode"))
            cmbFundCode.SetMyValue(dtResults(0).Item("qFundCode"))
            ' Clearing the event ID makes the save that follows a new event against this master,
            ' not an edit of an old one.
            sEventID = ""
            Dim sCurrencyCode As String = FendarenServices.UtilityService.GetFundCurrency(dtResults(0).Item("qFundCode"))
            Dim iFXSource As Integer = 0
            iFXSource = FendarenServices.UtilityService.GetDesc("FXSource", "aaAAAFundSdf", "qFundCode", dtResults(0).Item("qFundCode").ToString, "")
            ' Currencies are passed as fund currency, then loan currency from txtCurrCode. The
            ' result therefore depends on the loan account having set txtCurrCode.
            calcExRate.Value = FendarenServices.UtilityService.GetExchangeRate(dtpAccDate.EditValue, sCurrencyCode, txtCurrCode.Text, 1, "T", 0, "", "", iFXSource)
            dPrincipalOS = 0.0#
            dPrincipalOS = dtResults(0).Item("UnitFaceValue")
            lblEvtID.Text = MYLanguage.Lbl_MasterID
            lblEventID.Text = sMasterID
            lblEventID.Visible = True
            lblEvtID.Visible = True
            lblPrincipalOS.Visible = True
            lblOS.Visible = True
            lblPrincipalOS.Text = dPrincipalOS.ToString("N2")
            ' After a holding is chosen, every field is editable whatever the mode, but the loan
            ' account stays fixed to the holding's account.
            CtrlEnable(objEnable, True)
            cmbLoanAccCode.Enabled = False
            ' Only payment instalments roll the dates forward. The holding's NCD becomes the last
            ' payment date. The next payment date adds one period for the frequency code and then
            ' passes it through GetWorkDay with the loan's country calendar. For example, M with
            ' 15 Mar gives 15 Apr before the work-day call. An unknown code leaves the next
            ' payment date as it was.
            If CStr(sTrnCode) = "LP" Then
                dtpLPD.EditValue = dtResults(0).Item("NCD")
                Dim sCountryCode As String = FendarenServices.UtilityService.GetDesc("qCountryCal", "BoLonApplicationSdf", "qLoanAccCode", cmbLoanAccCode.EditValue, "")
                Dim sFreq As String = FendarenServices.UtilityService.GetDesc("PymtFreq", "BoLonApplicationMstSdf", "qLoanAccCode", cmbLoanAccCode.EditValue, "")
                Select Case sFreq
                    Case "D"
                        dtpNPD.EditValue = FendarenServices.UtilityService.GetWorkDay(DateAdd(DateInterval.Day, 1, dtpLPD.EditValue), 0, sCountryCode)
                    Case "W"
                        dtpNPD.EditValue = FendarenServices.UtilityService.GetWorkDay(DateAdd(DateInterval.Day, 7, dtpLPD.EditValue), 0, sCountryCode)
                    Case "M"
                        dtpNPD.EditValue = FendarenServices.UtilityService.GetWorkDay(DateAdd(DateInterval.Month, 1, dtpLPD.EditValue), 0, sCountryCode)
                    Case "Q"
                        dtpNPD.EditValue = FendarenServices.UtilityService.GetWorkDay(DateAdd(DateInterval.Month, 3, dtpLPD.EditValue), 0, sCountryCode)
                    Case "SA"
                        dtpNPD.EditValue = FendarenServices.UtilityService.GetWorkDay(DateAdd(DateInterval.Month, 6, dtpLPD.EditValue), 0, sCountryCode)
                    Case "A"
                        dtpNPD.EditValue = FendarenServices.UtilityService.GetWorkDay(DateAdd(DateInterval.Year, 1, dtpLPD.EditValue), 0, sCountryCode)
                    Case Else
                End Select
            End If
        End If
    End Sub
    ''' <summary>
    ''' Opens the transaction list in "E" mode and reloads a saved event into the screen for
    ''' editing. It switches the layout to the event's transaction code and marks the entry as not
    ''' new.
    ''' </summary>
    Private Sub LoadLoanTran()
        ' Every early exit goes through Initialise, which sets bCalc back to True.
        bCalc = False
        Dim frmTran As New FormRLTransactionList("E")
        frmTran.ShowDialog()
        Dim iType As Integer
        Dim dtlist As New DataTable
        dtlist = frmTran.ReturnSelectedMethod(sParcelID, sEventID, iType, sTrnCode)
        frmTran.Dispose()
        If dtlist Is Nothing Then
            Initialise()
            Exit Sub
        End If
        If dtlist.Rows.Count <= 0 Then
            Initialise()
            Exit Sub
        End If
        ' As in PopLoanHoldingToGrid, iType 0 narrows the list to the selected event before the
        ' first row is read.
        If iType = 0 Then
            dtlist.DefaultView.RowFilter = "qEventTrxID = '" & sEventID & "'"
        End If

        HandleUIAppearance(sTrnCode)


        Dim i As Integer
        Dim dtresults As New DataTable
        dtresults = dtlist.DefaultView.ToTable
        For i = 0 To dtresults.Rows.Count - 1
            ' The stored penalty and expense amounts have their sign flipped before they are
            ' shown. For example, a stored -25 appears as 25.
            dtresults(i).Item("TranPreAcq") = -dtresults(i).Item("TranPreAcq")
            dtresults(i).Item("TranExpenses") = -dtresults(i).Item("TranExpenses")
        Next

        dtpTradeDate.EditValue = dtresults(0).Item("TradeDate")
        dtpAccDate.EditValue = dtresults(0).Item("AccDate")
        dtpSettleDate.EditValue = dtresults(0).Item("PayDate")
        cmbLoanAccCode.SetMyValue(dtresults(0).Item("ContractNote"))
        cmbFundCode.SetMyValue(dtresults(0).Item("qFundCode"))
        calcIntRate.Value = CDec(dtresults(0).Item("TranPrice"))
        dtpLPD.EditValue = dtresults(0).Item("LCD")
        dtpNPD.EditValue = dtresults(0).Item("NCD")
        ' The penalty rate is set before the penalty amount. The rate handler recomputes the
        ' amount from dPrincipalOS, and the stored amount then overwrites it on the next line but
        ' one.
        calcPenaltyRate.EditValue = dtresults(0).Item("TranYTM")
        calcPrincipalAmt.Value = CDec(dtresults(0).Item("UnitFaceValue"))
        calcPenaltyAmt.Value = dtresults(0).Item("TranPreAcq")
        calcInterestAmt.Value = dtresults(0).Item("TranIncome")
        calcExpenses.Value = dtresults(0).Item("TranExpenses")
        calcSCNetProceed.Value = dtresults(0).Item("SCNetProceed")
        calcExRate.Value = dtresults(0).Item("ExchgRateSF")
        sMasterID = dtresults(0).Item("qMasterID")
        lblEventID.Text = "Event ID: " & sEventID
        lblEventID.Visible = True
        bNew = False
        bCalc = True
    End Sub
#End Region
#Region "UI Process"
    ''' <summary>
    ''' UCase lets the tags match in any letter case. A code outside the six cases has no Case Else,
    ''' so the layout stays as it was.
    ''' </summary>
    Private Sub HandleUIAppearance(ByVal v_sTrnCode As String)

        Select Case UCase(v_sTrnCode)
            Case "LD" 'LoanDrawdown
                ObjVisible(objAll, True)
                ObjVisible(objNDrawdown, False)
                ' Drawdown is the only mode where the main fields start editable. The payment
                ' dates are locked because the loan account lookup supplies them.
                CtrlEnable(objEnable, True)
                CtrlEnable(objDtPymt, False)
                lblTrnType.Text = "Loan Drawdown"
            Case "LP" 'LoanPaymentInstallment
                ObjVisible(objAll, True)
                ' objNPymt is empty, so every panel shows. All fields are locked except the two
                ' payment dates, until a holding is picked.
                ObjVisible(objNPymt, False)
                CtrlEnable(objEnable, False)
                CtrlEnable(objDtPymt, True)
                lblTrnType.Text = "Payment Installment"
            Case "LK" 'LoanInterestCapitalise
                ObjVisible(objAll, True)
                ObjVisible(objNIntCap, False)
                CtrlEnable(objEnable, False)
                CtrlEnable(objDtPymt, False)
                lblTrnType.Text = "Interest Capitalise"
            Case "LM" 'LoanMaturity
                ObjVisible(objAll, True)
                ObjVisible(objNMat, False)
                CtrlEnable(objEnable, False)
                CtrlEnable(objDtPymt, False)
                lblTrnType.Text = "Loan Maturity"
            Case "LC" 'LoanCancellation
                ObjVisible(objAll, True)
                ObjVisible(objNCancel, False)
                CtrlEnable(objEnable, False)
                CtrlEnable(objDtPymt, False)
                lblTrnType.Text = "Loan Cancellation"
            Case "LT" 'LoanEarlyTermination
                ObjVisible(objAll, True)
                ObjVisible(objNTerminate, False)
                CtrlEnable(objEnable, False)
                CtrlEnable(objDtPymt, False)
                lblTrnType.Text = "Loan Early Termination"
        End Select
    End Sub

    ''' <summary>
    ''' Late-bound: each element must expose an Enabled property.
    ''' </summary>
    Private Sub CtrlEnable(ByVal v_objCtrl() As Object, ByVal v_bEnable As Boolean)
        Dim ctrl As Object
        For Each ctrl In v_objCtrl
            ctrl.enabled = v_bEnable
        Next
    End Sub
#End Region
#Region "Calculation"
    ''' <summary>
    ''' Recomputes the net proceed from the amount fields, rounded to 2 places away from zero, so
    ''' 0.125 becomes 0.13. Principal capitalisation (LK) skips this. For LK, an interest change is
    ''' copied into the principal amount instead.
    ''' </summary>
    Private Sub Calc(ByVal v_sObj As String)
        If bCalc AndAlso (v_sObj <> "CALCSCNETPROCEED" And sTrnCode <> "LK") Then
            Dim dNetProc As Double
            Dim dExpenses As Double
            Dim dPrin As Double = calcPrincipalAmt.Value
            dExpenses = calcExpenses.Value
            Dim dIntAmt As Double = calcInterestAmt.Value
            Dim dPenAmt As Double = calcPenaltyAmt.Value
            Select Case sTrnCode
                Case "LD"
                    'loan drawdown Net Proceed always = -(Principal Amount + Accrued Interest over days ) 
                    dNetProc = -(dPrin + dIntAmt - dExpenses)
                Case "LK"
                    dNetProc = 0.0#
                Case "LC"
                    dNetProc = dPenAmt
                ' Cancellation takes only the penalty. Every other type adds all four amounts:
                ' 1000 + 50 + 10 + 5 gives 1065.
                Case Else
                    dNetProc = dPrin + dIntAmt + dExpenses + dPenAmt
            End Select
            calcSCNetProceed.Value = Math.Round(dNetProc, 2, MidpointRounding.AwayFromZero)
        End If
        If v_sObj = "CALCINTERESTAMT" And sTrnCode = "LK" Then
            'Interest Capitalise Transaction where the interest amount will be added to the unit face value
            calcPrincipalAmt.Value = calcInterestAmt.Value

        End If
    End Sub
#End Region
#Region "NavBar"
    ''' <summary>
    ''' Fills a lookup from the service by control name, optionally filtered by the typed key. Loan
    ''' accounts are limited to status 'A' and show account and borrower columns 100 and 250 wide.
    ''' Names it does not know are ignored.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing)
        Try
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBLOANACCCODE"
                    Dim dt As RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
                    dt = FendarenServices.UtilityService.GetLookUpData("qLoanAccCode|qBorrowerCode", "BoLonApplicationSdf", v_sKey, "Status = 'A'", Nothing, Nothing)
                    ModClientUtility.SetCMB(v_ObjCmb, dt, "qLoanAccCode|qBorrowerCode", MYLanguage.Stt_LoanAccCode & "|" & MYLanguage.Stt_BorrowerCode, "100|250", 0, 0)
                Case "CMBFUNDCODE"
                    ModClientUtility.QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, Nothing, Nothing, "Fund Code|Fund Name", Nothing, 0, 0)
                Case Else
                    Exit Sub
            End Select
        Catch ex As Exception
            ' The exception policy decides whether to rethrow. When it returns False the error is
            ' swallowed and the lookup stays as it was.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub cmbControl_ButtonPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Only the combo arrow reloads the list. Other buttons on the editor do nothing here.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then
                LoadCMB(sender)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Typed text that is not in the list triggers a reload filtered by that text, and the popup
    ''' reopens so the user can pick a match.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            If sender.Text <> Nothing Then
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
    ''' Each navigation link carries its transaction code in Tag. Switching type therefore discards
    ''' whatever was on the screen.
    ''' </summary>
    Private Sub nb_LinkClicked(ByVal sender As Object, ByVal e As NavBarLinkEventArgs) Handles nbDrawdown.LinkClicked, nbPymtInstallment.LinkClicked, nbIntCapitalise.LinkClicked, nbTerminate.LinkClicked, nbMaturity.LinkClicked, nbCancellation.LinkClicked
        Try
            sTrnCode = sender.Tag
            Initialise()
            HandleUIAppearance(sTrnCode)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub nbEdit_LinkClicked(ByVal sender As Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles nbEditTran.LinkClicked, nbReverseTran.LinkClicked
        Try
            Select Case UCase(sender.Name)
                Case "NBEDITTRAN"
                    LoadLoanTran()
                ' A reversal happens entirely inside the list form. Afterwards the screen returns
                ' to a blank drawdown.
                Case "NBREVERSETRAN"
                    Dim frmReversal As New FormRLTransactionList("R")
                    frmReversal.ShowDialog()
                    frmReversal.Dispose()
                    sTrnCode = "LD"
                    Initialise()
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

#End Region
    ''' <summary>
    ''' Choosing a loan account fills its currency, rate and payment dates. The currency change in
    ''' turn fires the fund handler, which recomputes the exchange rate. Nothing is filled unless
    ''' exactly one master row comes back.
    ''' </summary>
    Private Sub cmbLoanAccCode_EditValueChanged(sender As Object, e As EventArgs) Handles cmbLoanAccCode.EditValueChanged
        Try
            If cmbLoanAccCode.EditValue <> "" Then
                'Set Trade Currency
                DTAppMst = FendarenServices.RadarLoanService.GetLoanAppMstByAccCodeView(cmbLoanAccCode.EditValue)
                If DTAppMst.Rows.Count.Equals(1) Then
                    With DTAppMst.Item(0)
                        txtCurrCode.Text = .qCurrencyCode
                        ' The displayed rate is the base rate plus the margin. For example, 0.05 +
                        ' 0.015 gives 0.065.
                        calcIntRate.Value = .IntRate + .IntPlus
                        dtpLPD.EditValue = .LastPymtDate
                        dtpNPD.EditValue = .NextPymtDate
                        lblIntPlusDesc.Text = (.IntPlus * 100).ToString("n2") & "%"
                        lblBenchmarkDesc.Text = .qBenchmarkCode
                        ' IntType indexes the array: 0 None, 1 Fixed, 2 Floating, 3 Adjustable.
                        lblIntTypeDesc.Text = {MYLanguage.Str_None, MYLanguage.Str_Fixed, MYLanguage.Str_Floating, MYLanguage.Str_Adjustable}(.IntType)
                    End With
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Function SetNextPymtDate(ByVal v_sPymtFrequency As String, ByVal v_sCountryCal As String) As Date
        Select Case v_sPymtFrequency
            Case "D"
                FendarenServices.UtilityService.GetWorkDay(CDate(dtpLPD.EditValue), 1, v_sCountryCal)
            Case "W"
                FendarenServices.UtilityService.GetWorkDay(CDate(dtpLPD.EditValue), 7, v_sCountryCal)
            Case "M"
                FendarenServices.UtilityService.GetWorkDay(CDate(dtpLPD.EditValue), 1, v_sCountryCal)
            Case "Q"
                FendarenServices.UtilityService.GetWorkDay(CDate(dtpLPD.EditValue), 1, v_sCountryCal)
            Case "SA"
                FendarenServices.UtilityService.GetWorkDay(CDate(dtpLPD.EditValue), 1, v_sCountryCal)
            Case "A"
                FendarenServices.UtilityService.GetWorkDay(CDate(dtpLPD.EditValue), 1, v_sCountryCal)
            Case "N"
                FendarenServices.UtilityService.GetWorkDay(CDate(dtpLPD.EditValue), 0, v_sCountryCal)
            Case Else
        End Select
    End Function


    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        Try
            Initialise()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' bNew is cleared before the picker, so dates loaded from the holding do not trigger the trade
    ''' date copy.
    ''' </summary>
    Private Sub btnHolding_Click(sender As Object, e As EventArgs) Handles btnHolding.Click
        Try
            bNew = False
            PopLoanHoldingToGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Initialise runs only after a save that did not throw. A failed save leaves the entries on
    ''' screen.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            SaveLoanTran()
            Initialise()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Fund, accounting date and loan currency changes all refresh the exchange rate for that date.
    ''' A fund cannot be kept until a loan account has supplied the currency. Clearing the fund
    ''' re-enters this handler with an empty value, which exits at once.
    ''' </summary>
    Private Sub cmbFundCode_EditValueChanged(sender As Object, e As EventArgs) Handles cmbFundCode.EditValueChanged, dtpAccDate.EditValueChanged, txtCurrCode.EditValueChanged
        Try
            If cmbFundCode.EditValue <> "" Then
                If txtCurrCode.Text = "" Then
                    MessageBox.Show("Please Select Loan Account Code!", "Misssing Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    cmbFundCode.EditValue = ""
                    cmbLoanAccCode.Focus()
                    Exit Sub
                End If
                ' Set Fund Currency Code
                Dim sCurrencyCode As String = FendarenServices.UtilityService.GetFundCurrency(cmbFundCode.EditValue)
                Dim iFXSource As Integer = 0
                iFXSource = FendarenServices.UtilityService.GetDesc("FXSource", "aaAAAFundSdf", "qFundCode", cmbFundCode.Text, "")

                calcExRate.Value = FendarenServices.UtilityService.GetExchangeRate(dtpAccDate.EditValue, sCurrencyCode, txtCurrCode.Text, 1, "T", 0, "", "", iFXSource)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' The sender's name in upper case, for example "CALCINTERESTAMT", tells Calc which field
    ''' changed.
    ''' </summary>
    Private Sub calc_EditValueChanged(sender As Object, e As EventArgs) Handles calcPrincipalAmt.EditValueChanged, calcInterestAmt.EditValueChanged, calcExpenses.EditValueChanged, calcPenaltyAmt.EditValueChanged
        Try
            Dim sObj As String = UCase(sender.Name)
            Calc(sObj)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub calcPenaltyRate_EditValueChanged(sender As Object, e As EventArgs) Handles calcPenaltyRate.EditValueChanged
        Try
            ' The penalty is the rate times the outstanding principal, so 0.02 × 50000 gives
            ' 1000.00. Setting the amount fires calc_EditValueChanged, so the net proceed follows.
            calcPenaltyAmt.Value = Math.Round(calcPenaltyRate.Value * dPrincipalOS, 2, MidpointRounding.AwayFromZero)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub dtpTradeDate_EditValueChanged(sender As Object, e As EventArgs) Handles dtpTradeDate.EditValueChanged
        Try
            ' Only new entries keep the three dates together. Loaded rows keep their own
            ' accounting and settlement dates.
            If bNew Then
                dtpAccDate.EditValue = dtpTradeDate.EditValue
                dtpSettleDate.EditValue = dtpTradeDate.EditValue
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

End Class
