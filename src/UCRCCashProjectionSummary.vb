' A user control that loads a cash projection summary for a fund-code filter into a DevExpress
' pivot grid, covering the business date through 30 work days ahead. In the Load event, the
' currency-mode combo gets two localized items, and Init seeds the fund filter with "%%" and turns
' running totals on. The Load button fetches two tables from the cash service, one with GL bank
' balance and one without. The GL checkbox then swaps the pivot's data source between them without
' fetching again. Double-clicking a cell fetches detail rows for that fund and settlement date,
' but only while running totals are off.
Imports FendarenServiceRef
Imports FendarenServiceRef.nsEfficientData

Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports FendarenControls
Imports FendarenServiceRef.RS_RadarCash
Imports DevExpress.XtraPivotGrid
Imports DevExpress.Utils

Public Class UCRCCashProjectionSummary
    ''' <summary>
    ''' Field initializers run once, when the control is constructed, so every later load uses the
    ''' business date in effect at that moment.
    ''' </summary>
    Dim dtTodayBizDate As DateTime = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    Dim sGlobalCurrency As String = FendarenServices.UtilityService.GetCompanySetting("GlobalCurrency")
    Private C As New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn


    ''' <summary>
    ''' ApplyUIText fills these from the language resource. strCmdForeignItem0 and
    ''' strCmdForeignItem1 are both the combo's items and the keys that LoadGrid and the
    ''' double-click handler map back to a mode index. If the two texts were equal, Select Case
    ''' would always pick the first branch, index 0.
    ''' </summary>
    Public strReady As String = ""
    Public strCmdForeignItem0 As String = ""
    Public strCmdForeignItem1 As String = ""
    Public strLoading As String = ""
    Public strDone As String = ""

    ''' <summary>
    ''' This has to run before the Load event, because that handler adds strCmdForeignItem0 and
    ''' strCmdForeignItem1 to the combo and Init puts strCmdForeignItem0 in it.
    ''' </summary>
    Private Sub ApplyUIText()

        lblFundCode.Text = MYLanguage.Lbl_FundCode
        lbl_LocalForeignCurrency.Text = MYLanguage.Lbl_LocalForeignCurrency
        lblCashProjectionSummaryInstruction.Text = MYLanguage.Lbl_CashProjectionSummaryInstruction

        dTotalSum.Caption = MYLanguage.Col_TotalCashFlow
        dFundName.Caption = MYLanguage.Col_FundName
        dFundCode.Caption = MYLanguage.Col_FundCode
        dStockCurrency.Caption = MYLanguage.Col_StockCurrency
        dCategory.Caption = MYLanguage.Col_Category
        dSetDate.Caption = MYLanguage.Col_SettlementDate

        btnLoad.Text = MYLanguage.Btn_Load
        btnPrint.Text = MYLanguage.Btn_Print
        btnToExcel.Text = MYLanguage.Btn_PrintToExcel
        GcCashProjectionSummary.Text = MYLanguage.Hdr_FilterCriteria
        strReady = MYLanguage.Str_Ready
        strLoading = MYLanguage.Str_Loading
        strDone = MYLanguage.Str_Done

        chkCumalative.Text = MYLanguage.Str_Cumulative
        chkGLBankBalance.Text = MYLanguage.Col_GLBankBalance
        strCmdForeignItem0 = MYLanguage.Str_CmdForeignItem0
        strCmdForeignItem1 = MYLanguage.Str_CmdForeignItem1

        btnLoad.SuperTip = GetSuperTips(MYLanguage.Stt_LoadCashFlow, MYLanguage.Stc_LoadCashFlow)
        btnPrint.SuperTip = GetSuperTips(MYLanguage.Stt_Print, MYLanguage.Stc_Print)

        cmbFundCode.SuperTip = GetSuperTips(MYLanguage.Stt_FundCode, MYLanguage.Stc_FundCode)

        cmdForeign.SuperTip = GetSuperTips(MYLanguage.Stt_StockSettlementCurrency, MYLanguage.Stc_StockSettlementCurrency)

    End Sub

    ''' <summary>
    ''' InitializeComponent must come first so the controls exist before ApplyUIText sets their
    ''' captions. Only the fund combo gets the popup-reload handlers.
    ''' </summary>
    Public Sub New()
        Try
            InitializeComponent()
            ApplyUIText()

            AddHandler cmbFundCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
            AddHandler cmbFundCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Dispatches on the upper-cased control name. Only cmbFundCode is recognised, so any other
    ''' lookup passed here does nothing. v_sKey carries typed text through to QuickCMBLoad.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Dim MyCmb As String = UCase(v_ObjCmb.Name)
        Select Case MyCmb
            Case "CMBFUNDCODE"
                ModClientUtility.QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
        End Select
    End Sub


    ''' <summary>
    ''' The Ellipsis button and every other button kind except OK reload the fund list and then open
    ''' its popup. The OK button leaves the list as it is.
    ''' </summary>
    Private Sub cmbControl_ButtonPressed(sender As Object, e As ButtonPressedEventArgs)
        Try
            Select Case e.Button.Kind
                Case ButtonPredefines.Ellipsis
                    LoadCMB(CType(sender, LookUpEdit))
                    sender.ShowPopup()
                Case ButtonPredefines.OK
                    'Do Nothing
                Case Else
                    LoadCMB(CType(sender, LookUpEdit))
                    sender.ShowPopup()
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Fires when the typed text is not among the list values. The list is reloaded with that text
    ''' as the key, then reopened. sender is Object, so Text and ShowPopup are resolved by late
    ''' binding.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' In VB, comparing a string with Nothing treats Nothing as an empty string, so empty
            ' text is skipped as well.
            If sender.Text <> Nothing Then
                LoadCMB(CType(sender, LookUpEdit), CStr(sender.text))
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' This differs from LoadCMB only in its last QuickCMBLoad argument, 1 instead of 0. "%%" is
    ''' the same value btnLoad_Click puts in place of an empty filter.
    ''' </summary>
    Public Sub Init()
        Try
            ModClientUtility.QuickCMBLoad("FUNDSDF", cmbFundCode, Nothing, Nothing, Nothing, Nothing, Nothing, 0, 1)
            cmbFundCode.Text = "%%"

            ' Selecting the first item makes LoadGrid and the drill-down resolve the mode index to
            ' 0.
            cmdForeign.Text = strCmdForeignItem0
            chkCumalative.EditValue = True

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Both tables are cached so the GL checkbox can switch sources without calling the service.
    ''' Before the first load they are empty tables. If a load fails partway, one or both can be
    ''' left Nothing.
    ''' </summary>
    Private DTCashFlow As New DataTable
    Private DTCashFlowGL As New DataTable

    Private Sub LoadGrid(ByVal v_sFundCode As String)
        Try

            ShowWaitForm(True)
            ' The window starts at the business date. Its end is found by GetWorkDay stepping 30
            ' work days forward, using the country looked up for the global currency code.
            Dim dPosDate As DateTime = dtTodayBizDate

            Dim dStartDate As DateTime
            Dim dPosEndDate As DateTime


            Dim sCountryID As String = FendarenServices.UtilityService.GetDesc("qCountryID", "aaAAACurrencySdf", "qCurrencyCode", sGlobalCurrency, "")
            dStartDate = FendarenServices.UtilityService.GetWorkDay(dPosDate, -1, sCountryID)
            dPosEndDate = FendarenServices.UtilityService.GetWorkDay(dPosDate, 30, sCountryID)

            Dim iCmdForeignIndex As Integer
            ' Text that matches neither localized item, such as an empty combo, falls back to
            ' index 0.
            Select Case CStr(cmdForeign.EditValue)
                Case strCmdForeignItem0
                    iCmdForeignIndex = 0
                Case strCmdForeignItem1
                    iCmdForeignIndex = 1
                Case Else
                    iCmdForeignIndex = 0
            End Select

            'RetrieveData
            DTCashFlow = Nothing
            DTCashFlowGL = Nothing

            ' Both variants are fetched on every load, whatever the checkbox state, so toggling
            ' afterwards shows data from this same load.
            DTCashFlowGL = FendarenServices.RadarCashService.GetCashProjectionSummarywithGLBankBalance(v_sFundCode, dPosDate, dPosEndDate, iCmdForeignIndex)
            DTCashFlow = FendarenServices.RadarCashService.GetCashProjectionSummary(v_sFundCode, dPosDate, dPosEndDate, iCmdForeignIndex)
            If chkGLBankBalance.Checked = True Then
                PivotGridControl1.Enabled = True
                PivotGridControl1.DataSource = DTCashFlowGL
            Else
                PivotGridControl1.Enabled = True
                PivotGridControl1.DataSource = DTCashFlow
            End If


            ' Column widths are fitted after the new data source is bound, so they reflect the
            ' fresh rows.
            PivotGridControl1.BestFit(dFundCode)
            PivotGridControl1.BestFit(dCategory)
            PivotGridControl1.BestFit(dFundName)
            PivotGridControl1.BestFit(dSetDate)

            ShowWaitForm(False)

        Catch ex As Exception
            ' The splash form is closed here too, so a failed service call does not leave it open
            ' over the control.
            ShowWaitForm(False)
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    ''' <summary>
    ''' A blank filter becomes "%%" and is written back into the combo. Once the grid is loaded, the
    ''' checkbox handler runs so the SetDate running-total setting matches the checkbox.
    ''' </summary>
    Private Sub btnLoad_Click(sender As Object, e As EventArgs) Handles btnLoad.Click
        If cmbFundCode.Text = "" Then
            cmbFundCode.Text = "%%"
        End If
        LoadGrid(cmbFundCode.Text)
        chkCumalative_CheckedChanged(sender, e)
    End Sub

    Private Sub btnPrint_(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Try
            ' Smart vertical splitting and landscape orientation are set again before each
            ' preview.
            PivotGridControl1.OptionsPrint.VerticalContentSplitting = DevExpress.XtraPrinting.VerticalContentSplitting.Smart
            PivotGridControl1.OptionsPrint.PageSettings.Landscape = True

            PivotGridControl1.ShowPrintPreview()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub



    ''' <summary>
    ''' A drill-down needs per-date figures, so it is refused while the running total makes each
    ''' cell cumulative. The fund code comes from the row field value at e.RowIndex and the
    ''' settlement date from the column field value at e.ColumnIndex. The pivot field names
    ''' "qFundCode" and "SetDate" must match the bound columns.
    ''' </summary>
    Private Sub PivotGridControl1_CellDoubleClick(sender As Object, e As PivotCellEventArgs) Handles PivotGridControl1.CellDoubleClick
        Try
            If chkCumalative.EditValue = True Then
                MsgBox("To show details, you must uncheck Cumalative Running Total.")
            Else
                Dim sFundCode As Object = ""
                Dim dSetDate As Object = ""
                Dim iCmdForeignIndex As Integer
                Select Case CStr(cmdForeign.EditValue)
                    Case strCmdForeignItem0
                        iCmdForeignIndex = 0
                    Case strCmdForeignItem1
                        iCmdForeignIndex = 1
                    Case Else
                        iCmdForeignIndex = 0
                End Select
                sFundCode = PivotGridControl1.GetFieldValue(PivotGridControl1.Fields("qFundCode"), e.RowIndex)
                dSetDate = PivotGridControl1.GetFieldValue(PivotGridControl1.Fields("SetDate"), e.ColumnIndex)


                ' The mode index is worked out as in LoadGrid, so the detail rows use the same
                ' local or foreign setting as the summary.
                Dim DTCashFlowDetail As DataTable = FendarenServices.RadarCashService.GetCashProjection(CDate(dSetDate), CStr(sFundCode), iCmdForeignIndex)

                ' The detail table goes to the drill-down form through its constructor.
                Dim frm As New FormRCCashProjectionDrillDown(DTCashFlowDetail)
                frm = Nothing


            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' The combo items are rebuilt from the localized strings before Init selects the first one.
    ''' Without the Clear, a repeated Load would add duplicate items.
    ''' </summary>
    Private Sub UCRCCashProjectionSummary_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

        Try
            cmdForeign.Properties.Items.Clear()

            cmdForeign.Properties.Items.Add(strCmdForeignItem0)
            cmdForeign.Properties.Items.Add(strCmdForeignItem1)
            Init()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    ''' <summary>
    ''' Switches cumulative totals along the settlement-date field. btnLoad_Click also calls this
    ''' after rebinding, so the grid follows the checkbox.
    ''' </summary>
    Private Sub chkCumalative_CheckedChanged(sender As Object, e As EventArgs) Handles chkCumalative.CheckedChanged
        Try
            PivotGridControl1.Fields("SetDate").RunningTotal = chkCumalative.Checked
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Only the source is swapped, with no service call. The grid shows whichever cached table the
    ''' last load filled.
    ''' </summary>
    Private Sub chkGLBankBalance_CheckedChanged(sender As Object, e As EventArgs) Handles chkGLBankBalance.CheckedChanged
        Try
            If chkGLBankBalance.Checked = True Then
                PivotGridControl1.Enabled = True
                PivotGridControl1.DataSource = DTCashFlowGL
            Else
                PivotGridControl1.Enabled = True
                PivotGridControl1.DataSource = DTCashFlow
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub
    ''' <summary>
    ''' Any open splash form is closed first, so repeated calls with True never stack two wait
    ''' forms. A call with False only closes it.
    ''' </summary>
    Private Sub ShowWaitForm(ByVal bCaption As Boolean)
        Try
            If bCaption = True Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(FormProcessing), True, True)
            Else
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub
    ''' <summary>
    ''' The description always ends with " Please wait...". With the default empty description, that
    ''' text appears with a leading space.
    ''' </summary>
    Private Sub SetWaitFormText(ByVal v_sCaption As String, Optional ByVal v_sDesc As String = "")
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormCaption(v_sCaption)
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription(v_sDesc & " Please wait...")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


    Private Sub cmdForeign_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdForeign.EditValueChanged

    End Sub

    Private Sub btnToExcel_Click(sender As Object, e As EventArgs) Handles btnToExcel.Click
        ExportPivotGridToExcel()

    End Sub

    ''' <summary>
    ''' The dialog is disposed by Using. Export writes the pivot grid as it is currently displayed,
    ''' including any running totals and the chosen data source, to the chosen path.
    ''' </summary>
    Private Sub ExportPivotGridToExcel()
        Using saveFileDialog As New SaveFileDialog()
        saveFileDialog.Filter = "Excel Files|*.xlsx;*.xls|All Files|*.*"
        saveFileDialog.Title = "Save Pivot Grid Data"

        If saveFileDialog.ShowDialog() = DialogResult.OK Then
            Dim selectedPath = saveFileDialog.FileName
            Try
                PivotGridControl1.ExportToXlsx(selectedPath)
                MessageBox.Show("Data has been successfully exported to Excel.", "Export Complete", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch ex As Exception
                If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
            End Try
        End If
        End Using
    End Sub
End Class
