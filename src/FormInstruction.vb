' Lets a user enter a new equity or bond trade instruction, save it as one pending row and mail a
' summary to the approver. ProductType must be set before the form loads, because the load
' handler, ApplyUIText, LoadCMB, the button handlers and the save all branch on it. Lookup combos
' fill only on demand: the ellipsis button or typed text sends the editor to LoadCMB, which picks
' a list by control name. EditValueChanged handlers then copy descriptive fields into companion
' text boxes. On save the form validates and builds the row from the controls, stores it through
' the portfolio service, sends the mail and closes.
Imports FendarenServiceRef

''' <summary>
''' Represents the Instruction form in the ObreRo application.
''' </summary>
Public Class FormInstruction
    ' Variables
    Private m_ProductType As String

    ''' <summary>
    ''' Only "EQT" and "BND" are recognised. Any other value keeps the designer title, shows the
    ''' market combo and gives the security combo no list. Nothing re-applies the value after load,
    ''' so set it before the form is shown.
    ''' </summary>
    Public WriteOnly Property ProductType As String
        Set(ByVal v_sProductType As String)
            m_ProductType = v_sProductType
        End Set
    End Property

    ''' <summary>
    ''' Called once from the load handler, so changing m_ProductType later does not retitle the form
    ''' or reapply captions.
    ''' </summary>
    Private Sub ApplyUIText()
        ' The window caption and the title label both take the product-specific heading. With
        ' neither code matched, both keep their designer text.
        If m_ProductType = "EQT" Then
            Me.Text = MYLanguage.Hdr_EquityNewInstruction
            Me.LblTitle.Text = MYLanguage.Hdr_EquityNewInstruction
        ElseIf m_ProductType = "BND" Then
            Me.Text = MYLanguage.Hdr_BondNewInstruction
            Me.LblTitle.Text = MYLanguage.Hdr_BondNewInstruction
        End If

        Me.grpInstructionDetail.Text = MYLanguage.Str_InstructionDetails
        Me.LblSubTitle.Text = MYLanguage.Str_InstructionDetailsDesc
        Me.lblPCM.Text = MYLanguage.Lbl_PCM
        Me.lblClientCode.Text = MYLanguage.Lbl_ClientNameCode
        Me.lblSecurity.Text = MYLanguage.Lbl_Security
        Me.lblCPCode.Text = MYLanguage.Lbl_CounterPartyCode
        Me.lblUnit.Text = MYLanguage.Lbl_Quantity
        Me.lblPrice.Text = MYLanguage.Lbl_Price
        Me.lblTranType.Text = MYLanguage.Lbl_TransactionType
        Me.lblRemark.Text = MYLanguage.Lbl_Remarks
        Me.lblDealerName.Text = MYLanguage.Lbl_DealerName
        Me.lblInstructionDateTime.Text = MYLanguage.Lbl_TradeDate

        Me.lblTempatanAsing.Text = MYLanguage.Lbl_TempatanAsing
        Me.lblPenang.Text = MYLanguage.Lbl_Penang
        Me.lblMarket.Text = MYLanguage.Lbl_Market
        Me.lblCurrency.Text = MYLanguage.Lbl_Currency
        Me.lblSettlementDate.Text = MYLanguage.Lbl_SettlementDate
        Me.lblCPAcc.Text = MYLanguage.Lbl_CPAccount
        Me.lblPlaceVia.Text = MYLanguage.Lbl_OrderPlaceVia

        Me.BtnSave.Text = MYLanguage.Btn_Save

        ' Each editor's tooltip is built by GetSuperTips from a pair of language entries, one per
        ' control.
        Me.CmbPCM.SuperTip = GetSuperTips(MYLanguage.Stt_RepresentativeID, MYLanguage.Stc_RepresentativeID)
        Me.CmbMarket.SuperTip = GetSuperTips(MYLanguage.Stt_Exchange, MYLanguage.Stc_Exchange)
        Me.CmbClientCode.SuperTip = GetSuperTips(MYLanguage.Stt_FundCode, MYLanguage.Stc_FundCode)
        Me.CmbSecurityCode.SuperTip = GetSuperTips(MYLanguage.Stt_StockCode, MYLanguage.Stc_StockCode)
        Me.CmbCPCode.SuperTip = GetSuperTips(MYLanguage.Stt_CounterPartyCode, MYLanguage.Stc_CounterPartyCode)
        Me.dtSettleDate.SuperTip = GetSuperTips(MYLanguage.Stt_SettlementDate, MYLanguage.Stc_SettlementDate)
        Me.TxtUnit.SuperTip = GetSuperTips(MYLanguage.Stt_Units, MYLanguage.Stc_Units)
        Me.TxtPrice.SuperTip = GetSuperTips(MYLanguage.Stt_Price, MYLanguage.Stc_Price)
        Me.BtnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
        Me.mmRemark.SuperTip = GetSuperTips(MYLanguage.Stt_Remarks, MYLanguage.Stc_Remarks)
    End Sub

