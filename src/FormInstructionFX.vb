' Captures a new FX instruction on a form and fills dependent fields as the dealer picks values.
' On save it writes one pending instruction row and mails a summary to the chosen representative.
' Lookup combos load their lists on demand through LoadCMB. Choosing a currency pair seeds the
' three currency combos, which the retail amount and rate logic then read. The business date and
' wholesale flag are fetched once when the form is built and reused for the trade date, the
' settlement dates and the buy/sell mapping.
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_SDFTran
Imports FendarenServiceRef.RS_RadarPortFolio
Imports FendarenCommonLib.ClassCommonLib

Public Class FormInstructionFX
    ''' <summary>
    ''' The three settlement type labels start empty and get their text in ApplyUIText. Their order
    ''' in cmbSettleType (TOD, TOM, SPOT) is what cmbSettleType_EditValueChanged relies on by index.
    ''' </summary>
    Dim StrCmdTOD As String = ""
    Dim StrCmdTOM As String = ""
    Dim StrCmdSPOT As String = ""
    ''' <summary>
    ''' Read once per form instance from the company settings and converted to Boolean.
    ''' BtnSave_Click uses it to decide which side of the pair is bought.
    ''' </summary>
    Dim bWSFlag As Boolean = FendarenServices.UtilityService.GetCompanySetting("WholeSaleFlag")
    ''' <summary>
    ''' Business date taken once at construction. The trade date display and every settlement date
    ''' are computed from this value, so a form left open keeps the date it was opened with.
    ''' </summary>
    Dim dtBoBizDateCycle1 As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)

    ''' <summary>
    ''' Sets captions and supertips from MYLanguage and fills the settlement type strings. It must
    ''' run before LoadDataToComponent, or empty items would be added to cmbSettleType.
    ''' </summary>
    Private Sub ApplyUIText()
        Me.Text = MYLanguage.Hdr_FXNewInstruction
        Me.LblTitle.Text = MYLanguage.Hdr_FXNewInstruction
        Me.LblSubTitle.Text = MYLanguage.Str_InstructionDetailsDesc
        Me.grpInstructionDetail.Text = MYLanguage.Str_InstructionDetails
        Me.lblDealerName.Text = MYLanguage.Lbl_DealerName
        Me.lblInstructionDateTime.Text = MYLanguage.Lbl_TradeDate
        Me.lblSettlementDate.Text = MYLanguage.Lbl_SettlementDate
        Me.lblPCM.Text = MYLanguage.Lbl_PCM
        Me.lblClientCode.Text = MYLanguage.Lbl_ClientNameCode
        Me.lblTempatanAsing.Text = MyLanguage.Lbl_TempatanAsing
        Me.lblPenang.Text = MyLanguage.Lbl_Penang
        Me.lblCurrencyPair.Text = MyLanguage.Lbl_CurrencyPair
        Me.lblTranType.Text = MYLanguage.Lbl_TransactionType
        Me.lblCurrency.Text = MYLanguage.Lbl_Currency
        Me.lblRetailAmt.Text = MyLanguage.Lbl_RetailAmt
        Me.lblRetailExchangeRate.Text = MyLanguage.Lbl_RetailExchangeRate
        Me.lblSettCurr.Text = MYLanguage.Lbl_SettleCurrency
        Me.lblRemark.Text = MYLanguage.Lbl_Remarks
        Me.BtnSave.Text = MyLanguage.Btn_Save
        

        StrCmdSPOT = "SPOT"
        StrCmdTOD = "TOD"
        StrCmdTOM = "TOM"

        'Update Tool tip to each component in this form with the text from MYLanguage object.
        dtSettleDate.SuperTip = GetSuperTips(MYLanguage.Stt_SettlementDate, MYLanguage.Stc_SettlementDate)
        CmbPCM.SuperTip = GetSuperTips(MYLanguage.Stt_RepresentativeID, MYLanguage.Stc_RepresentativeID)
        CmbClientCode.SuperTip = GetSuperTips(MYLanguage.Stt_FundCode, MYLanguage.Stc_FundCode)
        CmbCurrencyPair.SuperTip = GetSuperTips(MYLanguage.Stt_CurrencyPair, MYLanguage.Stc_CurrencyPair)
        BtnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
        mmRemark.SuperTip = GetSuperTips(MYLanguage.Stt_Remarks, MYLanguage.Stc_Remarks)


    End Sub
    ''' <summary>
    ''' Wires one shared set of ellipsis, new-value and spin handlers to all three lookup combos, so
    ''' each handler tells them apart by the sender's control Name.
    ''' </summary>
    Sub New()
        InitializeComponent()

        AddHandler CmbPCM.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbPCM.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbPCM.Spin, AddressOf CmbControl_Spin
        AddHandler CmbClientCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbClientCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbClientCode.Spin, AddressOf CmbControl_Spin
        AddHandler CmbCurrencyPair.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbCurrencyPair.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbCurrencyPair.Spin, AddressOf CmbControl_Spin

    End Sub
