' Imports cash placement rows from an Excel workbook, checks them, turns them into placement
' records and sends them to the cash service. On load, init disables Upload, so the Excel import
' must succeed before anything can be uploaded. The import reads sheet "CSH" through Office
' interop into a staging table, checking codes against lookups, dates against business dates and
' amounts against each fund's available cash. Only if every check passes does it build rows in the
' shared PlacementDT, bind them to the grid and enable Upload. Grid edits to a shared field are
' copied to every row with the same SettleGroup.
Imports System.Drawing.Printing

Imports System.Data.SqlClient

Imports System.Xml.XPath
Imports System.Xml.Xsl

Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports
Imports DevExpress.XtraReports.Parameters
Imports DevExpress.XtraReports.UI

Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports Excel = Microsoft.Office.Interop.Excel

Imports FendarenServiceRef
Imports FendarenServiceRef.RS_CBOPSService
Imports FendarenServiceRef.RS_FITradingService

Imports DevExpress.XtraReports.Design
Imports DevExpress.XtraEditors.Controls

Imports FendarenMultilingual.FendarenMultilingual

Imports FendarenServiceRef.RS_SDFCashService
Imports FendarenServiceRef.RS_FIDealingDeskService

Imports FendarenServiceRef.RS_RadarCash
Imports DevExpress.XtraGrid.Views.Base
Imports FendarenServiceRef.RS_CBOPSService.DsProCBOPSBo
Imports FendarenServiceRef.RS_CashService
''' <summary>
''' Form state is kept in fields: PlacementDT holds the rows that the grid shows and Upload sends,
''' and xlApp holds the Excel instance while an import is running.
''' </summary>
Public Class FormRCOmnibusGroupException

    ''' <summary>
    ''' Excel instance for the current import. GetMaxRecord reads WorksheetFunction from it, so it
    ''' must be created before that call. It is set back to Nothing after cleanup.
    ''' </summary>
    Dim xlApp As Excel.Application
    Public strImportDone As String = ""

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' Read once from the company setting "GlobalLimit" when the form instance is built.
    ''' </summary>
    Public GLimit As Integer = FendarenServices.UtilityService.GetCompanySetting("GlobalLimit")
    ''' <summary>
    ''' Issuer-group totals that GlobalLimit adds on top of the service's holdings, both per group
    ''' and in the overall denominator.
    ''' </summary>
    Dim DTGroup As New RS_CashService.DsProCshBo.pBoCshOmnibusGroupSelectDataTable
    ''' <summary>
    ''' Placement rows built by a successful import. They are the grid's data source and the table
    ''' passed to UploadCashPlacement. Each new import clears this table.
    ''' </summary>
    Dim PlacementDT As New RS_RadarCash.DsProCshFo.FoCshPositionTrnDataTable
    ''' <summary>
    ''' Per fund and security rows that CashLimit fills with the tightest available limit and then
    ''' flags as breaching or approved.
    ''' </summary>
    Dim BreachDT As New RS_RadarCash.DsProCshFo.BreachDTDataTable

    ''' <summary>
    ''' Set by CashLimit when at least one BreachDT row breaches and is not approved.
    ''' </summary>
    Dim breachMode As Boolean
    ''' <summary>
    ''' Both business dates are read when the form is built. dtlazBizDate, from offset -1, is the
    ''' exclusive lower bound for an imported trade date.
    ''' </summary>
    Dim dtBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    Dim dtlazBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, -1)
    Private Sub FormRCOmnibusGroupException_Load(sender As Object, e As EventArgs) Handles Me.Load
        ApplyUIText()
        init()


    End Sub
    ''' <summary>
    ''' Puts the form in its pre-import state: empty, disabled grid and disabled Upload, so nothing
    ''' can be uploaded until an Excel import finishes.
    ''' </summary>
    Public Sub init()
        gcExcelUpload.DataSource = Nothing
        btnUpload.Enabled = False
        btnExcelUpload.Enabled = True
        gcExcelUpload.Enabled = False
    End Sub

    ''' <summary>
    ''' strImportDone is filled here and shown after a successful import, so this must run before
    ''' any import.
    ''' </summary>
    Public Sub ApplyUIText()
        Me.Text = MYLanguage.Hdr_OmnibusGrpException
        btnUpload.Text = MYLanguage.Btn_Upload
        btnExcelUpload.Text = MYLanguage.Btn_ExcelUpload
        strImportDone = MYLanguage.Str_ImportDone

        btnUpload.SuperTip = GetSuperTips(MYLanguage.Stt_UploadPlacement, MYLanguage.Stc_UploadPlacement)
        btnExcelUpload.SuperTip = GetSuperTips(MYLanguage.Stt_BatchUpload, MYLanguage.Stc_BatchUpload)

        GvFlag.Caption = MYLanguage.Col_RollOverFlag
        GvFundCode.Caption = MYLanguage.Col_FundCode
        GvStockCode.Caption = MYLanguage.Col_StockCode
        GvCustodian.Caption = MYLanguage.Col_CustodianCode
        GvPlaceDate.Caption = MYLanguage.Col_PlaceDate
        GvMaturityDate.Caption = MYLanguage.Col_MaturityDate
        GvTenor.Caption = MYLanguage.Col_Tenor
        GvPlacement.Caption = MYLanguage.Col_Amount
        GvRate.Caption = MYLanguage.Col_Rate
        GvPrinciple.Caption = MYLanguage.Col_MaturityPrinciple
        GvProfit.Caption = MYLanguage.Col_InterestReceived
        GvPlacementType.Caption = MYLanguage.Col_PlacementType
        GvFinancialInstitution.Caption = MYLanguage.Col_FinancialInstitition
        GvBankAccount.Caption = MYLanguage.Col_BankAccNo
        GvFIDealer.Caption = MYLanguage.Col_FIDealer
        GvRemarks.Caption = MYLanguage.Col_Remarks
        GvAccruedValuation.Caption = MYLanguage.Col_CashAccrualMethod
    End Sub

    ''' <summary>
    ''' Sends the imported PlacementDT after confirmation. ClearPlacements(2) runs first, so the
    ''' earlier records are removed before the new upload call. The success message shows only when
    ''' UploadCashPlacement returns True. Nothing is cleared or sent when PlacementDT is empty.
    ''' </summary>
    Private Sub btnUpload_Click(sender As Object, e As EventArgs) Handles btnUpload.Click
        Try
            If MessageBox.Show("Are you sure to upload all placements?" & vbCrLf &
                               "(The previous records will be replaced.)", MYLanguage.Str_AreYouSure, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

                If PlacementDT.Rows.Count > 0 Then
                    FendarenServices.RadarCashService.ClearPlacements(2)
                    If FendarenServices.RadarCashService.UploadCashPlacement(PlacementDT) Then
                        MsgBox(MYLanguage.Str_MsgTotal & PlacementDT.Rows.Count & MYLanguage.Str_MsgUploadedSuccessful)
                    End If
                End If
            End If
        Catch ex As Exception
            ' The exception is re-thrown only when the "PresentationPolicy" handler asks for it;
            ' otherwise the error ends here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Reads the chosen workbook and validates it row by row. If all checks pass, it builds
    ''' PlacementDT. Most row errors show a message and stop the loop. Any failed check sets
    ''' strException to False, and then no placement rows are built and Upload stays disabled.
    ''' </summary>
    Private Sub btnExcelUpload_Click(sender As Object, e As EventArgs) Handles btnExcelUpload.Click
        Dim xlWorkBook As Excel.Workbook = Nothing
        Dim xlWorkSheet As Excel.Worksheet = Nothing
        Try
            Dim CashAvaDT As New RS_RadarCash.DsProCshFo.sp_GenRCSODCashAvailableDataTable
            Dim strFilename As String
            Dim TempDTRow As DataRow
            Dim RowCount As Integer
            Dim hWnd As New IntPtr
            Dim TrnType As String
            Dim strException As Boolean = True
            ' Earlier import results are dropped at once, so a failed import leaves an empty
            ' PlacementDT with Upload disabled.
            PlacementDT.Rows.Clear()
            btnUpload.Enabled = False

            Dim ofdExcel As New OpenFileDialog
            ofdExcel.ShowDialog()

            ' A cancelled dialog leaves FileName empty, so the method does nothing more.
            If Not (ofdExcel.FileName = "" Or ofdExcel.FileName = Nothing) Then
                strFilename = ofdExcel.FileName
                xlApp = New Excel.Application
                xlApp.Visible = False
                xlWorkBook = xlApp.Workbooks.Open(strFilename)
                TrnType = "CSH"
                ' The data must be on a sheet named "CSH"; another name throws and goes to the
                ' Catch cleanup.
                xlWorkSheet = xlWorkBook.Sheets(TrnType)
                ' CountA over column A includes the header row, so the data runs from row 2 to
                ' RowCount. For example, a header plus 5 filled rows gives 6, and the loop reads
                ' rows 2 to 6.
                RowCount = GetMaxRecord(xlWorkSheet)
                hWnd = New System.IntPtr(xlApp.Parent.Hwnd)

                ' Staging table for the sheet. Columns A to Q map in order to group, fund, rate,
                ' tenor, placedate, maturedate, fi, cashtype, amount, dealer, bankacc, currency,
                ' flag, principle, profit, valuationmethod and remark, as read in the loop below.
                Dim dt As New System.Data.DataTable()

                'Columns for the DataTable
                dt.Columns.Add(New System.Data.DataColumn("group", GetType(String)))
                dt.Columns.Add(New System.Data.DataColumn("fund", GetType(String)))
                dt.Columns.Add(New System.Data.DataColumn("rate", GetType(Double)))
                dt.Columns.Add(New System.Data.DataColumn("tenor", GetType(Integer)))
                dt.Columns.Add(New System.Data.DataColumn("placedate", GetType(Date)))
                dt.Columns.Add(New System.Data.DataColumn("maturedate", GetType(Date)))
                dt.Columns.Add(New System.Data.DataColumn("fi", GetType(String)))
                dt.Columns.Add(New System.Data.DataColumn("cashtype", GetType(String)))
                dt.Columns.Add(New System.Data.DataColumn("amount", GetType(Double)))
                dt.Columns.Add(New System.Data.DataColumn("dealer", GetType(String)))
                dt.Columns.Add(New System.Data.DataColumn("bankacc", GetType(String)))
                dt.Columns.Add(New System.Data.DataColumn("currency", GetType(String)))
                dt.Columns.Add(New System.Data.DataColumn("flag", GetType(Integer)))
                dt.Columns.Add(New System.Data.DataColumn("principle", GetType(Double)))
                dt.Columns.Add(New System.Data.DataColumn("profit", GetType(Double)))
                dt.Columns.Add(New System.Data.DataColumn("valuationmethod", GetType(Integer)))
                dt.Columns.Add(New System.Data.DataColumn("remark", GetType(String)))

                Dim i As Integer
                For i = 2 To RowCount
                    TempDTRow = dt.NewRow

                    ' The first blank cell in column A ends the sheet, even if CountA counted more
                    ' rows below it. In VB, comparing with Nothing also treats 0 or an empty
                    ' string as blank. A blank row 2 shows "No Data!" and leaves dt empty.
                    If xlWorkSheet.Range("A" & i).Value = Nothing Then
                        If i = 2 Then
                            MessageBox.Show("No Data!")
                        End If
                        Exit For
                    End If

                    TempDTRow.Item("group") = xlWorkSheet.Range("A" & i).Value.ToString

                    ' GetDesc returning "0" is taken as no match. The extra filter lets only
                    ' active funds pass.
                    If FendarenServices.UtilityService.GetDesc("qFundCode", "aaAAAFundSdf", "qFundCode", xlWorkSheet.Range("B" & i).Value.ToString, " and Inactive=0") = "0" Then
                        MessageBox.Show("Invalid Fund Code at Row " & i.ToString & " - " & xlWorkSheet.Range("B" & i).Value.ToString, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        strException = False
                        Exit For
                    End If

                    ' A fund whose shadow flag is not 0 is rejected. This check does not leave the
                    ' loop, so the following rows are still read and may show more messages. The
                    ' import still ends with no rows built.
                    If CInt(FendarenServices.UtilityService.GetDesc("ShadowFlag", "aaAAAFundSdf", "qFundCode", xlWorkSheet.Range("B" & i).Value.ToString, "")) <> 0 Then
                        MessageBox.Show("Invalid Shadow Fund at Row " & i.ToString & " - " & xlWorkSheet.Range("B" & i).Value.ToString, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        strException = False
                    End If

                    TempDTRow.Item("fund") = xlWorkSheet.Range("B" & i).Value.ToString.ToUpper

                    If xlWorkSheet.Range("C" & i).Value = Nothing Then
                        ' Rate is only checked for being present. Whether it is a percentage or a
                        ' fraction is settled later, when the placement row is built.
                        MessageBox.Show("Invalid Interest Rate at Row " & i.ToString & " - " & xlWorkSheet.Range("C" & i).Value, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        strException = False
                        Exit For
                    Else
                        TempDTRow.Item("rate") = CDbl(xlWorkSheet.Range("C" & i).Value.ToString)
                    End If

                    ' Tenor must be at least 1. A fractional value passes and is rounded by CInt,
                    ' using banker's rounding: 1.5 becomes 2 and 2.5 becomes 2.
                    If CType(xlWorkSheet.Range("D" & i).Value.ToString, Double) < 1 Then
                        MessageBox.Show("Invalid Tenor at Row " & i.ToString & " - " & xlWorkSheet.Range("D" & i).Value.ToString, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        strException = False
                        Exit For
                    Else
                        TempDTRow.Item("tenor") = CInt(xlWorkSheet.Range("D" & i).Value.ToString)
                    End If

                    If FendarenServices.UtilityService.GetDesc("qCPCode", "aaCshCounterPartyPdf", "qCPCode", xlWorkSheet.Range("G" & i).Value.ToString, "") = "0" Then
                        MessageBox.Show("Invalid Financial Institution at Row " & i.ToString & " - " & xlWorkSheet.Range("G" & i).Value.ToString, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        strException = False
                        Exit For
                    Else
                        TempDTRow.Item("fi") = xlWorkSheet.Range("G" & i).Value.ToString.ToUpper
                    End If

                    If FendarenServices.UtilityService.GetDesc("qCshType", "aaCshTypeSdf", "qCshType", xlWorkSheet.Range("H" & i).Value.ToString, "") = "0" Then
                        MessageBox.Show("Invalid Placement Type at Row " & i.ToString & " - " & xlWorkSheet.Range("H" & i).Value.ToString, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        strException = False
                        Exit For
                    Else
                        TempDTRow.Item("cashtype") = xlWorkSheet.Range("H" & i).Value.ToString.ToUpper
                    End If

                    ' The currency is trimmed and upper-cased for the lookup, and upper-cased when
                    ' stored.
                    If FendarenServices.UtilityService.GetDesc("qCurrencyCode", "aaAAACurrencySdf", "qCurrencyCode", Trim(UCase(xlWorkSheet.Range("L" & i).Value.ToString)), "") = "0" Then
                        MessageBox.Show("Invalid Currency at Row " & i.ToString & " - " & xlWorkSheet.Range("L" & i).Value.ToString, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        strException = False
                        Exit For
                    Else
                        TempDTRow.Item("currency") = xlWorkSheet.Range("L" & i).Value.ToString.ToUpper
                    End If

                    ' The security code joins the placement type, currency and the counterparty's
                    ' CshCP value with "*". For example, type "T1", currency "C1" and CshCP "K"
                    ' give "T1*C1*K". It must exist in the security table.
                    Dim strCashType = FendarenServices.UtilityService.GetDesc("CshCP", "aaCshCounterPartyPdf", "qCPCode", xlWorkSheet.Range("G" & i).Value.ToString, "")
                    Dim strSecCode = xlWorkSheet.Range("H" & i).Value.ToString + "*" + Trim(UCase((xlWorkSheet.Range("L" & i).Value.ToString))) + "*" + strCashType

                    If FendarenServices.UtilityService.GetDesc("qStockCode", "aaAAASecuritySdf", "qStockCode", strSecCode, "") = "0" Then
                        MessageBox.Show("Invalid Security Code at Row " & i.ToString & " - " & strSecCode, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        strException = False
                        Exit For
                    End If

                    ' The latest allowed trade date is the business date for the close cycle of
                    ' this fund and security.
                    Dim dtTradeDate = FendarenServices.UtilityService.GetBoBizDate(FendarenServices.UtilityService.GetCloseCycle(xlWorkSheet.Range("B" & i).Value.ToString, strSecCode), 0)

                    ' The placement date must fall after dtlazBizDate and on or before
                    ' dtTradeDate. A date equal to dtlazBizDate is rejected.
                    If CDate(xlWorkSheet.Range("E" & i).Value.ToString) > dtTradeDate Or CDate(xlWorkSheet.Range("E" & i).Value.ToString) <= dtlazBizDate Then
                        MessageBox.Show("Invalid Trade Date at Row " & i.ToString & " - " & xlWorkSheet.Range("E" & i).Value.ToString, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        strException = False
                        Exit For
                    Else
                        TempDTRow.Item("placedate") = CDate(xlWorkSheet.Range("E" & i).Value.ToString)
                    End If

                    Dim dtMaturityDate = FendarenServices.UtilityService.GetBoBizDate(FendarenServices.UtilityService.GetCloseCycle(xlWorkSheet.Range("B" & i).Value.ToString, strSecCode), 0)

                    ' Maturity is checked against the close-cycle trade date, not the row's own
                    ' placement date. A maturity equal to that date passes.
                    If CDate(xlWorkSheet.Range("F" & i).Value.ToString) < dtTradeDate Then
                        MessageBox.Show("Invalid Maturity Date at Row " & i.ToString & " - " & xlWorkSheet.Range("F" & i).Value.ToString, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        strException = False
                        Exit For
                    Else
                        TempDTRow.Item("maturedate") = CDate(xlWorkSheet.Range("F" & i).Value.ToString)
                    End If

                    If FendarenServices.UtilityService.GetDesc("qBankAccNo", "aaAAABankAccountSdf", "qBankAccNo", xlWorkSheet.Range("K" & i).Value.ToString, "") = "0" Then
                        MessageBox.Show("Invalid Bank Account Number at Row " & i.ToString & " - " & xlWorkSheet.Range("K" & i).Value.ToString, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        strException = False
                        Exit For
                    Else
                        TempDTRow.Item("bankacc") = xlWorkSheet.Range("K" & i).Value.ToString
                    End If

                    ' Dealer, flag, principle, profit and remark are optional and default to "",
                    ' 0, 0, 0 and "".
                    If xlWorkSheet.Range("J" & i).Value = Nothing Then
                        TempDTRow.Item("dealer") = ""
                    Else
                        TempDTRow.Item("dealer") = xlWorkSheet.Range("J" & i).Value.ToString
                    End If

                    If xlWorkSheet.Range("M" & i).Value = Nothing Then
                        TempDTRow.Item("flag") = 0
                    Else
                        TempDTRow.Item("flag") = CInt(xlWorkSheet.Range("M" & i).Value.ToString)
                    End If

                    If xlWorkSheet.Range("N" & i).Value = Nothing Then
                        TempDTRow.Item("principle") = 0
                    Else
                        TempDTRow.Item("principle") = CDbl(xlWorkSheet.Range("N" & i).Value.ToString)
                    End If

                    If xlWorkSheet.Range("O" & i).Value = Nothing Then
                        TempDTRow.Item("profit") = 0
                    Else
                        TempDTRow.Item("profit") = CDbl(xlWorkSheet.Range("O" & i).Value.ToString)
                    End If

                    ' Amount is required. With the Nothing comparison, a cell holding 0 is also
                    ' reported as invalid.
                    If xlWorkSheet.Range("I" & i).Value = Nothing Then
                        MessageBox.Show("Invalid Amount at Row " & i.ToString & " - " & xlWorkSheet.Range("I" & i).Value, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        strException = False
                        Exit For
                    Else
                        TempDTRow.Item("amount") = CDbl(xlWorkSheet.Range("I" & i).Value.ToString)
                    End If

                    ' Any non-numeric or empty valuation method defaults to 1.
                    If Not IsNumeric(xlWorkSheet.Range("P" & i).Value) Then
                        TempDTRow.Item("valuationmethod") = 1
                    Else
                        TempDTRow.Item("valuationmethod") = CInt(xlWorkSheet.Range("P" & i).Value.ToString)
                    End If

                    If xlWorkSheet.Range("Q" & i).Value = Nothing Then
                        TempDTRow.Item("remark") = ""
                    Else
                        TempDTRow.Item("remark") = xlWorkSheet.Range("Q" & i).Value.ToString
                    End If

                    dt.Rows.Add(TempDTRow)
                Next

                ' Excel is closed and its COM references released before the service calls below,
                ' so the workbook is not left open while cash availability is checked.
                xlWorkBook.Close()
                xlApp.Quit()
                releaseObject(xlWorkSheet)
                releaseObject(xlWorkBook)
                releaseObject(xlApp)
                xlWorkSheet = Nothing
                xlWorkBook = Nothing
                xlApp = Nothing


                ' Per-fund cash check. Each fund's available cash is reduced by every imported
                ' amount for that fund, in sheet order. For example, with 1000 available and rows
                ' of 600 and 500, CashLeft goes to 400 and then to -100, which shows the error.
                ' Funds missing from the service result are not checked.
                If dt.Rows.Count > 0 Then

                    CashAvaDT = FendarenServices.RadarCashService.GetRCashSODCashAvailable("%%", 1, dtBizDate, FendarenServices.UtilityService.GetCompanySetting("GlobalCurrency"))

                    Dim CashAvaDTTemp As New Data.DataTable
                    CashAvaDTTemp.Columns.Add(New System.Data.DataColumn("qFundCode", GetType(String)))
                    CashAvaDTTemp.Columns.Add(New System.Data.DataColumn("CashLeft", GetType(Double)))

                    For i = 0 To CashAvaDT.Rows.Count - 1
                        TempDTRow = CashAvaDTTemp.NewRow
                        TempDTRow.Item("qFundCode") = CashAvaDT.Item(i).qFundCode
                        TempDTRow.Item("CashLeft") = CashAvaDT.Item(i).CashAvailable
                        CashAvaDTTemp.Rows.Add(TempDTRow)
                    Next

                    For i = 0 To dt.Rows.Count - 1
                        For o = 0 To CashAvaDTTemp.Rows.Count - 1
                            If dt(i).Item("fund") = CashAvaDTTemp(o).Item("qFundCode") Then
                                CashAvaDTTemp(o).Item("CashLeft") = CashAvaDTTemp(o).Item("CashLeft") - dt(i).Item("amount")
                                If CashAvaDTTemp(o).Item("CashLeft") < 0 Then
                                    MessageBox.Show("Cash Available less than 0 at fund = " & CashAvaDTTemp(o).Item("qFundCode"), "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    strException = False
                                End If
                                ' Each staged row is matched to the first cash row for its fund
                                ' only.
                                Exit For
                            End If
                        Next
                    Next


                End If

                ' Placement rows are built only when no row failed any check. Otherwise
                ' PlacementDT stays empty and Upload stays disabled.
                If strException = True Then
                    For i = 0 To dt.Rows.Count - 1
                        Dim PlacementRow As RS_RadarCash.DsProCshFo.FoCshPositionTrnRow = PlacementDT.NewFoCshPositionTrnRow
                        ' Each placement gets its own run number from the "CSH" sequence.
                        PlacementRow.qCshTrnID = FendarenServices.UtilityService.GetFendarenRunNo("CSH")
                        PlacementRow.qFundCode = dt(i).Item("fund")
                        ' The security code is rebuilt from the staged values, in the same form
                        ' that was checked in the loop.
                        Dim strCashType = FendarenServices.UtilityService.GetDesc("CshCP", "aaCshCounterPartyPdf", "qCPCode", dt(i).Item("fi"), "")
                        Dim strSecCode As String = dt(i).Item("cashtype") & "*" & dt(i).Item("currency") & "*" & strCashType
                        PlacementRow.qStockCode = strSecCode
                        PlacementRow.qCPCode = dt(i).Item("fi")
                        PlacementRow.qCshType = dt(i).Item("cashtype")
                        PlacementRow.qOrderBreachID = "N/A"
                        PlacementRow.qTranMethod = 1

                        Dim TrnCode = "RP"
                        ' Placement types starting with "F" get transaction code "FP"; all others
                        ' get "RP".
                        If Strings.Left(dt(i).Item("cashtype"), 1) = "F" Then
                            TrnCode = "FP"
                        Else
                            TrnCode = "RP"
                        End If

                        PlacementRow.qTrnCode = TrnCode

                        ' Rates above 1 are taken as percentages. For example, 3.5 becomes 0.035,
                        ' while 0.8 and exactly 1 are kept as they are.
                        If dt(i).Item("rate") > 1 Then
                            PlacementRow.Rate = CDbl(dt(i).Item("rate") / 100)
                        Else
                            PlacementRow.Rate = CDbl(dt(i).Item("rate"))
                        End If


                        PlacementRow.MaturityPrinciple = CDec(dt(i).Item("principle"))

                        PlacementRow.FaceValue = CDec(dt(i).Item("amount"))
                        PlacementRow.Cost = CDec(dt(i).Item("amount"))
                        ' Proceed and LiquidityProceed are the amount negated. For example, an
                        ' amount of 1000 gives -1000, while FaceValue and Cost stay 1000.
                        PlacementRow.Proceed = CDec(dt(i).Item("amount") * -1)
                        PlacementRow.LiquidityProceed = CDec(dt(i).Item("amount") * -1)

                        PlacementRow.MaturityDate = CDate(dt(i).Item("maturedate"))
                        PlacementRow.PayDate = CDate(dt(i).Item("placedate"))
                        PlacementRow.InterestRM = CDec(dt(i).Item("profit"))

                        PlacementRow.ValueDate = CDate(dt(i).Item("placedate"))
                        PlacementRow.TradeDate = CDate(dt(i).Item("placedate"))
                        PlacementRow.Uploaded = "F"
                        PlacementRow.SourceBankAccNo = dt(i).Item("bankacc")

                        Dim CustodianCode = FendarenServices.UtilityService.GetDesc("PaymentEntityLoc", "aaAAAFundSdf", "qFundCode", dt(i).Item("fund"), "")
                        ' The settle group joins the sheet's group, the fund's custodian code and
                        ' the placement date in dd/MM/yyyy form. Rows sharing this key are edited
                        ' together in the grid.
                        Dim OmnibusGroup = dt(i).Item("group") & CustodianCode & Format(dt(i).Item("placedate"), "dd/MM/yyyy")
                        PlacementRow.SettleGroup = OmnibusGroup

                        PlacementRow.SettCurrency = FendarenServices.UtilityService.GetGlobalCurrency()

                        PlacementRow.RolloverFlag = dt(i).Item("flag")
                        PlacementRow.KeyInDate = FendarenServices.UtilityService.g_dtSysNow()
                        PlacementRow.KeyInBy = SecurityManager.CurrentUser.U_ID
                        PlacementRow.FIDealer = dt(i).Item("dealer")
                        PlacementRow.Tenor = dt(i).Item("tenor")

                        Dim ExchgRateSF As Double = 0
                        Dim FXSource As Integer = 0
                        FXSource = FendarenServices.UtilityService.GetDesc("FXSource", "aaAAAFundSdf", "qFundCode", dt(i).Item("fund"), "")
                        ' The rate converts from the fund currency to the security currency on the
                        ' placement date, using the fund's FXSource.
                        ExchgRateSF = FendarenServices.UtilityService.GetExchangeRate(dt(i).Item("placedate"), FendarenServices.UtilityService.GetFundCurrency(dt(i).Item("fund")), FendarenServices.UtilityService.GetStockCurrency(strSecCode), 1, "F", 3, "", "", FXSource)

                        PlacementRow.ExchgRateSF = ExchgRateSF

                        PlacementRow.CustodianCode = CustodianCode

                        PlacementRow.CustodianFee = 0
                        PlacementRow.DealerKeyInBy = SecurityManager.CurrentUser.U_ID
                        PlacementRow.DealerKeyInDate = FendarenServices.UtilityService.g_dtSysNow()
                        PlacementRow.ErrDesc = ""
                        PlacementRow.Remarks = dt(i).Item("remark")
                        PlacementRow.OmgeoFlag = "MF"
                        PlacementRow.FoCshAccruedValuation = dt(i).Item("valuationmethod")

                        PlacementDT.AddFoCshPositionTrnRow(PlacementRow)

                    Next
                    ' The grid and Upload button are enabled only after every row has been built.
                    gcExcelUpload.DataSource = PlacementDT
                    gvExcelUpload.BestFitColumns()
                    gcExcelUpload.Enabled = True
                    btnUpload.Enabled = True

                    MsgBox(strImportDone)
                    Exit Sub
                End If


            End If
        Catch ex As Exception
            ' On any error, the policy handler runs first. Then any open Excel instance is closed
            ' and released, so no hidden Excel process remains. Partly built PlacementDT rows
            ' stay, but Upload is still disabled.
            ExceptionPolicy.HandleException(ex, "PresentationPolicy")
            If xlApp IsNot Nothing Then
                xlApp.Workbooks.Close()
                xlApp.Quit()
                If xlWorkSheet IsNot Nothing Then releaseObject(xlWorkSheet)
                If xlWorkBook IsNot Nothing Then releaseObject(xlWorkBook)
                releaseObject(xlApp)
                xlApp = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Returns the count of non-empty cells in column A of the sheet. It relies on the xlApp field.
    ''' If the policy swallows an error, it returns 0 and the import loop reads nothing.
    ''' </summary>
    Private Function GetMaxRecord(v_ObjSheet As Excel.Worksheet) As Integer
        Dim MyIntValue As Integer

        Try
            MyIntValue = xlApp.WorksheetFunction.CountA(v_ObjSheet.Range("A:A"))
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

        Return MyIntValue
    End Function

    ''' <summary>
    ''' Releases the COM reference and forces a collection so Excel can exit. Setting obj to Nothing
    ''' only clears this ByVal parameter, so callers clear their own variables afterwards.
    ''' </summary>
    Private Sub releaseObject(obj As Object)
        Try
            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            System.Runtime.InteropServices.Marshal.FinalReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
        Finally
            GC.Collect()
            GC.WaitForPendingFinalizers()
        End Try
    End Sub

    ''' <summary>
    ''' Builds each issuer group's share of the total. The denominator is all service holdings plus
    ''' all DTGroup totals. Each group's deposit is its holdings plus its DTGroup total, treated as
    ''' 0 when absent. For example, holdings A=600 and B=400 with DTGroup A=100 and C=100 give 1200,
    ''' so A=700/1200, B=400/1200, and C, added in the second loop, =100/1200.
    ''' </summary>
    Private Function GlobalLimit() As DataTable
        Dim DT As New RS_RadarCash.DsProCshBo.sp_GenGlobalLimitDataTable
        DT = FendarenServices.RadarCashService.GetGlobalLimit(FendarenServices.UtilityService.GetBoBizDate(0, 0))
        Dim DenominatorMVFC As Double = DT.Compute("SUM(TotalHoldingMVFC)", "") + DTGroup.Compute("SUM(Total)", "")
        Dim GlobalLimitDT As New DataTable()
        Dim col As New DataColumn("qIssuerGrpCode", GetType(System.String))
        GlobalLimitDT.Columns.Add(col)
        GlobalLimitDT.Columns.Add(New DataColumn("TotalDeposit", GetType(Double)))
        GlobalLimitDT.Columns.Add(New DataColumn("GlobalLimit", GetType(Decimal)))
        ' The primary key on qIssuerGrpCode makes Rows.Contains work in the second loop. A
        ' repeated group code in the service result would fail this key when the row is added.
        GlobalLimitDT.Constraints.Add("key", col, True)
        Dim NewrwGlobalLimitDT As DataRow
        For Each ORDR As RS_RadarCash.DsProCshBo.sp_GenGlobalLimitRow In DT.Rows
            NewrwGlobalLimitDT = GlobalLimitDT.NewRow
            NewrwGlobalLimitDT.Item("qIssuerGrpCode") = ORDR.qIssuerGrpCode
            NewrwGlobalLimitDT.Item("TotalDeposit") = DT.Compute("SUM(TotalHoldingMVFC)", "qIssuerGrpCode='" & ORDR.qIssuerGrpCode & "'") + IIf(IsDBNull(DTGroup.Compute("SUM(Total)", "qIssuerGrpCode='" & ORDR.qIssuerGrpCode & "'")), 0.0, DTGroup.Compute("SUM(Total)", "qIssuerGrpCode='" & ORDR.qIssuerGrpCode & "'"))
            NewrwGlobalLimitDT.Item("GlobalLimit") = (NewrwGlobalLimitDT.Item("TotalDeposit")) / (DenominatorMVFC)
            GlobalLimitDT.Rows.Add(NewrwGlobalLimitDT)
        Next

        For Each ORDR As RS_CashService.DsProCshBo.pBoCshOmnibusGroupSelectRow In DTGroup.Rows
            If Not GlobalLimitDT.Rows.Contains(ORDR.Item("qIssuerGrpCode")) Then
                Dim rwbrleagl As DataRow
                rwbrleagl = GlobalLimitDT.NewRow
                rwbrleagl.Item("qIssuerGrpCode") = ORDR.Item("qIssuerGrpCode")
                rwbrleagl.Item("TotalDeposit") = DTGroup.Compute("SUM(Total)", "qIssuerGrpCode='" + ORDR.Item("qIssuerGrpCode") + "'")
                rwbrleagl.Item("GlobalLimit") = (rwbrleagl.Item("TotalDeposit")) / (DenominatorMVFC)
                GlobalLimitDT.Rows.Add(rwbrleagl)
            End If
        Next

        Return GlobalLimitDT
    End Function

    ''' <summary>
    ''' Returns True when no BreachDT row breaches. For each row, it takes the lowest numeric
    ''' AvailableLimit among limit rows with the same fund and stock. For example, limits 500 and
    ''' 300 keep 300, and a Total of 400 then breaches. Only rows that got a limit and are not yet
    ''' approved can breach; every other row is marked approved. An empty BreachDT returns True.
    ''' </summary>
    Private Function CashLimit() As Boolean
        breachMode = False
        If BreachDT.Rows.Count > 0 Then
            Dim BreachLimitDT As New DataTable
            BreachLimitDT = FendarenServices.RadarCashService.GetCashLimitEngine(BreachDT, False)
            If BreachLimitDT.Rows.Count > 0 Then
                For i = 0 To BreachDT.Rows.Count - 1
                    For x = 0 To BreachLimitDT.Rows.Count - 1
                        If IsNumeric(BreachLimitDT(x).Item("AvailableLimit")) And BreachLimitDT(x).Item("qFundCode") = BreachDT.Item(i).qFundCode And BreachLimitDT(x).Item("qStockCode") = BreachDT.Item(i).qStockCode Then
                            ' The first matching limit fills an empty LimitType and marks the row
                            ' Updated. Later matches replace it only when they are lower.
                            If BreachDT.Item(i).LimitType = "" Then
                                BreachDT.Item(i).AvailableLimit = BreachLimitDT(x).Item("AvailableLimit")
                                BreachDT.Item(i).LimitType = BreachLimitDT(x).Item("LimitType")
                                BreachDT.Item(i).Updated = True
                            ElseIf BreachDT.Item(i).AvailableLimit > BreachLimitDT(x).Item("AvailableLimit") Then
                                BreachDT.Item(i).AvailableLimit = BreachLimitDT(x).Item("AvailableLimit")
                                BreachDT.Item(i).LimitType = BreachLimitDT(x).Item("LimitType")

                            End If
                        End If
                    Next
                Next
            End If

            For Each otc As RS_RadarCash.DsProCshFo.BreachDTRow In BreachDT.Rows
                If otc.Total > otc.AvailableLimit And otc.Approved = False And otc.Updated = True Then
                    breachMode = True
                    otc.Breach = True
                Else
                    otc.Approved = True
                    otc.Breach = False
                End If
            Next

        End If
        If breachMode = True Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Keeps rows in the same SettleGroup in step. An edit to a shared field on one row is copied
    ''' to every PlacementDT row whose SettleGroup matches the edited row.
    ''' </summary>
    Private Sub gvExcelUpload_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles gvExcelUpload.CellValueChanged
        Dim gv As DevExpress.XtraGrid.Views.Grid.GridView = sender

        If e.Column.FieldName = "Tenor" Then
            For Each drPlacement As RS_CashService.DsProCshFo.FoCshPositionTrnRow In PlacementDT.Rows
                If drPlacement.SettleGroup = gv.GetRowCellValue(e.RowHandle, "SettleGroup") Then
                    drPlacement.Tenor = e.Value
                    ' Maturity is recomputed as the edited row's TradeDate plus Tenor days. For
                    ' example, a tenor of 30 gives a maturity 30 days after the trade date.
                    drPlacement.MaturityDate = DateAdd(DateInterval.Day, gv.GetRowCellValue(e.RowHandle, "Tenor"), gv.GetRowCellValue(e.RowHandle, "TradeDate"))
                End If
            Next
        End If

        If e.Column.FieldName = "Rate" Then
            For Each drPlacement As RS_CashService.DsProCshFo.FoCshPositionTrnRow In PlacementDT.Rows
                If drPlacement.SettleGroup = gv.GetRowCellValue(e.RowHandle, "SettleGroup") Then
                    drPlacement.Rate = e.Value
                End If
            Next
        End If

        If e.Column.FieldName = "FIDealer" Then
            For Each drPlacement As RS_CashService.DsProCshFo.FoCshPositionTrnRow In PlacementDT.Rows
                If drPlacement.SettleGroup = gv.GetRowCellValue(e.RowHandle, "SettleGroup") Then
                    drPlacement.FIDealer = e.Value
                End If
            Next
        End If

        If e.Column.FieldName = "qCshType" Then

            ' This needs GetCshCounterParty to return at least one row for the row's institution.
            ' The code is built with the currency of the row's current security code.
            Dim strCashType = FendarenServices.SDFCashService.GetCshCounterParty(gv.GetRowCellValue(e.RowHandle, "qCPCode"))(0).CshCP
            Dim strSecCode As String = gv.GetRowCellValue(e.RowHandle, "qCshType") + "*" + FendarenServices.UtilityService.GetStockCurrency(gv.GetRowCellValue(e.RowHandle, "qStockCode")) + "*" + strCashType
            If FendarenServices.UtilityService.CheckRecExist("qStockCode", strSecCode, "aaAAASecuritySdf", "") = True Then
                ' SetRowCellValue raises this event again for qStockCode, so the new code is also
                ' copied across the settle group by the qStockCode branch below.
                gv.SetRowCellValue(e.RowHandle, "qStockCode", strSecCode)
            Else
                MsgBox(MYLanguage.Str_InvalidStockCode & strSecCode)
            End If
            For Each drPlacement As RS_CashService.DsProCshFo.FoCshPositionTrnRow In PlacementDT.Rows
                If drPlacement.SettleGroup = gv.GetRowCellValue(e.RowHandle, "SettleGroup") Then
                    drPlacement.qCshType = e.Value
                End If
            Next

        End If

        If e.Column.FieldName = "qCPCode" Then

            ' Same rebuild as for a type change, using the newly chosen counterparty's CshCP.
            ' GetCshCounterParty must return at least one row for it.
            Dim strCashType = FendarenServices.SDFCashService.GetCshCounterParty(gv.GetRowCellValue(e.RowHandle, "qCPCode"))(0).CshCP
            Dim strSecCode As String = gv.GetRowCellValue(e.RowHandle, "qCshType") + "*" + FendarenServices.UtilityService.GetStockCurrency(gv.GetRowCellValue(e.RowHandle, "qStockCode")) + "*" + strCashType
            If FendarenServices.UtilityService.CheckRecExist("qStockCode", strSecCode, "aaAAASecuritySdf", "") = True Then
                gv.SetRowCellValue(e.RowHandle, "qStockCode", strSecCode)
            Else
                MsgBox(MYLanguage.Str_InvalidStockCode & strSecCode)
            End If
            For Each drPlacement As RS_CashService.DsProCshFo.FoCshPositionTrnRow In PlacementDT.Rows
                If drPlacement.SettleGroup = gv.GetRowCellValue(e.RowHandle, "SettleGroup") Then
                    drPlacement.qCPCode = e.Value
                    ' The issuer and issuer group are looked up again from the new counterparty
                    ' for every row in the group.
                    drPlacement.Item("qIssuerCode") = FendarenServices.UtilityService.GetDesc("qIssuerCode", "aaCshCounterPartyPdf", "qCPCode", CStr(e.Value), "")
                    drPlacement.Item("qIssuerGrpCode") = FendarenServices.UtilityService.GetDesc("qIssuerGrpCode", "aaAAAIssuerSdf", "qIssuerCode", CStr(drPlacement.Item("qIssuerCode")), "")
                End If
            Next
        End If

        If e.Column.FieldName = "qStockCode" Then
            For Each drPlacement As RS_CashService.DsProCshFo.FoCshPositionTrnRow In PlacementDT.Rows
                If drPlacement.SettleGroup = gv.GetRowCellValue(e.RowHandle, "SettleGroup") Then
                    drPlacement.qStockCode = e.Value
                    drPlacement.MaturityDate = DateAdd(DateInterval.Day, gv.GetRowCellValue(e.RowHandle, "Tenor"), gv.GetRowCellValue(e.RowHandle, "TradeDate"))
                End If
            Next
        End If

        If e.Column.FieldName = "SourceBankAccNo" Then
            For Each drPlacement As RS_CashService.DsProCshFo.FoCshPositionTrnRow In PlacementDT.Rows
                If drPlacement.SettleGroup = gv.GetRowCellValue(e.RowHandle, "SettleGroup") Then
                    drPlacement.SourceBankAccNo = e.Value
                End If
            Next
        End If

        If e.Column.FieldName = "Injection" Then
            Dim val2 As Double = gv.GetRowCellValue(e.RowHandle, "CashAvailable")
            ' FaceValue becomes the injection plus the row's CashAvailable. For example, 1000
            ' available plus 200 injected gives 1200. Setting it raises the event again, so the
            ' FaceValue branch then updates CashLeft.
            gv.SetRowCellValue(e.RowHandle, "FaceValue", CDbl(e.Value + val2))
        End If

        If e.Column.FieldName = "FaceValue" Then
            Dim val2 As Double = gv.GetRowCellValue(e.RowHandle, "CashAvailable")
            ' CashLeft is CashAvailable minus FaceValue. For example, 1000 available with a face
            ' value of 1200 gives -200.
            gv.SetRowCellValue(e.RowHandle, "CashLeft", val2 - e.Value)
        End If


        If e.Column.FieldName = "Selection" Then
            For Each dgARN As RS_CashService.DsProCshFo.FoCshPositionTrnRow In PlacementDT.Rows
                If dgARN.SettleGroup = gv.GetRowCellValue(e.RowHandle, "SettleGroup") Then
                    dgARN.Item("Selection") = e.Value
                End If
            Next
            ' Closes the active editor so the checkbox value is committed before the refresh.
            gcExcelUpload.FocusedView.CloseEditor()
        End If
        ' Refreshes the grid so the changes made directly to other PlacementDT rows appear.
        gcExcelUpload.RefreshDataSource()
    End Sub
End Class