#Region "Class Event"
    ''' <summary>
    ''' Constructor for the FormInstruction class. Initializes the form's components and sets up event handlers.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        AddHandler Me.CmbPCM.ButtonPressed, New DevExpress.XtraEditors.Controls.ButtonPressedEventHandler(AddressOf CmbControl_ButtonPressed)
        AddHandler Me.CmbPCM.ProcessNewValue, New DevExpress.XtraEditors.Controls.ProcessNewValueEventHandler(AddressOf CmbControl_ProcessNewValue)
        AddHandler Me.CmbPCM.Spin, New DevExpress.XtraEditors.Controls.SpinEventHandler(AddressOf CmbControl_Spin)

        AddHandler Me.CmbClientCode.ButtonPressed, New DevExpress.XtraEditors.Controls.ButtonPressedEventHandler(AddressOf CmbControl_ButtonPressed)
        AddHandler Me.CmbClientCode.ProcessNewValue, New DevExpress.XtraEditors.Controls.ProcessNewValueEventHandler(AddressOf CmbControl_ProcessNewValue)
        AddHandler Me.CmbClientCode.Spin, New DevExpress.XtraEditors.Controls.SpinEventHandler(AddressOf CmbControl_Spin)

        AddHandler Me.CmbSecurityCode.ButtonPressed, New DevExpress.XtraEditors.Controls.ButtonPressedEventHandler(AddressOf CmbControl_ButtonPressed)
        AddHandler Me.CmbSecurityCode.ProcessNewValue, New DevExpress.XtraEditors.Controls.ProcessNewValueEventHandler(AddressOf CmbControl_ProcessNewValue)
        AddHandler Me.CmbSecurityCode.Spin, New DevExpress.XtraEditors.Controls.SpinEventHandler(AddressOf CmbControl_Spin)

        AddHandler Me.CmbCPCode.ButtonPressed, New DevExpress.XtraEditors.Controls.ButtonPressedEventHandler(AddressOf CmbControl_ButtonPressed)
        AddHandler Me.CmbCPCode.ProcessNewValue, New DevExpress.XtraEditors.Controls.ProcessNewValueEventHandler(AddressOf CmbControl_ProcessNewValue)
        AddHandler Me.CmbCPCode.Spin, New DevExpress.XtraEditors.Controls.SpinEventHandler(AddressOf CmbControl_Spin)

        AddHandler Me.CmbMarket.ButtonPressed, New DevExpress.XtraEditors.Controls.ButtonPressedEventHandler(AddressOf CmbControl_ButtonPressed)
        AddHandler Me.CmbMarket.ProcessNewValue, New DevExpress.XtraEditors.Controls.ProcessNewValueEventHandler(AddressOf CmbControl_ProcessNewValue)
        AddHandler Me.CmbMarket.Spin, New DevExpress.XtraEditors.Controls.SpinEventHandler(AddressOf CmbControl_Spin)
    End Sub

    ''' <summary>
    ''' Loads a custom combo box based on the control name.
    ''' </summary>
    ''' <param name="v_ObjCmb">The LookUpEdit control to load.</param>
    ''' <param name="v_sKey">An optional key parameter.</param>
    Private Sub LoadCMB(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Try

            ' Dispatch is by the control's Name string, so a renamed control matches no case and
            ' silently gets no list.
            Select Case v_ObjCmb.Name
                Case "CmbPCM"
                    ' v_sKey is forwarded unchanged. The ellipsis path passes no key for these
                    ' combos, while the typed-text path passes the editor's current text.
                    QuickCMBLoad("REPRESENTATIVESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CmbClientCode"
                    QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CmbSecurityCode"
                    ' The security list depends on product type. Any product type other than EQT
                    ' or BND loads nothing here.
                    Select Case m_ProductType
                        Case "EQT"
                            ' CmbMarket.Text is the filter argument for equities, which is why
                            ' both handlers refuse to load the security list while the market is
                            ' empty.
                            QuickCMBLoad("EQTSECURITYPDFBYEXCHANGE", v_ObjCmb, v_sKey, CmbMarket.Text, Nothing, Nothing, Nothing, 0, 0)
                        Case "BND"
                            ' Index 1 is the transaction type for which
                            ' CmbTranType_SelectedIndexChanged shows the sell picture. It loads
                            ' the holding list, filtered to BND rows maturing on or after the
                            ' business date that GetBoBizDate returns and DbDate formats.
                            If CmbTranType.SelectedIndex = 1 Then
                                QuickCMBLoad("BNDSECURITYPDF_HOLDING", v_ObjCmb, v_sKey, "qProductType = " & "'" & "BND" & "'" & " and MaturityDate >=" & "'" & DbDate(FendarenServices.UtilityService.GetBoBizDate(0, 0)) & "'", Nothing, Nothing, Nothing, 0, 0)
                            Else
                                ' Every other transaction type lists all bonds not yet matured as
                                ' of the same business date, with no product-type clause.
                                QuickCMBLoad("BNDSECURITYPDF", v_ObjCmb, v_sKey, "MaturityDate >=" & "'" & DbDate(FendarenServices.UtilityService.GetBoBizDate(0, 0)) & "'", Nothing, Nothing, Nothing, 0, 0)
                            End If
                    End Select
                Case "CmbCPCode"
                    QuickCMBLoad("COUNTERPARTYSDF_FULL", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CmbMarket"
                    QuickCMBLoad("EXCHANGESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select

        Catch ex As Exception
            ' The exception is rethrown only when the "PresentationPolicy" handler returns True.
            ' Otherwise it is absorbed and the form stays as it was.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Handles the button pressed event for the control.
    ''' </summary>
    Private Sub CmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            Dim buttonPressed As DevExpress.XtraEditors.Controls.EditorButton = e.Button

            ' Handles events when the user interacts with the control by clicking on a button associated with it.
            If buttonPressed.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                ' For equities an exchange must be chosen first, because the security query
                ' filters on it. The warning moves focus to the market combo instead of opening an
                ' empty list.
                If sender.Name = "CmbSecurityCode" Then
                    If m_ProductType = "EQT" Then
                        If CmbMarket.Text = "" Then
                            MessageBox.Show(MYLanguage.Str_SelectExchange, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            CmbMarket.Focus()
                        Else
                            ' The current text goes along as the key, and ShowPopup then opens the
                            ' freshly loaded list.
                            LoadCMB(DirectCast(sender, DevExpress.XtraEditors.LookUpEdit), sender.text)
                            sender.ShowPopup()
                        End If
                    Else
                        LoadCMB(DirectCast(sender, DevExpress.XtraEditors.LookUpEdit), sender.text)
                        sender.ShowPopup()
                    End If

                Else
                    ' Non-security combos reload with no key before the popup opens.
                    LoadCMB(DirectCast(sender, DevExpress.XtraEditors.LookUpEdit))
                    sender.ShowPopup()
                End If
            ElseIf buttonPressed.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Plus Then
                ' The Plus button acts only on the representative combo and opens the new-record
                ' wizard. The list is not reloaded here, so a new representative appears on the
                ' next ellipsis press.
                If sender.Name = "CmbPCM" Then
                    AutoWizard.ShowNewRecord("IaaAAARepresentativeSdf")
                End If

            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Handles the process new value event for the control.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' ProcessNewValue fires for typed text that is not in the list. In VB, comparing a
            ' string with Nothing compares it with an empty string, so empty text skips the
            ' reload.
            If sender.Text <> Nothing Then
                If sender.Name = "CmbSecurityCode" Then
                    If m_ProductType = "EQT" Then
                        If CmbMarket.Text = "" Then
                            MessageBox.Show(MYLanguage.Str_SelectExchange, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            CmbMarket.Focus()
                        Else
                            ' As with the ellipsis, an equity security lookup needs a market
                            ' first.
                            LoadCMB(DirectCast(sender, DevExpress.XtraEditors.LookUpEdit), sender.text)
                            sender.ShowPopup()
                        End If
                    Else
                        LoadCMB(DirectCast(sender, DevExpress.XtraEditors.LookUpEdit), sender.text)
                        sender.ShowPopup()
                    End If

                Else
                    ' Unlike the ellipsis path, every other combo here passes the typed text as
                    ' the key.
                    LoadCMB(DirectCast(sender, DevExpress.XtraEditors.LookUpEdit), sender.text)
                    sender.ShowPopup()
                End If

            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Handles the spin event for the control.
    ''' </summary>
    Private Sub CmbControl_Spin(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.SpinEventArgs)
        ' Handles the Spin event of the control.
        e.Handled = True  ' Event is considered handled and no further processing is needed.
    End Sub
#End Region

#Region "Form Event"
    ''' <summary>
    ''' Handles the form's load event. Populates various controls with initial values and data.
    ''' </summary>
    Private Sub FormInstruction_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Apply UI Text
            ApplyUIText()

            ' TxtDateTime is filled on each tick. The save parses that text as the trade date, so
            ' it holds whatever the last tick wrote.
            Me.Timer.Start()
            Me.TxtClientName.Text = ""
            Me.TxtSecurityName.Text = ""
            Me.TxtCPName.Text = ""
            ' Setting index 0 raises SelectedIndexChanged when the index actually changes, which
            ' shows the buy picture.
            Me.CmbTranType.SelectedIndex = 0
            Me.TxtPenang.Text = ""
            Me.TxtTempatan.Text = ""
            ' No validation rule covers the settlement date. An empty date is refused at save,
            ' before any row is built or saved.
            Me.dtSettleDate.Text = ""
            Me.TxtCurrency.Text = ""
            Me.txtCPAcc.Text = ""
            ' With no entry selected, the text is empty, and that empty text is saved as PlacedVia
            ' unless the user picks one.
            Me.cmbPlaceVia.SelectedIndex = -1

            ' The dealer name comes from the signed-in user and reaches only the mail body, not
            ' the saved row.
            Me.TxtName.Text = SecurityManager.CurrentUser.FirstName & " " & SecurityManager.CurrentUser.LastName

            ' Bond lookups filter by maturity rather than exchange, so the market combo is hidden,
            ' disabled and read-only. The bond mail body also omits the market line.
            If m_ProductType = "BND" Then
                Me.CmbMarket.ResetBackColor()
                Me.CmbMarket.Properties.ReadOnly = True
                Me.CmbMarket.Enabled = False
                Me.CmbMarket.Visible = False
                Me.lblMarket.Visible = False
            Else
                ' For equities the market combo is shown, editable and highlighted, since the
                ' security lookup depends on it.
                Me.CmbMarket.BackColor = Color.LightGoldenrodYellow
                Me.CmbMarket.Properties.ReadOnly = False
                Me.CmbMarket.Enabled = True
                Me.CmbMarket.Visible = True
                Me.lblMarket.Visible = True
            End If


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Handles the Save button click event to save data and perform validations.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        Try
            ' Validate runs the validation provider's rules. When it returns False nothing is
            ' built or saved, and this code shows no message.
            If Me.dvp_Data.Validate Then
                If Me.dtSettleDate.Text = "" Then
                    MessageBox.Show(MYLanguage.Lbl_SettlementDate, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Me.dtSettleDate.Focus()
                    Return
                End If
                ' The approver address is looked up by representative ID before the row exists, so
                ' a failing lookup aborts before anything is stored.
                Dim m_sApproverMailAddress As String = FendarenServices.UtilityService.GetDesc("Email", "aaAAARepresentativeSdf", "qRepresentativeID", Me.CmbPCM.Text, "")
                Dim m_FoAAAInstructionTrnDataTable As New RS_RadarPortFolio.DsProGenFo.FoAAAInstructionTrnDataTable
                Dim m_FoAAAInstructionTrnDataRow As RS_RadarPortFolio.DsProGenFo.FoAAAInstructionTrnRow
                m_FoAAAInstructionTrnDataRow = m_FoAAAInstructionTrnDataTable.NewFoAAAInstructionTrnRow
                ' The instruction ID comes from the run-number service before the save and is
                ' reused in the mail body.
                m_FoAAAInstructionTrnDataRow.qInstructionID = FendarenServices.UtilityService.GetFendarenRunNo("INS")
                m_FoAAAInstructionTrnDataRow.qRepresentativeID = Me.CmbPCM.Text
                m_FoAAAInstructionTrnDataRow.qProductType = m_ProductType
                m_FoAAAInstructionTrnDataRow.qTrnCode = Me.CmbTranType.Text
                ' CDate parses the clock text in the current culture. Text it cannot parse throws
                ' InvalidCastException into the catch, and nothing is saved.
                m_FoAAAInstructionTrnDataRow.TradeDate = CDate(Me.TxtDateTime.Text)
                m_FoAAAInstructionTrnDataRow.SettleDate = CDate(Me.dtSettleDate.Text)
                m_FoAAAInstructionTrnDataRow.qFundCode = Me.CmbClientCode.Text
                m_FoAAAInstructionTrnDataRow.qStockCode = Me.CmbSecurityCode.Text
                ' An empty counterparty is stored as "N/A" rather than an empty string.
                If (Me.CmbCPCode.Text.Length > 0) Then
                    m_FoAAAInstructionTrnDataRow.qCPCode = Me.CmbCPCode.Text
                Else
                    m_FoAAAInstructionTrnDataRow.qCPCode = "N/A"
                End If
                ' Both fields hold text already formatted by their EditValueChanged handlers. Unit
                ' is parsed as Decimal and Price as Double.
                m_FoAAAInstructionTrnDataRow.Unit = CDec(Me.TxtUnit.Text)
                m_FoAAAInstructionTrnDataRow.Price = CDbl(Me.TxtPrice.Text)
                m_FoAAAInstructionTrnDataRow.Remark = Me.mmRemark.Text
                ' Every new instruction starts as PENDING.
                m_FoAAAInstructionTrnDataRow.Status = "PENDING"
                m_FoAAAInstructionTrnDataRow.PlacedVia = Me.cmbPlaceVia.Text
                m_FoAAAInstructionTrnDataRow.Created_TimeStamp = FendarenServices.UtilityService.g_dtSysNow()
                m_FoAAAInstructionTrnDataRow.Created_User = FendarenServices.SecurityManager.CurrentUser.U_ID
                ' The cancelled and executed pairs get a far-future placeholder date and the user
                ' "N/A" while the instruction is only pending.
                m_FoAAAInstructionTrnDataRow.Cancelled_TimeStamp = CDate("01-Jan-3000")
                m_FoAAAInstructionTrnDataRow.Cancelled_User = "N/A"
                m_FoAAAInstructionTrnDataRow.Executed_TimeStamp = CDate("01-Jan-3000")
                m_FoAAAInstructionTrnDataRow.Executed_User = "N/A"

                ' Create a message to be sent to the approver
                Dim m_MailBody As String

                ' The two bodies are identical except that the equity one adds a Market line. The
                ' body reads control text rather than row values, apart from ID and status, and
                ' its trade date is Now at click time, not the row's TradeDate.
                If m_ProductType = "EQT" Then
                    m_MailBody = "<br>" & "Dealer Name: " & Me.TxtName.Text & "<br>" & "Trade Date: " & Now.ToShortDateString & "<br>" & "Transaction Type: " & Me.CmbTranType.Text & "<br>" & "Client Name: " & Me.CmbClientCode.Text & " - " & Me.TxtClientName.Text & "<br>" & "Tempatan Or Asing: " & Me.TxtTempatan.Text & "<br>" & "Penang Or Non-Penang: " & Me.TxtPenang.Text & "<br>" & "Market: " & Me.CmbMarket.Text & "<br>" & "Security: " & Me.CmbSecurityCode.Text & " - " & Me.TxtSecurityName.Text & "<br>" & "Currency: " & Me.TxtCurrency.Text & "<br>" & "Settlement Date: " & Me.dtSettleDate.Text & "<br>" & "Counter Party Name: " & Me.TxtCPName.Text & "<br>" & "Trading Account No: " & Me.txtCPAcc.Text & "<br>" & "Order Quantity: " & Me.TxtUnit.Text & "<br>" & "Price: " & Me.TxtPrice.Text & "<br>" & "Remark: " & Me.mmRemark.Text & "<br><br>" & "Instruction ID: " & m_FoAAAInstructionTrnDataRow.qInstructionID & "<br>" & "Status: " & m_FoAAAInstructionTrnDataRow.Status
                Else
                    m_MailBody = "<br>" & "Dealer Name: " & Me.TxtName.Text & "<br>" & "Trade Date: " & Now.ToShortDateString & "<br>" & "Transaction Type: " & Me.CmbTranType.Text & "<br>" & "Client Name: " & Me.CmbClientCode.Text & " - " & Me.TxtClientName.Text & "<br>" & "Tempatan Or Asing: " & Me.TxtTempatan.Text & "<br>" & "Penang Or Non-Penang: " & Me.TxtPenang.Text & "<br>" & "Security: " & Me.CmbSecurityCode.Text & " - " & Me.TxtSecurityName.Text & "<br>" & "Currency: " & Me.TxtCurrency.Text & "<br>" & "Settlement Date: " & Me.dtSettleDate.Text & "<br>" & "Counter Party Name: " & Me.TxtCPName.Text & "<br>" & "Trading Account No: " & Me.txtCPAcc.Text & "<br>" & "Order Quantity: " & Me.TxtUnit.Text & "<br>" & "Price: " & Me.TxtPrice.Text & "<br>" & "Remark: " & Me.mmRemark.Text & "<br><br>" & "Instruction ID: " & m_FoAAAInstructionTrnDataRow.qInstructionID & "<br>" & "Status: " & m_FoAAAInstructionTrnDataRow.Status
                End If
                ' The subject reads as representative, security name, then "Order Received".
                Dim m_MailSubject As String = Me.CmbPCM.Text & " - " & Me.TxtSecurityName.Text & " - " & "Order Received"
                ' The row is stored before the mail is sent, so it is saved with "Sending ..." as
                ' its email status. This method never updates that status afterwards.
                m_FoAAAInstructionTrnDataRow.Email_Status = "Sending ..."
                ' The row must be added so the table carries one added row into
                ' UpdateFoAAAInstructionTrn.
                m_FoAAAInstructionTrnDataTable.Rows.Add(m_FoAAAInstructionTrnDataRow)

                ' Save Instruction Record
                FendarenServices.RadarPortFolioService.UpdateFoAAAInstructionTrn(m_FoAAAInstructionTrnDataTable)

                ' The success message appears before any mail attempt, so it confirms only the
                ' stored record.
                MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)

                ' Send Email
                SendMail(m_sApproverMailAddress, m_MailSubject, m_MailBody)

                ' Close runs only if SendMail returns. If SendMail throws, the record stays saved
                ' and the form stays open under the exception policy.
                Me.Close()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Handles the SelectedIndexChanged event of CmbTranType and shows the buy or sell picture.
    ''' </summary>
    Private Sub CmbTranType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbTranType.SelectedIndexChanged
        Try
            ' Index 0 shows the buy picture. Every other index, including -1, shows the sell
            ' picture.
            If CmbTranType.SelectedIndex = 0 Then
                Me.picBuySell.Image = My.Resources.Fendaren_Char_Buy
            Else
                Me.picBuySell.Image = My.Resources.Fendaren_Char_Sell
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Used to get the current date and time repeatedly over a specific time interval.
    ''' </summary>
    Private Sub Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer.Tick
        Try
            ' Now.ToString uses the current culture, and the save parses this text back with CDate
            ' in the same culture.
            Me.TxtDateTime.Text = Now.ToString
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Handles the EditValueChanged event for the CmbFundCode control and performs specific actions based on the event.
    ''' </summary>
    Private Sub CmbFundCode_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbClientCode.EditValueChanged
        ' Runs on every edit value change, including typed text, and queries by the combo's text.
        Try
            Dim m_SDFQueryTable As New RS_SDFTran.dsSDFTran.tbl_aaAAAFundSDFAllDataTable
            Dim m_String As String

            m_SDFQueryTable = FendarenServices.SDFTranService.GetTbl_aaAAAFundSDFByFundCode(Me.CmbClientCode.Text)
            ' Only the first matching row is used. With no match, the previous name, client type
            ' and region stay in place rather than being cleared.
            If m_SDFQueryTable.Rows.Count > 0 Then
                m_String = m_SDFQueryTable(0).FundName
                Me.TxtClientName.Text = m_String

                m_String = m_SDFQueryTable(0).ClientType
                Me.TxtTempatan.Text = m_String

                m_String = m_SDFQueryTable(0).ClientRegion
                Me.TxtPenang.Text = m_String

            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Handles the EditValueChanged event for the CmbStockCode control and performs specific actions based on the event.
    ''' </summary>
    Private Sub CmbStockCode_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbSecurityCode.EditValueChanged
        Try
            Dim m_SDFQueryTable As New RS_SDFTran.dsSDFTran.tbl_aaAAASecuritySDFAllDataTable
            Dim m_String As String

            m_SDFQueryTable = FendarenServices.SDFTranService.GetTbl_aaAAASecuritySDFByStockCode(Me.CmbSecurityCode.Text)
            ' First row only: a code with no match leaves the earlier security name and currency
            ' shown, and they go into the mail.
            If m_SDFQueryTable.Rows.Count > 0 Then
                m_String = m_SDFQueryTable(0).StockName
                Me.TxtSecurityName.Text = m_String

                m_String = m_SDFQueryTable(0).StockCurrency
                Me.TxtCurrency.Text = m_String
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Handles the EditValueChanged event for the CmbCPCode control and performs specific actions based on the event.
    ''' </summary>
    Private Sub CmbCPCode_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbCPCode.EditValueChanged
        Try
            ' The name and the account come from two separate GetDesc calls, both keyed on the
            ' counterparty code text.
            Me.TxtCPName.Text = FendarenServices.UtilityService.GetDesc("CPName", "aaAAACounterPartySdf", "qCPCode", Me.CmbCPCode.Text, "")
            Me.txtCPAcc.Text = FendarenServices.UtilityService.GetDesc("CPBankAcc", "aaAAACounterPartySdf", "qCPCode", Me.CmbCPCode.Text, "")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Handles the EditValueChanged event for the TxtUnit control and formats the value when changed.
    ''' </summary>
    Private Sub txtUnit_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtUnit.EditValueChanged
        ' Empty text is skipped because FormatNumber cannot convert an empty string and would
        ' throw.
        If Me.TxtUnit.Text.Length = 0 Then
            Return
        End If
        ' FormatNumber uses two decimals, no leading zero and digit grouping. In a culture with
        ' comma grouping and dot decimals, "1234.5" becomes "1,234.50" and "0.5" becomes ".50".
        ' Formatting already formatted text gives the same string.
        Me.TxtUnit.Text = FormatNumber(Me.TxtUnit.Text, 2, TriState.False, TriState.UseDefault, TriState.True)
    End Sub

    ''' <summary>
    ''' Handles the EditValueChanged event for the TxtPrice control and formats the value when changed.
    ''' </summary>
    Private Sub TxtPrice_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPrice.EditValueChanged
        If Me.TxtPrice.Text.Length = 0 Then
            Return
        End If
        ' Price keeps twelve decimals, so "1.5" becomes "1.500000000000" under the same grouping
        ' and leading-zero rules as the unit field.
        Me.TxtPrice.Text = FormatNumber(Me.TxtPrice.Text, 12, TriState.False, TriState.UseDefault, TriState.True)
    End Sub
#End Region

End Class