#Region "Loading"
    ''' <summary>
    ''' Fills a lookup combo by mapping its control Name to a lookup key for QuickCMBLoad and passes
    ''' the optional key on with it. A control whose Name is not listed is left untouched.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Try
            Select Case v_ObjCmb.Name
                Case "CmbPCM"
                    QuickCMBLoad("REPRESENTATIVESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CmbClientCode"
                    QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CmbCurrencyPair"
                    QuickCMBLoad("CURRENCYPAIRSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
#End Region

#Region "LoadCMB"
    ''' <summary>
    ''' The ellipsis button reloads the full list and opens the popup. The plus button opens the
    ''' new-record wizard only for CmbPCM and does nothing on the other two combos.
    ''' </summary>
    Private Sub CmbControl_ButtonPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                LoadCMB(CType(sender, DevExpress.XtraEditors.LookUpEdit))
                sender.ShowPopup()
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Plus Then
                If sender.Name = "CmbPCM" Then
                    AutoWizard.ShowNewRecord("IaaAAARepresentativeSdf")
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Typed text that is not in the list is passed to LoadCMB as the key, so the list is reloaded
    ''' with that text and shown again. Blank text is ignored.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Marks spin events handled so the mouse wheel or arrow keys cannot step a lookup combo to
    ''' another record.
    ''' </summary>
    Private Sub CmbControl_Spin(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.SpinEventArgs)
        e.Handled = True
    End Sub
#End Region

