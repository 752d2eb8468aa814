' Imports a deal sheet from a user-chosen Excel workbook into this control's grid. The handler
' opens the workbook's "CSH" sheet through Excel automation and walks it from row 2, checking each
' row's cells against lookup tables through FendarenServices.UtilityService and handing each
' passing row to UploadTrans. The dt table and GridControl1 are cleared first, and after the loop
' dt is either bound to the grid or emptied again, so a run either shows all of the file's rows or
' none. The Excel application is held in the xlApp field, so both the normal path and the Catch
' block can close and release it.
Imports System.IO
Imports DevExpress.XtraGrid.Views.Grid
Imports Microsoft.Office.Interop
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports FendarenServiceRef

Partial Public Class UcRCCashProposedDeal
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Validation and upload run row by row in a single pass rather than in two phases. Rows before
    ''' a failing row have already been passed to UploadTrans when the failure is found, and the
    ''' DataIsOK branch after the loop is what throws them away.
    ''' </summary>
    Private Sub btnBatchUpload_Click(sender As Object, e As EventArgs) Handles btnBatchUpload.Click
        Dim xlBook1 As Excel.Workbook = Nothing
        Dim xlSheet1 As Excel.Worksheet = Nothing
        Try
            ' The grid is unbound before dt is cleared, so it stays empty if the import fails or
            ' returns early.
            GridControl1.DataSource = Nothing
            dt.Rows.Clear()
            Dim DataIsOK As Boolean
            Dim FName As String
            Dim lastRow As Integer
            Dim SheetName As String
            Dim cekRollover As Integer
            Dim cekAutoRollNextDate As Integer
            DataIsOK = True
            Dim [of] As New OpenFileDialog
            [of].ShowDialog()
            ' The result of ShowDialog is not checked. A cancelled dialog leaves FileName empty,
            ' and this test ends the handler before Excel is started.
            If [of].FileName = "" Or [of].FileName = Nothing Then
                Exit Sub
            End If
            FName = [of].FileName

            ' xlApp is a field rather than a local, which lets the Catch block reach it for
            ' shutdown and release.
            xlApp = New Excel.Application
            Dim xlParent As IntPtr
            xlParent = IntPtr.Zero
            SheetName = "CSH"
            ' Open file
            Dim ptr As New IntPtr(xlApp.Parent.Hwnd)
            xlBook1 = xlApp.Workbooks.Open(FName)
            xlSheet1 = xlBook1.Sheets(SheetName)
            ' The loop starts at row 2, so row 1 is never read. lastRow is only an upper bound,
            ' because the first blank cell in column B also ends the loop.
            lastRow = GetMaxRecord(xlSheet1)
            For rowidx As Integer = 2 To lastRow
                If xlSheet1.Range("B" & rowidx).Value = Nothing Then
                    Exit For
                End If
                ' A GetDesc result of "0" counts as a failed lookup, both here and in the later
                ' lookups for counterparty, placement type, currency, security and bank account.
                If FendarenServices.UtilityService.GetDesc("qFundCode", "aaAAAFundSdf", "qFundCode", CType(xlSheet1.Range("B" & rowidx).Value, String).ToString, "") = "0" Then
                    MessageBox.Show("Invalid Fund Code at Row " & rowidx.ToString & " - " & CType(xlSheet1.Range("B" & rowidx).Value, String).ToString, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    DataIsOK = False
                    Exit For
                End If
                ' The ShadowFlag value is converted with CInt and then used as a Boolean, so any
                ' nonzero flag rejects the fund. Unlike the checks around it, this one does not
                ' leave the loop. DataIsOK stays False, so no later row is uploaded, but later
                ' rows are still checked and can show more messages.
                If CInt(FendarenServices.UtilityService.GetDesc("ShadowFlag", "aaAAAFundSdf", "qFundCode", CType(xlSheet1.Range("B" & rowidx).Value, String).ToString, "")) Then
                    MessageBox.Show("Invalid Shadow Fund at Row " & rowidx.ToString & " - " & CType(xlSheet1.Range("B" & rowidx).Value, String).ToString, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    DataIsOK = False
                End If
                ' Columns C, I, N, O and D use the same pattern: a blank cell and a non-numeric
                ' cell each stop the import, with slightly different messages.
                If Not IsNothing(xlSheet1.Range("C" & rowidx).Value) Then
                    If Not IsNumeric(xlSheet1.Range("C" & rowidx).Value) Then
                        MessageBox.Show("Invalid Interest Rate at Row " & rowidx.ToString & " - " & CType(xlSheet1.Range("C" & rowidx).Value, String).ToString, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        DataIsOK = False
                        Exit For
                    End If
                Else
                    MessageBox.Show("Invalid Interest Rate at Row " & rowidx.ToString, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    DataIsOK = False
                    Exit For
                End If
                If Not IsNothing(xlSheet1.Range("I" & rowidx).Value) Then
                    If Not IsNumeric(xlSheet1.Range("I" & rowidx).Value) Then
                        MessageBox.Show("Invalid Unit Face Value at Row " & rowidx.ToString & " - " & CType(xlSheet1.Range("I" & rowidx).Value, String).ToString, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        DataIsOK = False
                        Exit For
                    End If
                Else
                    MessageBox.Show("Invalid Unit Face Value at Row " & rowidx.ToString, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    DataIsOK = False
                    Exit For
                End If
                If Not IsNothing(xlSheet1.Range("N" & rowidx).Value) Then
                    If Not IsNumeric(xlSheet1.Range("N" & rowidx).Value) Then
                        MessageBox.Show("Invalid Maturity Principle at Row " & rowidx.ToString & " - " & CType(xlSheet1.Range("N" & rowidx).Value, String).ToString, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        DataIsOK = False
                        Exit For
                    End If
                Else
                    MessageBox.Show("Invalid Maturity Principle at Row " & rowidx.ToString, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    DataIsOK = False
                    Exit For
                End If
                If Not IsNothing(xlSheet1.Range("O" & rowidx).Value) Then
                    If Not IsNumeric(xlSheet1.Range("O" & rowidx).Value) Then
                        MessageBox.Show("Invalid Maturity Profit at Row " & rowidx.ToString & " - " & CType(xlSheet1.Range("O" & rowidx).Value, String).ToString, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        DataIsOK = False
                        Exit For
                    End If
                Else
                    MessageBox.Show("Invalid Maturity Profit at Row " & rowidx.ToString, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    DataIsOK = False
                    Exit For
                End If
                If Not IsNothing(xlSheet1.Range("D" & rowidx).Value) Then
                    If Not IsNumeric(xlSheet1.Range("D" & rowidx).Value) Then
                        MessageBox.Show("Invalid Tenor at Row " & rowidx.ToString & " - " & CType(xlSheet1.Range("D" & rowidx).Value, String).ToString, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        DataIsOK = False
                        Exit For
                    End If
                Else
                    MessageBox.Show("Invalid Tenor at Row " & rowidx.ToString, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    DataIsOK = False
                    Exit For
                End If
                ' Column G is read through CType(..., String).ToString. If G is blank, ToString
                ' fails on Nothing and control goes to the Catch block instead of showing a row
                ' message. The same holds for the other required text columns read this way.
                If FendarenServices.UtilityService.GetDesc("qCPCode", "aaCshCounterPartyPdf", "qCPCode", CType(xlSheet1.Range("G" & rowidx).Value, String).ToString, "") = "0" Then
                    MessageBox.Show("Invalid Financial Institution at Row " & rowidx.ToString & " - " & CType(xlSheet1.Range("G" & rowidx).Value, String).ToString, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    DataIsOK = False
                    Exit For
                End If
                If FendarenServices.UtilityService.GetDesc("qCshType", "aaCshTypeSdf", "qCshType", CType(xlSheet1.Range("H" & rowidx).Value, String).ToString, "") = "0" Then
                    MessageBox.Show("Invalid Placement Type at Row " & rowidx.ToString & " - " & CType(xlSheet1.Range("H" & rowidx).Value, String).ToString, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    DataIsOK = False
                    Exit For
                End If
                ' The currency is trimmed and upper-cased before the lookup. The same normalised
                ' form is used in the security code and in the value passed to UploadTrans, so "
                ' usd" in the sheet is handled everywhere as "USD".
                If FendarenServices.UtilityService.GetDesc("qCurrencyCode", "aaAAACurrencySdf", "qCurrencyCode", Trim(UCase(CType(xlSheet1.Range("L" & rowidx).Value, String).ToString)), "") = "0" Then
                    MessageBox.Show("Invalid Currency at Row " & rowidx.ToString & " - " & CType(xlSheet1.Range("L" & rowidx).Value, String).ToString, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    DataIsOK = False
                    Exit For
                End If
                Dim SecurityCode As String
                ' The counterparty's CshCP value becomes the last part of the security code.
                Dim cshIBPrefix As String = FendarenServices.UtilityService.GetDesc("CshCP", "aaCshCounterPartyPdf", "qCPCode", CType(xlSheet1.Range("G" & rowidx).Value, String).ToString, "")
                ' The security code joins the placement type, the currency and the counterparty
                ' prefix with asterisks. For example, H = "T1", L = " usd " and prefix "P9" give
                ' "T1*USD*P9", which must then exist in the security table.
                SecurityCode = CType(xlSheet1.Range("H" & rowidx).Value, String).ToString & "*" & Trim(UCase(CType(xlSheet1.Range("L" & rowidx).Value, String).ToString)) & "*" & cshIBPrefix
                If FendarenServices.UtilityService.GetDesc("qStockCode", "aaAAASecuritySdf", "qStockCode", SecurityCode, "") = "0" Then
                    MessageBox.Show("Invalid Security Code at Row " & rowidx.ToString & " - " & SecurityCode, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    DataIsOK = False
                    Exit For
                End If
                ' The business date is specific to this row, because it comes from the close cycle
                ' of this row's fund and security code. Trade date (E) and maturity date (F) may
                ' equal it but not be earlier: one day before BizDate fails, and the same day
                ' passes.
                Dim BizDate As Date = FendarenServices.UtilityService.GetBoBizDate(FendarenServices.UtilityService.GetCloseCycle(CType(xlSheet1.Range("B" & rowidx).Value, String).ToString, SecurityCode), 0)
                ' The cell value goes through ToString and then CDate, so the result depends on
                ' how the current culture reads the cell's text form.
                If CDate(xlSheet1.Range("E" & rowidx).Value.ToString) < BizDate Then
                    MessageBox.Show("Invalid Trade Date at Row " & rowidx.ToString & " - " & CType(xlSheet1.Range("E" & rowidx).Value, String).ToString, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    DataIsOK = False
                    Exit For
                End If
                If CDate(xlSheet1.Range("F" & rowidx).Value.ToString) < BizDate Then
                    MessageBox.Show("Invalid Maturity Date at Row " & rowidx.ToString & " - " & CType(xlSheet1.Range("F" & rowidx).Value, String).ToString, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    DataIsOK = False
                    Exit For
                End If
                If FendarenServices.UtilityService.GetDesc("qBankAccNo", "aaAAABankAccountSdf", "qBankAccNo", CType(xlSheet1.Range("K" & rowidx).Value, String).ToString, "") = "0" Then
                    MessageBox.Show("Invalid Bank Account Number at Row " & rowidx.ToString & " - " & CType(xlSheet1.Range("K" & rowidx).Value, String).ToString, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    DataIsOK = False
                    Exit For
                End If
                ' Column M may be blank. If it is filled, it must be numeric and, after CInt, lie
                ' in 0 to 2. CInt rounds rather than truncates, so "2.4" becomes 2 and passes,
                ' while "2.6" becomes 3 and fails.
                If xlSheet1.Range("M" & rowidx).Value <> Nothing Then
                    If IsNumeric((xlSheet1.Range("M" & rowidx).Value)) Then
                        If Not (CInt(UCase(CType(xlSheet1.Range("M" & rowidx).Value, String).ToString)) >= 0) Or Not (CInt(UCase(CType(xlSheet1.Range("M" & rowidx).Value, String).ToString)) <= 2) Then
                            MessageBox.Show("Invalid Rollover Flag at Row " & rowidx.ToString & " - " & CType(xlSheet1.Range("M" & rowidx).Value, String).ToString, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            DataIsOK = False
                            Exit For
                        End If
                    Else
                        MessageBox.Show("Invalid Rollover Flag at Row " & rowidx.ToString & " - " & CType(xlSheet1.Range("M" & rowidx).Value, String).ToString, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        DataIsOK = False
                        Exit For
                    End If
                End If
                ' Column P follows the same optional 0 to 2 rule as M, with the same rounding.
                If xlSheet1.Range("P" & rowidx).Value <> Nothing Then
                    If IsNumeric((xlSheet1.Range("P" & rowidx).Value)) Then
                        If Not (CInt(UCase(CType(xlSheet1.Range("P" & rowidx).Value, String).ToString)) >= 0) Or Not (CInt(UCase(CType(xlSheet1.Range("P" & rowidx).Value, String).ToString)) <= 2) Then
                            MessageBox.Show("Invalid Accrued Valuation at Row " & rowidx.ToString & " - " & CType(xlSheet1.Range("P" & rowidx).Value, String).ToString, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            DataIsOK = False
                            Exit For
                        End If
                    Else
                        MessageBox.Show("Invalid Accrued Valuation at Row " & rowidx.ToString & " - " & CType(xlSheet1.Range("P" & rowidx).Value, String).ToString, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        DataIsOK = False
                        Exit For
                    End If
                End If

                ' Once any row has failed, DataIsOK stays False, so no row after it reaches
                ' UploadTrans.
                If DataIsOK Then
                    If xlSheet1.Range("B" & rowidx).Value = Nothing Then
                        Exit For
                    End If
                    If xlSheet1.Range("M" & rowidx).Value = Nothing Then
                        cekRollover = 0
                    Else
                        ' The trimmed text is assigned straight to an Integer through implicit
                        ' conversion, so the rounding seen in the range check also applies to the
                        ' stored flag.
                        cekRollover = Trim(CType(xlSheet1.Range("M" & rowidx).Value, String).ToString)
                    End If
                    ' A blank P defaults to 1. This is not the same default as M,
                    ' which uses 0.
                    If IsNumeric(xlSheet1.Range("P" & rowidx).Value) Then
                        ' Only a numeric P reaches this assignment. A blank or non-numeric P falls
                        ' to the default below, and a non-numeric P would already have left the
                        ' loop during validation.
                        cekAutoRollNextDate = Trim(CType(xlSheet1.Range("P" & rowidx).Value, String).ToString)
                    Else
                        cekAutoRollNextDate = 1
                    End If
                    Dim cRem As String = ""
                    ' The remark in column J is optional. A blank cell is passed as an empty
                    ' string rather than Nothing.
                    If xlSheet1.Range("J" & rowidx).Value = Nothing Then
                        cRem = ""
                    Else
                        cRem = CType(xlSheet1.Range("J" & rowidx).Value, String).ToString
                    End If
                    Dim cYld As String = ""
                    ' The yield in column Q is optional and, like the remark, is passed as an
                    ' empty string when blank.
                    If xlSheet1.Range("Q" & rowidx).Value <> Nothing Then
                        cYld = CType(xlSheet1.Range("Q" & rowidx).Value, String).ToString
                    End If
                    ' The arguments follow the sheet's columns in order B, C, D, E, F, G, H, I,
                    ' with the remark in place of J, then K. After that come the normalised
                    ' currency from L, the rollover flag from M, then N and O, the P flag and the
                    ' Q text. Reordering the parameters of UploadTrans means reordering this call.
                    UploadTrans(CType(xlSheet1.Range("B" & rowidx).Value, String).ToString, CType(xlSheet1.Range("C" & rowidx).Value, String).ToString, CType(xlSheet1.Range("D" & rowidx).Value, String).ToString, CType(xlSheet1.Range("E" & rowidx).Value, String).ToString, CType(xlSheet1.Range("F" & rowidx).Value, String).ToString, CType(xlSheet1.Range("G" & rowidx).Value, String).ToString, CType(xlSheet1.Range("H" & rowidx).Value, String).ToString, CType(xlSheet1.Range("I" & rowidx).Value, String).ToString, cRem, CType(xlSheet1.Range("K" & rowidx).Value, String).ToString, Trim(UCase(CType(xlSheet1.Range("L" & rowidx).Value, String).ToString)), cekRollover, CType(xlSheet1.Range("N" & rowidx).Value, String).ToString, CType(xlSheet1.Range("O" & rowidx).Value, String).ToString, cekAutoRollNextDate, cYld)
                End If
            Next
            ' The import-done message also appears when no row was added, for example when B2 is
            ' blank.
            If DataIsOK Then
                If dt.Rows.Count > 0 Then
                    ' InitCMB runs before dt is bound, so the grid's editors are set up before its
                    ' columns are built from the data.
                    InitCMB()
                    GridControl1.DataSource = dt
                    GridControl1.ForceInitialize()
                    GridView1.BestFitColumns()
                    ' Row handle 0 is only focused when dt has rows, which the enclosing check
                    ' guarantees.
                    GridView1.FocusedRowHandle = 0
                End If
                MsgBox(MYLanguage.Str_ImportDone)
            Else
                ' This discards every row uploaded before the failing one, so a rejected file
                ' leaves nothing behind in dt. The grid stays unbound from the start of the
                ' handler.
                dt.Rows.Clear()
            End If
            ' The workbook is closed and Excel is quit before the COM references are released,
            ' from sheet to book to application, inner objects first.
            xlBook1.Close()
            xlApp.Quit()
            releaseObject(xlSheet1)
            releaseObject(xlBook1)
            releaseObject(xlApp)

        Catch ex As Exception
            ' The exception policy decides whether to rethrow, but the Excel cleanup below runs
            ' first in either case, so the Excel instance is shut down before the exception leaves
            ' this method.
            Dim rethrow As Boolean = ExceptionPolicy.HandleException(ex, "PresentationPolicy")
            If xlSheet1 IsNot Nothing Then releaseObject(xlSheet1)
            If xlBook1 IsNot Nothing Then releaseObject(xlBook1)
            ' Shutdown errors are swallowed by the inner Try, so a failure while closing Excel
            ' cannot replace the original exception that the policy has already handled.
            If xlApp IsNot Nothing Then
                Try
                    xlApp.Workbooks.Close()
                    xlApp.Quit()
                    releaseObject(xlApp)
                Catch
                End Try
            End If
            ' Throw without an argument rethrows the original exception with its stack trace
            ' intact.
            If rethrow Then
                Throw
            End If
        End Try
    End Sub

End Class
