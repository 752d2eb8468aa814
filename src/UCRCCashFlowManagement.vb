' A user control that lists cash flow transactions for the back-office business date, filtered by
' fund and stock currency. The user ticks rows and edits their settlement leg flag, then saves the
' ticked rows one by one through the cash service, or triggers a server-side regeneration of cash
' flow. LoadCshFlow is the single refresh path: it fetches a table into the shared DTCashFlowTrn
' field, adds an unbound "Selection" column and binds it to the grid. Init, the load button,
' currency validation, save and regeneration all call it. The select-all checkbox writes into that
' same table, so it depends on the grid being bound to DTCashFlowTrn.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports FendarenServiceRef
Imports System.Data
Imports FendarenControls
Imports System.Net.Mail
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen
Imports System.IO.MemoryStream
Imports Ionic.Zip
Imports System.ServiceModel
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.DXErrorProvider

Public Class UCRCCashFlowManagement

    ''' <summary>
    ''' Evaluated once when the control is constructed, so every later load queries this same
    ''' business date even if the control stays open.
    ''' </summary>
    Private dtBoBizDate As DateTime = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    Private sGlobalCurrency As String = FendarenServices.UtilityService.GetCompanySetting("GlobalCurrency")
    ''' <summary>
    ''' Replaced on each LoadCshFlow and read back by chkSelectAll_CheckedChanged, so both must
    ''' refer to the table currently bound to the grid.
    ''' </summary>
    Dim DTCashFlowTrn As New RS_CashService.DsProCshBo.aaAAACashFlowTrnDataTable

    'Global Language
    Public strMsgCashDealEntryLoading As String = ""
    ''' <summary>
    ''' These message fields stay empty until ApplyUIText fills them from MYLanguage.
    ''' </summary>
    Public strMsgCashDealEntryLoadingReady As String = ""
    Public strLoading As String = ""
    Public strConfirmsave As String = ""
    Public strConfirmation As String = ""
    Public strSaving As String = ""
    Public strMsgSave As String = ""
    Public strSaved As String = ""
    Public strMsgRegenerateCashFlow As String = ""
    Public strMsgSettlementLegError As String = ""
    Public strDone As String = ""
    Public strMsgNoRecordFound As String = ""
    Public strNoRecordSelected As String = ""


#Region "Form"

    ''' <summary>
    ''' Copies localized text into labels, grid column captions, buttons and tooltips, and into the
    ''' public message fields that the handlers below pass to message boxes.
    ''' </summary>
    Private Sub ApplyUIText()
        Me.lblFund.Text = MYLanguage.Lbl_FundCode
        Me.lblCurrency.Text = MYLanguage.Lbl_Currency
        Me.lblLegend.Text = MYLanguage.Lbl_Legend
        Me.lblLegendDesc1.Text = MYLanguage.Lbl_LegendDesc1
        Me.lblLegendDesc2.Text = MYLanguage.Lbl_LegendDesc2
        Me.lblLegendDesc3.Text = MYLanguage.Lbl_LegendDesc3

        Me.gcqFundCode.Caption = MYLanguage.Col_FundCode
        Me.gcSettlementLegFlag.Caption = MYLanguage.Col_SettlementLegFlag
        Me.gcAmountSC.Caption = MYLanguage.Col_AmountSC
        Me.gcType.Caption = MYLanguage.Col_Type
        Me.gcqTrnCode.Caption = MYLanguage.Col_TransactionCode
        Me.gcTransactionID.Caption = MYLanguage.Col_TransactionID
        Me.gcqCshID.Caption = MYLanguage.Col_CashFlowID
        Me.gcStockCurrency.Caption = MYLanguage.Col_StockCurrency

        Me.btnExport.Text = MYLanguage.Btn_Export
        Me.btnSave.Text = MYLanguage.Btn_SaveCashFlow
        Me.btnLoadAll.Text = MYLanguage.Btn_SearchLoad
        Me.btnGenerateCashFlow.Text = MYLanguage.Btn_RegenerateCashFlow

        Me.GcFilterCriteria.Text = MYLanguage.Hdr_FilterCriteria

        strMsgCashDealEntryLoading = MYLanguage.Str_MsgCashDealEntryLoading
        strMsgCashDealEntryLoadingReady = MYLanguage.Str_Ready
        strLoading = MYLanguage.Str_Loading
        strConfirmsave = MYLanguage.Str_ConfirmSave
        strConfirmation = MYLanguage.Str_Confirmation
        strSaving = MYLanguage.Str_Saving
        strMsgSave = MYLanguage.Str_RecordSaved
        strMsgNoRecordFound = MYLanguage.Str_NoRecordFoundMsg
        strSaved = MYLanguage.Str_Saved
        strMsgRegenerateCashFlow = MYLanguage.Str_MsgRegenerateCashFlow
        strMsgSettlementLegError = MYLanguage.Str_MsgSettlementLegError
        strDone = MYLanguage.Str_Done
        strNoRecordSelected = MYLanguage.Str_NoRecordSelected

        Me.chkSelectAll.Text = MYLanguage.Str_SelectAll

        btnLoadAll.SuperTip = GetSuperTips(MYLanguage.Stt_LoadCashFlow, MYLanguage.Stc_LoadCashFlow)
        btnSave.SuperTip = GetSuperTips(MYLanguage.Stt_SaveCashFlow, MYLanguage.Stc_SaveCashFlow)
        btnGenerateCashFlow.SuperTip = GetSuperTips(MYLanguage.Stt_RegenerateCashFlow, MYLanguage.Stc_RegenerateCashFlow)
        cmbFundCode.SuperTip = GetSuperTips(MYLanguage.Stt_FundCode, MYLanguage.Stc_FundCode)
        cmbCurrency.SuperTip = GetSuperTips(MYLanguage.Stt_Currency, MYLanguage.Stc_Currency)
        btnExport.SuperTip = GetSuperTips(MYLanguage.Stt_Export, MYLanguage.Stc_Export)
        chkSelectAll.SuperTip = GetSuperTips(MYLanguage.Stt_SelectAll, MYLanguage.Stc_SelectAll)

    End Sub
    ''' <summary>
    ''' InitializeComponent must run first so the controls exist before ApplyUIText and AddHandler
    ''' touch them; both lookups share the same two handlers, which rely on LoadCMB to tell the
    ''' controls apart.
    ''' </summary>
    Public Sub New()
        Try
            InitializeComponent()
            ApplyUIText()
            AddHandler cmbCurrency.ButtonPressed, AddressOf cmbControl_ButtonPressed
            AddHandler cmbCurrency.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

            AddHandler cmbFundCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
            AddHandler cmbFundCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Chooses the list by the upper-cased control name; a name matching neither case loads
    ''' nothing. v_sKey carries typed text through to QuickCMBLoad.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Select Case UCase(v_ObjCmb.Name)
            Case "CMBFUNDCODE"
                QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Exit Select

            Case "CMBCURRENCY"
                QuickCMBLoad("CURRENCYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Exit Select
        End Select
    End Sub

    ''' <summary>
    ''' Both branches do the same thing, so every button except OK reloads the list and opens the
    ''' popup; lists are therefore fetched on demand rather than kept from construction.
    ''' </summary>
    Private Sub cmbControl_ButtonPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Plus Then
                LoadCMB(sender)
                sender.ShowPopup()
            Else
                If e.Button.Kind <> DevExpress.XtraEditors.Controls.ButtonPredefines.OK Then
                    LoadCMB(sender)
                    sender.ShowPopup()
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' In VB, comparing a string to Nothing treats Nothing as "", so an empty box does nothing;
    ''' otherwise the typed text is used as the load key and the popup is reopened.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        Finally
        End Try
    End Sub