#Region "- Form Event -"
    Private Sub FormInstructionFX_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ApplyUIText()
            LoadDataToComponent()

            ' Shows the business date as the trade date and starts the timer, which keeps
            ' rewriting the same date. Client fields and the settlement type start blank until a
            ' client and a settlement type are chosen.
            dtpTradeDate.EditValue = dtBoBizDateCycle1
            Timer.Start()

            TxtClientName.Text = ""
            TxtPenang.Text = ""
            TxtTempatan.Text = ""


            cmbSettleType.EditValue = ""
            dtSettleDate.Text = ""

            ' The dealer name comes from the signed-in user and later appears in the mail body.
            TxtName.Text = SecurityManager.CurrentUser.FirstName & " " & SecurityManager.CurrentUser.LastName


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Each tick writes the stored business date back into the trade date, so a change made in that
    ''' field lasts only until the next tick.
    ''' </summary>
    Private Sub Timer_Tick(sender As Object, e As EventArgs) Handles Timer.Tick
        Try
            dtpTradeDate.EditValue = dtBoBizDateCycle1
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Public, and it appends rather than replaces, so a second call would list each settlement
    ''' type twice.
    ''' </summary>
    Public Sub LoadDataToComponent()
        Try
            With cmbSettleType
                .Properties.Items.Add(StrCmdTOD)
                .Properties.Items.Add(StrCmdTOM)
                .Properties.Items.Add(StrCmdSPOT)
            End With

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Looks up the fund by the code shown in the combo. When no row comes back, the name, type and
    ''' region keep whatever they held before.
    ''' </summary>
    Private Sub CmbClientCode_EditValueChanged(sender As Object, e As EventArgs) Handles CmbClientCode.EditValueChanged
        Try
            Dim dtFundSDF As New dsSDFTran.tbl_aaAAAFundSDFAllDataTable
            dtFundSDF = FendarenServices.SDFTranService.GetTbl_aaAAAFundSDFByFundCode(CmbClientCode.Text)
            If dtFundSDF.Rows.Count > 0 Then
                TxtClientName.Text = dtFundSDF(0).FundName
                TxtTempatan.Text = dtFundSDF(0).ClientType
                TxtPenang.Text = dtFundSDF(0).ClientRegion
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' For a pair such as "USD/MYR", Split gives "USD" and "MYR", and both are added in that order
    ''' to the two currency combos and the settlement currency combo. Text without a slash leaves
    ''' only one part, so reading arrCurr(1) throws and the exception goes to the presentation
    ''' policy.
    ''' </summary>
    Private Sub CmbCurrencyPair_EditValueChanged(sender As Object, e As EventArgs) Handles CmbCurrencyPair.EditValueChanged
        Try
            If CmbCurrencyPair.Text.Length > 0 Then

                Dim arrCurr() As String
                arrCurr = Split(CmbCurrencyPair.Text, "/", -1)

                If arrCurr.Count > 0 Then
                    CmbCurrency1.Properties.Items.Clear() : CmbCurrency2.Properties.Items.Clear() : CmbSettCurr.Properties.Items.Clear()
                    CmbCurrency1.Properties.Items.Add(arrCurr(0).ToString)
                    CmbCurrency1.Properties.Items.Add(arrCurr(1).ToString)
                    CmbCurrency2.Properties.Items.Add(arrCurr(0).ToString)
                    CmbCurrency2.Properties.Items.Add(arrCurr(1).ToString)

                    CmbSettCurr.Properties.Items.Add(arrCurr(0).ToString)
                    CmbSettCurr.Properties.Items.Add(arrCurr(1).ToString)

                    ' Setting index 0 fires CmbCurrency1_SelectedIndexChanged, which moves
                    ' CmbCurrency2 and CmbSettCurr to index 1. The next line sets CmbCurrency2 to
                    ' 0, but its handler sees CmbCurrency1 at 0 and puts it back to 1. For
                    ' "USD/MYR" the result is USD, MYR and settlement MYR.
                    CmbCurrency1.SelectedIndex = 0
                    CmbCurrency2.SelectedIndex = 0
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Keeps the two currency combos on opposite sides of the pair. Picking the first currency
    ''' moves the second currency and the settlement currency to the other entry.
    ''' </summary>
    Private Sub CmbCurrency1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbCurrency1.SelectedIndexChanged
        Try
            If CmbCurrencyPair.Text.Length > 0 Then
                If CmbCurrency1.SelectedIndex = 0 Then
                    CmbCurrency2.SelectedIndex = 1
                    CmbSettCurr.SelectedIndex = 1

                Else
                    CmbCurrency2.SelectedIndex = 0
                    CmbSettCurr.SelectedIndex = 0
                    CmbSettCurr.SelectedIndex = 0

                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Runs when any of the three fields loses focus. It fills in the missing third figure only
    ''' when exactly that figure is still blank. To have a figure recalculated, the dealer must
    ''' clear it first.
    ''' </summary>
    Private Sub TxtRetailAmt_LostFocus(sender As Object, e As EventArgs) Handles TxtRetailAmt1.LostFocus, TxtRetailExchangeRate.LostFocus, TxtRetailAmt2.LostFocus
        Try

            ' Runs when any of the three fields loses focus, so the first amount is reformatted to
            ' two decimals with digit grouping each time, e.g. 1000 becomes 1,000.00.
            If TxtRetailAmt1.Text.Length Then TxtRetailAmt1.Text = FormatNumber(TxtRetailAmt1.Text, 2, TriState.False, TriState.UseDefault, TriState.True)

            ' The rate is worked out only when the second amount loses focus, both amounts are
            ' filled, the rate is blank and a pair is chosen.
            If sender.name = "TxtRetailAmt2" AndAlso (sender.EditValue <> "" And TxtRetailAmt1.EditValue <> "" And TxtRetailExchangeRate.EditValue = "") AndAlso CmbCurrencyPair.EditValue <> "" Then

                Dim strTT1 As String

                ' The pair part that GetParam returns for position 1 decides the direction of the
                ' division. When it matches the first currency, the rate is the second amount over
                ' the first, e.g. 4,250.00 / 1,000.00 gives 4.25. Otherwise the amounts swap,
                ' giving 0.2353 after rounding to four places.
                strTT1 = GetParam(CmbCurrencyPair.EditValue, "/", 1).ToString

                If CmbCurrency1.Text = strTT1 Then
                    TxtRetailExchangeRate.EditValue = Math.Round(TxtRetailAmt2.EditValue / TxtRetailAmt1.EditValue, 4, MidpointRounding.AwayFromZero)
                Else
                    TxtRetailExchangeRate.EditValue = Math.Round(TxtRetailAmt1.EditValue / TxtRetailAmt2.EditValue, 4, MidpointRounding.AwayFromZero)
                End If


            End If

            ' The second amount is filled only when the rate loses focus with the first amount
            ' filled and the second blank; the first amount is never derived here. With 1,000.00
            ' and a rate of 4.25, the matching case multiplies to 4,250.00, while the other case
            ' divides to 235.29.
            If sender.name = "TxtRetailExchangeRate" AndAlso (sender.EditValue <> "" And TxtRetailAmt1.EditValue <> "" And TxtRetailAmt2.EditValue = "") Then

                Dim strTT2 As String

                strTT2 = GetParam(CmbCurrencyPair.EditValue, "/", 1).ToString
                If CmbCurrency1.Text = strTT2 Then
                    TxtRetailAmt2.EditValue = Math.Round(TxtRetailAmt1.EditValue * TxtRetailExchangeRate.EditValue, 2, MidpointRounding.AwayFromZero)

                Else
                    TxtRetailAmt2.EditValue = Math.Round(TxtRetailAmt1.EditValue / TxtRetailExchangeRate.EditValue, 2, MidpointRounding.AwayFromZero)
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    'Button Click Event
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try

            ' Nothing is built, mailed or saved unless the validation provider accepts the bound
            ' controls.
            If dvp_Data.Validate() Then

                ' The representative's email is read from the representative table using the code
                ' in CmbPCM. It is the only recipient of the mail below.
                Dim strEmail As String = FendarenServices.UtilityService.GetDesc("Email", "aaAAARepresentativeSdf", "qRepresentativeID", CmbPCM.Text, "")

                Dim dtInsTrn As New DsProGenFo.FoAAAInstructionTrnDataTable
                Dim drInsTrn As DsProGenFo.FoAAAInstructionTrnRow = dtInsTrn.NewFoAAAInstructionTrnRow

                Dim strBCurr As String, strSCurr As String, dBuyAmt As Double, dSellAmt As Double
                Dim CostToPB As String = ""
                Dim CostToClient As String = ""
                ' Maps the two currency rows onto buy and sell. Outside wholesale mode,
                ' transaction type index 0 buys the first currency with the first amount and sells
                ' the second. In wholesale mode, index 0 is reversed and buys the second currency
                ' with the second amount. Amounts are converted from the formatted text, so a
                ' blank amount throws and nothing is saved.
                If bWSFlag = True Then
                    If CmbTranType1.SelectedIndex = 0 Then
                        strBCurr = CmbCurrency2.Text : dBuyAmt = TxtRetailAmt2.Text : CostToPB = CmbCurrency1.Text
                        strSCurr = CmbCurrency1.Text : dSellAmt = TxtRetailAmt1.Text : CostToClient = CmbCurrency2.Text
                    Else
                        strBCurr = CmbCurrency1.Text : dBuyAmt = TxtRetailAmt1.Text : CostToPB = CmbCurrency2.Text
                        strSCurr = CmbCurrency2.Text : dSellAmt = TxtRetailAmt2.Text : CostToClient = CmbCurrency1.Text
                    End If
                Else
                    If CmbTranType1.SelectedIndex = 0 Then
                        strBCurr = CmbCurrency1.Text : dBuyAmt = TxtRetailAmt1.Text : CostToPB = CmbCurrency1.Text
                        strSCurr = CmbCurrency2.Text : dSellAmt = TxtRetailAmt2.Text : CostToClient = CmbCurrency2.Text
                    Else
                        strSCurr = CmbCurrency1.Text : dSellAmt = TxtRetailAmt1.Text : CostToPB = CmbCurrency2.Text
                        strBCurr = CmbCurrency2.Text : dBuyAmt = TxtRetailAmt2.Text : CostToClient = CmbCurrency1.Text
                    End If

                End If


                ' A new running number with prefix INS is drawn on every save attempt that reaches
                ' this line. It also appears as the deal number in the mail.
                drInsTrn.qInstructionID = FendarenServices.UtilityService.GetFendarenRunNo("INS")
                drInsTrn.qRepresentativeID = CmbPCM.Text
                drInsTrn.qProductType = "FX"

                ' Both dates are converted from display text, so a blank settlement date fails
                ' here before any mail is sent.
                drInsTrn.TradeDate = CDate(dtpTradeDate.Text)
                drInsTrn.SettleDate = CDate(dtSettleDate.Text)
                drInsTrn.qFundCode = CmbClientCode.Text
                drInsTrn.Remark = mmRemark.Text

                drInsTrn.Status = "PENDING"
                drInsTrn.Created_TimeStamp = FendarenServices.UtilityService.g_dtSysNow()
                drInsTrn.Created_User = SecurityManager.CurrentUser.U_ID

                ' The cancellation and execution fields get fixed values, since a new instruction
                ' has been neither cancelled nor executed.
                drInsTrn.Cancelled_TimeStamp = "01-Jan-3000"
                drInsTrn.Cancelled_User = "N/A"
                drInsTrn.Executed_TimeStamp = "01-Jan-3000"
                drInsTrn.Executed_User = "N/A"

                drInsTrn.FX_CurrencyPair = CmbCurrencyPair.Text
                drInsTrn.FX_BuyCur = strBCurr
                drInsTrn.FX_SellCur = strSCurr
                drInsTrn.FX_BuyRetailAmt = dBuyAmt
                drInsTrn.FX_SellRetailAmt = dSellAmt
                drInsTrn.FX_ExchgRateRetail = TxtRetailExchangeRate.Text
                drInsTrn.FX_SettCurrency = CmbSettCurr.Text

                ' The mail body is HTML built from the screen values. The bank buy and sell lines
                ' show the currencies chosen in the mapping above, and the cost to clients line
                ' shows the second amount text.
                Dim strBody As String = "<br>Dealer's Name : " & TxtName.Text & "<br>Trade Date : " & dtpTradeDate.EditValue & _
                                        "<br>" & "Settlement Date : " & dtSettleDate.Text & "<br>" & "Counter Party Name : " & _
                                        "<br> " & "PCM Name : " & CmbPCM.Text & "<br>" & "Client Name : " & CmbClientCode.Text & _
                                        "<br>" & "Client Type : " & TxtTempatan.Text & "<br>" & "Client Region : " & TxtPenang.Text & _
                                        "<br>" & "Deal No. : " & drInsTrn.qInstructionID & "<br>" & "Currency Pair : " & _
                                        CmbCurrencyPair.Text & "<br>" & "Currency - Bank BUY : " & CostToPB & "<br>" & _
                                        "Currency - Bank SELL : " & CostToClient & "<br>" & "Amount : " & "<br>" & "Status: " & _
                                        drInsTrn.Status & "<br>" & "Cost to GarneVio : " & "<br>" & "Cost to Clients : " & TxtRetailAmt2.Text & _
                                        "<br>" & "Remark: " & mmRemark.Text


                Dim strSub As String = CmbPCM.Text + " - " + "FX" + " - " + "Order Received"

                ' The mail goes out before the row is stored. If SendMail throws, no row is
                ' written; if the update below fails, the mail has already been sent. Email_Status
                ' is set to Sent only after SendMail returns.
                SendMail(strEmail, strSub, strBody)

                drInsTrn.Email_Status = "Sent"

                dtInsTrn.Rows.Add(drInsTrn)

                ' The one-row table is saved through the service, then the form confirms and
                ' closes.
                FendarenServices.RadarPortFolioService.UpdateFoAAAInstructionTrn(dtInsTrn)
                MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub
    ''' <summary>
    ''' Keeps the second transaction type on the entry opposite the first and swaps the buy or sell
    ''' picture to match.
    ''' </summary>
    Private Sub CmbTranType1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbTranType1.SelectedIndexChanged
        Try
            If CmbTranType1.SelectedIndex = 0 Then
                picBuySell.Image = My.Resources.Fendaren_Char_Buy
                CmbTranType2.SelectedIndex = 1
            Else
                picBuySell.Image = My.Resources.Fendaren_Char_Sell
                CmbTranType2.SelectedIndex = 0
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Reacts to a change in the second currency but reads the first currency's index. The second
    ''' currency is therefore forced back to the entry opposite the first, and a manual pick
    ''' matching the first currency is undone.
    ''' </summary>
    Private Sub CmbCurrency2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbCurrency2.SelectedIndexChanged
        Try
            If CmbCurrencyPair.Text.Length > 0 Then
                If CmbCurrency1.SelectedIndex = 0 Then
                    CmbCurrency2.SelectedIndex = 1
                    CmbSettCurr.SelectedIndex = 1

                Else
                    CmbCurrency2.SelectedIndex = 0
                    CmbSettCurr.SelectedIndex = 0
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Reformats the second amount to two grouped decimals. Setting Text raises this event again,
    ''' and the second pass finds the text already formatted.
    ''' </summary>
    Private Sub TxtRetailAmt2_EditValueChanged(sender As Object, e As EventArgs) Handles TxtRetailAmt2.EditValueChanged
        Try
            If TxtRetailAmt2.Text.Length Then TxtRetailAmt2.Text = FormatNumber(TxtRetailAmt2.Text, 2, TriState.False, TriState.UseDefault, TriState.True)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub TxtRetailExchangeRate_EditValueChanged(sender As Object, e As EventArgs) Handles TxtRetailExchangeRate.EditValueChanged
        Try
            ' The rate is shown with twelve decimals, so a computed 4.25 reads 4.250000000000.
            If TxtRetailExchangeRate.Text.Length Then TxtRetailExchangeRate.Text = FormatNumber(TxtRetailExchangeRate.Text, 12, TriState.False, TriState.UseDefault, TriState.True)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Sets the settlement date by list index: 0 (TOD) is the business date, 1 (TOM) is one working
    ''' day later and 2 (SPOT) two working days later. GetWorkDay counts the days for the current
    ''' company's country. Any other index leaves the date as it was.
    ''' </summary>
    Private Sub cmbSettleType_EditValueChanged(sender As Object, e As EventArgs) Handles cmbSettleType.EditValueChanged
        Try
            If cmbSettleType.SelectedIndex = 0 Then
                dtSettleDate.DateTime = dtBoBizDateCycle1
            ElseIf cmbSettleType.SelectedIndex = 1 Then
                dtSettleDate.DateTime = FendarenServices.UtilityService.GetWorkDay(dtBoBizDateCycle1, 1, FendarenServices.UtilityService.GetDesc("qCountryID", "aaAAACompanySdf", "qCompanyID", g_CurrentCompanyID, ""))
            ElseIf cmbSettleType.SelectedIndex = 2 Then
                dtSettleDate.DateTime = FendarenServices.UtilityService.GetWorkDay(dtBoBizDateCycle1, 2, FendarenServices.UtilityService.GetDesc("qCountryID", "aaAAACompanySdf", "qCompanyID", g_CurrentCompanyID, ""))
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

#End Region
End Class
