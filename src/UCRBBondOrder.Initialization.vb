' Builds the bond order control: localized captions, a reset to a default buy-mode state,
' on-demand loading of lookup lists, and helpers that lock or unlock inputs and the fund code grid
' columns. The constructor runs in a fixed order: designer controls first, then texts, then
' defaults, and only then the event handlers. Both grids share one row-style handler. Both lookup
' combos share one button handler and one new-value handler. LoadCMB picks the data source by the
' sender's control name.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors.Controls
Imports FendarenServiceRef
Imports DevExpress.LookAndFeel
Imports FendarenWCFDTO
Imports FendarenControls

Partial Public Class UCRBBondOrder
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Public, so code outside the control can change it; it starts as True.
    ''' </summary>
    Public bLimitCheck As Boolean = True
    Dim bGridCanEdit As Boolean
    Dim DTView As New DataTable

    ''' <summary>
    ''' Every caption comes from MYLanguage. Paired buy and sell grid columns use the same language
    ''' keys, so each pair shows the same header.
    ''' </summary>
    Private Sub ApplyUIText()
        Me.GroupControlOrderDetails.Text = CStr(MYLanguage.Str_OrderDetails)
        Me.LblTranType.Text = MYLanguage.Lbl_TransactionType
        Me.LblStockCode.Text = MYLanguage.Lbl_SecCode
        Me.LblDealDate.Text = MYLanguage.Lbl_DealDate
        Me.LblCounterParty.Text = MYLanguage.Lbl_CounterParty
        Me.LblCleanPrice.Text = MYLanguage.Lbl_Price
        Me.LblValueDate.Text = MYLanguage.Lbl_ValueDate
        Me.LblFinalYield.Text = MYLanguage.Lbl_Yield
        Me.LblRemarks.Text = MYLanguage.Col_Remarks
        Me.LblCurrency.Text = MYLanguage.Lbl_Currency
        Me.LabelBndName.Text = MYLanguage.Lbl_BondName
        Me.LabelDealer.Text = MYLanguage.Lbl_Dealer
        Me.LblDealerName.Text = MYLanguage.Lbl_DealerName
        ' Shows the buy text so it agrees with InitializeALL, which selects index 0 of this combo.
        Me.CmbBndTranMode.Text = MYLanguage.Str_Buy

        Me.btnBreachLimit.Text = MYLanguage.Btn_ViewBreaches
        ' Each button tooltip is built by GetSuperTips from a title string and a content string.
        Me.btnBreachLimit.SuperTip = GetSuperTips(MYLanguage.Stt_BreachDetail, MYLanguage.Stc_SeeBreachDetail)
        Me.btnPrint.Text = MYLanguage.Btn_Print
        Me.btnPrint.SuperTip = GetSuperTips(MYLanguage.Stt_Print, MYLanguage.Stc_Print)
        Me.btnBondSave.Text = MYLanguage.Btn_Save
        Me.btnBondSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_SaveBndTrans)

        Me.btnInstruction.Text = MYLanguage.Btn_Instruction

        ' GridView Column
        Me.gccFundCode.Caption = MYLanguage.Col_FundCode
        Me.gcSellFund.Caption = MYLanguage.Col_FundCode
        Me.gcSellUnit.Caption = MYLanguage.Col_TotalHolding
        Me.gccAllocatedUnit.Caption = MYLanguage.Col_AllocateUnit
        Me.gcSellAlloUnit.Caption = MYLanguage.Col_AllocateUnit
        ' The plain market value columns are labelled as cost to client. The wholesale columns
        ' further down are labelled as cost to us.
        Me.gccMarketValue.Caption = MYLanguage.Col_CosttoClient
        Me.gcSellMarketValue.Caption = MYLanguage.Col_CosttoClient
        Me.gccVeto.Caption = MYLanguage.Col_Veto
        Me.gccSellVeto.Caption = MYLanguage.Col_Veto
        Me.gccLimit.Caption = MYLanguage.Col_MaxLimit
        Me.gccSellLimit.Caption = MYLanguage.Col_MaxLimit
        Me.gccLimitChk.Caption = MYLanguage.Col_UploadedFlag
        Me.gccSellLimitChk.Caption = MYLanguage.Col_UploadedFlag
        Me.gcSellWSMarketValue.Caption = MYLanguage.Col_CosttoUs
        Me.gccPricetoClient.Caption = MYLanguage.Col_PricetoClient
        Me.gccSellPricetoClient.Caption = MYLanguage.Col_PricetoClient
        Me.gccYieldToClient.Caption = MYLanguage.Col_YieldToClient
        Me.gcSellYieldtoClient.Caption = MYLanguage.Col_YieldToClient
        Me.gccRepID.Caption = MYLanguage.Col_PCM
        Me.GcSellRepID.Caption = MYLanguage.Col_PCM
        Me.gccWSMarketValue.Caption = MYLanguage.Col_CosttoUs

        Me.gcSellMasterID.Caption = MYLanguage.Col_MasterID
        Me.gcSellPurchaseDate.Caption = MYLanguage.Col_PurchaseDate
    End Sub

    ''' <summary>
    ''' InitializeComponent must run first, because ApplyUIText and InitializeALL both write to the
    ''' designer controls. The handlers are attached last, so the default values are already in
    ''' place before any of them can run.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ApplyUIText()
        InitializeALL()

        ' Both combos use the same two handlers, so any per-combo behaviour has to branch on the
        ' sender, as LoadCMB does by name.
        AddHandler Me.gcBondPurchaseView.RowStyle, AddressOf ChgRowColor
        AddHandler Me.gcBondSellView.RowStyle, AddressOf ChgRowColor
        AddHandler Me.cmbBndStock.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler Me.cmbCounterParty.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler Me.cmbBndStock.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler Me.cmbCounterParty.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

    End Sub
#Region "Initialization"
    ''' <summary>
    ''' Puts the control into buy mode with the buy image, combo index 0 and sTrnMode "B". It reads
    ''' the WholeSaleFlag company setting once and shows the six wholesale price, yield and cost
    ''' columns only when that flag is true. Initialize then resets the input fields.
    ''' </summary>
    Private Sub InitializeALL()

        Try
            Me.picBuySell.Image = My.Resources.Fendaren_Char_Buy
            Me.PictureEditSearch.Visible = False
            Me.CmbBndTranMode.SelectedIndex = 0
            sTrnMode = "B"
            bWSFlag = FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting("WholeSaleFlag")
            Me.gccWSMarketValue.Visible = bWSFlag
            Me.gcSellWSMarketValue.Visible = bWSFlag
            Me.gccPricetoClient.Visible = bWSFlag
            Me.gccSellPricetoClient.Visible = bWSFlag
            Me.gcSellYieldtoClient.Visible = bWSFlag
            Me.gccYieldToClient.Visible = bWSFlag
            Initialize()
        Catch ex As Exception
            ' When HandleException returns True the exception is rethrown. Otherwise it is
            ' swallowed, and any setup steps after the failing one are skipped.
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try

    End Sub
    ''' <summary>
    ''' Clears the inputs and sets both dates from the back-office business date returned by
    ''' GetBoBizDate(0, 0).
    ''' </summary>
    Private Sub Initialize()
        Try

            Me.cmbBndStock.EditValue = ""
            Me.dtpDealDate.DateTime = FendarenServices.UtilityService.GetBoBizDate(0, 0)
            ' The business date is also the minimum, so the user cannot pick a deal date earlier
            ' than it.
            Me.dtpDealDate.Properties.MinValue = FendarenServices.UtilityService.GetBoBizDate(0, 0)
            ' This reads dtpDealDate, so it must come after the deal date is set. The value date
            ' is two working days after the deal date, as GetWorkDay computes it for "MY".
            Me.dtpValueDate.DateTime = FendarenServices.UtilityService.GetWorkDay(Me.dtpDealDate.DateTime, 2, "MY")
            Me.CalcPrice.Value = 0.0
            Me.CalcBuyYield.Value = 0.0
            Me.MmEditRemark.Text = ""
            Me.TxtDealerName.Text = ""
            Me.cmbCounterParty.EditValue = ""
            Me.txtBNDName.Text = ""
            Me.txtCurrency.Text = ""

            Me.LblCPName.Text = ""

            ' Shows the signed-in user's first and last name, joined by a space.
            Me.LabelName.Text = FendarenServiceRef.SecurityManager.CurrentUser.FirstName + " " + FendarenServiceRef.SecurityManager.CurrentUser.LastName

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try

    End Sub

    ''' <summary>
    ''' Loads a lookup list only for the combos named below. A control whose Name matches no case,
    ''' for example after a rename, falls through the Select and gets nothing loaded. v_sKey is
    ''' passed through to QuickCMBLoad unchanged.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Try
            Select Case v_ObjCmb.Name
                Case "cmbBndStock"
                    ' Both sources apply the same filter and differ only in the data source name.
                    ' Because the filter uses >=, a bond maturing on the business date is listed,
                    ' while one that matured the day before is not.
                    If CmbBndTranMode.SelectedIndex = 1 Then 'Holding
                        ' The date filter is built by string concatenation, with DbDate formatting
                        ' the business date.
                        QuickCMBLoad("BNDSECURITYPDF_HOLDING", v_ObjCmb, v_sKey, "qProductType = 'BND' and MaturityDate >='" & DbDate(FendarenServices.UtilityService.GetBoBizDate(0, 0)) & "'")
                    Else
                        QuickCMBLoad("BNDSECURITYPDF", v_ObjCmb, v_sKey, "qProductType = 'BND' and MaturityDate >='" & DbDate(FendarenServices.UtilityService.GetBoBizDate(0, 0)) & "'")
                    End If
                Case "cmbCounterParty"
                    QuickCMBLoad("COUNTERPARTYSDF_FULL", v_ObjCmb, v_sKey)


                Case "CmbRepID"
                    QuickCMBLoad("REPRESENTATIVESDF", v_ObjCmb, v_sKey)

            End Select

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' The list is loaded only when the ellipsis button is pressed, so each press reloads it from
    ''' the server before the popup opens.
    ''' </summary>
    Private Sub CmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = ButtonPredefines.Ellipsis Then
                LoadCMB(DirectCast(sender, LookUpEdit))
                ' sender is typed as Object, so ShowPopup is a late-bound call.
                sender.ShowPopup()
            Else

                Select Case e.Button.Kind
                    Case ButtonPredefines.Glyph
                End Select
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub


#End Region


    ''' <summary>
    ''' Turns the deal date, counterparty and price inputs on or off together.
    ''' </summary>
    Private Sub EnableControls(ByVal v_bEnable As Boolean)
        Try
            For Each Obj In {Me.dtpDealDate, Me.cmbCounterParty, CalcPrice}
                Obj.Enabled = v_bEnable
            Next
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Sets whether the fund code columns in both the buy and sell grids can be edited. Editable
    ''' cells get a light yellow background and read-only cells a white one; the text stays black
    ''' either way.
    ''' </summary>
    Private Sub EditableCols(ByVal v_bEditable As Boolean)
        Try
            For Each Obj In {Me.gcSellFund, Me.gccFundCode}

                Obj.OptionsColumn.AllowEdit = v_bEditable
                If Not v_bEditable Then
                    Obj.AppearanceCell.BackColor = Color.White
                    Obj.AppearanceCell.ForeColor = Color.Black
                Else
                    Obj.AppearanceCell.BackColor = Color.LightGoldenrodYellow
                    Obj.AppearanceCell.ForeColor = Color.Black
                End If

            Next
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub

End Class
