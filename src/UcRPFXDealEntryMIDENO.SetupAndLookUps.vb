' Sets up an FX deal entry user control: the business date and company settings it reads once at
' construction, the grid's backing table and its columns, lookup combos and the routines that
' reset the form. Lookup lists are filled on demand by LoadCMB, which picks the query from the
' control's name and runs when a combo's dropdown button is pressed or unmatched text is typed.
' The constructor runs Init once, and the Load event runs Init again followed by
' LoadDataToComponent, so Init must always leave a blank new-deal state however often it runs.
' InitForCurrPair is a narrower reset that leaves the counterparty, fund group, pair and the
' grid's fund codes in place.
Imports FendarenServiceRef
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

Partial Public Class UcRPFXDealEntryMIDENO
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Read once when the control is built. Init copies it into both the trade date and the spot
    ''' date.
    ''' </summary>
    Dim dtBoBizDateCycle1 As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    ''' <summary>
    ''' Field initializers run before the constructor's Try block, so a non-numeric setting makes
    ''' CInt throw out of construction without going through the exception policy.
    ''' </summary>
    Public RoundMultiple As Integer = CInt(FendarenServices.UtilityService.GetCompanySetting("RoundOptionCash"))
    Dim PlacementDT As New RS_RadarDerivative.DsProDevFo.FoCurOrderTrnDataTable
    Private strMsgConfirmDelete As String = ""
    Private strConfirmDelete As String = ""
    ''' <summary>
    ''' Init sets this back to True on every reset.
    ''' </summary>
    Private bNew As Boolean = True
    Public DTTRN As New RS_RadarDerivative.DsProDevFo.FoCurOrderTrnDataTable
    Public DTFXDeal As New DataTable
    Public strLoading As String = ""
    Public strReady As String = ""
    Public strSelectFundtoProceed As String = ""
    Public strError As String = ""
    Public strMsgHdrDataValidationFail As String = ""
    Public strValidationFail As String = ""
    Public strMsgSave As String = ""
    Public strModeSave As String = ""
    Public strErrInExeCapModule As String = ""
    Public strFailCreateStockSecurity As String = ""
    Public stcCurrencyPair As String = ""

    Private StrCmdTranCode0 As String = ""
    Private StrCmdTranCode1 As String = ""
    Private StrCmdTranCode2 As String = ""
    Private StrCmdTranCode3 As String = ""
    Private StrCmdTranTypeBuy As String = ""
    Private StrCmdTranTypeSell As String = ""
    Private StrCmdTOD As String = ""
    Private StrCmdTOM As String = ""
    Private StrCmdSPOT As String = ""
    ''' <summary>
    ''' Init and InitForCurrPair both show this product code in txtCurr.
    ''' </summary>
    Private ProductCode As String = "CUR"
    Private bFO As Boolean = True

    Private sTrnID As String = ""
    Private DTFRX As New DataTable
    Private DTFRXEDIT As New DataTable
    Dim sGlobalFundCode As String = FendarenServices.UtilityService.GetCompanySetting("CompanyFundCode")

    Dim sAllowNegativeBankBalance As String = FendarenServices.UtilityService.GetCompanySetting("AllowNegativeBankBalance")

    ''' <summary>
    ''' InitializeComponent has to run first, because every later step reads or wires controls it
    ''' creates.
    ''' </summary>
    Public Sub New()
        Try

            InitializeComponent()
            ApplyUIText()

            ' Only these three combos get lazy loading. Init loads the others directly.
            AddHandler cmbFI.ButtonPressed, AddressOf cmbControl_ButtonPressed
            AddHandler cmbFI.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
            AddHandler cmbFundGrp.ButtonPressed, AddressOf cmbControl_ButtonPressed
            AddHandler cmbFundGrp.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
            AddHandler cmbCurrPair.ButtonPressed, AddressOf cmbControl_ButtonPressed
            AddHandler cmbCurrPair.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

            ' Controls and grid columns are gathered into arrays here so that they can be handled
            ' as sets.
            objBO = New Object() {btnList, btnReverse, chkAutoSettle, chkAutoDistribute, chkManualEdit}
            objFO = New Object() {btnList, btnCancel, lblDealNo, lblTreasuryDealer, txtTreasuryDealer, txtGroupID, chkAutoDistribute, chkManualEdit}
            objValidate = New Object() {CalcRate2, cmbCurr1, cmbCurrPair, cmbFI, cmbTranType1, dtpSpotDate, dtpTradeDate}
            objValidateWS = New Object() {CalcAmt1}
            objAll = New Object() {GcFund, GcRetailAmt, GcRetailExRate, GcRetailSettledAmt, GcAdvisorAmt, GcProfit, GcRemarks, GcClientRegion, GcClientType, GcPCM, GcInstructionID, GcCurOrdID, GcEventID, GcCPCode, GcCurrencyPair, GcTrnCode, GcTradeDate, GcSettleDate}
            objNormal = New Object() {GcFund, GcRetailAmt, GcRetailExRate, GcRetailSettledAmt, GcProfit, GcRemarks, GcCurOrdID}
            objWS = New Object() {GcFund, GcRetailAmt, GcRetailExRate, GcRetailSettledAmt, GcAdvisorAmt, GcProfit, GcRemarks, GcCurOrdID}
            ' Each pipe-separated entry names a column. Some entries carry a type and a value
            ' after commas, for example BuyAmt,Double,0.
            sCol = "sTrnCode|qFundCode|BuyAmt,Double,0|ExchgRateRetail,double,0|SellAmt,Double,0|AdvisorAmt,Double,0|Remarks|ClientRegion|ClientType|qRepresentativeID|" &
           "WSProfit,decimal,0|qGroupID|qInstructionID|qCurTrnID|qEventTrxID|qCPCode|CurrencyPair|qTrnCode|TradeDate|SettleDate|dbWSRate,Double,0|sSellCurrency|sBuyCurrency"
            ' The columns must exist before Init binds DTFXDeal to the grid and adds the first
            ' row, so this line has to stay ahead of Init.
            ModClientUtility.QuickDTColumn(DTFXDeal, sCol)
            Init()

            DTFRX.TableName = "FRXTran"

            pcAmt.Visible = True
            pcExRate.Visible = True
        Catch ex As Exception
            ' The policy decides whether the exception goes further. When it returns True, the
            ' original exception is rethrown with its stack intact.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' v_sKey is passed through as the lookup key, and callers use it for text the user has typed.
    ''' Names that match no case leave the control untouched.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing)

        Try
            Dim sName As String

            sName = v_ObjCmb.name

            ' Editors with an empty Name fall back to the name on their Properties object.
            If Len(sName) = 0 Then
                sName = v_ObjCmb.properties.name
            End If
            ' Matching is done on the upper-cased name, so the control names are compared without
            ' regard to case.
            Select Case UCase(sName)

                Case "CMBFUNDCODE"
                    ' The user's ID goes into a SQL literal. Each single quote is doubled so the
                    ' ID stays inside the quoted string.
                    ModClientUtility.QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, _
                               " qFundCode IN (SELECT qFundCode  FROM dbo.fn_GetFundListByUser('" & _
                               Replace(SecurityManager.CurrentUser.U_ID, "'", "''") & "') AS Fund)", Nothing, Nothing, Nothing, 0, 0)

                Case "CMBFI"
                    ' Counterparties whose qCPType is 6 are left out of this list only. cmbCPCode
                    ' uses the same source without that filter.
                    ModClientUtility.QuickCMBLoad("COUNTERPARTYSDF_FULL", v_ObjCmb, v_sKey, " qCPType <> 6 ", Nothing, Nothing, Nothing, 0, 0)

                Case "CMBFUNDGRP"
                    ModClientUtility.QuickCMBLoad("FUNDGRPSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBREPRESENTATIVE"
                    ModClientUtility.QuickCMBLoad("REPRESENTATIVESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBCURRPAIR"
                    ModClientUtility.QuickCMBLoad("CURRENCYPAIRSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBCPCODE"

                    ModClientUtility.QuickCMBLoad("COUNTERPARTYSDF_FULL", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBCURRENCYPAIR"
                    ModClientUtility.QuickCMBLoad("CURRENCYPAIRSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBTRNCODE"
                    ' Only transaction codes XS and XP are offered.
                    Dim DTTrnCd As DataTable = FendarenServices.UtilityService.GetLookUpData("qTrnCode", "aaAAATransactionSDF", v_sKey, " qtrncode in ('XS','XP') ", Nothing, Nothing)
                    ModClientUtility.SetCMB(v_ObjCmb, DTTrnCd, "qTrnCode", "TrnCode", "100", 0, 0)

            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try


    End Sub


    Private Sub cmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' The list is reloaded on every open, before the popup is shown, so it reflects the
            ' data at that moment.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then
                LoadCMB(sender)
                sender.ShowPopup()
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Plus Then
                Select Case UCase(sender.Name)
                    ' After the dialog closes, any pair added in it shows up the next time the
                    ' Combo button reloads the list.
                    Case "CMBCURRPAIR"
                        Using frmCurPair As New FormCurrencyPairSdf
                            frmCurPair.ShowDialog()
                        End Using
                End Select
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Fires when typed text matches no list entry. The list is reloaded with that text as the key
    ''' and then opened.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' In VB, comparing a string with Nothing treats Nothing as an empty string, so empty
            ' text skips the reload.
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

    Private Sub UcRCFXWS_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' This is the second run of Init, because the constructor has already run it once.
            Init()
            LoadDataToComponent()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Public Sub LoadDataToComponent()
        Try
            ' These two combos start with no data source and are filled only when LoadCMB runs for
            ' them.
            cmbFI.Properties.DataSource = Nothing
            cmbCurrPair.Properties.DataSource = Nothing

            ' Items.Add appends, so each call adds one more Buy entry and one more Sell entry.
            cmbTranType1.Properties.Items.Add(StrCmdTranTypeBuy)
            cmbTranType1.Properties.Items.Add(StrCmdTranTypeSell)
            ' The dealer defaults to the logged-in user's ID.
            txtDealer.Text = SecurityManager.CurrentUser.U_ID
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Public Sub Init()
        Try

            gcFxTrn.DataSource = Nothing
            sTrnID = ""

            dtpTradeDate.DateTime = dtBoBizDateCycle1
            dtpSpotDate.DateTime = dtBoBizDateCycle1

            ' Both EditValue and Text are cleared, so neither a stale key nor stale display text
            ' survives the reset.
            cmbFI.EditValue = ""
            cmbFI.Text = ""
            cmbFundGrp.EditValue = ""
            cmbFundGrp.Text = ""
            cmbCurrPair.EditValue = ""
            cmbCurrPair.Text = ""
            cmbCurr1.EditValue = ""
            cmbCurr1.Text = ""
            cmbCurr2.EditValue = ""
            cmbCurr2.Text = ""
            cmbTranType1.Text = ""
            cmbTranType2.Text = ""
            cmbSettCurr.Text = ""
            cmbTranType1.EditValue = ""
            cmbTranType2.EditValue = ""
            txtTreasuryDealer.EditValue = ""
            txtGroupID.Text = ""
            txtCurr.EditValue = ProductCode
            txtCurr1.EditValue = ""
            txtCurr2.EditValue = ""
            txtCshCP.EditValue = ""


            CalcAmt1.Value = 0
            CalcRate1.Value = 0
            CalcRate2.Value = 0


            bNew = True

            ' HandleAppearance runs before the combos load.
            HandleAppearance()
            LoadCMB(cmbFundCode)
            LoadCMB(cmbRepresentative)
            LoadCMB(cmbCPCode)
            LoadCMB(cmbCurrencyPair)
            LoadCMB(cmbTrnCode)

            LoadCMB(cmbFundGrp)

            ' Clearing the rows keeps the columns built in the constructor. Rebinding then
            ' refreshes the grid.
            DTFXDeal.Rows.Clear()
            gcFxTrn.DataSource = DTFXDeal

            ' Runs after binding, so the grid starts from the freshly cleared table.
            AddNewGridRow()
            ' Auto-settle is switched on and then hidden, so the user cannot turn it off.
            chkAutoSettle.Checked = True

            chkAutoSettle.Visible = False

            ' Auto-distribute starts off and locked. cmbFI_EditValueChanged also unchecks it
            ' whenever the counterparty changes.
            chkAutoDistribute.Checked = False
            chkAutoDistribute.Enabled = False

            chkManualEdit.Checked = False

            RemoveControlError()


            btnCancel.Enabled = False
            btnReverse.Visible = False

            ' Any locks on these header inputs are lifted by this reset.
            cmbFI.Enabled = True
            cmbFundGrp.Enabled = True
            cmbCurrPair.Enabled = True
            cmbTranType1.Enabled = True
            cmbCurr1.Enabled = True

            EditMode(False)

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Unlike Init, this leaves cmbFI, cmbFundGrp, cmbCurrPair, the dates and the grid rows
    ''' themselves untouched.
    ''' </summary>
    Public Sub InitForCurrPair()
        Try

            cmbCurr1.EditValue = ""
            cmbCurr1.Text = ""
            cmbCurr2.EditValue = ""
            cmbCurr2.Text = ""
            cmbTranType1.Text = ""
            cmbTranType2.Text = ""
            cmbSettCurr.Text = ""
            cmbTranType1.EditValue = ""
            cmbTranType2.EditValue = ""
            txtTreasuryDealer.EditValue = ""
            txtCurr.EditValue = ProductCode
            txtCurr1.EditValue = ""
            txtCurr2.EditValue = ""

            CalcAmt1.Value = 0
            CalcRate1.Value = 0
            CalcRate2.Value = 0

            ' Only rows with a fund code are reset, and each keeps that code. For example, a row
            ' with a fund and BuyAmt 1000 ends with BuyAmt 0 and Remarks "". Rows with a blank
            ' fund code are skipped.
            For i As Integer = 0 To GridView1.RowCount - 1
                With GridView1
                    If .GetRowCellValue(i, "qFundCode") <> "" Then
                        .SetRowCellValue(i, "BuyAmt", 0)
                        .SetRowCellValue(i, "ExchgRateRetail", 0)
                        .SetRowCellValue(i, "SellAmt", 0)
                        .SetRowCellValue(i, "WSProfit", 0)
                        .SetRowCellValue(i, "Remarks", "")
                        .SetRowCellValue(i, "AdvisorAmt", 0)

                    End If
                End With
            Next

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Handling both TextChanged and EditValueChanged makes typing update the mirror too, not only
    ''' a confirmed selection.
    ''' </summary>
    Private Sub cmbFI_EditValueChanged(sender As Object, e As EventArgs) Handles cmbFI.TextChanged, cmbFI.EditValueChanged
        Try

            chkAutoDistribute.Checked = False
            ' The selected counterparty key is copied into txtCshCP. An empty value clears it
            ' instead.
            If cmbFI.EditValue <> "" Then
                txtCshCP.Text = CStr(cmbFI.EditValue)
            Else
                txtCshCP.EditValue = ""
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


End Class
