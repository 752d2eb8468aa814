' Data-entry form that records one P2P bond buy or sell: the user picks fund, stock, counter party
' and, for sells, a master position, and the form sends one row to the processing service.
' Choosing the transaction mode switches the UI between buy and sell and calls ResetAll to clear
' the entry fields. The lookup editors are filled lazily by LoadCMB when the ellipsis button is
' pressed or text is typed. Picking a stock or master ID pulls dates, coupon and units from
' services. BtnSave_Click builds a single-row DataTable from the controls and sets bSave so the
' caller can tell whether anything was posted.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports System.Data
Imports FendarenServiceRef
Imports FendarenControls

Public Class FormRPP2PNotesTran
#Region "Global Variable"
    ''' <summary>
    ''' Business date read once when the form is created; ResetAll reuses it for the trade, posting
    ''' and pay dates, so later resets do not fetch it again.
    ''' </summary>
    Private dtBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    ''' <summary>
    ''' Starts False in the constructor and becomes True only after a save completes, so code that
    ''' opens this form can check whether a transaction was posted.
    ''' </summary>
    Public Property bSave As Boolean

#End Region
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Initialize()
        bSave = False
    End Sub
    ''' <summary>
    ''' Every mode change ends in ResetAll, so switching between Buy and Sell clears fund, stock,
    ''' counter party and master ID and resets dates, units and price.
    ''' </summary>
    Private Sub CmbBndTranMode_EditValueChanged(sender As Object, e As EventArgs) Handles CmbBndTranMode.EditValueChanged
        Try
            Select Case CmbBndTranMode.Text.ToUpper
                Case "BUY"
                    picBuySell.Image = My.Resources.Fendaren_Char_Buy

                    ' Buy hides and unchecks the option, so a buy never reaches the BR/BS branch
                    ' in BtnSave_Click.
                    chkReduceCost.Visible = False
                    chkReduceCost.Checked = False

                    CmbBndTranMode.BackColor = Color.LightGreen

                    ' For a buy, master ID cannot be picked; ResetAll fills it with "-" instead.
                    CmbMasterID.Enabled = False
                Case "SELL"
                    picBuySell.Image = My.Resources.Fendaren_Char_Sell

                    chkReduceCost.Visible = True
                    chkReduceCost.Checked = True

                    CmbBndTranMode.BackColor = Color.LightPink

                    ' A sell must target an existing master position, so the lookup is enabled and
                    ' the option is checked by default.
                    CmbMasterID.Enabled = True

            End Select

            ResetAll()

        Catch ex As Exception
            ' HandleException decides whether the error is rethrown; when it returns False the
            ' error stops here and the form stays open.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub FormRPP2PNotesTran_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try


            Me.Initialize()


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub ResetAll()
        CmbFundCode.SetMyValue("")
        CmbStockCode.SetMyValue("")
        cmbCounterParty.SetMyValue("")

        ' The master ID placeholder depends on mode: "-" for Buy and empty for anything else.
        ' CmbMasterID_EditValueChanged skips both values, so neither triggers a unit lookup.
        If CmbBndTranMode.EditValue = "Buy" Then
            CmbMasterID.SetMyValue("-")
        Else
            CmbMasterID.SetMyValue("")
        End If

        dtpTradeDate.DateTime = dtBizDate
        dtpAccDate.DateTime = dtBizDate
        dtpPayDate.DateTime = dtBizDate
        CalcUnit.EditValue = 0
        ' Price is quoted per 100 of face value, so the default of 100 makes Proceed equal to the
        ' unit amount when saved.
        CalcPrice.EditValue = 100
    End Sub
    ''' <summary>
    ''' Rebuilds the mode list, wires the four lookup editors to the shared lazy-load handlers,
    ''' resets fields and applies captions.
    ''' </summary>
    Public Sub Initialize()
        Try

            ' Cleared first so that repeated calls do not leave duplicate Buy/Sell entries.
            CmbBndTranMode.Properties.Items.Clear()
            CmbBndTranMode.Properties.Items.Add(MYLanguage.Str_Buy)
            CmbBndTranMode.Properties.Items.Add(MYLanguage.Str_Sell)

            ' All four lookups share the same two handlers; LoadCMB tells them apart by control
            ' name.
            AddHandler CmbFundCode.ButtonPressed, New DevExpress.XtraEditors.Controls.ButtonPressedEventHandler(AddressOf ComboControl_ButtonPressed)
            AddHandler CmbFundCode.ProcessNewValue, AddressOf ComboControl_ProcessNewValue

            AddHandler CmbStockCode.ButtonPressed, New DevExpress.XtraEditors.Controls.ButtonPressedEventHandler(AddressOf ComboControl_ButtonPressed)
            AddHandler CmbStockCode.ProcessNewValue, AddressOf ComboControl_ProcessNewValue

            AddHandler cmbCounterParty.ButtonPressed, New DevExpress.XtraEditors.Controls.ButtonPressedEventHandler(AddressOf ComboControl_ButtonPressed)
            AddHandler cmbCounterParty.ProcessNewValue, AddressOf ComboControl_ProcessNewValue

            AddHandler CmbMasterID.ButtonPressed, New DevExpress.XtraEditors.Controls.ButtonPressedEventHandler(AddressOf ComboControl_ButtonPressed)
            AddHandler CmbMasterID.ProcessNewValue, AddressOf ComboControl_ProcessNewValue

            ResetAll()

            ApplyUI()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub ApplyUI()
        Me.Text = "P2P Transaction"
        GcBondDetails.Text = "P2P Transaction Details"

        LblTranType.Text = "Tran. Type:"
        LblFundCode.Text = MYLanguage.Lbl_FundCode
        LblStockCode.Text = MYLanguage.Lbl_StockCode
        LblMasterID.Text = MYLanguage.Lbl_MasterID

        LblLCD.Text = "LCD:"
        LblNCD.Text = "NCD:"
        LblMaturityDate.Text = "Maturity Date:"
        LblTradeDate.Text = "Trade Date:"
        LblAccountingDate.Text = "Posting Date:"
        LblPayDate.Text = "Pay Date:"
        LblCounterParty.Text = "Counter Party:"
        LblUnit.Text = "Unit:"
        LblPrice.Text = "Price:"
        LblGrossCouponRate.Text = "Gross Coupon Rate (%):"
        chkReduceCost.Text = "Equal Instalment"

        BtnSave.Text = "Save"

        ' Supertips combine a title and content string; the counter party tip uses fixed content
        ' text.
        CmbFundCode.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_FundCode, MYLanguage.Stc_FundCode)
        CmbStockCode.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_StockCode, MYLanguage.Stc_StockCode)
        dtpTradeDate.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_TradeDate, MYLanguage.Stc_TradeDate)
        dtpAccDate.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_AccountDate, MYLanguage.Stc_AccountDate)

        LblCounterParty.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_CounterParty, "Please key in Counter Party")
    End Sub
    ''' <summary>
    ''' Fills a lookup editor with data chosen by the editor's Name, compared in upper case. v_skey
    ''' is the typed search text, or Nothing when the ellipsis button loads the full list. Unknown
    ''' names fall into Case Else and do nothing.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCtrl As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_skey As String = Nothing)
        Dim sValueColumn As String
        Dim sDisplayColumn As String
        Dim sColumnWidth As String

        Try
            Dim Repuser = v_ObjCtrl.Properties

            Dim dt As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable

            Select Case v_ObjCtrl.Name.ToUpper
                Case "CmbFundCode".ToUpper
                    ModClientUtility.QuickCMBLoad("FUNDSDF", v_ObjCtrl, v_skey, "", Nothing, Nothing, Nothing, 0, 0)

                Case "CmbStockCode".ToUpper
                    ' Stock list is limited to active bond securities in the P2P asset class.
                    ModClientUtility.QuickCMBLoad("BNDSECURITYPDF", v_ObjCtrl, v_skey, "qProductType = 'BND' and qAssetClass='P2P' and Inactive =0", Nothing, Nothing, Nothing, 0, 0)

                Case "CmbCounterParty".ToUpper
                    sValueColumn = "qCPCode|CPName"
                    sDisplayColumn = "Counter Party Code|Counter Party Name"
                    sColumnWidth = "100|250"

                    ' Value, display and width strings are pipe-separated and must list the same
                    ' number of columns, here two.
                    dt = FendarenServices.UtilityService.GetLookUpData(sValueColumn, "aaAAACounterPartySdf", v_skey, "Inactive =0 And qCPType in (2,3,4)", Nothing, Nothing)
                    ModClientUtility.SetCMB(v_ObjCtrl, dt, sValueColumn, sDisplayColumn, sColumnWidth, 0, 0)

                Case "CmbMasterID".ToUpper
                    sValueColumn = "qMasterID|PurchaseDate|UnitFaceValue"
                    sDisplayColumn = "Master ID|Purchase Date|Unit Face Value"
                    sColumnWidth = "100|100|100"

                    ' Master positions are filtered by the fund and stock already entered, so both
                    ' must be set before this lookup is useful. Single quotes in those texts are
                    ' doubled so the values stay inside the quoted filter literals.
                    dt = FendarenServices.UtilityService.GetLookUpData(sValueColumn, "BoAAAPositionMstHst", v_skey, " qFundCode='" + Replace(CmbFundCode.Text, "'", "''") + "' and qProductType='BND' and qStockCode='" + Replace(CmbStockCode.Text, "'", "''") + "' and qMasterFlag=1 ", "qMasterID", Nothing)
                    ModClientUtility.SetCMB(v_ObjCtrl, dt, sValueColumn, sDisplayColumn, sColumnWidth, 0, 0)

                Case Else
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub ComboControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Only the ellipsis button loads the full list; other buttons pass through unchanged.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                LoadCMB(DirectCast(sender, LookUpEdit))
                sender.showpopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub ComboControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' Typed text becomes the search key for LoadCMB, and the popup then opens on the
            ' filtered results; empty text loads nothing.
            If sender.Text <> Nothing Then
                LoadCMB(DirectCast(sender, LookUpEdit), sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub CmbStockCode_EditValueChanged(sender As Object, e As EventArgs) Handles CmbStockCode.EditValueChanged
        Try
            If CmbStockCode.Text <> "" Then

                Dim dt As RS_SDFBond.dsSDFBond.aaBndSecurityPdfDataTable
                dt = FendarenServices.SDFBondService.GetBndSecurityByStockCode(CmbStockCode.Text)

                ' When no security row is found, the maturity date, LCD, NCD and coupon fields
                ' keep their previous values.
                If dt.Rows.Count > 0 Then
                    dtpMaturityDt.DateTime = dt(0).MaturityDate
                    dtpLCD.DateTime = dt(0).LCD
                    dtpNCD.DateTime = dt(0).NCD
                    ' Coupon is stored as a fraction and shown as a percent, e.g. 0.05 becomes 5.
                    CalcGrossCouponRate.Value = CDec(dt(0).Coupon * 100)
                End If

            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub CmbMasterID_EditValueChanged(sender As Object, e As EventArgs) Handles CmbMasterID.EditValueChanged
        Try
            ' Skips the empty and "-" placeholders set by ResetAll, so a lookup runs only for a
            ' real master ID.
            If CmbMasterID.Text <> "" And CmbMasterID.Text <> "-" Then
                ' Units default to the face value held under the chosen master position, so a sell
                ' starts out covering the whole position.
                CalcUnit.EditValue = FendarenServices.UtilityService.GetDesc("UnitFaceValue", "BoAAAPositionMstHst", "qMasterID", CmbMasterID.EditValue, " and qMasterFlag = 1")
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            ' Nothing is built or sent unless the validation provider accepts every field.
            If DvpValid.Validate = True Then
                Dim sMsg As String = ""
                Dim sWarnInfo As String = ""
                Dim sSysWarnInfo As String = ""

                Dim tblToProcess As New DataTable()
                Dim dt As New DataColumn("Row", GetType(System.Int32))
                tblToProcess.Columns.Add(dt)

                ' The single row is added before the other columns exist. Each column added later
                ' fills that existing row with its DefaultValue, which is how the control values
                ' reach the row.
                Dim DR As DataRow = tblToProcess.NewRow()

                DR("Row") = 1
                tblToProcess.Rows.Add(DR)

                Dim fdc As New DataColumn("qFundCode", GetType(System.String))
                fdc.DefaultValue = CmbFundCode.EditValue
                tblToProcess.Columns.Add(fdc)

                Dim sc As New DataColumn("qStockCode", GetType(System.String))
                sc.DefaultValue = CmbStockCode.EditValue
                tblToProcess.Columns.Add(sc)

                Dim sTrncode As New DataColumn("qTrnCode", GetType(System.String))

                Dim sUnitFaceValue As New DataColumn("UnitFaceValue", GetType(System.Double))
                Dim sProceed As New DataColumn("Proceed", GetType(System.Double))
                ' Sign convention: a buy adds units and pays cash, and a sell does the reverse.
                ' Example with price 98.5 and units 10000: Buy gives UnitFaceValue 10000 and
                ' Proceed -9850.00, while Sell gives -10000 and 9850.00.
                If CmbBndTranMode.EditValue = "Buy" Then
                    sTrncode.DefaultValue = "BP"
                    sUnitFaceValue.DefaultValue = CalcUnit.Value
                    sProceed.DefaultValue = Math.Round(((-CalcPrice.Value / 100) * CalcUnit.Value), 2)
                Else
                    sUnitFaceValue.DefaultValue = -CalcUnit.Value
                    sProceed.DefaultValue = Math.Round(((CalcPrice.Value / 100) * CalcUnit.Value), 2)

                    ' On a sell, the checkbox chooses the transaction code: checked gives BR and
                    ' unchecked gives BS.
                    If chkReduceCost.Checked = True Then
                        sTrncode.DefaultValue = "BR"
                    Else
                        sTrncode.DefaultValue = "BS"
                    End If

                End If
                tblToProcess.Columns.Add(sTrncode)
                tblToProcess.Columns.Add(sUnitFaceValue)
                tblToProcess.Columns.Add(sProceed)

                Dim tradedt As New DataColumn("TradeDate", GetType(System.DateTime))
                tradedt.DefaultValue = dtpTradeDate.DateTime
                tblToProcess.Columns.Add(tradedt)

                Dim acdt As New DataColumn("PostingDate", GetType(System.DateTime))
                acdt.DefaultValue = dtpAccDate.DateTime
                tblToProcess.Columns.Add(acdt)

                Dim matdt As New DataColumn("MaturityDate", GetType(System.DateTime))
                matdt.DefaultValue = dtpMaturityDt.DateTime
                tblToProcess.Columns.Add(matdt)

                Dim paydt As New DataColumn("PayDate", GetType(System.DateTime))
                paydt.DefaultValue = dtpPayDate.DateTime
                tblToProcess.Columns.Add(paydt)

                Dim grosscouponRate As New DataColumn("GrossCouponRate", GetType(System.Double))
                grosscouponRate.DefaultValue = CalcGrossCouponRate.Value
                tblToProcess.Columns.Add(grosscouponRate)

                Dim sPrice As New DataColumn("Price", GetType(System.Double))
                ' The price text is stored in a Double column, so it has to be convertible to a
                ' number.
                sPrice.DefaultValue = CalcPrice.Text
                tblToProcess.Columns.Add(sPrice)

                Dim vMethod As New DataColumn("ValMethod", GetType(System.Double))
                vMethod.DefaultValue = 1
                tblToProcess.Columns.Add(vMethod)

                Dim sCrossTrade As New DataColumn("CrossTrade", GetType(System.Boolean))
                sCrossTrade.DefaultValue = IIf(chkCrossTrade.Checked, True, False)
                tblToProcess.Columns.Add(sCrossTrade)

                Dim sUpload As New DataColumn("Upload", GetType(System.String))
                sUpload.DefaultValue = ""
                tblToProcess.Columns.Add(sUpload)

                Dim sStatus As New DataColumn("Status", GetType(System.String))
                sStatus.DefaultValue = "A"
                tblToProcess.Columns.Add(sStatus)

                Dim qMasterID As New DataColumn("qMasterID", GetType(System.String))
                ' For a buy this carries the "-" placeholder set by ResetAll.
                qMasterID.DefaultValue = CmbMasterID.EditValue
                tblToProcess.Columns.Add(qMasterID)

                tblToProcess.TableName = "DTF"

                ' The table name "DTF" and the column names make up the contract with the
                ' processing service. sMsg is shown to the user once the call returns.
                FendarenServices.ProcessingService.ProcessP2PTransaction(tblToProcess, sMsg, sWarnInfo, sSysWarnInfo)
                XtraMessageBox.Show(sMsg, MYLanguage.Str_Completed, MessageBoxButtons.OK, MessageBoxIcon.Information)

                ' Fields are cleared so the next transaction can be keyed right away, and the form
                ' stays open.
                ResetAll()
                bSave = True
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
