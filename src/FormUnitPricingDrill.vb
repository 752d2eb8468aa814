''' <summary>
''' Shows a read-only grid of the detail rows behind one figure of a fund's unit pricing for one
''' valuation date, chosen by a group ID and a subgroup ID. The constructor stores the fund, dates,
''' group and multi-class settings in fields, then calls one loader picked by the group ID; for
''' investments it first maps the subgroup to an asset class code. Each loader fetches a DataTable
''' from a service and clears the grid's columns. It then builds a new table and matching grid
''' columns through CreateGridColumn, copies and formats each source row, binds the table and adds
''' sum footers through SetSumCol. Multi-class types 4 and 5 switch the cash flag and investment
''' loaders to the multi-class service calls and add base or class currency columns. The cell
''' painting, Excel export and double-click handlers all work on whatever the loader bound.
''' </summary>
Public Class FormUnitPricingDrill

    ''' <summary>
    ''' Fund whose figures are drilled into. Every service call receives it, and the transaction
    ''' drill builds it into its row filter.
    ''' </summary>
    Private VarFundCode As String
    ''' <summary>
    ''' Valuation date being explained. It is the closed upper bound of the transaction period and
    ''' the date passed to the detail services.
    ''' </summary>
    Private VarValDate As Date
    ''' <summary>
    ''' Previous valuation date. It is the open lower bound of the transaction period and is also
    ''' handed to the account movement drill.
    ''' </summary>
    Private VarLstValDate As Date
    ''' <summary>
    ''' Chooses the loader in the constructor. The double-click handler compares it with "Cash Flag"
    ''' to decide whether a row can be drilled further.
    ''' </summary>
    Private VarGroupID As String
    ''' <summary>
    ''' Subgroup of the figure. For "Investment" it is mapped to an asset class code; for "Cash
    ''' Flag" it is prefixed with "CF " to pick a GL filter.
    ''' </summary>
    Private VarSubGroupID As String
    Private C As New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    ''' <summary>
    ''' Holds "Profit" or "Interest", depending on the company setting read in the constructor. Only
    ''' captions use it: the field names stay "Interest Rate", "Accrued Interest" and "Book Value
    ''' 1Int", so row assignments and sums do not depend on the wording.
    ''' </summary>
    Private VarIntTerm As String = ""
    Private VarMCR As Double
    Private VarExchgRate As Double
    ''' <summary>
    ''' Multi-class pricing type. Values 4 and 5 route the cash flag and investment drills to the
    ''' multi-class service calls and add base currency columns. Only 5 also adds the class currency
    ''' columns; any other value uses the single-class calls.
    ''' </summary>
    Private VarUPMultiClassType As Short
    ''' <summary>
    ''' Base currency of the fund, fetched once in the constructor and passed to the multi-class
    ''' investment detail call.
    ''' </summary>
    Private VarBFundCur As String
    Private VarMCFundCur As String
    ''' <summary>
    ''' Multi-class fund code given to the multi-class service calls. The constructor replaces it
    ''' with "%%" when it equals the fund's own code.
    ''' </summary>
    Private VarMCFundCode As String
    ' The GL filter of each cash flow subgroup that the CF drill sends to the service (defined nowhere in the files: the subgroup's name).
    Private VarrCFCash As String = "CF Cash", VarrCFTradeDebtor As String = "CF Trade Debtor", VarrCFTrdeCreditor As String = "CF Trade Creditor"
    Private VarrCFMgmtDebtor As String = "CF Management Debtor", VarrCFMgmtCreditor As String = "CF Management Creditor", VarrCFDividendAccrual As String = "CF Dividend Accrual"
    Private VarrCFDividendTaxRecoverable As String = "CF Dividend Tax Recoverable", VarrCFOtherDebtor As String = "CF Other Debtor", VarrCFOtherCreditor As String = "CF Other Creditor"
    Private VarrCFProvisionTax As String = "CF Provision Tax", VarrCFProvisionDeferTax As String = "CF Provision Deffer Tax", VarrCFProvisionDistribution As String = "CF Provision Distribution"
    Private VarrCFMgmtFee As String = "CF Management Fee BF", VarrCFMgmtRebate As String = "CF Management Rebate BF", VarrCFTrusteeFee As String = "CF Trustee Fee BF"
    Private VarrCFAuditorFee As String = "CF Auditor Fee BF", VarrCFCustodianFee As String = "CF Custodian Fee BF", VarrCFBrokerageFee As String = "CF Brokerage Fee BF"
    ''' <summary>
    ''' Besides their own subgroups, the three "Oth. Chrgs" filters are also sent for the Tax Agent
    ''' Fee, Printing Cost and Shariah Advisory Fee subgroups in LoadCFDrill. Changing one of these
    ''' values therefore changes two drills.
    ''' </summary>
    Private VarrCFOthChrges1 As String = "CF Oth. Chrgs 1 BF", VarrCFOthChrges2 As String = "CF Oth. Chrgs 2 BF", VarrCFOthChrge3 As String = "CF Oth. Chrgs 3 BF"
    Private VarrCFLicenseFee As String = "CF Licenses Fee BF", VarrCFGSTRevCharge As String = "CF GST Reverse Charge BF", VarrCFPerfmFee As String = "CF Performance Fee BF"
    Private VarrCFAUMChrges1 As String = "CF AUM Charges 1 BF", VarrCFAUMChrges2 As String = "CF AUM Charges 2 BF"

#Region "Preparation"

    ''' <summary>
    ''' Paints money cells red when they are negative. Only the field names listed here are checked,
    ''' so columns such as "Accrued Interest", "Clean Market Value" or "Market Value BC" keep the
    ''' default colour whatever their sign.
    ''' </summary>
    Private Sub GridViewDrill_CustomDrawCell(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles GridViewDrill.CustomDrawCell
        Try
            Dim v_sFieldName As String
            v_sFieldName = e.Column.FieldName
            Select Case v_sFieldName
                Case "Unit Face Value", "Cost SC", "Cost FC", "Book Value", "Book Value 1Int", "Unrealised Gains Stock", "Unrealised Gains Exchg", "Ref Market Value FC", "Market Value SC", "Market Value FC", "Val Gains"
                    ' Most cells hold text written by FormatNumber with parentheses turned off, so
                    ' a negative is stored as "-1,250.00" and CDbl turns it back into -1250. A
                    ' cell that cannot be converted, such as a DBNull, throws here and is handled
                    ' by the catch below.
                    If CDbl(e.CellValue) < 0 Then
                        e.Appearance.ForeColor = Color.Red
                    End If
            End Select
        Catch ex As Exception
            ' The exception goes to the "PresentationPolicy" exception handling policy. The
            ' original exception, with its stack trace, is rethrown only when that policy returns
            ' True; otherwise the handler ends quietly and the form stays open.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Writes the bound grid to an .xls file at the path the user picks. The dialog result is not
    ''' read: a cancelled dialog leaves FileName empty, and the check below then skips the export.
    ''' </summary>
    Private Sub btnExportToExcel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnExportToExcel.Click
        Try
            Dim v_sFileName As New SaveFileDialog
            v_sFileName.Filter = "Excel file|*.xls"
            v_sFileName.ShowDialog()
            If Not v_sFileName.FileName = "" Then
                GridDrill.ExportToXls(v_sFileName.FileName)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Copies the drill parameters into fields before any loader runs, because every loader reads
    ''' the fields rather than its own arguments. It then runs exactly one loader chosen by the
    ''' group ID. A group ID matching no case leaves the grid with no columns and no data.
    ''' </summary>
    Public Sub New(ByVal v_sFundCode As String, ByVal v_dtValDate As Date, ByVal v_dtLstValDate As Date, _
                   ByVal v_sGroupID As String, ByVal v_sSubGroupID As String, ByVal v_iUPMultiClassType As Short, ByVal v_dMCR As Double, ByVal v_dExchangeRate As Double, ByVal v_sMCCurrency As String, ByVal v_sMCFundCode As String)

        InitializeComponent()
        ' Captions are set before the loaders run, so the button and the window title come from
        ' the current language object.
        ApplyUIText()

        ' IIf evaluates both branches and converts the setting to Boolean. A set Islamic flag
        ' gives "Profit" and anything else gives "Interest"; the investment drill then uses the
        ' word in its captions.
        VarIntTerm = IIf(FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting("CoIslamicFlag"), "Profit", "Interest")
        VarFundCode = v_sFundCode
        VarValDate = v_dtValDate
        VarLstValDate = v_dtLstValDate
        VarGroupID = v_sGroupID
        VarSubGroupID = v_sSubGroupID
        VarUPMultiClassType = v_iUPMultiClassType
        VarMCR = v_dMCR
        VarExchgRate = v_dExchangeRate
        ' One service call per form, made before the dispatch below, because LoadInvDrill needs
        ' the base currency for the multi-class call.
        VarBFundCur = FendarenServiceRef.FendarenServices.UtilityService.GetBaseFundCurrency(v_sFundCode)
        VarMCFundCur = v_sMCCurrency
        ' A multi-class fund code equal to the fund itself is not sent as a code; "%%" goes to the
        ' multi-class services in its place.
        VarMCFundCode = IIf(v_sMCFundCode = v_sFundCode, "%%", v_sMCFundCode)

        Select Case VarGroupID
            Case "Investment"
                Dim VarTempCode As String = ""
                ' Maps the investment subgroup to the asset class code the detail service filters
                ' on. "Derivatives" and "Trusts" map to two codes joined by "|". "Repo" maps to
                ' "CSH", which switches LoadInvDrill to a rate column. An unlisted subgroup leaves
                ' the code empty, and the empty code is still passed to the loader.
                Select Case VarSubGroupID
                    Case "Bond Foreign"
                        VarTempCode = "O-BND"
                    Case "Bond Local"
                        VarTempCode = "BND"
                    Case "Equity Foreign"
                        VarTempCode = "O-EQT"
                    Case "Equity Local"
                        VarTempCode = "EQT"
                    Case "Others Investment"
                        VarTempCode = "OTH"
                    Case "Derivatives"
                        VarTempCode = "DEV|FWD"
                    Case "Repo"
                        VarTempCode = "CSH"
                    Case "Trusts"
                        VarTempCode = "CIS|UTF"
                End Select
                LoadInvDrill(VarGroupID, VarTempCode)
            Case "Cash Flag"
                ' The raw subgroup is passed on; LoadCFDrill adds the "CF " prefix itself before
                ' matching it.
                LoadCFDrill(VarGroupID, VarSubGroupID)
            Case "Transaction"
                ' The transaction drill takes the dates as arguments and builds its filter from
                ' the period between the two valuations.
                LoadTrnDrill(VarFundCode, VarValDate, VarLstValDate)
            Case "Tax"

            Case "Receivables"
                ' Receivables are not filtered by subgroup in the service call; the loader fetches
                ' every unsettled item of the fund on the valuation date.
                LoadReceivableDrill(VarGroupID, VarSubGroupID)
            Case "Fee and Charges"
                ' The fee drill reads the fund and date from the fields and takes no arguments.
                LoadFeeDrill()
        End Select
    End Sub