#End Region

#Region "Init and Function"


    ''' <summary>
    ''' Loads the fund list, disables select-all until a load returns rows, then loads transactions;
    ''' a False result becomes an exception so it goes through the presentation policy like any
    ''' other error.
    ''' </summary>
    Public Sub init()
        Try
            QuickCMBLoad("FUNDSDF", Me.cmbFundCode, Nothing, Nothing, Nothing, Nothing, Nothing, 0, 1)
            ' "%%" is the same value LoadCshFlow substitutes for an empty fund box, so the initial
            ' load and a blank box query alike.
            cmbFundCode.Text = "%%"
            chkSelectAll.Enabled = False

            If LoadCshFlow() = False Then
                Throw New System.Exception
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        Finally
        End Try
    End Sub
    Private Sub btnLoadAll_Click(sender As Object, e As EventArgs) Handles btnLoadAll.Click
        Try
            If Me.LoadCshFlow = False Then
                Throw New System.Exception
            End If
            ' The load has already run by this point, also with a blank currency; the blank case
            ' only changes which message is shown.
            If cmbCurrency.Text <> "" Then
                MessageBox.Show(strDone, strDone, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show(MYLanguage.Stc_CurrencyCode, MYLanguage.Col_Failed, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        Finally

        End Try
    End Sub
    ''' <summary>
    ''' Returns False only when an exception was handled by the policy without being rethrown;
    ''' callers then raise their own exception.
    ''' </summary>
    Private Function LoadCshFlow() As Boolean
        Try
            ' Set first so any early exit through the Catch leaves the result False.
            LoadCshFlow = False
            Dim sFundcode As String = cmbFundCode.Text
            If sFundcode = "" Then
                sFundcode = "%%"
            End If
            ' The service returns a new table each call, so the Selection column below is added to
            ' a fresh table every time and never duplicated.
            DTCashFlowTrn = FendarenServices.CashService.GetCashFlowTrnByBizDateNStockCurr(cmbCurrency.Text, dtBoBizDate, 0, _
                                                                                        sFundcode, g_CurrentCompanyID)
            DTCashFlowTrn.Columns.Add(New DataColumn("Selection", GetType(Boolean)))

            ' Every row starts as False rather than DBNull, which is what btnSave_Click compares
            ' against True.
            For i As Integer = 0 To DTCashFlowTrn.Rows.Count - 1
                DTCashFlowTrn(i)("Selection") = False
            Next

            Me.grdTrn.DataSource = DTCashFlowTrn

            ' Select-all is only switched on here; init is where it is switched off. Setting
            ' Checked to False raises CheckedChanged when it was True, clearing Selection on the
            ' new table too.
            If DTCashFlowTrn.Rows.Count > 0 Then
                Me.chkSelectAll.Enabled = True
                Me.chkSelectAll.Checked = False
            End If
            Me.grdCashFlowTrn.BestFitColumns()

            LoadCshFlow = True


        Catch ex As Exception

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        Finally

        End Try

    End Function
    ''' <summary>
    ''' Asks for confirmation, then sends each ticked row's qCshID and SettlementLegFlag to
    ''' UpdateCashFlowTrn and reloads. The loop stops at the first failed update; rows sent before
    ''' it are not undone here.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            Dim selectSomeData As Boolean = False
            Dim myView As DevExpress.XtraGrid.Views.Grid.GridView = grdCashFlowTrn
            If MessageBox.Show(strConfirmsave, strConfirmation, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                Exit Sub
            End If

            'Check all settlementLegFlag box
            For iCtr As Integer = 0 To grdCashFlowTrn.RowCount - 1
                ' The loop index is used as a row handle, so only rows visible in the view are
                ' examined, in display order.
                If myView.GetRowCellValue(iCtr, "Selection") = True Then
                    selectSomeData = True
                    If Not FendarenServices.CashService.UpdateCashFlowTrn(CStr(myView.GetRowCellValue(iCtr, "qCshID")), _
                          CInt(myView.GetRowCellValue(iCtr, "SettlementLegFlag"))) Then
                        MessageBox.Show(strMsgNoRecordFound, strMsgNoRecordFound, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    End If
                End If
            Next

            ' Reached only when no visible row was ticked; the reload is skipped in that case.
            If Not selectSomeData Then
                MessageBox.Show(strNoRecordSelected, strNoRecordSelected, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            MessageBox.Show(strMsgSave, strSaved, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            myView = Nothing

            ' Reloading replaces the table, so all ticks are cleared after a successful save.
            If LoadCshFlow() = False Then
                Throw New System.Exception
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        Finally

        End Try
    End Sub

    Private Sub btnGenerateCashFlow_Click(sender As Object, e As EventArgs) Handles btnGenerateCashFlow.Click
        Try
            If XtraMessageBox.Show(strMsgRegenerateCashFlow, strConfirmation, MessageBoxButtons.YesNo) = System.Windows.Forms.DialogResult.No Then
                Exit Sub
            End If

            ' Closes any wait form left open so ShowForm isn't called while another is shown.
            SplashScreenManager.CloseForm(False)
            SplashScreenManager.ShowForm(Me, GetType(FormProcessing), True, True)
            Try
                SplashScreenManager.Default.SetWaitFormCaption("Regenerating Cash Flow")
                SplashScreenManager.Default.SetWaitFormDescription("Please wait...")

                FendarenServices.ProcessingService.SodGenTranCsh(0, "")
            Finally
                SplashScreenManager.CloseForm(False)
            End Try
            XtraMessageBox.Show("Cash Flow Regenerated", MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Init reloads the lists and transactions, but the grid is then unbound, so it stays
            ' empty until the user loads again.
            init()
            grdTrn.DataSource = Nothing

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' NoAction suppresses the grid's own row error dialog; the editor error text set in
    ''' ValidatingEditor is what the user sees.
    ''' </summary>
    Private Sub grdCashFlowTrn_InvalidRowException(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles grdCashFlowTrn.InvalidRowException
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' Only the SettlementLegFlag column is checked; 0, -1 and 1 pass, while for example 2 sets
    ''' e.Valid False with strMsgSettlementLegError. A non-numeric value makes CInt throw, which
    ''' goes to the policy instead.
    ''' </summary>
    Private Sub grdCashFlowTrn_ValidatingEditor(sender As Object, e As BaseContainerValidateEditorEventArgs) Handles grdCashFlowTrn.ValidatingEditor
        Dim view As GridView = CType(sender, GridView)

        Try
            view.ClearColumnErrors()

            If view.FocusedColumn.FieldName = "SettlementLegFlag" Then
                Dim iValue As Integer = CInt(e.Value)

                If Not iValue = 0 And Not iValue = -1 And Not iValue = 1 Then
                    e.Valid = False
                    e.ErrorText = strMsgSettlementLegError
                End If

            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Init runs here on Load and again after each regeneration.
    ''' </summary>
    Private Sub UCRCCashFlowManagement_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            init()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        Finally

        End Try
    End Sub

#End Region


    ''' <summary>
    ''' Exports the view as currently displayed to the chosen path; cancelling the dialog exits
    ''' before anything is written.
    ''' </summary>
    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
        If SaveFile.ShowDialog() <> DialogResult.OK Then Exit Sub
        SaveFile.OverwritePrompt = True
        SaveFile.AddExtension = True
        grdCashFlowTrn.ExportToXls(SaveFile.FileName)
    End Sub

    ''' <summary>
    ''' Reloads whenever the currency box passes validation as focus leaves it, so changing currency
    ''' refreshes the grid without pressing the load button.
    ''' </summary>
    Private Sub cmbCurrency_Validated(sender As Object, e As EventArgs) Handles cmbCurrency.Validated

        Try
            If LoadCshFlow() = False Then
                Throw New System.Exception
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        Finally

        End Try
    End Sub


    ''' <summary>
    ''' Maps each visible row handle to its DataTable index, so sorting or filtering in the grid
    ''' still updates the right rows; hidden rows are left unchanged. CBool(CheckState) gives
    ''' Unchecked (0) False, while Checked (1) and Indeterminate (2) both give True.
    ''' </summary>
    Private Sub chkSelectAll_CheckedChanged(sender As Object, e As EventArgs) Handles chkSelectAll.CheckedChanged
        Try
            'Editing Datatable
            For i As Integer = 0 To grdCashFlowTrn.RowCount - 1
                Dim dataRowIndex As Integer = grdCashFlowTrn.ViewRowHandleToDataSourceIndex(i)
                DTCashFlowTrn(dataRowIndex)("Selection") = CBool(chkSelectAll.CheckState)
            Next

            grdCashFlowTrn.BestFitColumns()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        Finally

        End Try
    End Sub
End Class
