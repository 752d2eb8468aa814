' Provides a screen for recording a trading loss against a bond transaction. The List button
' enables the grid and fills it from v_FoTrdLossBnd. Clicking a grid row enables the input
' controls and copies that row's qBndTrnID into the event transaction box. The two combos fill
' their dropdowns from lookup tables only when their ellipsis is pressed or text is typed. Save
' sends one row to the transaction service, then clears the inputs, reloads the grid and disables
' Save until another row is clicked.
Imports FendarenServiceRef

Public Class UcRPTradingLoss

    Public Sub New()
        Try
            InitializeComponent()
            ApplyUIText()

            ' Both combos share the same two handlers, and LoadCMB chooses the lookup by the
            ' sender's name, so renaming either control stops its list from loading.
            AddHandler cmbMethodOfDeduction.ButtonPressed, AddressOf comboControl_ButtonPressed
            AddHandler cmbMethodOfDeduction.ProcessNewValue, AddressOf comboControl_ProcessNewValue

            AddHandler cmbTypeOfLoss.ButtonPressed, AddressOf comboControl_ButtonPressed
            AddHandler cmbTypeOfLoss.ProcessNewValue, AddressOf comboControl_ProcessNewValue

            ' Everything starts disabled: btnList_Click enables the grid, and grdMain_Click
            ' enables the inputs and Save once the grid has rows, so a save can't happen before a
            ' transaction is picked.
            grdMain.Enabled = False
            qEventTrxID.Enabled = False
            cmbTypeOfLoss.Enabled = False
            cmbMethodOfDeduction.Enabled = False
            rtbDealerDesc.Enabled = False
            btnSave.Enabled = False
        Catch ex As Exception
            ' HandleException returns True when the policy wants the exception rethrown; otherwise
            ' it is swallowed and the constructor finishes.
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub ApplyUIText()
        grpTradingLoss.Text = "Trading Loss Input Screen"
        lblDealID.Text = MYLanguage.Lbl_DealID
        lblTypeOfLoss.Text = "Type Of Loss:"
        lblMethodOfDeduction.Text = "Method Of Deduction:"
        lblRemarks.Text = MYLanguage.Lbl_Remarks
        btnList.Text = MYLanguage.Btn_List
        btnSave.Text = MYLanguage.Btn_Save
        ' These grid column names match the field names requested in ListGrid's GET branch, one
        ' caption per returned column.
        qBndTrnID.Caption = MYLanguage.Col_TranID
        qTrnCode.Caption = MYLanguage.Col_TranCode
        qFundCode.Caption = MYLanguage.Col_FundCode
        qStockCode.Caption = MYLanguage.Col_StockCode
        TradeDate.Caption = MYLanguage.Col_TradeDate
        ValueDate.Caption = MYLanguage.Col_ValueDate
        MaturityDate.Caption = MYLanguage.Col_MaturityDate
        FaceValue.Caption = MYLanguage.Col_UnitFaceValue
        Price.Caption = MYLanguage.Col_Price
        WSPrice.Caption = MYLanguage.Col_WSPrice
        Yield.Caption = MYLanguage.Col_Yield
        qCPCode.Caption = MYLanguage.Col_CounterPartyCode
        Proceed.Caption = MYLanguage.Col_Proceed
        WSProfit.Caption = MYLanguage.Col_WSProfit
        WSSettledValue.Caption = MYLanguage.Col_WSSettledValue
        SettCurrency.Caption = MYLanguage.Col_SettleCurrency
        ExchgRateSF.Caption = MYLanguage.Col_ExchangeRate
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            Dim dtSave As New RS_Transaction.DsProRskMo.FoAAATradingLostTrnDataTable
            dtSave.Rows.Clear()
            ' Builds one row from the run number from GetFendarenRunNo("TRL"), the picked
            ' transaction id, loss type, deduction method, remarks, current user id, system time,
            ' two empty strings and a fixed 1-Jan-3000 date.
            dtSave.AddFoAAATradingLostTrnRow(FendarenServices.UtilityService.GetFendarenRunNo("TRL"), CStr(qEventTrxID.EditValue), CStr(cmbTypeOfLoss.EditValue), CStr(cmbMethodOfDeduction.EditValue), _
                                             rtbDealerDesc.Text, SecurityManager.CurrentUser.U_ID, FendarenServices.UtilityService.g_dtSysNow(), "", "", FendarenCommonLib.ClassCommonLib.ConvertStrToDate("1-Jan-3000"))
            ' If the save throws, control jumps to the catch, so the success message, clearing and
            ' grid reload below are skipped and the entered values stay on screen.
            FendarenServices.TransactionService.SaveFoTradingLossTrn(dtSave)

            MsgBox(qEventTrxID.EditValue & " " & MYLanguage.Str_Saved, MsgBoxStyle.Information, MYLanguage.Str_SaveSuccessfully)
            ' Clears the inputs, re-queries the grid, and leaves Save disabled until a row is
            ' clicked again.
            Init()
            ListGrid("GET")
            btnSave.Enabled = False
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Runs one of three actions chosen case-insensitively: GET loads the grid, ADD copies the
    ''' focused row's id, CHK checks there is a row. It returns True when the branch completes,
    ''' including an unmatched action. It returns False for CHK on an empty table or when the
    ''' exception policy swallows an error.
    ''' </summary>
    Private Function ListGrid(v_sFunction As String) As Boolean
        Dim sReturn As Boolean
        ' ADD and CHK read whatever table the grid is bound to, so they depend on an earlier GET
        ' having set DataSource.
        Dim dtList As DataTable = grdMain.DataSource
        Dim sFields As String = Nothing
        Dim sCriteria As String = Nothing
        Try
            sReturn = False
            Select Case UCase(v_sFunction)
                Case "GET"
                    sFields = "qBndTrnID|qTrnCode|qFundCode|qStockCode|TradeDate|ValueDate|MaturityDate"
                    sFields = sFields & "|FaceValue|Price|WSPrice|Yield|qCPCode|Proceed|WSProfit|WSSettledValue|SettCurrency|ExchgRateSF"
                    ' Only transactions whose qTradeLostID is 'N/A' are listed.
                    sCriteria = "qTradeLostID='N/A'"
                    dtList = FendarenServices.UtilityService.GetLookUpData(sFields, "v_FoTrdLossBnd", Nothing, sCriteria, Nothing, Nothing)

                    grdMain.DataSource = dtList
                Case "ADD"
                    ' The view's focused row handle is used directly as the table's row index.
                    Dim dr As DataRow = dtList(grdVTrn.FocusedRowHandle)
                    qEventTrxID.EditValue = dr.Item("qBndTrnID")
                Case "CHK"
                    ' Exit Function returns the still-False result, which stops grdMain_Click from
                    ' enabling inputs on an empty grid.
                    If dtList.Rows.Count = 0 Then Exit Function
                    Dim dr As DataRow = dtList(grdVTrn.FocusedRowHandle)
            End Select
            sReturn = True
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
        Return sReturn
    End Function

    Private Sub grdMain_Click(sender As Object, e As EventArgs) Handles grdMain.Click
        ' Nothing is enabled or changed unless CHK confirms there is a row to pick.
        If ListGrid("CHK") = False Then Return
        qEventTrxID.Enabled = True
        cmbTypeOfLoss.Enabled = True
        cmbMethodOfDeduction.Enabled = True
        rtbDealerDesc.Enabled = True
        btnSave.Enabled = True

        ' Inputs are cleared first so ADD's transaction id is the only value carried over from the
        ' grid.
        qEventTrxID.EditValue = ""
        cmbTypeOfLoss.EditValue = ""
        cmbMethodOfDeduction.EditValue = ""
        rtbDealerDesc.Text = ""
        ListGrid("ADD")

    End Sub

    Private Sub Init()
        qEventTrxID.EditValue = ""
        cmbTypeOfLoss.EditValue = ""
        cmbMethodOfDeduction.EditValue = ""
        rtbDealerDesc.Text = ""
    End Sub

    ''' <summary>
    ''' Loads a combo's list based on its uppercased name, falling back to properties.name when the
    ''' name is empty. v_sKey is the typed search text and ov_sCriteria an optional filter. Names
    ''' matching no case leave the combo untouched.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing, Optional ByVal ov_sCriteria As String = Nothing)
        Dim dtTemp As DataTable = New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
        Dim sSearch As String = v_ObjCmb.name
        Dim sFields As String

        If Len(sSearch) = 0 Then sSearch = v_ObjCmb.properties.name
        Select Case UCase(sSearch)
            Case "CMBFUNDCODE"
                QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, ov_sCriteria, "qFundCode|FundName|FundCurrency|UTFlag", "Fund Code|Name", Nothing, 0, 0)
            Case "CMBMETHODOFDEDUCTION"
                sFields = "Method|Description"
                If Not ov_sCriteria Is Nothing Then
                    dtTemp = FendarenServices.UtilityService.GetLookUpData(sFields, "FoMethodDeductSDF", v_sKey, ov_sCriteria, Nothing, Nothing)
                Else
                    dtTemp = FendarenServices.UtilityService.GetLookUpData(sFields, "FoMethodDeductSDF", v_sKey, Nothing, Nothing, Nothing)
                End If
                ' Column captions and widths are pipe-separated, one per field: 100 for the code
                ' and 250 for the description.
                SetCMB(v_ObjCmb, dtTemp, sFields, "Method|Description", "100|250", 0, 0)
            Case "CMBTYPEOFLOSS"
                sFields = "TypeLoss|Description"
                If Not ov_sCriteria Is Nothing Then
                    dtTemp = FendarenServices.UtilityService.GetLookUpData(sFields, "FoTypeLossesSdf", v_sKey, ov_sCriteria, Nothing, Nothing)
                Else
                    dtTemp = FendarenServices.UtilityService.GetLookUpData(sFields, "FoTypeLossesSdf", v_sKey, Nothing, Nothing, Nothing)
                End If
                SetCMB(v_ObjCmb, dtTemp, sFields, "Type Of Loss|Description", "100|250", 0, 0)

            Case "CMBBROKERCODE" 'Broker
                QuickCMBLoad("EQTBROKERSDF", v_ObjCmb, v_sKey, ov_sCriteria, Nothing, Nothing, Nothing, 0, 0)
            Case "CMBRSCPCODE"  'Counter Party
                QuickCMBLoad("COUNTERPARTYSDF_FULL", v_ObjCmb, v_sKey, ov_sCriteria, Nothing, Nothing, Nothing, 0, 0)
        End Select

    End Sub

    Private Sub comboControl_ButtonPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Ellipsis loads the whole list with no key and opens it. The Left button instead
            ' shows the stock wizard modally and disposes it on close.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                LoadCMB(sender)
                sender.ShowPopup()
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Left Then
                Using formStock As New FormStockWizard
                    formStock.ShowDialog()
                End Using
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
    Private Sub comboControl_ProcessNewValue(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' Comparing with Nothing treats empty text as Nothing, so only non-empty typed text
            ' triggers a keyed lookup, narrowing the list before the popup opens.
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnList_Click(sender As Object, e As EventArgs) Handles btnList.Click
        ' The grid is enabled only here, so row clicks that lead to input and saving become
        ' possible only after the first listing.
        grdMain.Enabled = True
        ListGrid("GET")
    End Sub

End Class
