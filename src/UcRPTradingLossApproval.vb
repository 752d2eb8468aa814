' A user control that lists trading-loss records not yet approved, lets the user pick one and
' records an approval against it. btnList enables the grid and binds it through ListGrid("GET"). A
' grid click runs ListGrid("CHK") and then ListGrid("ADD"), which copies the focused row into the
' detail fields and unlocks approval. btnApprove fetches the record again by its ID, writes the
' approval remarks, approver and time, saves it, then clears the fields and reloads the list. The
' grid's DataSource is the state shared between these steps, since CHK and ADD read whatever table
' the last GET bound; LoadCMB and the two combo handlers fill lookup combos by control name.
Imports FendarenMultilingual.RS_MultiLingualService
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Controls
Imports System.Dynamic
Imports Ionic.Zip
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_DataPresentation.clsDataDictionary
Imports FendarenServiceRef.RS_Transaction
Public Class UcRPTradingLossApproval

    ''' <summary>
    ''' The grid, detail fields and approve controls start locked, so no row can be picked or
    ''' approved until List has loaded data and a row has been clicked.
    ''' </summary>
    Public Sub New()
        Try
            InitializeComponent()
            ApplyUIText()
            grdMain.Enabled = False
            qEventTrxID.Enabled = False
            rtbDealerDesc.Enabled = False
            btnApprove.Enabled = False
            rtbAppRemarks.Enabled = False
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub ApplyUIText()

        grpTradingLoss.Text = "Trading Loss Input Screen"
        lblDealID.Text = MYLanguage.Lbl_DealID
        lblTypeOfLoss.Text = "Type Of Loss:"
        lblMethodOfDeduction.Text = "Method Of Deduction:"
        lblRemarks.Text = MYLanguage.Lbl_Remarks
        lblTrdLossID.Text = "Trading Loss ID:"
        lblDealerKeyInTime.Text = "Dealer KeyIn Time:"
        lblDealerName.Text = MYLanguage.Lbl_DealerName
        lblApprRemarks.Text = "Approval Remarks:"
        btnList.Text = MYLanguage.Btn_List
        btnApprove.Text = MYLanguage.Btn_Approve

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

    ''' <summary>
    ''' The record is read again from the service by TrdLossID, and only the approval columns of its
    ''' first row are changed before the table goes back through UpdateFoTradingLossTrn. If no row
    ''' comes back, indexing row 0 throws and the exception is passed to the presentation policy.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnApprove.Click
        Try
            Dim dtFoTradingLoss As New RS_Transaction.DsProRskMo.FoAAATradingLostTrnDataTable

            dtFoTradingLoss = FendarenServices.TransactionService.GetTradingLostByID(TrdLossID.EditValue)
            dtFoTradingLoss(0).ApprovalRemarks = rtbAppRemarks.Text
            dtFoTradingLoss(0).ApprovalBy = SecurityManager.CurrentUser.U_ID
            dtFoTradingLoss(0).ApprovalDateTime = FendarenServices.UtilityService.g_dtSysNow
            FendarenServices.TransactionService.UpdateFoTradingLossTrn(dtFoTradingLoss)
            MsgBox(TrdLossID.EditValue & " : " & qEventTrxID.EditValue & " " & MYLanguage.Str_Approved, MsgBoxStyle.Information, MYLanguage.Str_Approval)

            ' Init clears the text fields, and the following GET reloads the list. Because GET
            ' filters on an empty ApprovalBy, the record approved here no longer appears.
            Init()
            ListGrid("GET")
            rtbAppRemarks.Enabled = False
            btnApprove.Enabled = False
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Returns True once the chosen branch finishes, including for an unrecognised function name.
    ''' It stays False when CHK finds no rows, or when an exception is handled without being
    ''' rethrown.
    ''' </summary>
    Private Function ListGrid(v_sFunction As String) As Boolean
        ' Read before the branch so that CHK and ADD work on the table that the last GET bound to
        ' the grid.
        Dim dtcL As DataTable = grdMain.DataSource
        Dim sFld As String = Nothing
        Dim sCriteria As String = Nothing
        Try
            ListGrid = False

            Select Case UCase(v_sFunction)
                Case "GET"
                    Dim lAllColID As String = Nothing
                    ' Pipe-separated column list for the lookup. It holds the grid columns plus
                    ' the fields that the ADD branch copies into the detail controls.
                    lAllColID = "qBndTrnID|qTrnCode|qFundCode|qStockCode|TradeDate|ValueDate|MaturityDate"
                    lAllColID = lAllColID & "|FaceValue|Price|WSPrice|Yield|qCPCode|Proceed|WSProfit|WSSettledValue|SettCurrency|ExchgRateSF"
                    lAllColID = lAllColID & "|qTradeLostID|qEventTrxID|TypeLosses|MethodDeduct|DealerDesc|DealerKeyInBy|DealerKeyInTime"
                    ' Only records with an empty ApprovalBy are listed, which means records that
                    ' are still waiting for approval.
                    sCriteria = "ApprovalBy=''"
                    dtcL = FendarenServices.UtilityService.GetLookUpData(lAllColID, "v_FoTrdLossBnd", sFld, sCriteria)
                    grdMain.DataSource = dtcL

                Case "ADD"
                    ' The grid's focused row handle is used directly as the index into the bound
                    ' table.
                    Dim drwL As DataRow = dtcL(grdVTrn.FocusedRowHandle)
                    qEventTrxID.EditValue = drwL.Item("qEventTrxID")
                    TrdLossID.EditValue = drwL.Item("qTradeLostID")
                    txtTypeLosses.EditValue = drwL.Item("TypeLosses")
                    txtMethodDeduct.EditValue = drwL.Item("MethodDeduct")
                    rtbDealerDesc.Text = drwL.Item("DealerDesc")
                    txtDealerName.EditValue = drwL.Item("DealerKeyInBy")
                    txtDealerKeyInTIme.EditValue = drwL.Item("DealerKeyInTime")
                    rtbAppRemarks.Text = ""

                Case "CHK"
                    ' With an empty list the function exits while still False, so the grid click
                    ' neither unlocks approval nor fills the fields.
                    If dtcL.Rows.Count = 0 Then Exit Function
                    Dim drwL As DataRow = dtcL(grdVTrn.FocusedRowHandle)
            End Select

            ListGrid = True
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Function

    ''' <summary>
    ''' CHK must succeed before anything is unlocked, and the fields are cleared before ADD fills
    ''' them from the focused row.
    ''' </summary>
    Private Sub grdMain_Click(sender As Object, e As EventArgs) Handles grdMain.Click
        If ListGrid("CHK") Then
            rtbAppRemarks.Enabled = True
            btnApprove.Enabled = True
            qEventTrxID.EditValue = ""
            rtbDealerDesc.Text = ""

            ListGrid("ADD")
        End If
    End Sub

    ''' <summary>
    ''' Clears only the event ID and the two remarks boxes; TrdLossID and the other detail fields
    ''' keep their last values.
    ''' </summary>
    Private Sub Init()
        qEventTrxID.EditValue = ""
        rtbDealerDesc.Text = ""
        rtbAppRemarks.Text = ""
    End Sub

    ''' <summary>
    ''' Chooses the lookup source by control name, compared in upper case, and falls back to
    ''' properties.name when the name is empty. v_sKey is passed as the lookup key and ov_sCriteria
    ''' as an optional extra filter.
    ''' </summary>
    Private Sub LoadCMB(v_ObjCmb As Object, Optional v_sKey As String = Nothing, Optional ov_sCriteria As String = Nothing)
        Dim sKey As String
        Dim dtcL As DataTable = New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
        sKey = v_ObjCmb.name
        If Len(sKey) = 0 Then sKey = v_ObjCmb.properties.name

        Select Case UCase(sKey)
            Case "CMBFUNDCODE"
                QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, ov_sCriteria, "qFundCode|FundName|FundCurrency|UTFlag", "Fund Code|Name")

            Case "CMBMETHODOFDEDUCTION"
                Dim sFld As String = "Method|Description"

                If ov_sCriteria IsNot Nothing Then
                    dtcL = FendarenServices.UtilityService.GetLookUpData(sFld, "FoMethodDeductSDF", v_sKey, ov_sCriteria)
                Else
                    dtcL = FendarenServices.UtilityService.GetLookUpData(sFld, "FoMethodDeductSDF", v_sKey)
                End If
                ' Headers and widths are pipe-separated and line up with the two fields in sFld,
                ' for example Method at 100 and Description at 250.
                SetCMB(v_ObjCmb, dtcL, sFld, "Method|Description", "100|250")
            Case "CMBTYPEOFLOSS"
                Dim sFld As String = "TypeLoss|Description"

                If ov_sCriteria IsNot Nothing Then
                    dtcL = FendarenServices.UtilityService.GetLookUpData(sFld, "FoTypeLossesSdf", v_sKey, ov_sCriteria)
                Else
                    dtcL = FendarenServices.UtilityService.GetLookUpData(sFld, "FoTypeLossesSdf", v_sKey)
                End If
                SetCMB(v_ObjCmb, dtcL, sFld, "Type Of Loss|Description", "100|250")

            Case "CMBBROKERCODE"
                QuickCMBLoad("EQTBROKERSDF", v_ObjCmb, v_sKey, ov_sCriteria)
            Case "CMBRSCPCODE"
                QuickCMBLoad("COUNTERPARTYSDF_FULL", v_ObjCmb, v_sKey, ov_sCriteria)

        End Select

    End Sub

    ''' <summary>
    ''' A Close-kind button reloads the combo with no key and reopens its popup. An Up-kind button
    ''' shows the stock wizard as a modal dialog, and the Using block disposes it afterwards.
    ''' </summary>
    Private Sub comboControl_ButtonPressed(sender As Object, e As ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Close Then
                LoadCMB(sender)
                sender.ShowPopup

            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Up Then
                Using fwiz As New FormStockWizard
                    fwiz.ShowDialog()
                End Using
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Text that is not in the list is sent back to LoadCMB as the lookup key, so the combo is
    ''' refilled with matches before its popup is shown again.
    ''' </summary>
    Private Sub comboControl_ProcessNewValue(sender As Object, e As ProcessNewValueEventArgs)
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
    ''' Enabling the grid here is what first makes row clicks, and therefore approval, possible.
    ''' </summary>
    Private Sub btnList_Click(sender As Object, e As EventArgs) Handles btnList.Click
        grdMain.Enabled = True
        ListGrid("GET")
    End Sub
End Class