#Region "UI Loading"

    ''' <summary>
    ''' Fills the export button's text, its super tip and the form title from the application's
    ''' current language object.
    ''' </summary>
    Private Sub ApplyUIText()
        With MainMdl.MYLanguage
            btnExportToExcel.Text = .Btn_ExportToExcel
            Me.Text = .Hdr_Details

            btnExportToExcel.SuperTip = ModClientUtility.GetSuperTips(.Stt_Export, .Stc_ExportToExcel)
        End With
    End Sub

    ''' <summary>
    ''' Lists the rebate rows of the fund for the valuation date, with totals for market value and
    ''' rebate amount. Values are copied as they come from the service, without FormatNumber.
    ''' </summary>
    Private Sub LoadRebateDrill(ByVal v_sBandTitle As String, ByVal v_sSubGroupID As String)
        Try
            Dim VarDataTable As New DataTable
            Dim VarNewTable As New DataTable
            VarDataTable = FendarenServiceRef.FendarenServices.UnitPricingService.GetRebateList(VarFundCode, VarValDate)


            ' The grid's column collection must be emptied because CreateGridColumn only appends.
            ' The new table is already empty, so clearing it changes nothing.
            VarNewTable.Clear()
            VarNewTable.Columns.Clear()
            GridViewDrill.Columns.Clear()

            ' Each call adds a grid column and a table column with the same field name. The row
            ' assignments in the loop must therefore use these field names (the third argument),
            ' not the captions.
            CreateGridColumn(GridViewDrill, "Stock Code", "Stock Code", VarNewTable, 0, DevExpress.Utils.FormatType.None, "")
            CreateGridColumn(GridViewDrill, "Fund Code", "Fund Code", VarNewTable, 1, DevExpress.Utils.FormatType.None, "")
            CreateGridColumn(GridViewDrill, "Rebate Fee Rate", "Rebate Fee Rate", VarNewTable, 2, DevExpress.Utils.FormatType.Numeric, "")
            CreateGridColumn(GridViewDrill, "Market Value FC", "Market Value FC", VarNewTable, 3, DevExpress.Utils.FormatType.Custom, "#,##0.00;(#,##0.00);-")
            CreateGridColumn(GridViewDrill, "Rebate Amt", "Rebate Amt", VarNewTable, 4, DevExpress.Utils.FormatType.Custom, "{0:n}")

            Dim ctr As Integer
            ' Copies every source row by source column name. A source without one of these columns
            ' throws at the first row; the catch then handles it and the grid is never bound.
            For ctr = 0 To VarDataTable.Rows.Count - 1
                Dim NewRow As DataRow
                NewRow = VarNewTable.NewRow()
                NewRow("Stock Code") = VarDataTable(ctr).Item("qStockCode")
                NewRow("Fund Code") = VarDataTable(ctr).Item("qFundCode")
                NewRow("Rebate Fee Rate") = VarDataTable(ctr).Item("RebateFeeRate")
                NewRow("Market Value FC") = VarDataTable(ctr).Item("MarketValueFC")
                NewRow("Rebate Amt") = VarDataTable(ctr).Item("RebateAmt")

                VarNewTable.Rows.Add(NewRow)
            Next

            ' Binding happens only after all rows are in the table. SetSumCol and BestFitColumns
            ' below then work on the bound data.
            GridDrill.DataSource = VarNewTable

            ' Footers are added after binding; both columns exist because they were created above
            ' with these exact field names.
            SetSumCol(GridViewDrill, "Market Value FC")
            SetSumCol(GridViewDrill, "Rebate Amt")
            GridViewDrill.BestFitColumns()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Lists the fund's unsettled transactions on the valuation date. The loader also works out,
    ''' for each row, the currency gain or loss between the foreign currency net proceed and the
    ''' mark to market value.
    ''' </summary>
    Private Sub LoadReceivableDrill(ByVal v_sBandTitle As String, ByVal v_sSubGroupID As String)
        Try
            Dim VarDataTable As New DataTable
            Dim VarNewTable As New DataTable
            VarDataTable = FendarenServiceRef.FendarenServices.UnitPricingService.GetUnSettleByFundCode(VarValDate, VarFundCode)

            VarNewTable.Clear()
            VarNewTable.Columns.Clear()
            GridViewDrill.Columns.Clear()

            ' All columns are added without a DataType, so each table column holds text. That is
            ' why the numbers below are formatted with FormatNumber before they are stored.
            CreateGridColumn(GridViewDrill, "Transaction ID", "Transaction ID", VarNewTable, 0, DevExpress.Utils.FormatType.None, "")
            CreateGridColumn(GridViewDrill, "Stock Code", "Stock Code", VarNewTable, 1, DevExpress.Utils.FormatType.None, "")
            CreateGridColumn(GridViewDrill, "Fund Code", "Fund Code", VarNewTable, 2, DevExpress.Utils.FormatType.None, "")
            CreateGridColumn(GridViewDrill, "Tran Code", "Tran Code", VarNewTable, 3, DevExpress.Utils.FormatType.None, "")
            CreateGridColumn(GridViewDrill, "Acc SC Net Proceed", "Acc SC Net Proceed", VarNewTable, 4, DevExpress.Utils.FormatType.None, "")
            CreateGridColumn(GridViewDrill, "SC Net Proceed", "SC Net Proceed", VarNewTable, 5, DevExpress.Utils.FormatType.Numeric, "{0:n}")
            CreateGridColumn(GridViewDrill, "FC Net Proceed", "FC Net Proceed", VarNewTable, 6, DevExpress.Utils.FormatType.Custom, "{0:n}")
            CreateGridColumn(GridViewDrill, "SC Mark to Market", "SC Mark to Market", VarNewTable, 7, DevExpress.Utils.FormatType.Custom, "{0:n}")
            CreateGridColumn(GridViewDrill, "Trade Date", "Trade Date", VarNewTable, 8, DevExpress.Utils.FormatType.Custom, "{0:n}")
            CreateGridColumn(GridViewDrill, "Pay Date", "Pay Date", VarNewTable, 9, DevExpress.Utils.FormatType.Custom, "{0:n}")
            CreateGridColumn(GridViewDrill, "Acc. Date", "Acc. Date", VarNewTable, 10, DevExpress.Utils.FormatType.Custom, "{0:n}")
            CreateGridColumn(GridViewDrill, "Custodian Fee SC", "Custodian Fee SC", VarNewTable, 11, DevExpress.Utils.FormatType.Custom, "{0:n}")
            CreateGridColumn(GridViewDrill, "Custodian Fee FC", "Custodian Fee FC", VarNewTable, 12, DevExpress.Utils.FormatType.Custom, "{0:n}")
            CreateGridColumn(GridViewDrill, "FX Gain Loss", "FX Gain Loss", VarNewTable, 13, DevExpress.Utils.FormatType.Custom, "{0:n}")

            Dim ctr As Integer
            For ctr = 0 To VarDataTable.Rows.Count - 1
                Dim NewRow As DataRow
                NewRow = VarNewTable.NewRow()
                NewRow("Transaction ID") = VarDataTable(ctr).Item("qEventTrxID")
                NewRow("Stock Code") = VarDataTable(ctr).Item("qStockCode")
                NewRow("Fund Code") = VarDataTable(ctr).Item("qFundCode")
                NewRow("Tran Code") = VarDataTable(ctr).Item("qTrnCode")
                NewRow("Acc SC Net Proceed") = VarDataTable(ctr).Item("AccSCNetProceed")
                ' FormatNumber arguments: 2 decimals, a leading zero for fractions, no parentheses
                ' for negatives, and grouping by the regional setting. For example, -1234.5
                ' becomes "-1,234.50" with a comma group separator.
                NewRow("SC Net Proceed") = FormatNumber(VarDataTable(ctr).Item("SCNetProceed"), 2, TriState.True, TriState.False, TriState.UseDefault)
                ' When the row's ExchgRateSF equals 1, the foreign currency proceed is the SC net
                ' proceed itself. Any other rate takes TranProceed instead. For example, a rate of
                ' 1 and SCNetProceed 5000 gives "5,000.00" in both columns.
                If VarDataTable(ctr).Item("ExchgRateSF") = 1 Then
                    NewRow("FC Net Proceed") = FormatNumber(VarDataTable(ctr).Item("SCNetProceed"), 2, TriState.True, TriState.False, TriState.UseDefault)
                Else
                    NewRow("FC Net Proceed") = FormatNumber(VarDataTable(ctr).Item("TranProceed"), 2, TriState.True, TriState.False, TriState.UseDefault)
                End If
                NewRow("SC Mark to Market") = FormatNumber(VarDataTable(ctr).Item("SCMM"), 2, TriState.True, TriState.False, TriState.UseDefault)
                ' The three dates are stored as short date text in the current culture, not as
                ' Date values.
                NewRow("Trade Date") = FormatDateTime(VarDataTable(ctr).Item("TradeDate"), DateFormat.ShortDate)
                NewRow("Pay Date") = FormatDateTime(VarDataTable(ctr).Item("PayDate"), DateFormat.ShortDate)
                NewRow("Acc. Date") = FormatDateTime(VarDataTable(ctr).Item("AccDate"), DateFormat.ShortDate)
                NewRow("Custodian Fee SC") = VarDataTable(ctr).Item("CustodianFeeCC")
                NewRow("Custodian Fee FC") = VarDataTable(ctr).Item("CustodianFeeFC")
                ' FX Gain Loss is the FC Net Proceed minus the SC Mark to Market, both read back
                ' from the formatted text just stored, so it uses the values already rounded to 2
                ' decimals. For example, "1,050.00" − "1,000.25" gives 49.75. Halves round away
                ' from zero before the result is formatted again.
                NewRow("FX Gain Loss") = FormatNumber(Math.Round(CDbl(NewRow("FC Net Proceed")) - CDbl(NewRow("SC Mark to Market")), 2, MidpointRounding.AwayFromZero), 2, TriState.True, TriState.False, TriState.UseDefault)

                VarNewTable.Rows.Add(NewRow)
            Next

            GridDrill.DataSource = VarNewTable

            ' Sums are set on the six money columns. "Acc SC Net Proceed" is shown without a
            ' total.
            SetSumCol(GridViewDrill, "SC Net Proceed")
            SetSumCol(GridViewDrill, "FC Net Proceed")
            SetSumCol(GridViewDrill, "SC Mark to Market")
            SetSumCol(GridViewDrill, "Custodian Fee SC")
            SetSumCol(GridViewDrill, "Custodian Fee FC")
            SetSumCol(GridViewDrill, "FX Gain Loss")
            GridViewDrill.BestFitColumns()


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Lists the GL rows behind one cash flag subgroup. The subgroup chooses the GL filter and the
    ''' all-GL switch sent to the cash flow detail service. Multi-class types 4 and 5 use a separate
    ''' service call and show base and class currency amounts in place of the single foreign
    ''' currency column.
    ''' </summary>
    Private Sub LoadCFDrill(ByVal v_sBandTitle As String, ByVal v_sSubGroupID As String)
        Try
            Dim VarDataTable As New DataTable
            Dim VarNewTable As New DataTable
            Dim VarGLFilter As String = "ALL"
            Dim VarAllGL As Boolean = False
            ' The subgroup gets the "CF " prefix, so "Cash" matches "CF Cash". Only "Cash" turns
            ' on the all-GL switch. "Foreign Cash" sends the same filter with the switch off. An
            ' unmatched subgroup keeps "ALL" with the switch off, the same request as "Sum CF".
            Select Case "CF " & v_sSubGroupID
                Case "CF Cash"
                    VarGLFilter = VarrCFCash
                    VarAllGL = True
                Case "CF Foreign Cash"
                    VarGLFilter = VarrCFCash
                Case "CF Trade Debtor"
                    VarGLFilter = VarrCFTradeDebtor
                Case "CF Trade Creditor"
                    VarGLFilter = VarrCFTrdeCreditor
                Case "CF Management Debtor"
                    VarGLFilter = VarrCFMgmtDebtor
                Case "CF Management Creditor"
                    VarGLFilter = VarrCFMgmtCreditor
                Case "CF Dividend Accrual"
                    VarGLFilter = VarrCFDividendAccrual
                Case "CF Dividend Tax Recoverable"
                    VarGLFilter = VarrCFDividendTaxRecoverable
                Case "CF Other Debtor"
                    VarGLFilter = VarrCFOtherDebtor
                Case "CF Other Creditor"
                    VarGLFilter = VarrCFOtherCreditor
                Case "CF Provision Tax"
                    VarGLFilter = VarrCFProvisionTax
                Case "CF Provision Deffer Tax"
                    VarGLFilter = VarrCFProvisionDeferTax
                Case "CF Provision Distribution"
                    VarGLFilter = VarrCFProvisionDistribution
                Case "CF Management Fee BF"
                    VarGLFilter = VarrCFMgmtFee
                Case "CF Management Rebate BF"
                    VarGLFilter = VarrCFMgmtRebate
                Case "CF Trustee Fee BF"
                    VarGLFilter = VarrCFTrusteeFee
                Case "CF Auditor Fee BF"
                    VarGLFilter = VarrCFAuditorFee
                Case "CF Custodian Fee BF"
                    VarGLFilter = VarrCFCustodianFee
                Case "CF Brokerage Fee BF"
                    VarGLFilter = VarrCFBrokerageFee
                Case "CF Oth. Chrgs 1 BF"
                    VarGLFilter = VarrCFOthChrges1
                Case "CF Oth. Chrgs 2 BF"
                    VarGLFilter = VarrCFOthChrges2
                Case "CF Licenses Fee BF"
                    VarGLFilter = VarrCFLicenseFee
                Case "CF GST Reverse Charge BF"
                    VarGLFilter = VarrCFGSTRevCharge
                Case "CF Performance Fee BF"
                    VarGLFilter = VarrCFPerfmFee
                Case "CF Oth. Chrgs 3 BF"
                    VarGLFilter = VarrCFOthChrge3
                Case "CF AUM Charges 1 BF"
                    VarGLFilter = VarrCFAUMChrges1
                Case "CF AUM Charges 2 BF"
                    VarGLFilter = VarrCFAUMChrges2
                Case "CF Others"
                    VarGLFilter = "OTH"
                Case "CF Sum CF"
                    VarGLFilter = "ALL"
                Case "CF Tax Agent Fee BF"
                    VarGLFilter = VarrCFOthChrges1
                Case "CF Printing Cost BF"
                    VarGLFilter = VarrCFOthChrges2
                Case "CF Shariah Advisory Fee BF"
                    VarGLFilter = VarrCFOthChrge3
            End Select
            ' The multi-class call adds the multi-class fund code, which the constructor may
            ' already have turned into "%%".
            If VarUPMultiClassType = 4 Or VarUPMultiClassType = 5 Then
                VarDataTable = FendarenServiceRef.FendarenServices.UnitPricingService.GetUnitPricingMCCFDetail(VarValDate, VarFundCode, VarGLFilter, VarAllGL, VarMCFundCode)
            Else
                VarDataTable = FendarenServiceRef.FendarenServices.UnitPricingService.GetUnitPricingCFDetail(VarValDate, VarFundCode, VarGLFilter, VarAllGL)
            End If

            VarNewTable.Clear()
            VarNewTable.Columns.Clear()
            GridViewDrill.Columns.Clear()

            ' In the multi-class layout the base currency amount takes visible index 6. The class
            ' currency columns use 10 and 11, and Cash Flag and Currency Code use 12 and 13, so
            ' the class columns sit before them when present.
            If VarUPMultiClassType = 4 Or VarUPMultiClassType = 5 Then
                CreateGridColumn(GridViewDrill, "Fund Code", "Fund Code", VarNewTable, 0, DevExpress.Utils.FormatType.None, "")
                CreateGridColumn(GridViewDrill, "GL Code", "GL Code", VarNewTable, 1, DevExpress.Utils.FormatType.None, "")
                CreateGridColumn(GridViewDrill, "Description", "Description", VarNewTable, 2, DevExpress.Utils.FormatType.None, "")
                CreateGridColumn(GridViewDrill, "Debit Amount", "Debit Amount", VarNewTable, 3, DevExpress.Utils.FormatType.Custom, "#,##0.00;(#,##0.00);-")
                CreateGridColumn(GridViewDrill, "Credit Amount", "Credit Amount", VarNewTable, 4, DevExpress.Utils.FormatType.Custom, "#,##0.00;(#,##0.00);-")
                CreateGridColumn(GridViewDrill, "SC TB Amount", "SC TB Amount", VarNewTable, 5, DevExpress.Utils.FormatType.Custom, "#,##0.00;(#,##0.00);-")
                CreateGridColumn(GridViewDrill, "BC TB Amount", "BC TB Amount", VarNewTable, 6, DevExpress.Utils.FormatType.Custom, "#,##0.00;(#,##0.00);-")
                CreateGridColumn(GridViewDrill, "Exchange Rate", "Exchange Rate", VarNewTable, 7, DevExpress.Utils.FormatType.None, "")
                If VarUPMultiClassType = 5 Then
                    CreateGridColumn(GridViewDrill, "CC TB Amount", "CC TB Amount", VarNewTable, 10, DevExpress.Utils.FormatType.Custom, "#,##0.00;(#,##0.00);-")
                    CreateGridColumn(GridViewDrill, "CC/BC Ex. Rate", "CC/BC Ex. Rate", VarNewTable, 11, DevExpress.Utils.FormatType.None, "")
                End If
                CreateGridColumn(GridViewDrill, "Cash Flag", "Cash Flag", VarNewTable, 12, DevExpress.Utils.FormatType.None, "")
                CreateGridColumn(GridViewDrill, "Currency Code", "Currency Code", VarNewTable, 13, DevExpress.Utils.FormatType.None, "")

                Dim ctr As Integer
                For ctr = 0 To VarDataTable.Rows.Count - 1
                    Dim NewRow As DataRow
                    NewRow = VarNewTable.NewRow()
                    NewRow("Fund Code") = VarDataTable(ctr).Item("qFundCode")
                    NewRow("GL Code") = VarDataTable(ctr).Item("GLCode")
                    NewRow("Description") = VarDataTable(ctr).Item("Description")
                    NewRow("Debit Amount") = FormatNumber(VarDataTable(ctr).Item("DebitAmt"), 2, TriState.True, TriState.False, TriState.UseDefault)
                    NewRow("Credit Amount") = FormatNumber(VarDataTable(ctr).Item("CreditAmt"), 2, TriState.True, TriState.False, TriState.UseDefault)
                    NewRow("SC TB Amount") = FormatNumber(VarDataTable(ctr).Item("SCTBAmt"), 2, TriState.True, TriState.False, TriState.UseDefault)
                    ' "BC TB Amount" is filled from the source's FCTBAmt column; in the
                    ' multi-class layout that amount is shown as the base currency figure.
                    NewRow("BC TB Amount") = FormatNumber(VarDataTable(ctr).Item("FCTBAmt"), 2, TriState.True, TriState.False, TriState.UseDefault)
                    ' Exchange rates keep 16 decimals so the text shows the rate the amounts were
                    ' converted with, not a two-decimal rounding.
                    NewRow("Exchange Rate") = FormatNumber(VarDataTable(ctr).Item("ExRate"), 16, TriState.True, TriState.False, TriState.UseDefault)
                    If VarUPMultiClassType = 5 Then
                        ' The class currency amount is the base amount multiplied by the row's
                        ' class rate before any rounding. For example, FCTBAmt 10000 ×
                        ' PClassExRate 0.25 gives "2,500.00"; the product is rounded once, by
                        ' FormatNumber.
                        NewRow("CC TB Amount") = FormatNumber(VarDataTable(ctr).Item("FCTBAmt") * VarDataTable(ctr).Item("PClassExRate"), 2, TriState.True, TriState.False, TriState.UseDefault)
                        NewRow("CC/BC Ex. Rate") = FormatNumber(VarDataTable(ctr).Item("PClassExRate"), 16, TriState.True, TriState.False, TriState.UseDefault)
                    End If

                    NewRow("Cash Flag") = VarDataTable(ctr).Item("CashFlag")
                    NewRow("Currency Code") = VarDataTable(ctr).Item("qCurrencyCode")
                    VarNewTable.Rows.Add(NewRow)
                Next
            Else
                ' The single-class layout has one foreign currency column, "FC TB Amount", in
                ' place of the base and class currency columns.
                CreateGridColumn(GridViewDrill, "Fund Code", "Fund Code", VarNewTable, 0, DevExpress.Utils.FormatType.None, "")
                CreateGridColumn(GridViewDrill, "GL Code", "GL Code", VarNewTable, 1, DevExpress.Utils.FormatType.None, "")
                CreateGridColumn(GridViewDrill, "Description", "Description", VarNewTable, 2, DevExpress.Utils.FormatType.None, "")
                CreateGridColumn(GridViewDrill, "Debit Amount", "Debit Amount", VarNewTable, 3, DevExpress.Utils.FormatType.Custom, "#,##0.00;(#,##0.00);-")
                CreateGridColumn(GridViewDrill, "Credit Amount", "Credit Amount", VarNewTable, 4, DevExpress.Utils.FormatType.Custom, "#,##0.00;(#,##0.00);-")
                CreateGridColumn(GridViewDrill, "SC TB Amount", "SC TB Amount", VarNewTable, 5, DevExpress.Utils.FormatType.Custom, "#,##0.00;(#,##0.00);-")
                CreateGridColumn(GridViewDrill, "FC TB Amount", "FC TB Amount", VarNewTable, 6, DevExpress.Utils.FormatType.Custom, "#,##0.00;(#,##0.00);-")
                CreateGridColumn(GridViewDrill, "Exchange Rate", "Exchange Rate", VarNewTable, 7, DevExpress.Utils.FormatType.None, "")
                CreateGridColumn(GridViewDrill, "Cash Flag", "Cash Flag", VarNewTable, 12, DevExpress.Utils.FormatType.None, "")
                CreateGridColumn(GridViewDrill, "Currency Code", "Currency Code", VarNewTable, 13, DevExpress.Utils.FormatType.None, "")


                Dim ctr As Integer
                For ctr = 0 To VarDataTable.Rows.Count - 1
                    Dim NewRow As DataRow
                    NewRow = VarNewTable.NewRow()
                    NewRow("Fund Code") = VarDataTable(ctr).Item("qFundCode")
                    NewRow("GL Code") = VarDataTable(ctr).Item("GLCode")
                    NewRow("Description") = VarDataTable(ctr).Item("Description")
                    NewRow("Debit Amount") = FormatNumber(VarDataTable(ctr).Item("DebitAmt"), 2, TriState.True, TriState.False, TriState.UseDefault)
                    NewRow("Credit Amount") = FormatNumber(VarDataTable(ctr).Item("CreditAmt"), 2, TriState.True, TriState.False, TriState.UseDefault)
                    NewRow("SC TB Amount") = FormatNumber(VarDataTable(ctr).Item("SCTBAmt"), 2, TriState.True, TriState.False, TriState.UseDefault)
                    NewRow("FC TB Amount") = FormatNumber(VarDataTable(ctr).Item("FCTBAmt"), 2, TriState.True, TriState.False, TriState.UseDefault)
                    NewRow("Exchange Rate") = FormatNumber(VarDataTable(ctr).Item("ExRate"), 16, TriState.True, TriState.False, TriState.UseDefault)
                    NewRow("Cash Flag") = VarDataTable(ctr).Item("CashFlag")
                    NewRow("Currency Code") = VarDataTable(ctr).Item("qCurrencyCode")
                    VarNewTable.Rows.Add(NewRow)
                Next
            End If

            GridDrill.DataSource = VarNewTable

            ' The sums must name only columns created for the current layout: "BC TB Amount" and
            ' "CC TB Amount" exist only for types 4 and 5, and "FC TB Amount" only otherwise.
            SetSumCol(GridViewDrill, "Debit Amount")
            SetSumCol(GridViewDrill, "Credit Amount")
            SetSumCol(GridViewDrill, "SC TB Amount")
            If VarUPMultiClassType = 4 Or VarUPMultiClassType = 5 Then
                SetSumCol(GridViewDrill, "BC TB Amount")
                If VarUPMultiClassType = 5 Then
                    SetSumCol(GridViewDrill, "CC TB Amount")
                End If
            Else
                SetSumCol(GridViewDrill, "FC TB Amount")
            End If

            GridViewDrill.BestFitColumns()


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Lists the holdings of one asset class on the valuation date. It shows cost, book and market
    ''' values, accrued interest or profit, and gains. Extra columns depend on the asset class code
    ''' and on the multi-class type.
    ''' </summary>
    Private Sub LoadInvDrill(ByVal v_sBandTitle As String, ByVal v_sAssetClass As String)
        Try
            Dim VarDataTable As New DataTable
            Dim VarNewTable As New DataTable

            ' The multi-class call also needs the base fund currency and the multi-class fund
            ' code, both prepared in the constructor.
            If VarUPMultiClassType = 4 Or VarUPMultiClassType = 5 Then
                VarDataTable = FendarenServiceRef.FendarenServices.UnitPricingService.GetUnitPricingInvDetailMC(VarValDate, VarFundCode, v_sAssetClass, VarBFundCur, VarMCFundCode)
            Else
                VarDataTable = FendarenServiceRef.FendarenServices.UnitPricingService.GetUnitPricingInvDetail(VarValDate, VarFundCode, v_sAssetClass)
            End If

            VarNewTable.Clear()
            VarNewTable.Columns.Clear()
            GridViewDrill.Columns.Clear()

            CreateGridColumn(GridViewDrill, "Fund Code", "Fund Code", VarNewTable, 0, DevExpress.Utils.FormatType.None, "")
            CreateGridColumn(GridViewDrill, "Master ID", "Master ID", VarNewTable, 1, DevExpress.Utils.FormatType.None, "")
            CreateGridColumn(GridViewDrill, "Stock Code", "Stock Code", VarNewTable, 2, DevExpress.Utils.FormatType.None, "")
            CreateGridColumn(GridViewDrill, "Stock Name", "Stock Name", VarNewTable, 3, DevExpress.Utils.FormatType.None, "")
            CreateGridColumn(GridViewDrill, "Stock Curr.", "Stock Curr.", VarNewTable, 4, DevExpress.Utils.FormatType.None, "")
            CreateGridColumn(GridViewDrill, "Unit Face Value", "Unit Face Value", VarNewTable, 5, DevExpress.Utils.FormatType.Custom, "{0:n}")
            CreateGridColumn(GridViewDrill, "Cost SC", "Cost SC", VarNewTable, 6, DevExpress.Utils.FormatType.None, "")
            CreateGridColumn(GridViewDrill, "Cost FC", "Cost FC", VarNewTable, 7, DevExpress.Utils.FormatType.None, "")
            CreateGridColumn(GridViewDrill, "Ref Market Value FC", "Ref Market Value FC", VarNewTable, 8, DevExpress.Utils.FormatType.Custom, "#,##0.00;(#,##0.00);-")
            CreateGridColumn(GridViewDrill, "Market Value SC", "Market Value SC", VarNewTable, 9, DevExpress.Utils.FormatType.None, "")
            CreateGridColumn(GridViewDrill, "Market Value FC", "Market Value FC", VarNewTable, 10, DevExpress.Utils.FormatType.None, "")
            ' Visible indices 11 and 12 are left for the multi-class market value columns. Those
            ' are created further down but are placed between "Market Value FC" and "Clean Market
            ' Value".
            CreateGridColumn(GridViewDrill, "Clean Market Value", "Clean Market Value", VarNewTable, 13, DevExpress.Utils.FormatType.None, "")
            CreateGridColumn(GridViewDrill, "Status", "Status", VarNewTable, 14, DevExpress.Utils.FormatType.None, "")
            CreateGridColumn(GridViewDrill, "Book Value", "Book Value", VarNewTable, 15, DevExpress.Utils.FormatType.None, "")
            ' The caption shows "Profit" or "Interest", but the field name stays fixed, so the row
            ' assignments and SetSumCol below keep matching.
            CreateGridColumn(GridViewDrill, "Book Value 1 " & VarIntTerm, "Book Value 1Int", VarNewTable, 16, DevExpress.Utils.FormatType.None, "")
            CreateGridColumn(GridViewDrill, "Accrued " & VarIntTerm, "Accrued Interest", VarNewTable, 17, DevExpress.Utils.FormatType.None, "")
            CreateGridColumn(GridViewDrill, "Exchange Rate", "Exchange Rate", VarNewTable, 18, DevExpress.Utils.FormatType.None, "")
            CreateGridColumn(GridViewDrill, "Unrealised Gains Stock", "Unrealised Gains Stock", VarNewTable, 19, DevExpress.Utils.FormatType.None, "")
            CreateGridColumn(GridViewDrill, "Unrealised Gains Exchg", "Unrealised Gains Exchg", VarNewTable, 20, DevExpress.Utils.FormatType.None, "")
            ' Repo holdings (code "CSH") show a rate column with field name "Interest Rate"; every
            ' other class shows "Price Curr". Both take visible index 21, and the row loop below
            ' fills whichever one exists.
            If v_sAssetClass = "CSH" Then
                CreateGridColumn(GridViewDrill, VarIntTerm & " Rate (%)", "Interest Rate", VarNewTable, 21, DevExpress.Utils.FormatType.None, "")
            Else
                CreateGridColumn(GridViewDrill, "Price Curr", "Price Curr", VarNewTable, 21, DevExpress.Utils.FormatType.None, "")
            End If
            ' Only the combined derivatives code adds the reference price column. The row loop
            ' repeats the same test, so the column and its value always appear together.
            If v_sAssetClass = "DEV|FWD" Then
                CreateGridColumn(GridViewDrill, "Ref. Price", "Ref. Price", VarNewTable, 22, DevExpress.Utils.FormatType.None, "")
            End If
            If VarUPMultiClassType = 4 Or VarUPMultiClassType = 5 Then
                CreateGridColumn(GridViewDrill, "Market Value BC", "Market Value BC", VarNewTable, 11, DevExpress.Utils.FormatType.Custom, "#,##0.00;(#,##0.00);-")
                If VarUPMultiClassType = 5 Then
                    CreateGridColumn(GridViewDrill, "Market Value CC", "Market Value CC", VarNewTable, 12, DevExpress.Utils.FormatType.Custom, "#,##0.00;(#,##0.00);-")
                End If
            End If
            CreateGridColumn(GridViewDrill, "Purchase Date", "Purchase Date", VarNewTable, 23, DevExpress.Utils.FormatType.DateTime, "d")
            CreateGridColumn(GridViewDrill, "Maturity Date", "Maturity Date", VarNewTable, 24, DevExpress.Utils.FormatType.DateTime, "d")

            Dim ctr As Integer
            For ctr = 0 To VarDataTable.Rows.Count - 1
                Dim NewRow As DataRow
                NewRow = VarNewTable.NewRow()
                NewRow("Fund Code") = VarDataTable(ctr).Item("qFundCode")
                NewRow("Master ID") = VarDataTable(ctr).Item("qMasterID")
                NewRow("Stock Code") = VarDataTable(ctr).Item("qStockCode")
                NewRow("Stock Name") = VarDataTable(ctr).Item("StockName")
                NewRow("Stock Curr.") = VarDataTable(ctr).Item("StockCurrency")
                NewRow("Unit Face Value") = FormatNumber(VarDataTable(ctr).Item("UnitFaceValue"), 2, TriState.True, TriState.False, TriState.UseDefault)
                NewRow("Cost SC") = FormatNumber(VarDataTable(ctr).Item("CostSC"), 2, TriState.True, TriState.False, TriState.UseDefault)
                NewRow("Cost FC") = FormatNumber(VarDataTable(ctr).Item("CostFC"), 2, TriState.True, TriState.False, TriState.UseDefault)
                NewRow("Status") = VarDataTable(ctr).Item("Status")
                NewRow("Book Value") = FormatNumber(VarDataTable(ctr).Item("BookValue"), 2, TriState.True, TriState.False, TriState.UseDefault)
                NewRow("Book Value 1Int") = FormatNumber(VarDataTable(ctr).Item("BookValue1Int"), 2, TriState.True, TriState.False, TriState.UseDefault)
                ' The accrued figure adds LastMarketValue to AccruedInterest. For example, 120.50
                ' + 30 gives "150.50".
                NewRow("Accrued Interest") = FormatNumber(VarDataTable(ctr).Item("AccruedInterest") + VarDataTable(ctr).Item("LastMarketValue"), 2, TriState.True, TriState.False, TriState.UseDefault)
                NewRow("Market Value SC") = FormatNumber(VarDataTable(ctr).Item("MarketValueSC"), 2, TriState.True, TriState.False, TriState.UseDefault)
                NewRow("Market Value FC") = FormatNumber(VarDataTable(ctr).Item("MarketValueFC"), 2, TriState.True, TriState.False, TriState.UseDefault)
                ' Clean market value takes the same two amounts off MarketValueFC, so before
                ' rounding the clean and accrued values add back to the market value. For example,
                ' 10000 − 120.50 − 30 gives "9,849.50".
                NewRow("Clean Market Value") = FormatNumber(VarDataTable(ctr).Item("MarketValueFC") - VarDataTable(ctr).Item("AccruedInterest") - VarDataTable(ctr).Item("LastMarketValue"), 2, TriState.True, TriState.False, TriState.UseDefault)
                NewRow("Ref Market Value FC") = FormatNumber(VarDataTable(ctr).Item("RefMarketValueFC"), 2, TriState.True, TriState.False, TriState.UseDefault)
                NewRow("Exchange Rate") = FormatNumber(VarDataTable(ctr).Item("ExchgRate"), 16, TriState.True, TriState.False, TriState.UseDefault)
                NewRow("Unrealised Gains Stock") = FormatNumber(VarDataTable(ctr).Item("UnrealisedGainsStock"), 2, TriState.True, TriState.False, TriState.UseDefault)
                NewRow("Unrealised Gains Exchg") = FormatNumber(VarDataTable(ctr).Item("UnrealisedGainsExchg"), 2, TriState.True, TriState.False, TriState.UseDefault)
                If v_sAssetClass = "CSH" Then
                    ' PurchaseYTM is multiplied by 100 and shown with 4 decimals. For example,
                    ' 0.0325 becomes "3.2500".
                    NewRow("Interest Rate") = FormatNumber(VarDataTable(ctr).Item("PurchaseYTM") * 100, 4, TriState.True, TriState.False, TriState.UseDefault)
                Else
                    NewRow("Price Curr") = FormatNumber(VarDataTable(ctr).Item("PriceCurr"), 6, TriState.True, TriState.False, TriState.UseDefault)
                End If
                If VarUPMultiClassType = 4 Or VarUPMultiClassType = 5 Then
                    ' The base currency value divides MarketValueFC by the class rate. For
                    ' example, 10000 / 4 gives "2,500.00". Type 5 also divides by PExRateClass for
                    ' the class currency value.
                    NewRow("Market Value BC") = FormatNumber(VarDataTable(ctr).Item("MarketValueFC") / VarDataTable(ctr).Item("ExRateClass"), 2, TriState.True, TriState.False, TriState.UseDefault)
                    If VarUPMultiClassType = 5 Then
                        NewRow("Market Value CC") = FormatNumber(VarDataTable(ctr).Item("MarketValueFC") / VarDataTable(ctr).Item("PExRateClass"), 2, TriState.True, TriState.False, TriState.UseDefault)
                    End If
                End If

                If v_sAssetClass = "DEV|FWD" Then
                    NewRow("Ref. Price") = VarDataTable(ctr).Item("fRefPrice")
                End If

                ' Dates are copied as they are into the text columns.
                NewRow("Purchase Date") = VarDataTable(ctr).Item("PurchaseDate")
                NewRow("Maturity Date") = VarDataTable(ctr).Item("MaturityDate")


                VarNewTable.Rows.Add(NewRow)
            Next

            GridDrill.DataSource = VarNewTable

            ' Rates, prices and text columns get no total; only the money columns listed here are
            ' summed.
            SetSumCol(GridViewDrill, "Unit Face Value")
            SetSumCol(GridViewDrill, "Cost SC")
            SetSumCol(GridViewDrill, "Cost FC")
            SetSumCol(GridViewDrill, "Book Value")
            SetSumCol(GridViewDrill, "Book Value 1Int")
            SetSumCol(GridViewDrill, "Accrued Interest")
            SetSumCol(GridViewDrill, "Market Value SC")
            SetSumCol(GridViewDrill, "Market Value FC")
            SetSumCol(GridViewDrill, "Clean Market Value")
            SetSumCol(GridViewDrill, "Ref Market Value FC")
            SetSumCol(GridViewDrill, "Unrealised Gains Stock")
            SetSumCol(GridViewDrill, "Unrealised Gains Exchg")
            If VarUPMultiClassType = 4 Or VarUPMultiClassType = 5 Then
                SetSumCol(GridViewDrill, "Market Value BC")
                If VarUPMultiClassType = 5 Then
                    SetSumCol(GridViewDrill, "Market Value CC")
                End If
            End If
            ' Column widths are fitted on the focused view, cast to GridView, after the data is
            ' bound.
            CType(GridDrill.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView).BestFitColumns()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Lists the trial balance rows of the fund for the valuation date that belong to one reporting
    ''' group, with debit, credit and total sums.
    ''' </summary>
    Private Sub LoadTaxDrill(ByVal v_sRptGrp As String)
        Try
            Dim VarDataTable As New DataTable
            Dim VarNewTable As New DataTable

            VarDataTable = FendarenServiceRef.FendarenServices.UnitPricingService.GetDailyTBByRptGrp2(VarFundCode, VarValDate, v_sRptGrp)

            VarNewTable.Clear()
            VarNewTable.Columns.Clear()
            GridViewDrill.Columns.Clear()
            CreateGridColumn(GridViewDrill, "TB Date", "TB Date", VarNewTable, 0, DevExpress.Utils.FormatType.Custom, "DD-MMM-YYYY")
            CreateGridColumn(GridViewDrill, "GL Code", "GL Code", VarNewTable, 1, DevExpress.Utils.FormatType.None, "")
            CreateGridColumn(GridViewDrill, "Fund Code", "Fund Code", VarNewTable, 2, DevExpress.Utils.FormatType.None, "")
            CreateGridColumn(GridViewDrill, "Currency", "Currency", VarNewTable, 3, DevExpress.Utils.FormatType.None, "")
            CreateGridColumn(GridViewDrill, "Short GL", "Short GL", VarNewTable, 4, DevExpress.Utils.FormatType.None, "")
            CreateGridColumn(GridViewDrill, "Debit Amt", "Debit Amt", VarNewTable, 5, DevExpress.Utils.FormatType.Numeric, "")
            CreateGridColumn(GridViewDrill, "Credit Amt", "Credit Amt", VarNewTable, 6, DevExpress.Utils.FormatType.Numeric, "")
            CreateGridColumn(GridViewDrill, "Tot Amt", "Tot Amt", VarNewTable, 7, DevExpress.Utils.FormatType.Numeric, "")
            CreateGridColumn(GridViewDrill, "Description", "Description", VarNewTable, 8, DevExpress.Utils.FormatType.None, "")

            Dim ctr As Integer
            For ctr = 0 To VarDataTable.Rows.Count - 1
                Dim NewRow As DataRow
                NewRow = VarNewTable.NewRow()
                ' The trial balance date is stored as short date text in the current culture.
                NewRow("TB Date") = FormatDateTime(VarDataTable(ctr).Item("TBDate"), DateFormat.ShortDate)
                NewRow("GL Code") = VarDataTable(ctr).Item("GLCode")
                NewRow("Fund Code") = VarDataTable(ctr).Item("qFundCode")
                NewRow("Currency") = VarDataTable(ctr).Item("qCurrencyCode")
                NewRow("Short GL") = VarDataTable(ctr).Item("ShortGL")

                ' All three amounts go through FormatNumber, with 2 decimals and a leading minus
                ' sign, before they are stored as text.
                NewRow("Debit Amt") = FormatNumber(VarDataTable(ctr).Item("DebitAmt"), 2, TriState.True, TriState.False, TriState.UseDefault)
                NewRow("Credit Amt") = FormatNumber(VarDataTable(ctr).Item("CreditAmt"), 2, TriState.True, TriState.False, TriState.UseDefault)
                NewRow("Tot Amt") = FormatNumber(VarDataTable(ctr).Item("TotAmt"), 2, TriState.True, TriState.False, TriState.UseDefault)
                NewRow("Description") = VarDataTable(ctr).Item("Description")

                VarNewTable.Rows.Add(NewRow)
            Next

            GridDrill.DataSource = VarNewTable
            SetSumCol(GridViewDrill, "Debit Amt")
            SetSumCol(GridViewDrill, "Credit Amt")
            SetSumCol(GridViewDrill, "Tot Amt")
            CType(GridDrill.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView).BestFitColumns()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub LoadTrnDrill(ByVal v_sFundCode As String, ByVal v_dtValDate As Date, ByVal v_dtLstValDate As Date)
        Try
            ' The period is open at the last valuation date and closed at the valuation date. A
            ' transaction accounted exactly on the last valuation date therefore belongs to the
            ' previous period. Single quotes in the fund code are doubled to keep the filter
            ' literal intact. The dates are written in the culture-free ISO form
            ' (yyyy-MM-ddTHH:mm:ss), so a day-first regional setting cannot swap day and month.
            Dim v_sQuery As String = "qFundCode = '" & Replace(v_sFundCode, "'", "''") & "' and AccDate > '" & v_dtLstValDate.ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' and AccDate <= '" & v_dtValDate.ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "'"
            Dim VarDataTable As New DataTable

            ' Only the filter string is given to the transaction view; every other argument is
            ' left as Nothing or 0.
            VarDataTable = FendarenServiceRef.FendarenServices.TransactionService.GetTransactionView(Nothing, Nothing, Nothing, Nothing, Nothing, 0, Nothing, Nothing, Nothing, 0, v_sQuery)
            Dim VarNewTable As New DataTable
            VarNewTable.Clear()
            VarNewTable.Columns.Clear()
            GridViewDrill.Columns.Clear()
            ' Visible indices in this layout start at 1, not 0.
            CreateGridColumn(GridViewDrill, "Product Type", "Product Type", VarNewTable, 1, DevExpress.Utils.FormatType.None, "")
            CreateGridColumn(GridViewDrill, "Stock Code", "Stock Code", VarNewTable, 2, DevExpress.Utils.FormatType.None, "")
            CreateGridColumn(GridViewDrill, "Stock Name", "Stock Name", VarNewTable, 3, DevExpress.Utils.FormatType.None, "")
            CreateGridColumn(GridViewDrill, "Tran. Code", "Tran. Code", VarNewTable, 4, DevExpress.Utils.FormatType.None, "")
            CreateGridColumn(GridViewDrill, "Trade Date", "Trade Date", VarNewTable, 5, DevExpress.Utils.FormatType.None, "")
            CreateGridColumn(GridViewDrill, "Acc. Date", "Acc. Date", VarNewTable, 6, DevExpress.Utils.FormatType.None, "")
            CreateGridColumn(GridViewDrill, "Counter Party", "Counter Party", VarNewTable, 7, DevExpress.Utils.FormatType.None, "")
            CreateGridColumn(GridViewDrill, "Unit Face Value", "Unit Face Value", VarNewTable, 8, DevExpress.Utils.FormatType.Custom, "#,##0.00;(#,##0.00);-")
            CreateGridColumn(GridViewDrill, "SC Net Proceed", "SC Net Proceed", VarNewTable, 9, DevExpress.Utils.FormatType.Custom, "#,##0.00;(#,##0.00);-")
            CreateGridColumn(GridViewDrill, "Tran Proceed", "Tran Proceed", VarNewTable, 10, DevExpress.Utils.FormatType.None, "")
            CreateGridColumn(GridViewDrill, "Stock Curr.", "Stock Curr.", VarNewTable, 11, DevExpress.Utils.FormatType.None, "")
            CreateGridColumn(GridViewDrill, "Fund Curr.", "Fund Curr.", VarNewTable, 12, DevExpress.Utils.FormatType.None, "")
            CreateGridColumn(GridViewDrill, "Exchg. Rate", "Exchg. Rate", VarNewTable, 13, DevExpress.Utils.FormatType.None, "")
            CreateGridColumn(GridViewDrill, "Fund Code", "Fund Code", VarNewTable, 14, DevExpress.Utils.FormatType.None, "")
            CreateGridColumn(GridViewDrill, "Settle ID", "Settle ID", VarNewTable, 15, DevExpress.Utils.FormatType.None, "")
            CreateGridColumn(GridViewDrill, "Cost SC", "Cost SC", VarNewTable, 16, DevExpress.Utils.FormatType.None, "")
            CreateGridColumn(GridViewDrill, "Cost FC", "Cost FC", VarNewTable, 17, DevExpress.Utils.FormatType.None, "")

            Dim ctr As Integer
            For ctr = 0 To VarDataTable.Rows.Count - 1
                Dim NewRow As DataRow
                NewRow = VarNewTable.NewRow()
                NewRow("Product Type") = VarDataTable(ctr).Item("qProductType")
                NewRow("Stock Code") = VarDataTable(ctr).Item("qStockCode")
                NewRow("Stock Name") = VarDataTable(ctr).Item("StockName")
                NewRow("Tran. Code") = VarDataTable(ctr).Item("qTrnCode")
                ' Trade and accounting dates, the counterparty and the exchange rate are copied
                ' unformatted.
                NewRow("Trade Date") = VarDataTable(ctr).Item("TradeDate")
                NewRow("Acc. Date") = VarDataTable(ctr).Item("AccDate")
                NewRow("Counter Party") = VarDataTable(ctr).Item("qCPCode")
                NewRow("Unit Face Value") = FormatNumber(VarDataTable(ctr).Item("UnitFaceValue"), 2, TriState.True, TriState.False, TriState.UseDefault)
                NewRow("SC Net Proceed") = FormatNumber(VarDataTable(ctr).Item("SCNetProceed"), 2, TriState.True, TriState.False, TriState.UseDefault)
                NewRow("Tran Proceed") = FormatNumber(VarDataTable(ctr).Item("TranProceed"), 2, TriState.True, TriState.False, TriState.UseDefault)
                NewRow("Stock Curr.") = VarDataTable(ctr).Item("StockCurrency")
                NewRow("Fund Curr.") = VarDataTable(ctr).Item("FundCurrency")
                NewRow("Exchg. Rate") = VarDataTable(ctr).Item("ExchgRateSF")
                NewRow("Fund Code") = VarDataTable(ctr).Item("qFundCode")
                NewRow("Settle ID") = VarDataTable(ctr).Item("SettleID")
                NewRow("Cost SC") = FormatNumber(VarDataTable(ctr).Item("CostSC"), 2, TriState.True, TriState.False, TriState.UseDefault)
                NewRow("Cost FC") = FormatNumber(VarDataTable(ctr).Item("CostFC"), 2, TriState.True, TriState.False, TriState.UseDefault)
                VarNewTable.Rows.Add(NewRow)
            Next
            GridDrill.DataSource = VarNewTable
            ' After binding, the SC Net Proceed format set at creation is replaced. With the new
            ' format, a zero shows as "0.00" instead of "-". The column already exists, so the
            ' lookup by field name succeeds.
            CType(GridViewDrill.Columns("SC Net Proceed"), DevExpress.XtraGrid.Columns.GridColumn).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            CType(GridViewDrill.Columns("SC Net Proceed"), DevExpress.XtraGrid.Columns.GridColumn).DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
            SetSumCol(GridViewDrill, "Unit Face Value")
            SetSumCol(GridViewDrill, "SC Net Proceed")
            SetSumCol(GridViewDrill, "Tran Proceed")
            SetSumCol(GridViewDrill, "Cost SC")
            SetSumCol(GridViewDrill, "Cost FC")
            GridViewDrill.BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Builds one row per fee that has a GST field. Each row holds the service amount, its GST and
    ''' their total, all read from the fund's unit pricing record for the valuation date. The method
    ''' has no Try block, so a failure here reaches the constructor's caller.
    ''' </summary>
    Private Sub LoadFeeDrill()
        Dim VarSDFItems As New DataTable
        Dim VarFeeCharges As New DataTable
        Dim VarUPricingFields As New DataTable

        ' The "FEE" field list supplies, for each fee, a caption and the names of its amount and
        ' GST columns in the unit pricing record.
        VarUPricingFields = FendarenServiceRef.FendarenServices.SDFTranService.GetBoAAAUPricingFieldByGroupID("FEE")
        VarSDFItems = FendarenServiceRef.FendarenServices.UnitPricingService.GetUnitPricingTrnByDateByFund(VarFundCode, VarValDate)
        VarFeeCharges.Clear()
        VarFeeCharges.Columns.Clear()
        GridViewDrill.Columns.Clear()

        ' Shown as "Fee and Charges", but the table column and row assignments use the field name
        ' "Fee".
        CreateGridColumn(GridViewDrill, "Fee and Charges", "Fee", VarFeeCharges, 0, DevExpress.Utils.FormatType.None, "")
        CreateGridColumn(GridViewDrill, "Service", "Service", VarFeeCharges, 1, DevExpress.Utils.FormatType.Numeric, "#,##0.00;(#,##0.00);0.00")
        CreateGridColumn(GridViewDrill, "GST/SST", "GST", VarFeeCharges, 2, DevExpress.Utils.FormatType.Numeric, "#,##0.00;(#,##0.00);0.00")
        ' "Total" is created with visible index 2, the same as GST; the order is set again after
        ' binding below.
        CreateGridColumn(GridViewDrill, "Total", "Total", VarFeeCharges, 2, DevExpress.Utils.FormatType.Numeric, "#,##0.00;(#,##0.00);0.00")

        ' The type change works only while the table has no rows, so it must stay before the loop.
        ' It makes these three columns Double and leaves "Fee" as text.
        VarFeeCharges.Columns("Service").DataType = GetType(Double)
        VarFeeCharges.Columns("GST").DataType = GetType(Double)
        VarFeeCharges.Columns("Total").DataType = GetType(Double)

        For ctr As Integer = 0 To VarUPricingFields.Rows.Count - 1
            ' A field without a GST field name gives no row.
            If VarUPricingFields(ctr).Item("UPricingGSTFieldName") <> "" Then
                Dim NewRow As DataRow
                NewRow = VarFeeCharges.NewRow()
                NewRow("Fee") = VarUPricingFields(ctr).Item("UPricingColName")
                ' The amount and GST column names come from the field list and are read from the
                ' first record only, so the service must return at least one row. For example,
                ' Service 1000 and GST 60 give a Total of 1060.
                NewRow("Service") = CDbl(VarSDFItems(0).Item(VarUPricingFields(ctr).Item("UPricingFieldName")))
                NewRow("GST") = CDbl(VarSDFItems(0).Item(VarUPricingFields(ctr).Item("UPricingGSTFieldName")))

                NewRow("Total") = CDbl(NewRow("Service")) + CDbl(NewRow("GST"))

                VarFeeCharges.Rows.Add(NewRow)
            End If
        Next

        GridDrill.DataSource = VarFeeCharges

        ' The visible order is fixed after binding, so it no longer depends on the indices passed
        ' to CreateGridColumn.
        GridViewDrill.Columns("Fee").VisibleIndex = 0
        GridViewDrill.Columns("Service").VisibleIndex = 1
        GridViewDrill.Columns("GST").VisibleIndex = 2
        GridViewDrill.Columns("Total").VisibleIndex = 3
        CType(GridDrill.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView).BestFitColumns()
    End Sub

    ''' <summary>
    ''' Adds a grand total to the view footer and a matching sum to the group footers of one column,
    ''' both shown with "{0:n}". The column is found by field name. Each call adds a new group
    ''' summary item to the view.
    ''' </summary>
    Private Sub SetSumCol(ByVal v_grdDril As DevExpress.XtraGrid.Views.Grid.GridView, ByVal v_sColName As String)
        Try
            v_grdDril.Columns(v_sColName).SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
            v_grdDril.Columns(v_sColName).SummaryItem.DisplayFormat = "{0:n}"
            ' The total footer item gets tag 1 and the group footer item tag 2.
            v_grdDril.Columns(v_sColName).SummaryItem.Tag = 1
            Dim ColSumGrpFooter As New DevExpress.XtraGrid.GridGroupSummaryItem
            ColSumGrpFooter.FieldName = v_sColName
            ColSumGrpFooter.SummaryType = DevExpress.Data.SummaryItemType.Sum
            ColSumGrpFooter.DisplayFormat = "{0:n}"
            ' The group sum is shown under this column in each group footer, not in the group row.
            ColSumGrpFooter.ShowInGroupColumnFooter = v_grdDril.Columns(v_sColName)
            ColSumGrpFooter.Tag = 2
            v_grdDril.GroupSummary.Add(ColSumGrpFooter)
            ' The footer bar is turned on for the column's own view; without it the total summary
            ' stays hidden.
            CType(v_grdDril.Columns(v_sColName).View, DevExpress.XtraGrid.Views.Grid.GridView).OptionsView.ShowFooter = True
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Adds one read-only grid column and a table column of the same name. Columns.Add with only a
    ''' name creates a String column, which is why the loaders store formatted text. A loader that
    ''' needs numbers, such as LoadFeeDrill, changes the type before adding rows.
    ''' </summary>
    Private Sub CreateGridColumn(ByVal cv As DevExpress.XtraGrid.Views.Base.ColumnView, ByVal v_sColCaption As String, ByVal v_sFieldName As String, ByVal v_DataTable As System.Data.DataTable, ByVal v_iVisibleIndex As Integer, ByVal v_ftFormatType As DevExpress.Utils.FormatType, ByVal v_sFormatString As String)
        Try
            Dim VarGridCol As DevExpress.XtraGrid.Columns.GridColumn

            VarGridCol = cv.Columns.Add
            VarGridCol.Caption = v_sColCaption
            VarGridCol.FieldName = v_sFieldName
            VarGridCol.Visible = True
            ' Width is fitted before any data is bound; the loaders fit again after binding.
            VarGridCol.BestFit()
            VarGridCol.OptionsColumn.AllowEdit = False
            VarGridCol.DisplayFormat.FormatType = v_ftFormatType
            VarGridCol.DisplayFormat.FormatString = v_sFormatString
            ' The visible index is set last, after the column is made visible.
            VarGridCol.VisibleIndex = v_iVisibleIndex
            v_DataTable.Columns.Add(v_sFieldName)

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Only a cash flag drill can go one level deeper. The handler reads the second column of the
    ''' focused row, which in both cash flag layouts is "GL Code". It passes that code with both
    ''' valuation dates and the fund to the account movement drill.
    ''' </summary>
    Private Sub GridViewDrill_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridViewDrill.DoubleClick
        Try
            If VarGroupID = "Cash Flag" Then
                Dim VarTempCode As String = ""

                VarTempCode = GridViewDrill.GetRowCellDisplayText(GridViewDrill.FocusedRowHandle, GridViewDrill.Columns(1).FieldName)

                ' An empty display text, for example with no focused row, creates no account
                ' movement drill.
                If VarTempCode <> "" Then
                    Dim FormAM As New FormAccountMovDrill(VarTempCode, VarLstValDate, VarValDate, VarFundCode)
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

End Class
