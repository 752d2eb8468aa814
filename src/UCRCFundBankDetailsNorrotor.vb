' Shows a per-fund cash position grid for one currency, lets the user edit additional cash,
' capital in/out and actual bank balance, and saves the ticked rows as bank-detail records.
' LoadGrid is the hub: it merges downloaded bank details, T+1 to T+3 projection sums and any saved
' rows into one DataTable bound to GCBank, and loading, import, delete and printing all call it.
' Under capital type 3, funds with CreditLimit 0 have their available cash swept out, and the sum
' is booked as CapitalInOut on every CreditLimit 1 fund. LoadGrid does this on each load, and
' ReCalcGridView repeats it after each cell edit when the auto capital flag is also set. Save,
' import, print and the Excel export all read the grid's DataTable, so they see whatever the last
' load and edits left in it.
Imports System.Windows.Forms
Imports Fendaren.MultiLanguage
Imports FendarenCommonLib
Imports FendarenServiceRef

Public Class UCRCFundBankDetailsNorrotor
    ''' <summary>
    ''' Typed bank-detail table held by the control; GCBank_DoubleClick declares a local dt of its
    ''' own, which hides this field inside that handler.
    ''' </summary>
    Dim dt As New RS_RadarCash.DsProCshFo._FoCshBankDetailDataTable
    ''' <summary>
    ''' Read once per instance, because field initializers run before the constructor body.
    ''' ReCalcGridView compares this string with True, so VB converts it to Boolean there, and that
    ''' method's sweep runs only when it converts to True and the capital type is 3.
    ''' </summary>
    Public bAutoCapInjWith As String = FendarenServices.UtilityService.GetCompanySetting("AutoCapInjWith")
    ''' <summary>
    ''' Capital type setting, read once per instance. The value 3 turns on the CreditLimit sweep in
    ''' both LoadGrid and ReCalcGridView, and LoadGrid tests it alone, without the flag above.
    ''' </summary>
    Public iInsuranceCapType As Integer = FendarenServices.UtilityService.GetCompanySetting("CapitalType")

    ''' <summary>
    ''' Localized message texts, empty until ApplyUIText fills them from the current language during
    ''' construction.
    ''' </summary>
    Public strLoading As String = ""
    Public strReady As String = ""
    Public strDone As String = ""
    Public strCmdOmnibusItem0 As String = ""
    Public strCmdOmnibusItem1 As String = ""
    Public strCmdOmnibusItem2 As String = ""
    Public strModeSave As String = ""
    Public strMsgCashFlowSaveBefore As String = ""
    Public strConfirmToSave As String = ""
    Public strMsgSave As String = ""
    Public strMsgCashFundBankDetailSaving As String = ""
    Public strNoRowSelected As String = ""
    Public strConfirmation As String = ""
    Public strMsgFundBankDetailSaveCapInOut As String = ""
    Public strSaving As String = ""
    Public strDeleteDone As String = ""
    Public strDeleteConfirmation As String = ""
    Public strConfirmDeleteCashFlow As String = ""
    Public strConfirmToTransfer As String = ""
    Public StrConfirmTransferHeader As String = ""

    ''' <summary>
    ''' Copies captions, button labels, tooltips and message texts from the current language object
    ''' onto the controls and the str fields. The projection column headers and the import tooltip
    ''' are fixed English strings and do not change with the language.
    ''' </summary>
    Private Sub ApplyUIText()

        LblCurrency.Text = MainMdl.MYLanguage.Lbl_CurrencyCode
        LblCashDisplay.Text = MainMdl.MYLanguage.Lbl_CashDisplay
        lblNewEdit.Text = MainMdl.MYLanguage.Lbl_CashFlowDisplay
        GvSelect.Caption = MainMdl.MYLanguage.Col_Select
        GvTrustee.Caption = MainMdl.MYLanguage.Col_Trustee
        GvFundName.Caption = MainMdl.MYLanguage.Col_FundName
        GvFund.Caption = MainMdl.MYLanguage.Col_Fund
        GvAdditionalCash.Caption = MainMdl.MYLanguage.Col_AdditionalCash
        GvCapitalInOut.Caption = MainMdl.MYLanguage.Col_CapInOut
        GvActualBankBalance.Caption = MainMdl.MYLanguage.Col_ActualBankBal
        GvGLBankBalance.Caption = MainMdl.MYLanguage.Col_GLBankBalance
        GvEffectiveBankBalance.Caption = MainMdl.MYLanguage.Col_EffectiveBankBalance
        GvInflow.Caption = MainMdl.MYLanguage.Col_TodayInFlow
        GvOutflow.Caption = MainMdl.MYLanguage.Col_TodayOutFlow
        GvCashAvailable.Caption = MainMdl.MYLanguage.Col_CashAvailable
        GvPlaceFlag.Caption = MainMdl.MYLanguage.Col_PlaceFlag
        GvCurrency.Caption = MainMdl.MYLanguage.Col_CurrencyCode
        GvT1.Caption = "T + 1"
        GvT2.Caption = "T + 2"
        GvT3.Caption = "T + 3"
        GvTTotal.Caption = "Total"

        btnLoadAll.Text = MainMdl.MYLanguage.Btn_LoadCashFlow
        btnSave.Text = MainMdl.MYLanguage.Btn_Save
        btnPrint.Text = MainMdl.MYLanguage.Btn_Print
        btnDelete.Text = MainMdl.MYLanguage.Btn_Delete
        btnAddNew.Text = MainMdl.MYLanguage.Btn_AddNew
        ceCashProjection.Text = MainMdl.MYLanguage.lbl_CashProjectionT3

        gcCashFlowInfo.Text = MainMdl.MYLanguage.Hdr_CashFlowInfo

        strLoading = MainMdl.MYLanguage.Str_Loading
        strReady = MainMdl.MYLanguage.Str_Ready
        strDone = MainMdl.MYLanguage.Str_Done
        strModeSave = MainMdl.MYLanguage.Str_ModeSave
        strMsgCashFlowSaveBefore = MainMdl.MYLanguage.Str_MsgCashFlowSaveBefore
        strConfirmToSave = MainMdl.MYLanguage.Str_ConfirmToSave
        strConfirmToTransfer = MainMdl.MYLanguage.Str_ConfirmToTransfer
        strMsgSave = MainMdl.MYLanguage.Str_RecordSaved
        strMsgCashFundBankDetailSaving = MainMdl.MYLanguage.Str_MsgCashFundBankDetailSaving
        strNoRowSelected = MainMdl.MYLanguage.Str_NoRowSelected
        strConfirmation = MainMdl.MYLanguage.Str_Confirmation
        strMsgFundBankDetailSaveCapInOut = MainMdl.MYLanguage.Str_MsgFundBankDetailSaveCapInOut
        strSaving = MainMdl.MYLanguage.Str_Saving
        strDeleteConfirmation = MainMdl.MYLanguage.Str_DeleteConfirmation
        strDeleteDone = MainMdl.MYLanguage.Str_DeleteDone
        strConfirmDeleteCashFlow = MainMdl.MYLanguage.Str_ConfirmDeleteCashFlow
        StrConfirmTransferHeader = MainMdl.MYLanguage.Str_ConfirmTransferHeader
        btnLoadAll.SuperTip = ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_LoadCashFlow,
                                                                    MainMdl.MYLanguage.Stc_LoadCashFlow)

        btnSave.SuperTip = ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_SaveCashFlow,
                                                             MainMdl.MYLanguage.Stc_SaveCashFlow)
        btnPrint.SuperTip = ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_Print,
                                                            MainMdl.MYLanguage.Stc_PrintCashFlow)
        btnDelete.SuperTip = ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_Delete,
                                                             MainMdl.MYLanguage.Stc_DeleteCashFlow)
        btnAddNew.SuperTip = ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_AddNew,
                                                             MainMdl.MYLanguage.Stc_AddNewCashFlow)
        btnImport.SuperTip = ModClientUtility.GetSuperTips("Click to Import",
                                                           "Import Xenos cash flow and Load Grid View")
        CmbCurrency.SuperTip = ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_CurrencyCode,
                                                             MainMdl.MYLanguage.Stc_CurrencyCode)
        ceCashProjection.SuperTip = ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_CashProjectionT3,
                                                            MainMdl.MYLanguage.Stc_CashProjectionT3)
    End Sub

    ''' <summary>
    ''' InitializeComponent must run first so that the controls ApplyUIText writes to exist. The two
    ''' lookup handlers are added by hand because the currency list is loaded only when the user
    ''' opens or types into the box, not at construction.
    ''' </summary>
    Public Sub New()
        Try

            InitializeComponent()
            ApplyUIText()
            AddHandler CmbCurrency.ButtonPressed, AddressOf cmbControl_ButtonPressed
            AddHandler CmbCurrency.ProcessNewValue, AddressOf CmbControl_ProcessNewValue


        Catch ex As Exception
            ' This catch pattern runs throughout the control: the exception goes to the
            ' PresentationPolicy exception policy and is rethrown only when the policy says so.
            ' Otherwise it is swallowed and the method returns normally.
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Picks the list to load by the control's upper-cased name, so only a control named
    ''' CmbCurrency matches and any other control loads nothing. v_sKey, when given, is passed on so
    ''' that the list is loaded for the typed text.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Select Case UCase(v_ObjCmb.Name)
            Case "CMBCURRENCY"
                ModClientUtility.QuickCMBLoad("CURRENCYSDF", v_ObjCmb, v_sKey)
        End Select
    End Sub

    ''' <summary>
    ''' The list is reloaded on every button press before the popup opens, whichever button kind was
    ''' pressed, so it reflects current data. sender is typed Object, so ShowPopup is late-bound,
    ''' which relies on Option Strict Off.
    ''' </summary>
    Private Sub cmbControl_ButtonPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then
                LoadCMB(sender)
                sender.ShowPopup()
            Else
                LoadCMB(sender)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Raised when the typed text is not an item of the list. VB treats Nothing as an empty string
    ''' in a string comparison, so blank text skips the reload; any other text reloads the list with
    ''' that text as key and reopens it.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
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

    ''' <summary>
    ''' Sets the header label to the "old" wording when saved cash-flow data already exists for the
    ''' selected currency, and to the plain cash-flow wording otherwise. LoadGrid calls this last,
    ''' so it decides the label that stays on screen.
    ''' </summary>
    Private Sub Init()
        Try

            If checkDataExistence() = True Then
                lblNewEdit.Text = MainMdl.MYLanguage.Lbl_CashFlowDisplayOld
            Else
                lblNewEdit.Text = MainMdl.MYLanguage.Lbl_CashFlowDisplay
            End If


        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the grid and confirms with the Done text as both message and title. btnPrint calls
    ''' this handler too, so a print preview shows this message box first.
    ''' </summary>
    Private Sub btnLoadAll_Click(sender As Object, e As EventArgs) Handles btnLoadAll.Click
        Try
            LoadGrid()
            MessageBox.Show(strDone, strDone, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Imports the cash flow through the service, and only on success reloads the grid and saves at
    ''' once. LoadGrid ticks Select on every row, so this save writes all rows and skips the
    ''' confirmation prompts of btnSave_Click.
    ''' </summary>
    Private Sub btnImport_Click(sender As Object, e As EventArgs) Handles btnImport.Click
        Try
            If LoadCashFlow() Then
                LoadGrid()
                SaveCashFlow()
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Asks the service whether cash-flow data is stored for the selected currency. If the call
    ''' fails and the policy swallows the exception, the return variable was never set, so the
    ''' function returns False and callers treat the data as absent.
    ''' </summary>
    Function checkDataExistence() As Boolean
        Try
            checkDataExistence = FendarenServices.RadarCashService.CheckCashFlowExists("%%", CmbCurrency.Text)
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Function

    ''' <summary>
    ''' Sets EffectiveBankBalance to ActualBankBalance for each grid row. The zero branch writes the
    ''' same value as the other branch, so a zero balance stays zero.
    ''' </summary>
    Private Sub CalculateGridCashBalance()
        Dim i As Integer
        For i = 0 To GvBank.RowCount - 1
            If GvBank.GetRowCellValue(i, "ActualBankBalance") = 0 Then
                GvBank.SetRowCellValue(i, "EffectiveBankBalance", 0)
            Else
                GvBank.SetRowCellValue(i, "EffectiveBankBalance", GvBank.GetRowCellValue(i, "ActualBankBalance"))
            End If
        Next
    End Sub


    ''' <summary>
    ''' Each cell edit recalculates the whole table, not just the edited row, because the capital
    ''' sweep links CreditLimit 0 and 1 funds across rows.
    ''' </summary>
    Private Sub gvbank_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GvBank.CellValueChanged
        Try
            ReCalcGridView(e.RowHandle, e.Column.FieldName)
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Works on the DataTable behind the grid. Blank inputs become 0, EffectiveBankBalance follows
    ''' ActualBankBalance, and CashAvailable is AdditionalCash plus CapitalInOut plus
    ''' EffectiveBankBalance plus InFlow plus OutFlow, with OutFlow added rather than subtracted.
    ''' The capital sweep then moves cash between funds by CreditLimit.
    ''' </summary>
    Private Sub ReCalcGridView(iRowHandle As Integer, sColumnName As String)
        Try
            Dim dEffectiveBankBalance As Double = 0
            Dim v_downloadResult As DataTable = DirectCast(GCBank.DataSource, DataTable)
            Dim i As Integer
            For i = 0 To v_downloadResult.Rows.Count - 1
                ' Blank cells arrive as DBNull or empty text after an edit. Writing 0 into both
                ' the table and the view keeps the late-bound sums below from failing on a DBNull
                ' operand.
                If v_downloadResult(i)("ActualBankBalance").ToString = "" Then
                    v_downloadResult(i)("ActualBankBalance") = 0
                    GvBank.SetRowCellValue(i, "ActualBankBalance", 0)
                End If
                If v_downloadResult(i)("CapitalInOut").ToString = "" Then
                    v_downloadResult(i)("CapitalInOut") = 0
                    GvBank.SetRowCellValue(i, "CapitalInOut", 0)
                End If

                If v_downloadResult(i)("AdditionalCash").ToString = "" Then
                    v_downloadResult(i)("AdditionalCash") = 0
                    GvBank.SetRowCellValue(i, "AdditionalCash", 0)
                End If

                If v_downloadResult(i)("ActualBankBalance") = 0 Then
                    v_downloadResult(i)("EffectiveBankBalance") = 0
                Else
                    v_downloadResult(i)("EffectiveBankBalance") = v_downloadResult(i)("ActualBankBalance")
                End If
                v_downloadResult(i)("CashAvailable") = v_downloadResult(i)("AdditionalCash") + v_downloadResult(i)("CapitalInOut") + v_downloadResult(i)("EffectiveBankBalance") + v_downloadResult(i)("InFlow") + v_downloadResult(i)("OutFlow")
                ' In VB a number compared with Nothing is compared with zero, so each of these
                ' blocks runs when row i has a nonzero CapitalInOut or AdditionalCash. They
                ' recompute CashAvailable for the edited row at iRowHandle, not for row i.
                If v_downloadResult(i)("CapitalInOut") <> Nothing Then
                    v_downloadResult(iRowHandle)("CashAvailable") = v_downloadResult(iRowHandle)("AdditionalCash") + v_downloadResult(iRowHandle)("CapitalInOut") + v_downloadResult(iRowHandle)("EffectiveBankBalance") + v_downloadResult(iRowHandle)("InFlow") + v_downloadResult(iRowHandle)("OutFlow")
                End If

                If v_downloadResult(i)("AdditionalCash") <> Nothing Then
                    v_downloadResult(iRowHandle)("CashAvailable") = v_downloadResult(iRowHandle)("AdditionalCash") + v_downloadResult(iRowHandle)("CapitalInOut") + v_downloadResult(iRowHandle)("EffectiveBankBalance") + v_downloadResult(iRowHandle)("InFlow") + v_downloadResult(iRowHandle)("OutFlow")
                End If
                ' Example: CPT1 10, CPT2 20, CPT3 30 and CashAvailable 40 give CPTT 100.
                v_downloadResult(i)("CPTT") = v_downloadResult(i)("CPT1") + v_downloadResult(i)("CPT2") + v_downloadResult(i)("CPT3") + v_downloadResult(i)("CashAvailable")
            Next

            ' The sweep needs both settings, the auto capital flag converted to True and capital
            ' type 3; with either one off, the plain sums above stand. dEffectiveBankBalance
            ' collects the cash swept from CreditLimit 0 funds.
            If bAutoCapInjWith = True And iInsuranceCapType = 3 Then
                'Every Fund in withdrawn
                For i = 0 To v_downloadResult.Rows.Count - 1
                    ' For CreditLimit 0 and 1 funds, CapitalInOut is reset before CashAvailable is
                    ' recomputed, so the fund's own cash is measured without its earlier sweep.
                    ' Without the reset, each edit would stack the previous capital onto the new total.
                    If v_downloadResult(i)("CreditLimit") < 2 Then
                        v_downloadResult(i)("CapitalInOut") = 0
                    End If
                    v_downloadResult(i)("CashAvailable") = v_downloadResult(i)("AdditionalCash") + v_downloadResult(i)("CapitalInOut") + v_downloadResult(i)("EffectiveBankBalance") + v_downloadResult(i)("InFlow") + v_downloadResult(i)("OutFlow")
                    ' A CreditLimit 0 fund gives up all its cash: CapitalInOut becomes minus
                    ' CashAvailable, that amount joins the total, and CashAvailable is recomputed
                    ' to 0. Example: AdditionalCash 20, EffectiveBankBalance 500, InFlow 100 and
                    ' OutFlow -30 give 590, so CapitalInOut becomes -590 and CashAvailable 0.
                    ' Funds with CreditLimit 2 or more keep their CapitalInOut.
                    If v_downloadResult(i)("CreditLimit") = 0 Then
                        v_downloadResult(i)("CapitalInOut") = -v_downloadResult(i)("CashAvailable")
                        dEffectiveBankBalance = v_downloadResult(i)("CashAvailable") + dEffectiveBankBalance
                        v_downloadResult(i)("CashAvailable") = v_downloadResult(i)("AdditionalCash") + v_downloadResult(i)("CapitalInOut") + v_downloadResult(i)("EffectiveBankBalance") + v_downloadResult(i)("InFlow") + v_downloadResult(i)("OutFlow")
                    End If
                    v_downloadResult(i)("CPTT") = v_downloadResult(i)("CPT1") + v_downloadResult(i)("CPT2") + v_downloadResult(i)("CPT3") + v_downloadResult(i)("CashAvailable")
                Next

                'Every Fund in Capital injection sum up, the negative value to the positive and update the limit out fund 
                For i = 0 To v_downloadResult.Rows.Count - 1
                    ' Each CreditLimit 1 fund gets the whole swept total as CapitalInOut, not a
                    ' share of it: with 590 swept and two such funds, both show 590. A negative
                    ' total is booked the same way, as a negative amount.
                    If v_downloadResult(i)("CreditLimit") = 1 Then
                        v_downloadResult(i)("CapitalInOut") = dEffectiveBankBalance
                        v_downloadResult(i)("CashAvailable") = v_downloadResult(i)("AdditionalCash") + v_downloadResult(i)("CapitalInOut") + v_downloadResult(i)("EffectiveBankBalance") + v_downloadResult(i)("InFlow") + v_downloadResult(i)("OutFlow")
                        v_downloadResult(i)("CPTT") = v_downloadResult(i)("CPT1") + v_downloadResult(i)("CPT2") + v_downloadResult(i)("CPT3") + v_downloadResult(i)("CashAvailable")
                    End If
                Next


            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try

    End Sub
    ''' <summary>
    ''' Builds a drill-down table for the focused fund from the business date's cash-flow
    ''' transactions, fetched with the "M" argument, and copies AmountSC into UnitFaceValue. It then
    ''' constructs the drill-down form with that table. With no transactions, the table passed on
    ''' has no name and no columns.
    ''' </summary>
    Private Sub GCBank_DoubleClick(sender As Object, e As EventArgs) Handles GCBank.DoubleClick
        Try

            Dim sKey As String
            Dim dt As New DataTable
            sKey = GvBank.GetRowCellDisplayText(GvBank.FocusedRowHandle, "qFundCode")
            Dim dTBDate = FendarenServices.UtilityService.GetBoBizDate()
            Dim CashFlowDt As New RS_RadarCash.DsProCshBo.aaAAACashFlowTrnDataTable
            CashFlowDt = FendarenServices.RadarCashService.GetCshFlowByIDDateFundNType("M", dTBDate, sKey, "%%")
            If CashFlowDt.Rows.Count > 0 Then
                dt.TableName = "CashDetails"
                dt.Columns.Add(New DataColumn("qFundCode", GetType(String)))
                dt.Columns.Add(New DataColumn("UnitFaceValue", GetType(Double)))
                dt.Columns.Add(New DataColumn("Details", GetType(String)))
                For i As Integer = 0 To CashFlowDt.Rows.Count - 1
                    Dim dr As DataRow = dt.NewRow
                    dr("qFundCode") = CashFlowDt(i).qFundCode
                    dr("UnitFaceValue") = CashFlowDt(i).AmountSC
                    dr("Details") = CashFlowDt(i).Details
                    dt.Rows.Add(dr)
                Next
            End If
            Dim CashFlowDetails As New FormRCFundBankDetailsDrillDownNorrotor(dt)
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Acts only while the button's caption equals the localized save-mode text; with any other
    ''' caption the click does nothing.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try

            If btnSave.Text = strModeSave Then

                ' When saved data already exists, the user first confirms overwriting it and then
                ' confirms the save itself. An overwrite therefore needs two Yes answers and a
                ' fresh save needs one.
                If checkDataExistence() Then
                    lblNewEdit.Text = MainMdl.MYLanguage.Lbl_CashFlowDisplayOld
                    If MessageBox.Show(strMsgCashFlowSaveBefore, strConfirmToSave, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                        Exit Sub
                    End If
                Else
                    lblNewEdit.Text = MainMdl.MYLanguage.Lbl_CashFlowDisplay
                End If
                If MessageBox.Show(strConfirmToSave, strConfirmToSave, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                    Exit Sub
                Else
                    SaveCashFlow()
                End If


            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Copies each row ticked in the Select column into a new bank-detail table, stamping
    ''' UploadedFlag F, the current user and a key-in time, and sends the table to the service with
    ''' the selected currency. The count of copied rows decides between the save call and the no-row
    ''' warning.
    ''' </summary>
    Private Sub SaveCashFlow()
        Try
            ShowWaitForm(True)
            SetWaitFormText("Saving Cash Flow...")
            Dim v_ds As New RS_CashService.DsProCshFo._FoCshBankDetailDataTable
            ' Now is turned into text and converted back to Date, so the key-in time keeps whole
            ' seconds only and passes through the current culture's date format.
            Dim dCurrnetBoDate As Date = System.DateTime.Now.ToString()
            Dim iCounter As Integer
            Dim rowTemp As RS_CashService.DsProCshFo._FoCshBankDetailRow = v_ds.New_FoCshBankDetailRow

            Dim v_downloadResult As DataTable = DirectCast(GCBank.DataSource, DataTable)
            For i As Integer = 0 To v_downloadResult.Rows.Count - 1
                ' Select is a Boolean column that LoadGrid adds and sets True on every loaded row,
                ' and btnAddNew sets it on added rows. Unticking a row is the only way to leave a
                ' fund out of the save.
                If v_downloadResult(i)("Select") = True Then
                    iCounter = iCounter + 1
                    rowTemp = v_ds.NewRow
                    rowTemp("qFundCode") = v_downloadResult(i)("qFundCode")
                    rowTemp("qCurrencyCode") = v_downloadResult(i)("qCurrencyCode")
                    rowTemp("AdditionalCash") = v_downloadResult(i)("AdditionalCash")
                    rowTemp("ActualBankBalance") = v_downloadResult(i)("ActualBankBalance")
                    rowTemp("GLBankBalance") = v_downloadResult(i)("GLBankBalance")
                    rowTemp("EffectiveBankBalance") = v_downloadResult(i)("EffectiveBankBalance")
                    rowTemp("Inflow") = v_downloadResult(i)("Inflow")
                    rowTemp("Outflow") = v_downloadResult(i)("Outflow")
                    rowTemp("CashAvailable") = v_downloadResult(i)("CashAvailable")
                    rowTemp("CapitalInOut") = v_downloadResult(i)("CapitalInOut")
                    rowTemp("PlaceFlag") = v_downloadResult(i)("PlaceFlag")
                    rowTemp("UploadedFlag") = "F"
                    rowTemp("KeyInBy") = SecurityManager.CurrentUser.U_ID
                    rowTemp("KeyInDate") = dCurrnetBoDate
                    v_ds.Rows.Add(rowTemp)
                End If
            Next

            If iCounter <> 0 Then
                ' A False result from the service is turned into an exception, so the catch below
                ' closes the wait form and hands the failure to the exception policy, the same
                ' path a thrown error takes.
                If Not FendarenServices.CashService.SaveFundBankDetail(v_ds, "%%", CmbCurrency.Text) Then
                    ShowWaitForm(False)
                    Throw New Exception
                Else
                    ShowWaitForm(False)
                    MessageBox.Show(strMsgSave, strModeSave, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If

            Else
                ' With no row ticked nothing is sent, and the user gets the no-row warning under
                ' the save-mode title.
                ShowWaitForm(False)
                MessageBox.Show(strNoRowSelected, strModeSave, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch ex As Exception
            ShowWaitForm(False)
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnCapital_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Asks for the output type in a Yes/No/Cancel box whose text lists the choices: Yes opens a
    ''' print preview, No builds an Excel sheet, Cancel does nothing. MessageBox.Show returns a
    ''' DialogResult, and its Yes and No values are 6 and 7.
    ''' </summary>
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        Try
            Dim PrintOption As Integer
            PrintOption = MessageBox.Show(String.Format(MainMdl.MYLanguage.Hdr_PrintFormat + vbCrLf + vbCrLf + MainMdl.MYLanguage.Hdr_PdfFormat + vbCrLf + MainMdl.MYLanguage.Hdr_ExcelFormat + vbCrLf + MainMdl.MYLanguage.Hdr_CancelExit), MainMdl.MYLanguage.Hdr_PrintOption, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            If PrintOption = 6 Then 'PrintPreview
                ' The preview reloads the grid through the Load handler, so unsaved edits are
                ' replaced by a fresh load before printing.
                btnLoadAll_Click(sender, e)
                ' The print colours hide the Select column and turn the edit colours white. The
                ' Finally restores the screen colours even when building the preview fails.
                SetGridColor(True)
                Try
                ' A new PrintingSystem is made for each preview, set to landscape with fixed
                ' margins, and the document is fitted to one page wide before it is shown.
                PrintingSystem1 = New DevExpress.XtraPrinting.PrintingSystem
                PrintableComponentLink1.Component = GCBank
                PrintableComponentLink1.EnablePageDialog = True
                PrintingSystem1.PageSettings.Landscape = True
                PrintingSystem1.PageSettings.TopMargin = 150
                PrintingSystem1.PageSettings.LeftMargin = 80
                PrintingSystem1.PageSettings.RightMargin = 80
                PrintingSystem1.PageSettings.BottomMargin = 50

                PrintableComponentLink1.CreateDocument(PrintingSystem1)
                PrintingSystem1.Document.AutoFitToPagesWidth = 1
                PrintableComponentLink1.ShowPreview()
                Finally
                SetGridColor(False)
                End Try
            ElseIf PrintOption = 7 Then 'Excel
                ' The export also reloads the grid first. It then sorts a copy of the table by
                ' qCPCode and FundName, so the sheet lists funds in that order while the grid
                ' stays as it is.
                LoadGrid()
                Dim oDT As DataTable = New DataTable
                oDT = GCBank.DataSource
                Dim dview As New DataView(oDT)
                dview.Sort = "qCPCode ASC, FundName ASC"
                Dim oGridDT = dview.ToTable
                If oGridDT.Rows.Count > 0 Then
                    Dim misValue As Object = System.Reflection.Missing.Value
                    ' The sheet is built on a template file in the company's report path. If the
                    ' file cannot be opened for reading, the user sees the message CheckFileAccess
                    ' fills in and the export stops.
                    Dim v_path As String = FendarenServices.UtilityService.GetCompanySetting("CrystalReportPath") & "Radar_Cash_Cash_Flow_Details.xls"
                    Dim v_str As String = ""
                    If Not CheckFileAccess(v_path, "R", v_str) Then
                        MessageBox.Show(v_str, MainMdl.MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    End If

                    ' Excel is started through COM and the template file itself is opened, so the
                    ' values below are written into that workbook in the running Excel instance
                    ' the user sees at the end.
                    Dim xlApp As Microsoft.Office.Interop.Excel.Application = CType(CreateObject("Excel.Application"), Microsoft.Office.Interop.Excel.Application)

                    xlApp.Workbooks.Open(v_path, misValue, misValue, misValue, misValue, misValue, misValue, misValue, misValue, misValue, misValue, misValue, misValue, misValue, misValue)
                    ' Row 1 holds the title with the business date and row 3 the column headers;
                    ' data rows start at row 4.
                    xlApp.Range("F1").Value = "STATEMENT OF BANK BALANCES AS AT " & FendarenServices.UtilityService.GetBoBizDate().ToString("dd-MMM-yyyy")
                    xlApp.Range("A3").Value = "No"
                    xlApp.Range("B3").Value = "Fund Name"
                    xlApp.Range("C3").Value = "Fund Code"
                    xlApp.Range("D3").Value = "Currency"
                    xlApp.Range("E3").Value = "AdditionalCash"
                    xlApp.Range("F3").Value = "Capital In/Out"
                    xlApp.Range("G3").Value = "Actual Bank Balance"
                    xlApp.Range("H3").Value = "GL Bank Balance"
                    xlApp.Range("I3").Value = "Effective Bank Balance"
                    xlApp.Range("J3").Value = "Today In Flow"
                    xlApp.Range("K3").Value = "Today Out Flow"
                    xlApp.Range("L3").Value = "Cash Available"
                    xlApp.Range("M3").Value = "Proposed Placement"
                    xlApp.Range("N3").Value = "Proposed Payment/Rollover"
                    xlApp.Range("O3").Value = "Note"
                    xlApp.Range("P3").Value = "Balance after placement"

                    If oGridDT.Rows.Count > 0 Then
                        ' Rows 4 to 200 are cleared first, so values left in the template by
                        ' earlier runs disappear; the cleared range holds up to 197 data rows.
                        xlApp.Range("A4:P200").ClearContents()
                        Dim iRow As Integer = 4
                        Dim dNewAvailalbe As Double
                        Dim dtplacement As New RS_CashService.DsProCshFo.FoCshPositionTrnDataTable
                        ' Placements for this company, business date, currency and user are
                        ' downloaded once and matched to funds by qFundCode inside the loop.
                        dtplacement = FendarenServices.CashService.DownloadPlacement(g_CurrentCompanyID, FendarenServices.UtilityService.GetBoBizDate(), Nothing, Nothing, 0, CmbCurrency.Text, SecurityManager.CurrentUser.U_ID)


                        For i As Integer = 0 To oGridDT.Rows.Count - 1
                            ' Column P starts from CashAvailable and is reduced by the FaceValue
                            ' of each placement for the same fund. Example: CashAvailable 1000
                            ' with placements of 300 and 200 gives 500 in column P. Columns M and
                            ' N are written as 0 and column O as empty text.
                            dNewAvailalbe = CDec(oGridDT.Rows(i).Item("CashAvailable"))
                            xlApp.Range("A" & iRow).Value = (i + 1)
                            xlApp.Range("B" & iRow).Value = oGridDT.Rows(i).Item("FundName").ToString
                            xlApp.Range("C" & iRow).Value = oGridDT.Rows(i).Item("qFundCode").ToString
                            xlApp.Range("D" & iRow).Value = oGridDT.Rows(i).Item("qCurrencyCode").ToString
                            xlApp.Range("E" & iRow).Value = oGridDT.Rows(i).Item("AdditionalCash").ToString
                            xlApp.Range("F" & iRow).Value = oGridDT.Rows(i).Item("CapitalInOut").ToString
                            xlApp.Range("G" & iRow).Value = oGridDT.Rows(i).Item("ActualBankBalance").ToString
                            xlApp.Range("I" & iRow).Value = oGridDT.Rows(i).Item("EffectiveBankBalance").ToString
                            xlApp.Range("J" & iRow).Value = oGridDT.Rows(i).Item("Inflow").ToString
                            xlApp.Range("K" & iRow).Value = oGridDT.Rows(i).Item("Outflow").ToString
                            xlApp.Range("L" & iRow).Value = oGridDT.Rows(i).Item("CashAvailable").ToString
                            xlApp.Range("M" & iRow).Value = 0
                            xlApp.Range("N" & iRow).Value = 0
                            xlApp.Range("O" & iRow).Value = ""
                            If dtplacement.Rows.Count > 0 Then
                                For p As Integer = 0 To dtplacement.Rows.Count - 1
                                    If oGridDT.Rows(i).Item("qFundCode") = dtplacement.Item(p).qFundCode Then

                                        dNewAvailalbe = dNewAvailalbe - dtplacement.Item(p).FaceValue
                                    End If
                                Next
                            End If
                            xlApp.Range("P" & iRow).Value = dNewAvailalbe
                            iRow = iRow + 1

                        Next
                    End If
                    ' The workbook is recalculated with the new values before Excel is made
                    ' visible and maximized for the user.
                    xlApp.Calculate()
                    xlApp.Visible = True
                    xlApp.WindowState = Microsoft.Office.Interop.Excel.XlWindowState.xlMaximized

                End If ' for data existing checking
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Releases a COM object and forces a garbage collection; the Finally runs the collection
    ''' whether or not the release throws.
    ''' </summary>
    Private Sub releaseObject(ByVal obj As Object)
        Try
            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
        Finally
            GC.Collect()
        End Try
    End Sub

    ''' <summary>
    ''' True prepares the grid for printing: the Select column is hidden and the editable columns
    ''' turn white. False restores the screen look, green for the three editable amounts and yellow
    ''' for CashAvailable.
    ''' </summary>
    Private Sub SetGridColor(ByVal v_bVisible As Boolean)
        Try
            If v_bVisible Then
                GvSelect.Visible = False
                GvAdditionalCash.AppearanceCell.BackColor = Color.White
                GvCapitalInOut.AppearanceCell.BackColor = Color.White
                GvActualBankBalance.AppearanceCell.BackColor = Color.White
                GvCashAvailable.AppearanceCell.BackColor = Color.White

            Else
                GvSelect.Visible = True
                GvAdditionalCash.AppearanceCell.BackColor = Color.LightGreen
                GvCapitalInOut.AppearanceCell.BackColor = Color.LightGreen
                GvActualBankBalance.AppearanceCell.BackColor = Color.LightGreen
                GvCashAvailable.AppearanceCell.BackColor = Color.LightYellow
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Forces black text on white for every printed detail cell, so the screen colours never reach
    ''' the page.
    ''' </summary>
    Private Sub PrintableComponentLink1_CreateDetailArea(sender As Object, e As DevExpress.XtraPrinting.CreateAreaEventArgs) Handles PrintableComponentLink1.CreateDetailArea
        e.Graph.ForeColor = Color.Black
        e.Graph.BackColor = Color.White
    End Sub


    ''' <summary>
    ''' Draws "Page n of total", right-aligned, in a 30-unit band across the page width at the foot
    ''' of each page.
    ''' </summary>
    Private Sub PrintableComponentLink1_CreateMarginalFooterArea(sender As Object, e As DevExpress.XtraPrinting.CreateAreaEventArgs) Handles PrintableComponentLink1.CreateMarginalFooterArea
        Dim rect As New RectangleF(0, 0, e.Graph.ClientPageSize.Width, 30)
        e.Graph.BackColor = Color.White
        e.Graph.StringFormat = New DevExpress.XtraPrinting.BrickStringFormat(StringAlignment.Far)
        Dim PageInfo As String = "Page {0} of {1}"
        e.Graph.DrawPageInfo(DevExpress.XtraPrinting.PageInfo.NumberOfTotal, PageInfo, Color.Black, rect, DevExpress.XtraPrinting.BorderSide.None)
    End Sub

    ''' <summary>
    ''' The header has two parts. The title with the business date is left-aligned at offset 20;
    ''' below it, at offset 40, the current time and the user ID appear right-aligned on two lines.
    ''' </summary>
    Private Sub PrintableComponentLink1_CreateMarginalHeaderArea(sender As Object, e As DevExpress.XtraPrinting.CreateAreaEventArgs) Handles PrintableComponentLink1.CreateMarginalHeaderArea
        Try
            Dim pagetitle As String = String.Format("Fund Cash Flow Details as at {0}", FendarenServices.UtilityService.GetBoBizDate().ToString("dd-MMM-yyyy"))
            Dim printDate As String = String.Format("{0}{1}{2}", System.DateTime.Now.ToShortTimeString(), vbNewLine, SecurityManager.CurrentUser.U_ID)

            e.Graph.StringFormat = New DevExpress.XtraPrinting.BrickStringFormat(StringAlignment.Near)

            Dim rect As New RectangleF(0, 20, e.Graph.ClientPageSize.Width, 20)
            e.Graph.DrawString(pagetitle, Color.Black, rect, DevExpress.XtraPrinting.BorderSide.None)
            e.Graph.StringFormat = New DevExpress.XtraPrinting.BrickStringFormat(StringAlignment.Far)
            rect = New RectangleF(0, 40, e.Graph.ClientPageSize.Width, 40)
            e.Graph.DrawString(printDate, Color.Black, rect, DevExpress.XtraPrinting.BorderSide.None)

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Gets a fund code in the current currency from the add dialog and appends a row for it to the
    ''' grid's table. Name, qCPCode, PlaceFlag and CreditLimit are looked up from the fund table,
    ''' and every amount starts at 0.
    ''' </summary>
    Private Sub btnAddNew_Click(sender As Object, e As EventArgs) Handles btnAddNew.Click
        Try
            Dim v_Source As DataTable = DirectCast(GCBank.DataSource, DataTable)
            Dim frmAddCashFund As New FormRCAddFundBankDetails
            frmAddCashFund.set_CurrencyCode(CmbCurrency.Text)
            frmAddCashFund.ShowDialog()
            Dim v_fundcode As String = ""
            v_fundcode = frmAddCashFund.Get_NewFundCode

            ' A code already in the grid stops with an error before anything is added. An empty
            ' code passes this loop unless a grid row also has an empty code, and the If below
            ' then ignores it.
            For i As Integer = 0 To v_Source.Rows.Count - 1
                If v_fundcode = v_Source(i)("qFundCode") Then
                    MessageBox.Show(MainMdl.MYLanguage.Str_FundCodeExisting, MainMdl.MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            Next
            If v_fundcode <> "" Then

                Dim v_Row As DataRow = v_Source.NewRow()
                v_Row("qFundCode") = v_fundcode
                v_Row("qCurrencyCode") = CmbCurrency.Text
                v_Row("PlaceFlag") = FendarenServices.UtilityService.GetDesc("PlaceFlag", "aaAAAFundSdf", "qFundCode", v_fundcode)
                v_Row("FundName") = FendarenServices.UtilityService.GetDesc("FundName", "aaAAAFundSdf", "qFundCode", v_fundcode)
                v_Row("qCPCode") = FendarenServices.UtilityService.GetDesc("qCPCode", "aaAAAFundSdf", "qFundCode", v_fundcode)
                v_Row("GLBankBalance") = 0
                v_Row("InFlow") = 0
                v_Row("OutFlow") = 0
                ' Select True makes the new fund part of the next save.
                v_Row("Select") = True
                v_Row("AdditionalCash") = 0
                v_Row("CapitalInOut") = 0
                v_Row("ActualBankBalance") = 0
                v_Row("EffectiveBankBalance") = 0
                v_Row("CashAvailable") = 0
                ' No sweep runs here, so a newly added CreditLimit 1 fund shows 0 capital until a
                ' cell edit triggers ReCalcGridView.
                v_Row("CreditLimit") = FendarenServices.UtilityService.GetDesc("CreditLimit", "aaAAAFundSdf", "qFundCode", v_Row("qFundCode"))
                v_Row("CPT1") = 0
                v_Row("CPT2") = 0
                v_Row("CPT3") = 0
                v_Row("CPTT") = 0

                v_Source.Rows.Add(v_Row)
                GCBank.Enabled = True
                GCBank.DataSource = v_Source
                GvBank.BestFitColumns()

            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' An empty currency box falls back to MYR. In either case the grid is reloaded for the
    ''' currency shown, so each validation of the box triggers a full load.
    ''' </summary>
    Private Sub CmbCurrency_Validated(sender As Object, e As EventArgs) Handles CmbCurrency.Validated
        Try

            If CmbCurrency.Text = "" Then
                CmbCurrency.EditValue = "MYR"
                CmbCurrency.Text = "MYR"
                LoadGrid()

            Else
                LoadGrid()
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Runs the cash-flow import on the service with the wait form shown, and shows the message the
    ''' service fills in only when it reports failure. There is no Catch here, so an exception
    ''' reaches the caller after Finally has closed the wait form.
    ''' </summary>
    Private Function LoadCashFlow() As Boolean
        Dim bResult As Boolean = False
        Dim msg As String = ""
        ShowWaitForm(True)
        Try
            If Not FendarenServices.RadarCashService.ImportCFNorrotor(msg) Then
                MessageBox.Show(msg, "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                bResult = True
            End If
        Finally
            ShowWaitForm(False)
        End Try

        Return bResult
    End Function

    ''' <summary>
    ''' Rebuilds the grid's table from scratch for the selected currency: downloaded bank details,
    ''' T+1 to T+3 projection sums, saved rows merged in, and the CreditLimit capital sweep. The new
    ''' table replaces the old data source, so unsaved edits are dropped.
    ''' </summary>
    Private Sub LoadGrid()
        Try
            ShowWaitForm(True)

            SetWaitFormText("Loading Gridview...")
            Dim iInsuranceCapAvailable As Double = 0
            Dim i As Integer = 0
            Dim p As Integer = 0
            ' A failed dvpLoad.Validate leaves the previous grid in place; only the wait form is
            ' closed below.
            If dvpLoad.Validate Then
                ' T1 to T3 come from GetWorkDay with offsets 1, 2 and 3 from the business date in
                ' the country of the selected currency, and they bucket the projection lines
                ' below.
                Dim strCountry As String = FendarenServices.UtilityService.GetDesc("qCountryID", "aaAAACurrencySdf", "qCurrencyCode", CmbCurrency.Text)
                Dim dT1 As Date = FendarenServices.UtilityService.GetWorkDay(FendarenServices.UtilityService.GetBoBizDate(), 1, strCountry)
                Dim dT2 As Date = FendarenServices.UtilityService.GetWorkDay(FendarenServices.UtilityService.GetBoBizDate(), 2, strCountry)
                Dim dT3 As Date = FendarenServices.UtilityService.GetWorkDay(FendarenServices.UtilityService.GetBoBizDate(), 3, strCountry)

                Dim v_Source As New DataTable
                Dim iCashProjectionT3 As Integer = 0
                ' The flag passed to the projection summary is 0 for the global currency and 1 for
                ' any other currency.
                If CmbCurrency.Text = FendarenServices.UtilityService.GetGlobalCurrency Then
                    iCashProjectionT3 = 0
                Else
                    iCashProjectionT3 = 1
                End If
                ' Each projection line carries qFundCode, StockCurrency, SetDate and TotalSum,
                ' which the loops below read for matching and summing.
                v_Source = FendarenServices.RadarCashService.GetCashProjectionSummary("%%", dT1, dT3, iCashProjectionT3)
                Dim v_downloadResult As New RS_RadarCash.DsProCshFo.sp_GenRCBankDetailDataTable

                v_downloadResult = FendarenServices.RadarCashService.GetRCBankDetails(FendarenServices.UtilityService.GetBoBizDate(), FendarenServices.UtilityService.GetBoBizDate(0, -1),
                                                                                   "%%", "%%", "%%", 0, CmbCurrency.Text)

                ' The editable and computed amount columns are not part of the downloaded table,
                ' so they are added here and zeroed row by row; without the zeros the sums below
                ' would meet DBNull.
                v_downloadResult.Columns.Add(New DataColumn("Select", GetType(Boolean)))
                v_downloadResult.Columns.Add(New DataColumn("AdditionalCash", GetType(Decimal)))
                v_downloadResult.Columns.Add(New DataColumn("CapitalInOut", GetType(Decimal)))
                v_downloadResult.Columns.Add(New DataColumn("ActualBankBalance", GetType(Decimal)))
                v_downloadResult.Columns.Add(New DataColumn("EffectiveBankBalance", GetType(Decimal)))
                v_downloadResult.Columns.Add(New DataColumn("CashAvailable", GetType(Decimal)))
                v_downloadResult.Columns.Add(New DataColumn("CPT1", GetType(Decimal)))
                v_downloadResult.Columns.Add(New DataColumn("CPT2", GetType(Decimal)))
                v_downloadResult.Columns.Add(New DataColumn("CPT3", GetType(Decimal)))
                v_downloadResult.Columns.Add(New DataColumn("CPTT", GetType(Decimal)))
                For i = 0 To v_downloadResult.Rows.Count - 1
                    v_downloadResult(i)("Select") = True
                    v_downloadResult(i)("AdditionalCash") = 0
                    v_downloadResult(i)("CapitalInOut") = 0
                    v_downloadResult(i)("ActualBankBalance") = 0
                    v_downloadResult(i)("EffectiveBankBalance") = 0
                    v_downloadResult(i)("CashAvailable") = 0
                    v_downloadResult(i)("CPT1") = 0
                    v_downloadResult(i)("CPT2") = 0
                    v_downloadResult(i)("CPT3") = 0
                    v_downloadResult(i)("CPTT") = 0
                    v_downloadResult(i)("EffectiveBankBalance") = 0
                    ' With everything else zeroed, CashAvailable here is InFlow plus OutFlow.
                    ' Example: InFlow 100 and OutFlow -30 give 70.
                    v_downloadResult(i)("CashAvailable") = v_downloadResult(i)("AdditionalCash") + v_downloadResult(i)("CapitalInOut") + v_downloadResult(i)("EffectiveBankBalance") + v_downloadResult(i)("InFlow") + v_downloadResult(i)("OutFlow")

                    If v_Source.Rows.Count > 0 Then
                        For p = 0 To v_Source.Rows.Count - 1
                            ' A projection line counts for this fund only when both fund code and
                            ' stock currency match. Its TotalSum goes into CPT1, CPT2 or CPT3 by
                            ' SetDate, and a line dated on none of the three days is skipped.
                            If v_Source(p)("qFundCode") = v_downloadResult(i).qFundCode And v_Source(p)("StockCurrency") = CmbCurrency.Text Then
                                If v_Source(p)("SetDate") = dT1 Then
                                    v_downloadResult(i)("CPT1") = v_downloadResult(i)("CPT1") + v_Source(p)("TotalSum")
                                ElseIf v_Source(p)("SetDate") = dT2 Then
                                    v_downloadResult(i)("CPT2") = v_downloadResult(i)("CPT2") + v_Source(p)("TotalSum")
                                ElseIf v_Source(p)("SetDate") = dT3 Then
                                    v_downloadResult(i)("CPT3") = v_downloadResult(i)("CPT3") + v_Source(p)("TotalSum")
                                End If
                            End If
                        Next
                    End If

                    ' A missing CreditLimit is filled from the fund table, because the sweep here
                    ' and in ReCalcGridView branches on it.
                    If DBNull.Value.Equals(v_downloadResult(i)("CreditLimit")) Then
                        v_downloadResult(i)("CreditLimit") = FendarenServices.UtilityService.GetDesc("CreditLimit", "aaAAAFundSdf", "qFundCode", v_downloadResult(i).qFundCode)
                    End If
                    ' Unlike ReCalcGridView, this sweep depends only on capital type 3, not on the
                    ' auto capital flag. Continuing the example, a CreditLimit 0 fund with 70 gets
                    ' CapitalInOut -70, adds 70 to iInsuranceCapAvailable and ends with
                    ' CashAvailable 0.
                    If iInsuranceCapType = 3 And v_downloadResult(i)("CreditLimit") = 0 Then 'iInsuranceCapType = 3 ==Cash Bank
                        v_downloadResult(i)("CapitalInOut") = -v_downloadResult(i)("CashAvailable")
                        iInsuranceCapAvailable = v_downloadResult(i)("CashAvailable") + iInsuranceCapAvailable
                        v_downloadResult(i)("CashAvailable") = v_downloadResult(i)("AdditionalCash") + v_downloadResult(i)("CapitalInOut") + v_downloadResult(i)("EffectiveBankBalance") + v_downloadResult(i)("InFlow") + v_downloadResult(i)("OutFlow")
                    End If
                Next

                For i = 0 To v_downloadResult.Rows.Count - 1
                    ' CreditLimit 1 funds get the total swept from the downloaded CreditLimit 0
                    ' funds. When saved rows are merged below, the total changes and the last loop
                    ' assigns it again.
                    If iInsuranceCapType = 3 And v_downloadResult(i)("CreditLimit") = 1 Then 'iInsuranceCapType = 3 ==Cash Bank
                        v_downloadResult(i)("CapitalInOut") = iInsuranceCapAvailable
                        v_downloadResult(i)("CashAvailable") = v_downloadResult(i)("AdditionalCash") + v_downloadResult(i)("CapitalInOut") + v_downloadResult(i)("EffectiveBankBalance") + v_downloadResult(i)("InFlow") + v_downloadResult(i)("OutFlow")
                    End If
                    v_downloadResult(i)("CPTT") = v_downloadResult(i)("CPT1") + v_downloadResult(i)("CPT2") + v_downloadResult(i)("CPT3") + v_downloadResult(i)("CashAvailable")
                Next

                'Check any data existing for selected Date
                If checkDataExistence() Then
                    lblNewEdit.Text = MainMdl.MYLanguage.Lbl_CashFlowDisplayOld
                    Dim v_dsBankDetaill As New RS_CashService.DsProCshFo._FoCshBankDetailDataTable

                    v_dsBankDetaill = FendarenServices.CashService.GetFoCshBankDetail("%%", CmbCurrency.Text)
                    ' A fund with a saved row has its downloaded share taken back out of the
                    ' total below, and its saved figures are swept in instead. Downloaded funds
                    ' without a saved row still count toward what CreditLimit 1 funds receive.
                    If v_dsBankDetaill.Rows.Count > 0 Then
                        For j As Integer = 0 To v_dsBankDetaill.Rows.Count - 1
                            Dim bFound As Boolean = False
                            ' Null saved amounts are set to 0 so the sums do not fail, and the
                            ' zeros are what get copied into the grid.
                            If DBNull.Value.Equals(v_dsBankDetaill(j)("AdditionalCash")) Then
                                v_dsBankDetaill(j)("AdditionalCash") = 0
                            End If
                            If DBNull.Value.Equals(v_dsBankDetaill(j)("CapitalInOut")) Then
                                v_dsBankDetaill(j)("CapitalInOut") = 0
                            End If
                            If DBNull.Value.Equals(v_dsBankDetaill(j)("ActualBankBalance")) Then
                                v_dsBankDetaill(j)("ActualBankBalance") = 0
                            End If
                            For k As Integer = 0 To v_downloadResult.Rows.Count - 1
                                ' Because of Exit For, only the first downloaded row with the same
                                ' fund code takes the saved figures.
                                If v_dsBankDetaill(j)("qFundCode") = v_downloadResult(k).qFundCode Then
                                    v_downloadResult(k)("AdditionalCash") = v_dsBankDetaill(j)("AdditionalCash")
                                    If DBNull.Value.Equals(v_downloadResult(k)("CreditLimit")) Then
                                        v_downloadResult(k)("CreditLimit") = FendarenServices.UtilityService.GetDesc("CreditLimit", "aaAAAFundSdf", "qFundCode", v_downloadResult(k).qFundCode)
                                    End If
                                    If DBNull.Value.Equals(v_downloadResult(k)("ActualBankBalance")) Then
                                        v_downloadResult(k)("ActualBankBalance") = 0
                                    End If

                                    ' The earlier sweep of this fund is taken back out of the total.
                                    If iInsuranceCapType = 3 And v_downloadResult(k)("CreditLimit") = 0 Then
                                        ' Example: the fund swept above has CapitalInOut -70, so
                                        ' adding -70 brings its share of the total back to 0
                                        ' before its saved figures are swept in.
                                        iInsuranceCapAvailable = iInsuranceCapAvailable + v_downloadResult(k)("CapitalInOut")
                                    End If
                                    ' Under capital type 3, CreditLimit 0 and 1 funds never keep a
                                    ' saved CapitalInOut, because the sweep recomputes it. Other
                                    ' funds, and any fund under another capital type, take the
                                    ' saved value.
                                    If v_downloadResult(k)("CreditLimit") < 2 And iInsuranceCapType = 3 Then
                                        v_downloadResult(k)("CapitalInOut") = 0
                                    Else
                                        v_downloadResult(k)("CapitalInOut") = v_dsBankDetaill(j)("CapitalInOut")
                                    End If

                                    ' The saved ActualBankBalance replaces the downloaded zero and
                                    ' drives EffectiveBankBalance. Example: saved AdditionalCash
                                    ' 20 and ActualBankBalance 500, with InFlow 100 and OutFlow
                                    ' -30, give CashAvailable 590. A CreditLimit 0 fund then gets
                                    ' CapitalInOut -590, the total grows by 590, and its
                                    ' CashAvailable returns to 0.
                                    v_downloadResult(k)("ActualBankBalance") = v_dsBankDetaill(j)("ActualBankBalance")
                                    If v_downloadResult(k)("ActualBankBalance") = 0 Then
                                        v_downloadResult(k)("EffectiveBankBalance") = 0
                                    Else
                                        v_downloadResult(k)("EffectiveBankBalance") = v_downloadResult(k)("ActualBankBalance")
                                    End If
                                    v_downloadResult(k)("CashAvailable") = v_downloadResult(k)("AdditionalCash") + v_downloadResult(k)("CapitalInOut") + v_downloadResult(k)("EffectiveBankBalance") + v_downloadResult(k)("InFlow") + v_downloadResult(k)("OutFlow")
                                    If iInsuranceCapType = 3 And v_downloadResult(k)("CreditLimit") = 0 Then 'iInsuranceCapType = 3 ==Cash Bank
                                        v_downloadResult(k)("CapitalInOut") = -v_downloadResult(k)("CashAvailable")
                                        iInsuranceCapAvailable = v_downloadResult(k)("CashAvailable") + iInsuranceCapAvailable
                                        v_downloadResult(k)("CashAvailable") = v_downloadResult(k)("AdditionalCash") + v_downloadResult(k)("CapitalInOut") + v_downloadResult(k)("EffectiveBankBalance") + v_downloadResult(k)("InFlow") + v_downloadResult(k)("OutFlow")
                                    End If
                                    v_downloadResult(k)("CPTT") = v_downloadResult(k)("CPT1") + v_downloadResult(k)("CPT2") + v_downloadResult(k)("CPT3") + v_downloadResult(k)("CashAvailable")
                                    bFound = True
                                    Exit For
                                End If
                            Next

                            ' A saved fund missing from the download is appended with its saved
                            ' figures as stored, including CapitalInOut and CashAvailable. It is
                            ' not swept, so it adds nothing to the CreditLimit 1 total, though an
                            ' appended CreditLimit 1 fund still receives the total in the last
                            ' loop.
                            If bFound = False Then
                                Dim v_Row As DataRow = v_downloadResult.NewRow
                                v_Row("qFundCode") = v_dsBankDetaill(j)("qFundCode")
                                v_Row("qCurrencyCode") = v_dsBankDetaill(j)("qCurrencyCode")
                                v_Row("PlaceFlag") = v_dsBankDetaill(j)("PlaceFlag")
                                v_Row("FundName") = FendarenServices.UtilityService.GetDesc("FundName", "aaAAAFundSdf", "qFundCode", v_dsBankDetaill(j)("qFundCode").ToString)
                                v_Row("qCPCode") = FendarenServices.UtilityService.GetDesc("qCPCode", "aaAAAFundSdf", "qFundCode", v_dsBankDetaill(j)("qFundCode").ToString)
                                v_Row("GLBankBalance") = v_dsBankDetaill(j)("GLBankBalance")
                                v_Row("InFlow") = v_dsBankDetaill(j)("InFlow")
                                v_Row("OutFlow") = v_dsBankDetaill(j)("OutFlow")
                                v_Row("CreditLimit") = FendarenServices.UtilityService.GetDesc("CreditLimit", "aaAAAFundSdf", "qFundCode", v_Row("qFundCode"))
                                v_Row("Select") = True
                                v_Row("AdditionalCash") = v_dsBankDetaill(j)("AdditionalCash")
                                v_Row("CapitalInOut") = v_dsBankDetaill(j)("CapitalInOut")
                                v_Row("ActualBankBalance") = v_dsBankDetaill(j)("ActualBankBalance")
                                v_Row("EffectiveBankBalance") = v_dsBankDetaill(j)("EffectiveBankBalance")
                                v_Row("CashAvailable") = v_dsBankDetaill(j)("CashAvailable")
                                v_Row("CPT1") = 0
                                v_Row("CPT2") = 0
                                v_Row("CPT3") = 0
                                ' Projection sums for an appended fund use the same fund, currency
                                ' and date matching as the download loop.
                                If v_Source.Rows.Count > 0 Then
                                    For k As Integer = 0 To v_Source.Rows.Count - 1
                                        If v_Source(k)("qFundCode") = v_Row("qFundCode") And v_Source(k)("StockCurrency") = CmbCurrency.Text Then
                                            If v_Source(k)("SetDate") = dT1 Then
                                                v_Row("CPT1") = v_Row("CPT1") + v_Source(k)("TotalSum")
                                            ElseIf v_Source(k)("SetDate") = dT2 Then
                                                v_Row("CPT2") = v_Row("CPT2") + v_Source(k)("TotalSum")
                                            ElseIf v_Source(k)("SetDate") = dT3 Then
                                                v_Row("CPT3") = v_Row("CPT3") + v_Source(k)("TotalSum")
                                            End If
                                        End If
                                    Next
                                End If
                                v_Row("CPTT") = v_Row("CPT1") + v_Row("CPT2") + v_Row("CPT3") + v_Row("CashAvailable")
                                v_downloadResult.Rows.Add(v_Row)
                            End If
                        Next
                    End If


                Else
                    ' Init at the end of this method rewrites lblNewEdit, so the text set in
                    ' either branch lasts only until then.
                    lblNewEdit.Text = MainMdl.MYLanguage.Lbl_CashDisplay
                End If

                ' This last pass gives every CreditLimit 1 row, downloaded or appended, the final
                ' total after the merge, and recomputes its CashAvailable and CPTT.
                For p = 0 To v_downloadResult.Rows.Count - 1
                    If iInsuranceCapType = 3 And v_downloadResult(p)("CreditLimit") = 1 Then 'iInsuranceCapType = 3 ==Cash Bank
                        v_downloadResult(p)("CapitalInOut") = iInsuranceCapAvailable
                        v_downloadResult(p)("CashAvailable") = v_downloadResult(p)("AdditionalCash") + v_downloadResult(p)("CapitalInOut") + v_downloadResult(p)("EffectiveBankBalance") + v_downloadResult(p)("InFlow") + v_downloadResult(p)("OutFlow")
                        v_downloadResult(p)("CPTT") = v_downloadResult(p)("CPT1") + v_downloadResult(p)("CPT2") + v_downloadResult(p)("CPT3") + v_downloadResult(p)("CashAvailable")
                    End If
                Next
                GCBank.Enabled = True
                GCBank.DataSource = Nothing
                GCBank.DataSource = v_downloadResult
                GvBank.BestFitColumns()

                ' Fixed column order, applied again after each bind: Select, fund name, fund code,
                ' currency, then the amount columns. The projection columns follow at indexes 12
                ' to 15 when they are shown.
                GvSelect.VisibleIndex = 0
                GvFundName.VisibleIndex = 1
                GvFund.VisibleIndex = 2
                GvCurrency.VisibleIndex = 3
                GvAdditionalCash.VisibleIndex = 4
                GvCapitalInOut.VisibleIndex = 5
                GvActualBankBalance.VisibleIndex = 6
                GvEffectiveBankBalance.VisibleIndex = 7
                GvInflow.VisibleIndex = 8
                GvOutflow.VisibleIndex = 9
                GvCashAvailable.VisibleIndex = 10
                ' Uses the same visibility rule as ceCashProjection_CheckedChanged, so a reload
                ' keeps the checkbox's choice.
                If ceCashProjection.Checked Then
                    GvT1.Visible = True
                    GvT2.Visible = True
                    GvT3.Visible = True
                    GvTTotal.Visible = True
                    GvT1.Width = 121
                    GvT2.Width = 121
                    GvT3.Width = 121
                    GvTTotal.Width = 121
                    GvT1.VisibleIndex = 12
                    GvT2.VisibleIndex = 13
                    GvT3.VisibleIndex = 14
                    GvTTotal.VisibleIndex = 15

                Else
                    GvT1.Visible = False
                    GvT2.Visible = False
                    GvT3.Visible = False
                    GvTTotal.Visible = False
                End If
                ' Init runs another existence check and sets the label. btnAddNew is enabled only
                ' after a load, because adding a fund needs the grid's table as its target.
                Init()
                btnAddNew.Enabled = True
            End If

            ' This closes the wait form on both the normal path and the failed-validation path;
            ' the catch closes it when an error occurs.
            ShowWaitForm(False)
        Catch ex As Exception
            ShowWaitForm(False)
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' On first load the currency box is set to the company's global currency and the grid is
    ''' loaded for it.
    ''' </summary>
    Private Sub UCRCFundBankDetails_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            CmbCurrency.SetMyValue(FendarenServices.UtilityService.GetCompanySetting("GlobalCurrency"))
            LoadGrid()
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' After confirmation, every saved bank-detail row for the selected currency is marked deleted
    ''' and sent back through the update call. The grid is then reloaded without the saved figures.
    ''' </summary>
    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        Try
            If MessageBox.Show(MainMdl.MYLanguage.Str_ConfirmDeleteCashFlow, MainMdl.MYLanguage.Str_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Dim v_source As New RS_RadarCash.DsProCshFo._FoCshBankDetailDataTable
                v_source = FendarenServices.RadarCashService.Get_FoCshBankDetailByFund_Currency("%%", CmbCurrency.Text)
                ' Delete on a row loaded from the store only marks it deleted, so the rows stay in
                ' the table during the For Each, and the update call is what removes them from the
                ' store.
                For Each v_Row As RS_RadarCash.DsProCshFo._FoCshBankDetailRow In v_source
                    v_Row.Delete()
                Next
                FendarenServices.RadarCashService.Update_FoCshBankDetail(v_source)
                LoadGrid()
                MessageBox.Show(strDone, strDone, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Shows the three projection columns and their total at a width of 121 and visible indexes 12
    ''' to 15, or hides them. LoadGrid computes CPT1 to CPTT either way.
    ''' </summary>
    Private Sub ceCashProjection_CheckedChanged(sender As Object, e As EventArgs) Handles ceCashProjection.CheckedChanged
        If ceCashProjection.Checked = True Then
            GvT1.Visible = True
            GvT2.Visible = True
            GvT3.Visible = True
            GvTTotal.Visible = True
            GvT1.Width = 121
            GvT2.Width = 121
            GvT3.Width = 121
            GvTTotal.Width = 121
            GvT1.VisibleIndex = 12
            GvT2.VisibleIndex = 13
            GvT3.VisibleIndex = 14
            GvTTotal.VisibleIndex = 15

        Else
            GvT1.Visible = False
            GvT2.Visible = False
            GvT3.Visible = False
            GvTTotal.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' True closes any open wait form and opens a fresh FormProcessing over this control; False
    ''' only closes. Closing first keeps a single wait form when calls follow one another, as in
    ''' btnImport_Click.
    ''' </summary>
    Private Sub ShowWaitForm(bCaption As Boolean)
        Try
            If bCaption = True Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(FormProcessing), True, True)
            Else
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Writes to the default splash manager, which holds a form only after ShowWaitForm(True), so
    ''' LoadGrid and SaveCashFlow set the text right after opening it. The description always ends
    ''' with " Please wait...", so with the default empty description only that phrase shows, after
    ''' a leading space.
    ''' </summary>
    Private Sub SetWaitFormText(v_sCaption As String, Optional v_sDesc As String = "")
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormCaption(v_sCaption)
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription(v_sDesc + " Please wait...")
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

End Class
