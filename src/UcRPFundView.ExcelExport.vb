' Fills an Excel workbook template with this control's fund view, driving Excel through COM
' interop. The click handler checks that there is data and a selected fund group, copies the
' template from the server into the local report folder, opens it, and writes three blocks: a
' summary header, an asset-class block, and a holdings listing. It then adds two sector tables
' sorted by holding. Stock, cash, bond and derivatives share the holdings region from row 6 down,
' and each non-empty table clears and rewrites it, so only the last non-empty one in that order
' remains. Excel is left open and visible on success and is shut down only when an exception is
' caught.
Imports DevExpress.XtraGrid.Views.WinExplorer.ViewInfo
Imports Microsoft.VisualBasic.FileIO
Imports FendarenCommonLib.Common.ModClientUtility
Imports DevExpress.Utils
Imports FendarenCommonLib.Common
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports FendarenCommonLib.Common.LogTrace
Imports DevExpress.Data.PivotGrid
Imports DevExpress.XtraGrid.Preview
Imports DevExpress.XtraPivotGrid
Imports DevExpress.Export
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraCharts
Imports DevExpress.XtraCharts.Designer.Native

Partial Public Class UcRPFundView
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Runs the export only when at least one of the four holdings tables has rows; otherwise it
    ''' shows a no-record message. The asset-class grid and both sector grids are read whichever
    ''' holdings table triggered the export.
    ''' </summary>
    Private Sub BtnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExcel.Click
        ' Declared outside the Try so the Catch block can close and release Excel if any later
        ' step fails.
        Dim xlApp As Microsoft.Office.Interop.Excel.Application = Nothing
        Try
            ' Or does not short-circuit, so all four row counts are evaluated every time; any
            ' single non-empty table is enough to continue.
            If DTMstFundView.Rows.Count > 0 Or DTBndMstFundView.Rows.Count > 0 Or DTDevMstFundView.Rows.Count > 0 Or DTCshMstFundView.Rows.Count > 0 Then
                Dim strPath As String = getLocalReportDirectory()
                Dim strFilePath As String
                Dim strError As String

                ' The template is fetched before the fund group is validated, so a download
                ' happens even when the export is then refused.
                DownloadExcelFileFromServerFolder("Radar_Stock_FundView.xls")

                ' The workbook opened below is the copy just downloaded into the local report
                ' directory, under the same file name.
                strFilePath = strPath + "\Radar_Stock_FundView.xls"
                strError = ""

                ' With no fund group selected, the export stops with a warning before any Excel
                ' instance is created.
                If CmbFundGrpCode.EditValue = Nothing Then
                    strError = "Fund Group Code " & MYLanguage.Str_CannotBeEmpty
                    MessageBox.Show(strError, MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If

                ' Checks read access to the local template copy; on failure the text left in
                ' strError is shown and nothing is started.
                If Not CheckFileAccess(strFilePath, "R", strError) Then
                    MessageBox.Show(strError, MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
                Dim DtSource As DataTable
                ' From here on a new Excel process exists, and any exception is routed to the
                ' Catch block, which closes it.
                xlApp = New Microsoft.Office.Interop.Excel.Application
                ' CType raises InvalidCastException if the grid is bound to anything other than a
                ' DataTable.
                DtSource = CType(GridAssetClass.DataSource, DataTable)

                ' The Range calls that follow address the active sheet of the workbook just
                ' opened.
                xlApp.Workbooks.Open(strFilePath)
                ' Summary cells: B2 gets the fund group, E2 the portfolio value and E3 the market
                ' value. E2 is also the base of the liquidity formula written below.
                xlApp.Range("B2").Value = CmbFundGrpCode.EditValue.ToString
                xlApp.Range("E2").Value = LblPortFolioValue.Text
                xlApp.Range("E3").Value = LblMV.Text

                xlApp.Range("G2").Value = DtSource(0)("AssetClass").ToString
                xlApp.Range("H2").Value = DtSource(0)("Holding").ToString
                xlApp.Range("I2").Value = DtSource(0)("FundP").ToString

                ' The second row is optional; when it is absent, row 3 is blanked so no template
                ' content shows through.
                If DtSource.Rows.Count > 1 Then
                    xlApp.Range("G3").Value = DtSource(1)("AssetClass").ToString
                    xlApp.Range("H3").Value = DtSource(1)("Holding").ToString
                    xlApp.Range("I3").Value = DtSource(1)("FundP").ToString
                Else
                    xlApp.Range("G3").Value = ""
                    xlApp.Range("H3").Value = ""
                    xlApp.Range("I3").Value = ""
                End If

                ' Liquidity is placed right after the written asset classes. With three or more
                ' rows, only the first three go into rows 2 to 4 and liquidity takes row 5. With
                ' fewer rows, liquidity takes row 4 and row 5 is blanked. Example: two classes
                ' holding 400 and 300 with E2 = 1000 give H4 = 1000 - 700 = 300. With one class,
                ' H3 is blank and SUM(H2:H3) counts only H2.
                If DtSource.Rows.Count > 2 Then
                    xlApp.Range("G4").Value = DtSource(2)("AssetClass").ToString
                    xlApp.Range("H4").Value = DtSource(2)("Holding").ToString
                    xlApp.Range("I4").Value = DtSource(2)("FundP").ToString

                    xlApp.Range("G5").Value = "LIQUIDITY"
                    ' Strings starting with "=" are entered as formulas, so Excel computes these
                    ' cells itself. Liquidity percentage is whatever remains of 100 after the
                    ' listed class percentages.
                    xlApp.Range("H5").Value = "=E2-SUM(H2:H4)"
                    xlApp.Range("I5").Value = "=100-SUM(I2:I4)"
                Else
                    xlApp.Range("G5").Value = ""
                    xlApp.Range("H5").Value = ""
                    xlApp.Range("I5").Value = ""

                    xlApp.Range("G4").Value = "LIQUIDITY"
                    xlApp.Range("H4").Value = "=E2-SUM(H2:H3)"
                    xlApp.Range("I4").Value = "=100-SUM(I2:I3)"
                End If

                '------Stock Listing------
                Dim CYSADEX_AVGCOSTSC As Double = 0
                ' CYSADEX_AVGCOSTSC holds the sum of the stock Weight column and is set only here.
                ' When the stock table is empty or the sum is not positive, every weight column is
                ' blanked, including T and Y in the sector tables. Example: weights of 0, 0 and
                ' null sum to 0, so columns N, T and Y show no header or values.
                If DTMstFundView.Rows.Count > 0 Then
                    ' Compute returns DBNull when every Weight is null, which the IIf maps to 0.
                    ' IIf evaluates both branches, so the sum is computed twice.
                    CYSADEX_AVGCOSTSC = IIf(IsDBNull(DTMstFundView.Compute("SUM(Weight)", "")), 0, DTMstFundView.Compute("SUM(Weight)", ""))

                    ' Holdings occupy the block A6:Y1000, with the header in row 6 and data from
                    ' row 7. The clear wipes the whole block, including the sector columns Q to Y,
                    ' before anything is written.
                    xlApp.Range("A6:Y1000").ClearContents()
                    Dim r As Integer

                    r = 7
                    For i = 0 To DTMstFundView.Rows.Count - 1

                        ' Headers are written inside the loop on the first pass, so they appear
                        ' only together with at least one data row.
                        If i = 0 Then
                            xlApp.Range("A6").Value = "Stock Name"
                            xlApp.Range("B6").Value = "Sector"
                            xlApp.Range("C6").Value = "No of Shares"
                            xlApp.Range("D6").Value = "CCY"
                            xlApp.Range("E6").Value = "Market Price (SC)"
                            xlApp.Range("F6").Value = "Average Cost (SC)"
                            xlApp.Range("G6").Value = "Average Cost (FC)"
                            xlApp.Range("H6").Value = "Cost (FC)"
                            xlApp.Range("I6").Value = "Cost (SC)"
                            xlApp.Range("J6").Value = "Market Value (FC)"
                            xlApp.Range("K6").Value = "% of NAV"
                            xlApp.Range("L6").Value = "UnGnL (FC)"
                            xlApp.Range("M6").Value = "UnGnL %"

                            If CYSADEX_AVGCOSTSC > 0 Then
                                xlApp.Range("N6").Value = "Weight %"
                            Else
                                xlApp.Range("N6").Value = ""
                            End If
                        End If

                        ' Each value is written through ToString, so nulls become empty cells.
                        ' Columns must stay in step with the header labels above.
                        xlApp.Range("A" & r).Value = DTMstFundView(i)("StockName").ToString 'Stock Name
                        xlApp.Range("B" & r).Value = DTMstFundView(i)("SectorName").ToString 'Sector
                        xlApp.Range("C" & r).Value = DTMstFundView(i)("UnitFaceValue").ToString  'No of Shares
                        xlApp.Range("D" & r).Value = DTMstFundView(i)("StockCurrency").ToString 'CCY
                        xlApp.Range("E" & r).Value = DTMstFundView(i)("Price").ToString 'Market Price (SC)
                        xlApp.Range("F" & r).Value = DTMstFundView(i)("AvgCostSC").ToString 'Average Cost (SC)
                        xlApp.Range("G" & r).Value = DTMstFundView(i)("AvgCost").ToString 'Average Cost (FC)
                        xlApp.Range("H" & r).Value = DTMstFundView(i)("CostFC").ToString 'Cost (FC)
                        xlApp.Range("I" & r).Value = DTMstFundView(i)("CostSC").ToString 'Cost (SC)
                        xlApp.Range("J" & r).Value = DTMstFundView(i)("MarketValueFC").ToString 'Market Value (FC)
                        xlApp.Range("K" & r).Value = DTMstFundView(i)("MVP").ToString 'MVP
                        xlApp.Range("L" & r).Value = DTMstFundView(i)("UnGnL").ToString 'UnGnL
                        xlApp.Range("M" & r).Value = DTMstFundView(i)("UnGnLP").ToString 'UnGnL%
                        ' Uses the same test as the header, so column N is either entirely filled
                        ' or entirely blank.
                        If CYSADEX_AVGCOSTSC > 0 Then
                            xlApp.Range("N" & r).Value = DTMstFundView(i)("Weight").ToString 'Weight
                        Else
                            xlApp.Range("N" & r).Value = ""
                        End If
                        r = r + 1
                    Next
                End If

                '------Cash------
                If DTCshMstFundView.Rows.Count > 0 Then

                    ' A non-empty cash table clears the block again, so any stock listing written
                    ' above is discarded and only cash rows remain.
                    xlApp.Range("A6:Y1000").ClearContents()
                    Dim r As Integer

                    r = 7
                    For i = 0 To DTCshMstFundView.Rows.Count - 1

                        If i = 0 Then
                            xlApp.Range("A6").Value = "Stock Name"
                            xlApp.Range("B6").Value = "Units"
                            xlApp.Range("C6").Value = "Market Value"
                            xlApp.Range("D6").Value = "Cost"
                            xlApp.Range("E6").Value = "Sector"
                            xlApp.Range("F6").Value = "Market Value %"
                            xlApp.Range("G6").Value = "UnGnL"
                            xlApp.Range("H6").Value = "UnGnL %"
                            xlApp.Range("I6").Value = "Purchase Date"
                            xlApp.Range("J6").Value = "Purchase YTM %"
                            xlApp.Range("K6").Value = "Accrued Interest"
                            xlApp.Range("L6").Value = "Master ID"

                        End If

                        ' The cash layout differs from stocks: units in B, value and cost in C and
                        ' D, and the sector in E.
                        xlApp.Range("A" & r).Value = DTCshMstFundView(i)("StockName").ToString 'Stock Name
                        xlApp.Range("B" & r).Value = DTCshMstFundView(i)("UnitFaceValue").ToString  'No of Shares
                        xlApp.Range("C" & r).Value = DTCshMstFundView(i)("MarketValueFC").ToString 'MarketValueFC
                        xlApp.Range("D" & r).Value = DTCshMstFundView(i)("CostFC").ToString 'CostFC
                        xlApp.Range("E" & r).Value = DTCshMstFundView(i)("qKLSESector").ToString 'KLSE Sector
                        xlApp.Range("F" & r).Value = DTCshMstFundView(i)("MVP").ToString 'MVP
                        xlApp.Range("G" & r).Value = DTCshMstFundView(i)("UnGnL").ToString 'UnGnL
                        xlApp.Range("H" & r).Value = DTCshMstFundView(i)("UnGnLP").ToString 'UnGnL%

                        xlApp.Range("I" & r).Value = DTCshMstFundView(i)("PurchaseDate").ToString 'PurchaseDate
                        xlApp.Range("J" & r).Value = DTCshMstFundView(i)("PurchaseYTM").ToString 'PurchaseYTM
                        xlApp.Range("K" & r).Value = DTCshMstFundView(i)("AccruedInterest").ToString 'AccruedInterest
                        xlApp.Range("L" & r).Value = DTCshMstFundView(i)("qMasterID").ToString
                        r = r + 1
                    Next
                End If
                '------Bond------
                If DTBndMstFundView.Rows.Count > 0 Then

                    ' Bonds clear the block once more, replacing the stock or cash listing.
                    xlApp.Range("A6:Y1000").ClearContents()
                    Dim r As Integer

                    r = 7
                    For i = 0 To DTBndMstFundView.Rows.Count - 1

                        If i = 0 Then
                            xlApp.Range("A6").Value = "Stock Name"
                            xlApp.Range("B6").Value = "Units"
                            xlApp.Range("C6").Value = "Clean Market Value"
                            xlApp.Range("D6").Value = "Cost"
                            xlApp.Range("E6").Value = "Sector"
                            xlApp.Range("F6").Value = "Price"
                            xlApp.Range("G6").Value = "Value YTM"
                            xlApp.Range("H6").Value = "Purchase YTM %"
                            xlApp.Range("I6").Value = "Accrued Interest"
                            xlApp.Range("J6").Value = "Tenor"
                            xlApp.Range("K6").Value = "UnGnL"
                            xlApp.Range("L6").Value = "Cost + Amort/Accre"
                            xlApp.Range("M6").Value = "PVBP"
                        End If

                        xlApp.Range("A" & r).Value = DTBndMstFundView(i)("StockName").ToString 'Stock Name
                        xlApp.Range("B" & r).Value = DTBndMstFundView(i)("UnitFaceValue").ToString  'No of Shares
                        xlApp.Range("C" & r).Value = DTBndMstFundView(i)("MarketValueFC").ToString 'MarketValueFC
                        xlApp.Range("D" & r).Value = DTBndMstFundView(i)("CostFC").ToString 'CostFC
                        xlApp.Range("E" & r).Value = DTBndMstFundView(i)("qKLSESector").ToString 'KLSE Sector
                        xlApp.Range("F" & r).Value = DTBndMstFundView(i)("Price").ToString
                        xlApp.Range("G" & r).Value = DTBndMstFundView(i)("ValueYTM").ToString
                        xlApp.Range("H" & r).Value = DTBndMstFundView(i)("PurchaseYTM").ToString
                        xlApp.Range("I" & r).Value = DTBndMstFundView(i)("AccruedInterest").ToString
                        xlApp.Range("J" & r).Value = DTBndMstFundView(i)("Tenor").ToString

                        xlApp.Range("K" & r).Value = DTBndMstFundView(i)("UnGnL").ToString 'UnGnL
                        ' The AvgCost column fills the cell headed "Cost + Amort/Accre".
                        xlApp.Range("L" & r).Value = DTBndMstFundView(i)("AvgCost").ToString 'Cost + Amort/Accre
                        xlApp.Range("M" & r).Value = DTBndMstFundView(i)("PVBP").ToString 'PVBP
                        r = r + 1
                    Next
                End If
                '------Derivatives------
                If DTDevMstFundView.Rows.Count > 0 Then

                    ' Derivatives come last, so whenever this table has rows, they are the listing
                    ' the workbook ends up showing.
                    xlApp.Range("A6:Y1000").ClearContents()
                    Dim r As Integer

                    r = 7
                    For i = 0 To DTDevMstFundView.Rows.Count - 1

                        If i = 0 Then
                            xlApp.Range("A6").Value = "Stock Name"
                            xlApp.Range("B6").Value = "Product Type"
                            xlApp.Range("C6").Value = "Derivative Type"
                            xlApp.Range("D6").Value = "Unit"
                            xlApp.Range("E6").Value = "Market Value"
                            xlApp.Range("F6").Value = "Cost FC"
                            xlApp.Range("G6").Value = "Cost SC"
                            xlApp.Range("H6").Value = "Sector"
                            xlApp.Range("I6").Value = "Price"
                            xlApp.Range("J6").Value = "Ref Price"
                            xlApp.Range("K6").Value = "Market Value %"
                            xlApp.Range("L6").Value = "UnGnL"
                            xlApp.Range("M6").Value = "UnGnL %"
                            xlApp.Range("N6").Value = "Purchase Date"
                            xlApp.Range("O6").Value = "Maturity Date"

                        End If

                        xlApp.Range("A" & r).Value = DTDevMstFundView(i)("StockName").ToString 'Stock Name
                        xlApp.Range("B" & r).Value = DTDevMstFundView(i)("qProductType").ToString 'qProductType
                        xlApp.Range("C" & r).Value = DTDevMstFundView(i)("qDerType").ToString 'qDerType
                        xlApp.Range("D" & r).Value = DTDevMstFundView(i)("UnitFaceValue").ToString  'No of Shares
                        xlApp.Range("E" & r).Value = DTDevMstFundView(i)("MarketValueFC").ToString 'MarketValueFC
                        xlApp.Range("F" & r).Value = DTDevMstFundView(i)("CostFC").ToString 'CostFC
                        xlApp.Range("G" & r).Value = DTDevMstFundView(i)("CostSC").ToString 'CostSC
                        xlApp.Range("H" & r).Value = DTDevMstFundView(i)("qKLSESector").ToString 'KLSE Sector
                        xlApp.Range("I" & r).Value = DTDevMstFundView(i)("Price").ToString
                        xlApp.Range("J" & r).Value = DTDevMstFundView(i)("RefPrice").ToString
                        xlApp.Range("K" & r).Value = DTDevMstFundView(i)("MVP").ToString
                        xlApp.Range("L" & r).Value = DTDevMstFundView(i)("UnGnL").ToString
                        xlApp.Range("M" & r).Value = DTDevMstFundView(i)("UnGnLP").ToString
                        xlApp.Range("N" & r).Value = DTDevMstFundView(i)("PurchaseDate").ToString
                        xlApp.Range("O" & r).Value = DTDevMstFundView(i)("MaturityDate").ToString
                        r = r + 1
                    Next
                End If

                ' The sector tables are written after every listing has been cleared and
                ' rewritten, so no clear can erase them. The weight column uses the stock-table
                ' test even though the values come from the sector grid.
                xlApp.Range("Q6").Value = "KLSE Sector"
                xlApp.Range("R6").Value = "Holdings (FC)"
                xlApp.Range("S6").Value = "% of NAV"
                If CYSADEX_AVGCOSTSC > 0 Then
                    xlApp.Range("T6").Value = "Weight (%)"
                Else
                    xlApp.Range("T6").Value = ""
                End If
                Dim DtSource_KLSESec As New DataTable
                Dim dr As Object
                DtSource_KLSESec = CType(GridKLSESector.DataSource, DataTable)
                ' Sorting the table's DefaultView writes rows from the largest holding down. The
                ' sort stays set on the grid's table after the export.
                DtSource_KLSESec.DefaultView.Sort = "Holding DESC"
                Dim i1 As Integer
                i1 = 7
                ' dr is typed Object, so dr("SectorName") is resolved late-bound against each
                ' DataRowView at run time. Rows start at 7, beside the holdings listing.
                For Each dr In DtSource_KLSESec.DefaultView
                    xlApp.Range("Q" & i1).Value = dr("SectorName").ToString
                    xlApp.Range("R" & i1).Value = dr("Holding").ToString
                    xlApp.Range("S" & i1).Value = dr("FundP").ToString
                    If CYSADEX_AVGCOSTSC > 0 Then
                        xlApp.Range("T" & i1).Value = dr("Weight").ToString
                    Else
                        xlApp.Range("T" & i1).Value = ""
                    End If
                    i1 = i1 + 1
                Next

                ' The internal-sector table repeats the KLSE sector pattern in columns V to Y,
                ' with the same sort and weight rule.
                xlApp.Range("V6").Value = "Internal Sector"
                xlApp.Range("W6").Value = "Holdings (FC)"
                xlApp.Range("X6").Value = "% of NAV"
                If CYSADEX_AVGCOSTSC > 0 Then
                    xlApp.Range("Y6").Value = "Weight (%)"
                Else
                    xlApp.Range("Y6").Value = ""
                End If
                Dim DtSource_Sector As New DataTable
                Dim dro As Object
                ' Like the asset-class grid, this grid must be bound to a DataTable, or CType
                ' raises.
                DtSource_Sector = CType(GridIntSector.DataSource, DataTable)
                DtSource_Sector.DefaultView.Sort = "Holding DESC"
                Dim i2 As Integer
                i2 = 7
                For Each dro In DtSource_Sector.DefaultView
                    xlApp.Range("V" & i2).Value = dro("SectorName").ToString
                    xlApp.Range("W" & i2).Value = dro("Holding").ToString
                    xlApp.Range("X" & i2).Value = dro("FundP").ToString
                    If CYSADEX_AVGCOSTSC > 0 Then
                        xlApp.Range("Y" & i2).Value = dro("Weight").ToString
                    Else
                        xlApp.Range("Y" & i2).Value = ""
                    End If
                    i2 = i2 + 1
                Next

                ' On success the workbook is handed to the user, visible, maximized and unsaved.
                ' Nothing is saved or closed here.
                xlApp.Visible = True
                xlApp.WindowState = Microsoft.Office.Interop.Excel.XlWindowState.xlMaximized

            Else
                ' Reached only when all four holdings tables are empty; no file is fetched and
                ' Excel is not started.
                System.Windows.Forms.MessageBox.Show(MYLanguage.Str_NoRecordToExport, MYLanguage.Str_NoRecord, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            ' Closes the workbook without save prompts, quits Excel and releases the COM object.
            ' Errors during this cleanup are swallowed so the original exception still reaches the
            ' policy.
            If xlApp IsNot Nothing Then
                Try
                    xlApp.DisplayAlerts = False
                    xlApp.Workbooks.Close()
                    xlApp.Quit()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(xlApp)
                Catch
                End Try
                xlApp = Nothing
            End If
            ' The exception policy decides whether the error propagates; a True result rethrows it
            ' with the original stack trace.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
