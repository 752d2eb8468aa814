' Lists bank acceptance holdings for a fund and trade date and sells the one focused in the grid.
' Init fills the captions and sets the three date pickers to the back-office business date. The
' fund and financial institution lookups load only when the user presses a lookup button or types
' into one. LoadGrid binds DTCsh to the grid and turns TranYTM into a percentage. Three handlers
' recompute sell proceed, interest earned and gain/loss from the focused row each time the value
' date or rate changes. btnSell passes that row's event ID and the entered values to SellBA and
' reloads the grid when the sale succeeds.
Imports DevExpress.XtraEditors.Controls
Imports FendarenServiceRef

Public Class FormRPCashBAListing
    ''' <summary>
    ''' Fetched once while the form is being built, so a form left open keeps the date it had when
    ''' it was created.
    ''' </summary>
    Dim dtBoBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    ''' <summary>
    ''' The table bound to the grid. LoadGrid replaces it on each listing and Cancel drops it.
    ''' </summary>
    Dim DTCsh As New DataTable
    Public StrMsgCashTrnListingSelectOneRow As String = "" ' Message Please Select One Row
    Public StrMsgHdrCashTrnListingSelectOneRow As String = ""
    Public strMsgHdrSecurityCodeNotFound As String = ""
    Public strMsgSecurityCodeNotFound As String = ""
    ''' <summary>
    ''' Read once per form. When true, ApplyUIText swaps the rate column caption after setting the
    ''' default one.
    ''' </summary>
    Public bIslamicGlobalFlag As Boolean = FendarenServices.UtilityService.GetCompanySetting("CoIslamicFlag")

    ''' <summary>
    ''' Both lookups share the same two handlers. LoadCMB tells them apart by control name.
    ''' </summary>
    Public Sub New()
        Try
            InitializeComponent()
            AddHandler cmbFundCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
            AddHandler cmbFundCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
            AddHandler CmbFI.ButtonPressed, AddressOf cmbControl_ButtonPressed
            AddHandler CmbFI.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' The name is upper-cased, so the match ignores case. Any control other than these two loads
    ''' nothing. v_sKey is handed to QuickCMBLoad unchanged.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, _
                               Optional ByVal v_sKey As String = Nothing)
        Select Case UCase(v_ObjCmb.Name)
            Case "CMBFUNDCODE"
                QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

            Case "CMBFI"
                QuickCMBLoad("CSHCPPDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
        End Select
    End Sub

    Private Sub cmbControl_ButtonPressed(sender As Object, e As ButtonPressedEventArgs)
        Try
            ' Zoom and every other button except Clear load the list and open the popup the same
            ' way. Clear skips both steps.
            If e.Button.Kind = ButtonPredefines.Zoom Then
                Call LoadCMB(CType(sender, DevExpress.XtraEditors.LookUpEdit))
                sender.ShowPopup()
            ElseIf e.Button.Kind <> ButtonPredefines.Clear Then
                Call LoadCMB(CType(sender, DevExpress.XtraEditors.LookUpEdit))
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CmbControl_ProcessNewValue(sender As Object, e As ProcessNewValueEventArgs)
        Try
            ' In VB an empty string equals Nothing, so a blank entry loads nothing. Any other
            ' typed text is passed to LoadCMB as the key.
            If sender.Text <> Nothing Then
                Call LoadCMB(CType(sender, DevExpress.XtraEditors.LookUpEdit), sender.text)
                sender.ShowPopup()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Also fills the message strings that btnSell shows when no row is selected. This method must
    ''' run before a sale so those messages are not blank.
    ''' </summary>
    Private Sub ApplyUIText()
        lblFund.Text = MYLanguage.Lbl_FundCode
        lblTradeDate.Text = MYLanguage.Lbl_TradeDate
        lblRate.Text = "Discount Rate :"
        lblAccDate.Text = "Trade Date :"
        lblValueDate.Text = "Value Date :"
        lblFI.Text = MYLanguage.Lbl_FinancialInstitution
        lblSellProceed.Text = "Sell Proceed :"
        lblIntEarned.Text = "Int Earned :"
        lblTrnGain.Text = "Gain/Loss :"


        gcFundCode.Caption = MYLanguage.Col_Fund
        gcStockCode.Caption = MYLanguage.Col_StockCode
        gcUnitFaceValue.Caption = "Total Amount"
        gcCPCode.Caption = MYLanguage.Col_FinancialInstitition
        gcTradeDate.Caption = MYLanguage.Col_TradeDate
        gcMaturityDate.Caption = MYLanguage.Col_MaturityDate
        gcIntRate.Caption = "Discount Rate"
        gcPaidAmount.Caption = "Paid Amount"

        StrMsgCashTrnListingSelectOneRow = MYLanguage.Str_NoRowSelectedContent
        StrMsgHdrCashTrnListingSelectOneRow = MYLanguage.Str_NoRowSelected
        strMsgHdrSecurityCodeNotFound = MYLanguage.Str_MsgHdrSecurityCodeNotFound
        strMsgSecurityCodeNotFound = MYLanguage.Str_MsgSecurityCodeNotFound

        btnList.Text = MYLanguage.Btn_ListOnly
        btnSell.Text = "Sell BA"
        btnCancel.Text = MYLanguage.Btn_Cancel
        GcCashTrnList.Text = MYLanguage.Hdr_AddFundBankInfo
        Me.Text = MYLanguage.Hdr_CashTranListing

        btnList.SuperTip = GetSuperTips(MYLanguage.Stt_List, MYLanguage.Stc_List)
        dtTradeDate.SuperTip = GetSuperTips(MYLanguage.Stt_TradeDate, MYLanguage.Stc_TradeDate)
        cmbFundCode.SuperTip = GetSuperTips(MYLanguage.Stt_FundCode, MYLanguage.Stc_FundCode)
        btnSell.SuperTip = GetSuperTips("Sell", "Click to sell Bank Acceptance")
        btnCancel.SuperTip = GetSuperTips(MYLanguage.Stt_Cancel, MYLanguage.Stc_Cancel)
        CmbFI.SuperTip = GetSuperTips(MYLanguage.Stt_FinancialInstitution, MYLanguage.Stc_FinancialInstitution)

        If bIslamicGlobalFlag = True Then
            gcIntRate.Caption = MYLanguage.col_ProfitRate
        End If
    End Sub

    ''' <summary>
    ''' The constructor does not call this, so whatever opens the form must call Init to get
    ''' captions and default dates.
    ''' </summary>
    Public Sub Init()
        Try
            Call ApplyUIText()
            dtTradeDate.DateTime = dtBoBizDate
            dtAccDate.DateTime = dtBoBizDate
            dtValueDate.DateTime = dtBoBizDate
            cmbFundCode.EditValue = ""
            CmbFI.EditValue = ""

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnList_Click(sender As Object, e As EventArgs) Handles btnList.Click
        Call LoadGrid()
    End Sub

    Private Sub btnSell_Click(sender As Object, e As EventArgs) Handles btnSell.Click
        Try
            Dim sEventTrxID As String
            Dim AccDate As Date
            Dim BuyYTM As Double
            Dim ValueDate As Date
            Dim FinancialInstitutionCode As String
            Dim securityCode As String
            Dim FinancialInstitutionName As String
            Dim Desc As String
            Dim bResult As Boolean

            sEventTrxID = gcCshTrnView.GetFocusedRowCellValue("qEventTrxID")
            AccDate = dtAccDate.DateTime
            ' The rate is entered as a percentage and sent as a fraction: 3.5 becomes 0.035.
            BuyYTM = calcIntRate.Value / 100
            ValueDate = dtValueDate.DateTime
            ' The lookup's displayed text is used both as the institution code and as the key for
            ' looking up its name.
            FinancialInstitutionCode = CmbFI.Text
            securityCode = gcCshTrnView.GetFocusedRowCellValue("qStockCode")
            FinancialInstitutionName = FendarenServices.UtilityService.GetDesc("CshCP", "aaCshCounterPartyPdf", "qCPCode", CmbFI.Text, "")


            ' This selection check decides whether the sale goes ahead. The focused-row values
            ' above are read before it runs.
            If gcCshTrnView.SelectedRowsCount <= 0 Then
                MsgBox(StrMsgCashTrnListingSelectOneRow, MsgBoxStyle.Information, StrMsgHdrCashTrnListingSelectOneRow)
                Exit Sub
            End If

            ' The description is the first eight characters of the security code joined directly
            ' to the institution name. For example, "ABCD1234XY" with "North Bank" gives
            ' "ABCD1234North Bank".
            Desc = Microsoft.VisualBasic.Left(securityCode, 8) & FinancialInstitutionName
            bResult = FendarenServices.CashService.SellBA(sEventTrxID, AccDate, BuyYTM, ValueDate, FinancialInstitutionCode, Desc)

            If bResult = False Then
                MessageBox.Show("Failed!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Done", "Successfully", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' The list is fetched again so the grid reflects the sale.
                LoadGrid()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        DTCsh = Nothing
        Me.Close()
    End Sub

    ''' <summary>
    ''' Loads positions of type "HP" for the chosen fund and trade date, then rescales the rate
    ''' column in place.
    ''' </summary>
    Sub LoadGrid()
        Try

            Dim dtTrade As Date = dtTradeDate.DateTime
            Dim sFundCode As String = cmbFundCode.EditValue

            DTCsh = FendarenServices.CashService.GetPositionTrnbyTrnCodeFundCodeTradeDate(sFundCode, "HP", dtTrade)
            gcCshTrn.DataSource = DTCsh

            ' Each row's TranYTM is multiplied by 100, so 0.035 shows as 3.5. The handlers below
            ' read this percentage and divide by 100 in their formulas. A fresh table is fetched
            ' on every call, so the value is never scaled twice.
            For i As Integer = 0 To DTCsh.Rows.Count - 1
                DTCsh(i).Item("TranYTM") = CDbl(DTCsh(i).Item("TranYTM") * 100)
            Next
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' This handler and the two below all run on value-date and rate changes, each reading the
    ''' focused row. Proceed is face value plus face/100/365 × entered rate × days.
    ''' </summary>
    Private Sub txtProceed_EditValueChanged(sender As Object, e As EventArgs) Handles dtValueDate.EditValueChanged, calcIntRate.EditValueChanged
        Try
            Dim UnitFaceValue As Double
            Dim AmtEntered As Double
            Dim MaturityDate As Date
            Dim totalDays As Double

            UnitFaceValue = gcCshTrnView.GetFocusedRowCellValue("UnitFaceValue")
            AmtEntered = calcIntRate.Value
            MaturityDate = gcCshTrnView.GetFocusedRowCellValue("MaturityDate")
            ' The result is the value date minus the maturity date, which is negative before
            ' maturity. For example, face 1,000,000, rate 3.65 and a value date 30 days before
            ' maturity give −3,000, so the proceed is 997,000.
            totalDays = DateDiff(DateInterval.Day, MaturityDate, dtValueDate.DateTime)

            txtProceed.Text = (Math.Round(UnitFaceValue / 100 / 365 * AmtEntered * totalDays, 2) + UnitFaceValue)

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Interest earned accrues at the row's original TranYTM percentage from the row's ValueDate to
    ''' the new value date. For example, face 1,000,000 at 3.65 for 10 days gives 1,000.
    ''' </summary>
    Private Sub txtIntEarned_EditValueChanged(sender As Object, e As EventArgs) Handles dtValueDate.EditValueChanged, calcIntRate.EditValueChanged
        Try
            Dim UnitFaceValue As Double
            Dim AmtEntered As Double
            Dim ValueDate As Date
            Dim totalDays As Double

            UnitFaceValue = gcCshTrnView.GetFocusedRowCellValue("UnitFaceValue")
            AmtEntered = gcCshTrnView.GetFocusedRowCellValue("TranYTM")
            ValueDate = gcCshTrnView.GetFocusedRowCellValue("ValueDate")
            totalDays = DateDiff(DateInterval.Day, ValueDate, dtValueDate.DateTime)

            txtIntEarned.Text = Math.Round(UnitFaceValue / 100 / 365 * AmtEntered * totalDays, 2)

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Gain is the sell proceed, computed as at 188 with the entered rate, minus the interest
    ''' earned computed as at 207, minus CostSC. This handler works in Decimal and rounds each term
    ''' to 2 places before combining. For example, a proceed of 997,000 less 1,000 interest less a
    ''' cost of 990,000 gives 6,000.
    ''' </summary>
    Private Sub txtTrnGain_EditValueChanged(sender As Object, e As EventArgs) Handles dtValueDate.EditValueChanged, calcIntRate.EditValueChanged
        Try
            Dim UnitFaceValue As Decimal
            Dim AmtEntered As Decimal
            Dim ValueDate As Date
            Dim totalDays As Decimal

            UnitFaceValue = gcCshTrnView.GetFocusedRowCellValue("UnitFaceValue")
            AmtEntered = gcCshTrnView.GetFocusedRowCellValue("TranYTM")
            ValueDate = gcCshTrnView.GetFocusedRowCellValue("ValueDate")
            totalDays = DateDiff(DateInterval.Day, ValueDate, dtValueDate.DateTime)

            Dim newYTM As Decimal
            Dim newMaturityDate As Date
            Dim newTotalDays As Decimal
            Dim CostSC As Decimal

            newYTM = calcIntRate.Value
            newMaturityDate = gcCshTrnView.GetFocusedRowCellValue("MaturityDate")
            ' Same sign convention as the proceed: the days are counted from maturity to the value
            ' date, so a value date before maturity gives a negative count.
            newTotalDays = DateDiff(DateInterval.Day, newMaturityDate, dtValueDate.DateTime)
            CostSC = gcCshTrnView.GetFocusedRowCellValue("CostSC")

            txtTrnGain.Text = Math.Round(UnitFaceValue / 100 / 365 * newYTM * newTotalDays, 2) + Math.Round(UnitFaceValue, 2) - Math.Round(UnitFaceValue / 100 / 365 * AmtEntered * totalDays, 2) - Math.Round(CostSC, 2)

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub



End Class
