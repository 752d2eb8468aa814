' Shows the cash pool funds in one grid and, for the chosen fund, that fund's component cash rows
' in a second grid, with each row's cash available, units and amount and their totals in labels.
' LoadGrid does the loading for the first load, the reload buttons and focus changes in the fund
' grid. The runChangeRow, ControlEdit and loadAll flags stop event handlers from running again
' while code is changing the grids or rows. The edit, select and select-all handlers keep the
' total labels matched to the selected rows, and upload sends those label totals together with
' DTFund.
Imports FendarenServiceRef.FendarenServices
Imports FendarenServiceRef.RS_RadarCash.DsProCshFo

Public Class UcRCCashPoolFund

    Dim DTPoolFund As New CashPoolFundDataTable
    ''' <summary>
    ''' Component rows for the fund shown in the labels; LoadGrid replaces it and adds the Select,
    ''' CashAvailable, Unit and Amount columns, which the edit handlers, select-all and upload all
    ''' read.
    ''' </summary>
    Dim DTFund As New sp_GenCashPoolFundComponentDataTable
    ''' <summary>
    ''' False while LoadGrid(1) rebinds the fund grid, so the focus changes this causes do not start
    ''' a second LoadGrid(2) inside the first load.
    ''' </summary>
    Dim runChangeRow As Boolean = False
    ''' <summary>
    ''' True while CellValueChanged writes Unit or Amount itself, so the nested CellValueChanged
    ''' events raised by SetRowCellValue do nothing.
    ''' </summary>
    Dim ControlEdit As Boolean = False
    ''' <summary>
    ''' True while the select-all handler rewrites every Select flag, so CellValueChanging does not
    ''' also change the totals one row at a time.
    ''' </summary>
    Dim loadAll As Boolean = False
    ''' <summary>
    ''' Number of decimals used for units, read from the settings table when the control is created;
    ''' the trimmed text becomes an Integer by implicit conversion, so a non-numeric setting makes
    ''' creation fail.
    ''' </summary>
    Dim RndDecimal As Integer = UtilityService.GetDesc("S_Value", "_Setting", "S_Name", "UPUICRndDecimal", "").ToString.Trim

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()
    End Sub

    Private Sub UcRCCashPoolFund_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Focus events are muted during the first load and turned on once it finishes.
        runChangeRow = False

        LoadGrid(1)

        runChangeRow = True

    End Sub

    Private Sub ApplyUIText()
        lcFundCode.Text = ""
        lcFundName.Text = ""
        lcFundPrice.Text = ""
        lcCashAvailable.Text = ""
        lcUnit.Text = ""
        lcAmount.Text = ""

        btnLoad.Text = MYLanguage.Btn_Load
        btnUpload.Text = MYLanguage.Btn_UploadS
        btnRegenerateCF.Text = MYLanguage.Btn_RegenerateCashFlow
        btnPrint.Text = MYLanguage.Btn_PrintToExcel

        btnLoad.SuperTip = GetSuperTips(MYLanguage.Stt_LoadCashFlow, "Click to refresh Cash Pool Fund screen.")
        btnUpload.SuperTip = GetSuperTips(MYLanguage.Stt_Upload, "Click to upload all data.")
        btnRegenerateCF.SuperTip = GetSuperTips(MYLanguage.Stt_RegenerateCashFlow, MYLanguage.Stc_RegenerateCashFlow)
        btnPrint.SuperTip = GetSuperTips(MYLanguage.Stt_PrintExcel, MYLanguage.Stc_PrintExcel)
    End Sub

    ''' <summary>
    ''' A v_case of 1 fetches the fund list again and uses its first row; any other value keeps the
    ''' grid and uses the focused row. Both paths then fetch that fund's components and rebuild the
    ''' totals.
    ''' </summary>
    Private Sub LoadGrid(v_case As Integer)
        Try
            Dim QFND, FNM, PRC, STP, PCR As String

            ShowWaitForm(True)

            If v_case = 1 Then

                gcPoolFund.DataSource = Nothing
                DTPoolFund = Nothing
                DTPoolFund = RadarCashService.GetCashPoolFund
                gcPoolFund.DataSource = DTPoolFund

                gvPoolFund.BestFitColumns()

                ' Row 0 is read because rebinding a new data source leaves the focus on the first
                ' row.
                QFND = gvPoolFund.GetRowCellDisplayText(0, gvFundCode.FieldName)
                FNM = gvPoolFund.GetRowCellDisplayText(0, gvFundDesc.FieldName)
                ' The price is rounded to 6 places and held as text; later it is compared with 0
                ' and used as a divisor through implicit conversion.
                PRC = Math.Round(gvPoolFund.GetRowCellValue(0, "Price"), 6)
                STP = gvPoolFund.GetRowCellDisplayText(0, "S_Name")
                PCR = gvPoolFund.GetRowCellDisplayText(0, gvPricingCurrency.FieldName)

            Else

                QFND = gvPoolFund.GetRowCellDisplayText(gvPoolFund.FocusedRowHandle, gvFundCode.FieldName)
                FNM = gvPoolFund.GetRowCellDisplayText(gvPoolFund.FocusedRowHandle, gvFundDesc.FieldName)
                PRC = Math.Round(gvPoolFund.GetRowCellValue(gvPoolFund.FocusedRowHandle, "Price"), 6)
                STP = gvPoolFund.GetRowCellDisplayText(gvPoolFund.FocusedRowHandle, "S_Name")
                PCR = gvPoolFund.GetRowCellDisplayText(gvPoolFund.FocusedRowHandle, gvPricingCurrency.FieldName)
            End If

            lcFundCode.Text = QFND
            lcFundName.Text = FNM
            lcFundPrice.Text = PRC

            gcFund.DataSource = Nothing

            Dim CSH, FLW, AMT As Double

            CSH = 0
            FLW = 0
            AMT = 0

            ' The S_Name setting must contain CASHPOOLFUND, and only its last character is taken
            ' as the section number: "CashPoolFund1" gives 1 and "CashPoolFund12" gives 2; a last
            ' character that is not a digit fails the conversion.
            If STP.ToUpper.Contains("CASHPOOLFUND") Then

                Dim SectionPF As Integer = STP.Substring(STP.Length - 1)

                gcFund.DataSource = Nothing
                DTFund = Nothing
                ' Fund code, pricing currency and section pick the components; the "%%" arguments
                ' are wildcards.
                DTFund = RadarCashService.GetCashPoolFundComponent(UtilityService.GetBoBizDate(0, 0), UtilityService.GetBoBizDate(0, -1), "%%", "%%", "%%", SectionPF, 0, PCR, QFND)

            Else
                MessageBox.Show("Wrong defined naming in Global Setting -> Cash, example CashPoolFund1", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' An empty table keeps the column adds and totals below working, so the labels
                ' show zero.
                DTFund = New sp_GenCashPoolFundComponentDataTable
            End If

            ' These columns exist only on the client; they are added again to each table the
            ' service returns.
            DTFund.Columns.Add(New DataColumn("Select", GetType(Boolean)))
            DTFund.Columns.Add(New DataColumn("CashAvailable", GetType(Decimal)))
            DTFund.Columns.Add(New DataColumn("Unit", GetType(Decimal)))
            DTFund.Columns.Add(New DataColumn("Amount", GetType(Decimal)))

            If DTFund.Rows.Count > 0 Then
                For i As Integer = 0 To DTFund.Rows.Count - 1
                    DTFund(i)("Select") = True
                    ' For example, a bank balance of 1000, inflow 200 and outflow -300 give cash
                    ' available 900; the three values are simply added.
                    DTFund(i)("CashAvailable") = DTFund(i)("GLBankBalance") + DTFund(i)("Inflow") + DTFund(i)("Outflow")

                    ' A zero price would mean dividing by zero, so it gives zero units and amount;
                    ' rows with fund code TI9889 are always set to zero as well.
                    If PRC = 0 Or DTFund(i)("qFundCode") = "TI9889" Then
                        DTFund(i)("Unit") = 0
                        DTFund(i)("Amount") = 0
                    Else
                        ' With cash available 900 and price 1.5 this gives 600 units, rounded to
                        ' RndDecimal places.
                        DTFund(i)("Unit") = Math.Round(DTFund(i)("CashAvailable") / PRC, RndDecimal)
                        DTFund(i)("Amount") = Math.Round(DTFund(i)("CashAvailable"), RndDecimal)
                    End If

                    ' Every row was just marked selected, so the totals include all rows.
                    CSH = CSH + DTFund(i)("CashAvailable")
                    FLW = FLW + DTFund(i)("Unit")
                    AMT = AMT + DTFund(i)("Amount")

                Next

                ' Setting this raises CheckedChanged only if the value changes; that handler sums
                ' the same totals from DTFund.
                ceSelectAll.Checked = True

                gcFund.DataSource = DTFund

                gvFund.BestFitColumns()

                ' The unit column shows as many decimals as the units were rounded to.
                gvUnit.DisplayFormat.FormatString = "N" & RndDecimal
            End If

            ' The labels hold formatted text that later handlers and upload turn back into numbers
            ' with CDbl, so their format is part of the data path.
            lcCashAvailable.Text = Format(CSH, "N2").ToString
            lcUnit.Text = Format(FLW, "N" & RndDecimal).ToString
            lcAmount.Text = Format(AMT, "N2").ToString

            ShowWaitForm(False)

        Catch ex As Exception
            ShowWaitForm(False)
            ' The exception policy decides whether the error is thrown again after it is handled.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnLoad_Click(sender As Object, e As EventArgs) Handles btnLoad.Click
        runChangeRow = False

        LoadGrid(1)

        runChangeRow = True
    End Sub

    ''' <summary>
    ''' Loads the components of the newly focused fund, except during a full reload.
    ''' </summary>
    Private Sub gvPoolFund_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles gvPoolFund.FocusedRowChanged

        If runChangeRow = True Then

            LoadGrid(2)

        End If

    End Sub

    ''' <summary>
    ''' Sends the unit and amount totals from the labels, the fund code label, and the price and
    ''' currency of the focused fund row. The whole DTFund goes with them, unselected rows included,
    ''' each keeping its Select flag.
    ''' </summary>
    Private Sub btnUpload_Click(sender As Object, e As EventArgs) Handles btnUpload.Click
        Try
            Dim strRet As Boolean

            If MessageBox.Show("Are you sure to upload " & lcFundCode.Text & "?", "Confirmation", MessageBoxButtons.OKCancel, MessageBoxIcon.Information) = DialogResult.OK Then
                ShowWaitForm(True)

                ' CDbl reads the N-formatted label text, group separators included, using the
                ' current culture.
                strRet = RadarCashService.UploadCashPoolFund(CDbl(lcAmount.Text), CDbl(lcUnit.Text), lcFundCode.Text, CDbl(gvPoolFund.GetRowCellValue(gvPoolFund.FocusedRowHandle, "Price")), CStr(gvPoolFund.GetRowCellValue(gvPoolFund.FocusedRowHandle, "PricingCurrency")), DTFund)

                If strRet = False Then
                    ShowWaitForm(False)
                    MessageBox.Show("Upload Failed!", "Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    ShowWaitForm(False)
                    MessageBox.Show("Done!", "DONE", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If

        Catch ex As Exception
            ShowWaitForm(False)
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub btnRegenerateCF_Click(sender As Object, e As EventArgs) Handles btnRegenerateCF.Click
        ' Any answer except No goes ahead: cash flow is rebuilt on the server, then the screen
        ' reloads as a fresh load with focus events muted.
        If MessageBox.Show(MYLanguage.Str_MsgRegenerateCashFlow, MYLanguage.Str_Confirmation, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.No Then

            Try
                ShowWaitForm(True)

                'Regenerate Cash Flow
                ProcessingService.SodGenTranCsh(0, "")

                runChangeRow = False

                LoadGrid(1)

                runChangeRow = True

                ShowWaitForm(False)

                MessageBox.Show("Cash Flow Regenerated", MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch ex As Exception
                ShowWaitForm(False)
                If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                    Throw
                End If
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Editing Unit sets Amount to price times units, rounded to 2: price 1.5 and 100 units give
    ''' 150. Editing Amount sets units to amount over price. A negative value is a sale and is
    ''' capped by MarketValue. With market value 300, price 1.5 and -250 units, 375 is more than
    ''' 300, so units become -200 and amount -300.
    ''' </summary>
    Private Sub gvFund_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gvFund.CellValueChanged

        If ControlEdit = False Then

            If e.Column.FieldName = gvUnit.FieldName Then
                ControlEdit = True

                ' The price comes from the fund price label, which holds the price rounded to 6
                ' places.
                gvFund.SetRowCellValue(e.RowHandle, gvAmount.FieldName, Math.Round(CDec(lcFundPrice.Text) * e.Value, 2))

                If gvFund.GetRowCellValue(e.RowHandle, gvUnit.FieldName) < 0 Then
                    If Math.Abs(gvFund.GetRowCellValue(e.RowHandle, gvMarketValue.FieldName)) - Math.Abs(CDec(lcFundPrice.Text) * gvFund.GetRowCellValue(e.RowHandle, gvUnit.FieldName)) < 0 Then
                        MessageBox.Show("Cannot sell more than Holding!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        gvFund.SetRowCellValue(e.RowHandle, gvUnit.FieldName, (-1) * Math.Round(gvFund.GetRowCellValue(e.RowHandle, gvMarketValue.FieldName) / CDec(lcFundPrice.Text), 2))
                        gvFund.SetRowCellValue(e.RowHandle, gvAmount.FieldName, (-1) * gvFund.GetRowCellValue(e.RowHandle, gvMarketValue.FieldName))
                    End If
                End If

                ControlEdit = False
            End If

            If e.Column.FieldName = gvAmount.FieldName Then
                ControlEdit = True

                ' Units made from an amount are rounded to 2 places here, not to RndDecimal.
                gvFund.SetRowCellValue(e.RowHandle, gvUnit.FieldName, Math.Round(gvFund.GetRowCellValue(e.RowHandle, gvAmount.FieldName) / CDec(lcFundPrice.Text), 2))

                If gvFund.GetRowCellValue(e.RowHandle, gvAmount.FieldName) < 0 Then
                    If Math.Abs(gvFund.GetRowCellValue(e.RowHandle, gvMarketValue.FieldName)) - Math.Abs(gvFund.GetRowCellValue(e.RowHandle, gvAmount.FieldName)) < 0 Then
                        MessageBox.Show("Cannot sell more than Holding!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        gvFund.SetRowCellValue(e.RowHandle, gvUnit.FieldName, (-1) * Math.Round(gvFund.GetRowCellValue(e.RowHandle, gvMarketValue.FieldName) / CDec(lcFundPrice.Text), 2))
                        gvFund.SetRowCellValue(e.RowHandle, gvAmount.FieldName, (-1) * gvFund.GetRowCellValue(e.RowHandle, gvMarketValue.FieldName))
                    End If
                End If

                ControlEdit = False
            End If

            ' After any edit that is not nested, the totals are summed again from scratch over the
            ' selected rows only.
            Dim FLW, AMT, CSH As Double

            FLW = 0
            AMT = 0
            CSH = 0

            For i As Integer = 0 To DTFund.Rows.Count - 1
                If DTFund(i)("Select") = True Then
                    FLW = FLW + DTFund(i)("Unit")
                    AMT = AMT + DTFund(i)("Amount")
                    CSH = CSH + DTFund(i)("CashAvailable")
                End If
            Next

            lcUnit.Text = Format(FLW, "N" & RndDecimal).ToString
            lcAmount.Text = Format(AMT, "N2").ToString
            lcCashAvailable.Text = Format(CSH, "N2").ToString

        End If

    End Sub

    ''' <summary>
    ''' Runs before the new Select value is committed. e.Value is the new state, so the row's unit,
    ''' amount and cash are added to or taken from the totals parsed out of the labels.
    ''' </summary>
    Private Sub gvFund_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gvFund.CellValueChanging

        If loadAll = False Then

            If e.Column.FieldName = "Select" Then
                Dim FLW, AMT, CSH As Double

                If e.Value = False Then

                    FLW = CDbl(lcUnit.Text) - gvFund.GetRowCellValue(e.RowHandle, "Unit")
                    AMT = CDbl(lcAmount.Text) - gvFund.GetRowCellValue(e.RowHandle, "Amount")
                    CSH = CDbl(lcCashAvailable.Text) - gvFund.GetRowCellValue(e.RowHandle, "CashAvailable")

                    lcUnit.Text = Format(FLW, "N" & RndDecimal).ToString
                    lcAmount.Text = Format(AMT, "N2").ToString
                    lcCashAvailable.Text = Format(CSH, "N2").ToString

                Else

                    FLW = CDbl(lcUnit.Text) + gvFund.GetRowCellValue(e.RowHandle, "Unit")
                    AMT = CDbl(lcAmount.Text) + gvFund.GetRowCellValue(e.RowHandle, "Amount")
                    CSH = CDbl(lcCashAvailable.Text) + gvFund.GetRowCellValue(e.RowHandle, "CashAvailable")

                    lcUnit.Text = Format(FLW, "N" & RndDecimal).ToString
                    lcAmount.Text = Format(AMT, "N2").ToString
                    lcCashAvailable.Text = Format(CSH, "N2").ToString

                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Checking sets every row selected and sums all rows. Unchecking clears every row and sets the
    ''' totals to zero. Both do nothing when the table is empty.
    ''' </summary>
    Private Sub ceSelectAll_CheckedChanged(sender As Object, e As EventArgs) Handles ceSelectAll.CheckedChanged

        loadAll = True

        If ceSelectAll.Checked = True Then
            If DTFund.Rows.Count > 0 Then

                Dim FLW, AMT, CSH As Double

                FLW = 0
                AMT = 0
                CSH = 0

                For i As Integer = 0 To DTFund.Rows.Count - 1
                    DTFund(i)("Select") = True

                    FLW = FLW + DTFund(i)("Unit")
                    AMT = AMT + DTFund(i)("Amount")
                    CSH = CSH + DTFund(i)("CashAvailable")
                Next

                lcUnit.Text = Format(FLW, "N" & RndDecimal).ToString
                lcAmount.Text = Format(AMT, "N2").ToString
                lcCashAvailable.Text = Format(CSH, "N2").ToString

            End If
        Else
            If DTFund.Rows.Count > 0 Then
                For i As Integer = 0 To DTFund.Rows.Count - 1
                    DTFund(i)("Select") = False
                Next

                lcUnit.Text = Format(0, "N" & RndDecimal).ToString
                lcAmount.Text = Format(0, "N2").ToString
                lcCashAvailable.Text = Format(0, "N2").ToString
            End If
        End If

        loadAll = False

    End Sub

    ''' <summary>
    ''' Reads the fund code and currency of the focused component row and fetches its cash
    ''' projection summary, with the current business date as both start and end, for the drill-down
    ''' form.
    ''' </summary>
    Private Sub gcFund_DoubleClick(sender As Object, e As EventArgs) Handles gcFund.DoubleClick
        Try
            Dim dtPB As New DataTable
            Dim v As String
            Dim v2 As String

            v = gvFund.GetRowCellDisplayText(gvFund.FocusedRowHandle, gvFundCode2.FieldName)
            v2 = gvFund.GetRowCellDisplayText(gvFund.FocusedRowHandle, gvqCurrency2.FieldName)

            Dim bizDate As Date = UtilityService.GetBoBizDate(0, 0)

            dtPB = RadarCashService.GetCashProjectionSummaryByTodaySettFlag(v, bizDate, bizDate, 0, v2)

            Dim frm As New FormRCFundBankDetailsDrillDown(dtPB)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Writes the component grid to an .xls file once write access to the chosen path is checked; a
    ''' cancelled dialog leaves the name empty and nothing is written.
    ''' </summary>
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        Try
            Dim FD As New SaveFileDialog

            With FD
                .Filter = "Excel file|*.xls"
            End With

            FD.ShowDialog()

            If FD.FileName <> "" Then
                Dim strmsg As String = ""
                If CheckFileAccess(FD.FileName, "W", strmsg) = True Then
                    gcFund.ExportToXls(FD.FileName)
                Else
                    MessageBox.Show(strmsg, MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub ShowWaitForm(bCaption As Boolean)
        Try
            If bCaption Then
                Dim splashtype As Type = GetType(FormProcessing)
                ' Any wait form already open is closed first, so only one is shown at a time.
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, splashtype, True, True)
            Else
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub SetWaitFormText(ByVal v_sCaption As String, Optional ByVal v_sDesc As String = "")
        Try

            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormCaption(v_sCaption)
            ' " Please wait..." is always appended to the description, so an empty description
            ' shows only that text.
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription(v_sDesc & " Please wait...")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
