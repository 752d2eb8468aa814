' Reads placement rows from an Excel worksheet into the caller's DataTable, checking each row's
' required cells, dates and numbers before the row is added. The row loop stops at the first row
' whose column B is empty. It also stops at the first invalid row: it hides the wait form, shows a
' message, sets b_import to False and returns, and rows added before that stay in the table.
' DataCase decides which cells are required and how dates are checked. The CasePlacement field
' decides whether limits, fund totals and exchange rates are fetched. The finished table goes to
' BatchPlacementChecking and is then reordered in place by the length of its msg text.
Imports System.Linq
Imports FendarenCommonLib
Imports Microsoft.Office.Interop
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports FendarenControls
Imports System.Data.SqlClient
Imports DevExpress.XtraCharts
Partial Public Class UCRPPlacementBatchUpload
    Inherits XtraUserControl

    ''' <summary>
    ''' dtCol must already have every column written below, including TempTranID. DataCase 1 and 3
    ''' also require column A. b_import is only ever set to False here, so on success it keeps
    ''' whatever value the caller passed in.
    ''' </summary>
    Private Sub CheckAndImportExceltoDT(ByRef dtCol As DataTable, DataCase As Integer, ObjSheet As Excel.Worksheet, ByRef b_import As Boolean)
        ShowWaitForm(True)
        ' Row 1 is taken as the header, so data rows run from 2 up to the count GetMaxRecord
        ' returns.
        Dim MaxRowNo As Integer = GetMaxRecord(ObjSheet)

        For i As Integer = 2 To MaxRowNo
            ' A blank fund cell ends the import, so rows below it are ignored even when they fall
            ' within MaxRowNo.
            If ObjSheet.Range("B" & i).Value = Nothing Then
                Exit For
            End If

            ' The new row is only added to dtCol at the end of the loop body, so a row that fails
            ' a check never reaches the table.
            Dim row As DataRow = dtCol.NewRow()

            Select Case DataCase
                Case 1, 3
                    ' Column C is tested with Is Nothing while the other cells use = Nothing.
                    ' Column J is optional and is not checked in either case.
                    If ObjSheet.Range("A" & i).Value = Nothing Or ObjSheet.Range("C" & i).Value Is Nothing Or ObjSheet.Range("E" & i).Value = Nothing Or ObjSheet.Range("F" & i).Value = Nothing Or ObjSheet.Range("G" & i).Value = Nothing Or ObjSheet.Range("H" & i).Value = Nothing Or ObjSheet.Range("I" & i).Value = Nothing Or ObjSheet.Range("K" & i).Value = Nothing Or ObjSheet.Range("L" & i).Value = Nothing Then
                        ShowWaitForm(False)
                        MessageBox.Show("Column A-L: Empty value found at Row " & i.ToString & ". " & vbCrLf & "Please check again.", "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        b_import = False
                        Exit Sub
                    End If
                Case 2, 4
                    If ObjSheet.Range("C" & i).Value Is Nothing Or ObjSheet.Range("E" & i).Value = Nothing Or ObjSheet.Range("F" & i).Value = Nothing Or ObjSheet.Range("G" & i).Value = Nothing Or ObjSheet.Range("H" & i).Value = Nothing Or ObjSheet.Range("I" & i).Value = Nothing Or ObjSheet.Range("K" & i).Value = Nothing Or ObjSheet.Range("L" & i).Value = Nothing Then
                        ShowWaitForm(False)
                        MessageBox.Show("Column B-L: Empty value found at Row " & i.ToString & ". " & vbCrLf & "Please check again.", "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        b_import = False
                        Exit Sub
                    End If
            End Select

            ' From here on, text cells are upper-cased and trailing spaces are trimmed; leading
            ' spaces are kept.
            row.Item("selection") = False
            ' B
            Dim sfund As String = CType(ObjSheet.Range("B" & i).Value.ToString.ToUpper, String)
            row.Item("fund") = sfund.TrimEnd

            'G
            Dim sFi As String = CType(ObjSheet.Range("G" & i).Value.ToString.ToUpper.TrimEnd, String)
            row.Item("fi") = sFi

            'H
            Dim stype As String = CType(ObjSheet.Range("H" & i).Value.ToString.ToUpper.TrimEnd, String)
            row.Item("cashtype") = stype

            'L
            Dim scurr As String = CType(ObjSheet.Range("L" & i).Value.ToString.ToUpper.TrimEnd, String)
            row.Item("currency") = scurr

            Dim scashcoll As String = CType("", String)
            ' The stock key joins the cash type, the currency and an empty third part, so type FD
            ' and currency USD give "FD*USD*". The key is later passed to the limit and currency
            ' lookups.
            Dim sstock As String = stype & "*" & scurr & "*" & scashcoll
            row.Item("stock") = sstock

            row.Item("cycle") = 0

            Select Case DataCase
                Case 1, 2
                    ' Case 1 and 2 turn the cell into text and convert that text to Date, so the
                    ' result depends on how the current culture reads the text.
                    If Not IsDate(ObjSheet.Range("E" & i).Value) Then
                        ShowWaitForm(False)
                        MessageBox.Show("Invalid Placement Date at Row " & i.ToString, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        b_import = False
                        Exit Sub
                    End If

                    Dim sDateToShort As String = ObjSheet.Range("E" & i).Value.ToString
                    row.Item("placedate") = CType(sDateToShort, Date)

                    If Not IsDate(ObjSheet.Range("F" & i).Value) Then
                        ShowWaitForm(False)
                        MessageBox.Show("Invalid Maturity Date at Row " & i.ToString, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        b_import = False
                        Exit Sub
                    End If

                    Dim sDateMatureToShort As String = ObjSheet.Range("F" & i).Value.ToString
                    ' Only a maturity strictly earlier than the placement is rejected, so equal
                    ' dates pass and give a tenor of 0.
                    If CType(sDateMatureToShort, Date) < CType(sDateToShort, Date) Then
                        ShowWaitForm(False)
                        ' Strings.Left keeps the first 11 characters of the date text for the
                        ' message.
                        MessageBox.Show("Invalid Maturity Date at Row " & i.ToString & ": " & Strings.Left(sDateMatureToShort, 11) & vbCrLf & vbCrLf & "Maturity Date should be larger than Placement Date", "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        b_import = False
                        Exit Sub
                    End If

                    row.Item("maturedate") = CType(sDateMatureToShort, Date)

                Case 3, 4
                    If Not IsDate(ObjSheet.Range("E" & i).Value) Then
                        ShowWaitForm(False)
                        MessageBox.Show("Invalid Placement Date at Row " & i.ToString, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        b_import = False
                        Exit Sub
                    End If

                    row.Item("placedate") = CType(ObjSheet.Range("E" & i).Value.ToString, Date)

                    ' Case 3 and 4 store the maturity date in the row first and then compare the
                    ' two stored dates; a blank or unparseable F fails in the Else branch.
                    If IsDate(ObjSheet.Range("F" & i).Value) Then
                        row.Item("maturedate") = CType(ObjSheet.Range("F" & i).Value.ToString, Date)

                        If row.Item("maturedate") < row.Item("placedate") Then
                            ShowWaitForm(False)
                            MessageBox.Show("Invalid Maturity Date at Row " & i.ToString & " - " & ObjSheet.Range("F" & i).Value.ToString, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            b_import = False
                            Exit Sub
                        End If
                    Else
                        ShowWaitForm(False)
                        MessageBox.Show("Invalid Maturity Date at Row " & i.ToString, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        b_import = False
                        Exit Sub
                    End If
            End Select

            Dim sbankacc As String = CType(ObjSheet.Range("K" & i).Value.ToString.TrimEnd, String)
            row.Item("bankacc") = sbankacc

            If ObjSheet.Range("J" & i).Value = Nothing Then
                row.Item("dealer") = ""
            Else
                row.Item("dealer") = ObjSheet.Range("J" & i).Value.ToString
            End If

            ' The rate message shows the bank account from column K, not the rate value.
            If Not IsNumeric(ObjSheet.Range("C" & i).Value) Then
                ShowWaitForm(False)
                MessageBox.Show("Invalid Profit Rate at Row " & i.ToString & " - " & sbankacc, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                b_import = False
                Exit Sub
            End If
            Dim srate As Double = CType(ObjSheet.Range("C" & i).Value, Double)
            row.Item("rate") = CType(srate, Double)

            Dim sUnitValue As String = ObjSheet.Range("I" & i).Value.ToString()
            If Not IsNumeric(CType(sUnitValue, String)) Then
                ShowWaitForm(False)
                MessageBox.Show("Invalid Unit Face Value at Row " & i.ToString & " - " & sUnitValue, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                b_import = False
                Exit Sub
            Else
                ' Midpoints round away from zero: 10.125, which is exact in binary, becomes 10.13
                ' rather than 10.12.
                row.Item("amount") = Math.Round(CType(sUnitValue, Double), 2, MidpointRounding.AwayFromZero)
            End If

            ' Valuation method defaults to 1 when P is blank or not numeric.
            If Not IsNumeric(ObjSheet.Range("P" & i).Value) Then
                row.Item("valuationmethod") = 1
            Else
                row.Item("valuationmethod") = CType(ObjSheet.Range("P" & i).Value.ToString, Integer)
            End If

            If ObjSheet.Range("Q" & i).Value = Nothing Then
                row.Item("remark") = ""
            Else
                row.Item("remark") = ObjSheet.Range("Q" & i).Value.ToString()
            End If

            ' The mature principal (N), mature profit (O) and roll flag (M) default to 0 when the
            ' cell is blank or not numeric.
            If ObjSheet.Range("N" & i).Value = Nothing Then
                row.Item("matureprinciple") = 0
            ElseIf Not IsNumeric(ObjSheet.Range("N" & i).Value) Then
                row.Item("matureprinciple") = 0
            Else
                row.Item("matureprinciple") = Math.Round(CType(ObjSheet.Range("N" & i).Value.ToString, Double), 2, MidpointRounding.AwayFromZero)
            End If

            If ObjSheet.Range("O" & i).Value = Nothing Then
                row.Item("matureprofit") = 0
            ElseIf Not IsNumeric(ObjSheet.Range("O" & i).Value) Then
                row.Item("matureprofit") = 0
            Else
                row.Item("matureprofit") = Math.Round(CType(ObjSheet.Range("O" & i).Value.ToString, Double), 2, MidpointRounding.AwayFromZero)
            End If

            If ObjSheet.Range("M" & i).Value = Nothing Then
                row.Item("rollflag") = 0
            ElseIf Not IsNumeric(ObjSheet.Range("M" & i).Value) Then
                row.Item("rollflag") = 0
            Else
                row.Item("rollflag") = CType(ObjSheet.Range("M" & i).Value.ToString, Integer)
            End If

            Dim sCustodian As String = CType("", String)
            row.Item("custodian") = sCustodian

            ' Tenor is the whole-day difference between the dates, so a maturity 30 days after
            ' placement gives 30.
            row.Item("tenor") = DateDiff(DateInterval.Day, CType(row.Item("placedate"), Date), CType(row.Item("maturedate"), Date))
            ' For CasePlacement 1 or 3, the group key is the column A text, then the empty
            ' custodian, then the placement date as dd/MM/yyyy. For other cases it stays empty.
            If CasePlacement = 1 Or CasePlacement = 3 Then
                Dim sGroup1 As String = CType(ObjSheet.Range("A" & i).Value.ToString & sCustodian & Format(row.Item("placedate"), "dd/MM/yyyy"), String)
                row.Item("group") = sGroup1
            Else
                Dim sGroup1 As String = ""
                row.Item("group") = sGroup1
            End If

            'For Log
            row.Item("keyinby") = FendarenServiceRef.SecurityManager.CurrentUser.U_ID
            ' The key-in time is converted to text and back to Date.
            row.Item("keyindate") = CType(Date.Now.ToString, Date)
            row.Item("profit") = 0
            row.Item("accplacedate") = row.Item("placedate")
            row.Item("accmaturedate") = row.Item("maturedate")
            row.Item("adjustment") = 0
            row.Item("total") = Math.Round(CDbl(sUnitValue) + (row.Item("profit")) + (row.Item("adjustment")), 2, MidpointRounding.AwayFromZero)
            row.Item("cashleft") = 0

            Dim iTenor_Cash As Integer = 0
            Dim iVeto_Cash As String = ""
            Dim iThreshold_Cash As Double = 0
            Dim iRuleMax_Cash As Double = 0
            ' Limits are looked up only for CasePlacement 3 or 4. Otherwise the row gets an empty
            ' Veto and zero limit values.
            If CasePlacement = 3 Or CasePlacement = 4 Then
                ClearAndRenewSession()
                FendarenServiceRef.FendarenServices.LimitEngineService.GetLimit_Cash(row.Item("fund").ToString, row.Item("stock").ToString, iVeto_Cash, iTenor_Cash, iThreshold_Cash, iRuleMax_Cash, row.Item("TempTranID").ToString)
            End If
            row.Item("Veto") = iVeto_Cash
            row.Item("LimitTenor") = iTenor_Cash
            row.Item("LimitThreshold") = iThreshold_Cash
            row.Item("LimitRuleMax") = iRuleMax_Cash

            ' TempTranID is set to empty only after the limit call above has read it from the row.
            row.Item("TempTranID") = ""
            row.Item("breachid") = "N/A"
            row.Item("fundamount") = 0
            row.Item("msg") = ""
            dtCol.Rows.Add(row)

        Next

        'This part is for create side if next row match the fund row
        If CasePlacement = 3 Or CasePlacement = 4 Then
            ' For each row with fundamount 0, fundamount becomes that row's amount plus the
            ' amounts of all later rows with the same fund, and that total is copied to those
            ' later rows so they are not summed again. For example, funds A 100, B 50, A 30 give
            ' rows 0 and 2 a fundamount of 130 and row 1 a fundamount of 50.
            For j As Integer = 0 To dtCol.Rows.Count - 1
                Dim dTotal As Double = 0
                Dim iScope As Integer = 0

                If dtCol(j)("fundamount") = 0 Then
                    dtCol(j)("fundamount") = dtCol(j)("amount")
                    For k As Integer = j + 1 To dtCol.Rows.Count - 1
                        If dtCol(j)("fund") = dtCol(k)("fund") Then
                            dtCol(j)("fundamount") += dtCol(k)("amount")
                        End If
                    Next

                    For k As Integer = j + 1 To dtCol.Rows.Count - 1
                        If dtCol(j)("fund") = dtCol(k)("fund") Then
                            dtCol(k)("fundamount") = dtCol(j)("fundamount")
                        End If
                    Next
                End If

                ' iScope comes from a GetDesc lookup keyed on the fund code. It is passed as the
                ' last argument of GetExchangeRate, which is called with the placement date, the
                ' fund's currency and the stock's currency.
                iScope = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("FXSource", "aaAAAFundSdf", "qFundCode", dtCol(j)("fund"), "")
                dTotal = FendarenServiceRef.FendarenServices.UtilityService.GetExchangeRate(CDate(dtCol(j)("placedate")), FendarenServiceRef.FendarenServices.UtilityService.GetFundCurrency(dtCol(j)("fund")), FendarenServiceRef.FendarenServices.UtilityService.GetStockCurrency(dtCol(j)("stock")), 1, "F", 3, "", "", iScope)
                ' Each row is passed to InsertRunTimeLimit with its own amount, not its fund
                ' total, together with the rate fetched above.
                InsertRunTimeLimit(dtCol(j)("fund"), dtCol(j)("stock"), dtCol(j)("amount"), dTotal, dtCol(j)("TempTranID"))
            Next
        End If

        ' This runs for every CasePlacement, with the whole table, after all rows are built.
        FendarenServiceRef.FendarenServices.CashService.BatchPlacementChecking(dtCol, CasePlacement)

        ' Rows with the longest msg come first, and a null msg counts as length 0. LINQ's Order By
        ' is stable, so rows with equal lengths keep their sheet order.
        Dim orderedDataTable = From row In dtCol
                               Order By If(row.Field(Of String)("msg"), String.Empty).Length Descending

        ' Create a new DataTable to store the ordered rows
        Dim sortedDataTable As DataTable = dtCol.Clone()

        ' Copy the rows from ordered variable to the new DataTable
        For Each row In orderedDataTable
            sortedDataTable.ImportRow(row)
        Next

        ' The rows are cleared and imported back, so the caller keeps the same DataTable instance
        ' and schema, now with the rows in sorted order.
        dtCol.Clear()

        ' Copy the sorted rows back to the original DataTable
        For Each row In sortedDataTable.Rows
            dtCol.ImportRow(row)
        Next

        ' The wait form is hidden here only on the normal path; each early exit hides it before
        ' showing its message.
        ShowWaitForm(False)

    End Sub

End Class
