' Reads placement deal rows from an Excel worksheet into the shared dtUpload table, one DataRow
' per sheet row, starting at the row chosen in cmbStartRow. Each row is checked column by column.
' Fund and bank codes are taken as they are or translated through the matching engine's
' external-code mapping, while dates, currency and principal must be valid and optional numeric
' columns default to zero. A failure on a required field writes a warning to lbMsg, logs an
' exception through SettingService, shows a message box and skips the row. The flag in column M
' sets Process, qMasterID and Select, and the caller's numRecord grows by one for each row added.
Imports FendarenControls
Imports DevExpress.XtraEditors
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices
Imports DevExpress.XtraCharts
Imports DevExpress.XtraCharts.UI
Imports DevExpress.XtraCharts.Designer
Imports DevExpress.XtraCharts.Wizard
Imports Newtonsoft.Json
Imports DevExpress.XtraSpreadsheet.Import.OpenXml
Imports FendarenCommonLib
Imports System.Data.OleDb
Imports Ionic.Zip
Imports FendarenServiceRef.RS_CashService

Partial Public Class UCRPCshNorrotorCashProcess
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' numRecord is passed by reference and only incremented, so the caller gets its own starting
    ''' value plus the rows added here. fPath is used only in warning text.
    ''' </summary>
    Private Sub CheckAndImportPlacementExceltoDT(ByVal ObjSheet As Microsoft.Office.Interop.Excel.Worksheet, ByVal fPath As String, ByRef numRecord As Integer)
        ' Counts consecutive rows whose column A is empty. A row with anything in column A resets
        ' it to zero.
        Dim intcount As Integer = 0

        ' The loop variable is a Decimal seeded from cmbStartRow.Value and concatenated with a
        ' column letter to form each cell address. The fixed upper bound of 100000 only matters if
        ' the blank-row stop below never triggers.
        For i As Decimal = cmbStartRow.Value To 100000

            If ObjSheet.Range("A" & i).Value = Nothing Then
                intcount += 1

            Else
                intcount = 0
                ' The row is built from dtUpload's schema but only added at the end of the checks.
                ' Any Continue For before that leaves it out of the table. Select starts True and
                ' is turned off only for reversal rows and unmatched amends.
                Dim drUpload As DataRow = dtUpload.NewRow
                drUpload("Select") = True

                ' GetDesc returning "0" is taken to mean the value is not a known fund code.
                ' Column A is then treated as an external code and mapped to a local code. The
                ' first mapping row returned is used.
                If UtilityService.GetDesc("qFundCode", "aaAAAFundSdf", "qFundCode", ObjSheet.Range("A" & i).Value) = "0" Then

                    Dim dtFundMapping As New RS_MatchingEngine.DsProGenFo.FoCTMMapStockPdfDataTable
                    dtFundMapping = FendarenServices.MatchingEngineService.GetFoCTMMapStockByExtCode(ObjSheet.Range("A" & i).Value)
                    If dtFundMapping.Rows.Count > 0 Then
                        drUpload("qFundCode") = dtFundMapping(0).qLocalCode
                    Else
                        lbMsg.Items.Add("WARNING - Invalid Account Name at Row " & i.ToString & " - " & ObjSheet.Range("A" & i).Value & " in " & fPath)
                        SettingService.AddSODEODExcp("", "XenosCash", "Invalid Account Name at Row " & i.ToString & " - " & ObjSheet.Range("A" & i).Value & " in " & fPath)
                        ' The message box is modal and shown once per rejected row, so a sheet
                        ' with many bad rows prompts repeatedly. After each prompt the loop moves
                        ' to the next row.
                        MessageBox.Show("Invalid Account Name", MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Continue For
                    End If
                Else
                    drUpload("qFundCode") = ObjSheet.Range("A" & i).Value
                End If

                ' The bank is required. Its raw text is kept in FIBank, while qCPCode gets the
                ' local counterparty code, either directly or through the same mapping lookup used
                ' for the fund.
                If ObjSheet.Range("B" & i).Value IsNot Nothing Then
                    drUpload("FIBank") = ObjSheet.Range("B" & i).Value

                    If UtilityService.GetDesc("qCPCode", "aaAAACounterPartySdf", "qCPCode", ObjSheet.Range("B" & i).Value) = "0" Then
                        Dim dtCtmMapping As New RS_MatchingEngine.DsProGenFo.FoCTMMapStockPdfDataTable
                        dtCtmMapping = FendarenServices.MatchingEngineService.GetFoCTMMapStockByExtCode(drUpload("FIBank"))
                        If dtCtmMapping.Rows.Count > 0 Then
                            drUpload("qCPCode") = dtCtmMapping(0).qLocalCode
                        Else
                            lbMsg.Items.Add("WARNING - Invalid Bank. Kindly check in Mapping table. At Row " & i.ToString & " in " & fPath)
                            SettingService.AddSODEODExcp("", "XenosCash", "Invalid Bank. Kindly check in Mapping table. At Row " & i.ToString & " in " & fPath)
                            MessageBox.Show("Invalid Bank", MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Continue For
                        End If
                    Else
                        drUpload("qCPCode") = ObjSheet.Range("B" & i).Value
                    End If

                Else
                    lbMsg.Items.Add("WARNING - Invalid Bank at Row " & i.ToString & " in " & fPath)
                    SettingService.AddSODEODExcp("", "XenosCash", "Invalid Bank at Row " & i.ToString & " in " & fPath)
                    MessageBox.Show("Invalid Bank", MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Continue For
                End If

                If ObjSheet.Range("C" & i).Value = Nothing Then
                    drUpload("Tenor") = 0
                Else
                    drUpload("Tenor") = ObjSheet.Range("C" & i).Value
                End If

                If ObjSheet.Range("D" & i).Value = Nothing Then
                    drUpload("InterestRate") = 0
                Else
                    ' Column D is a percentage, converted to a fraction and rounded to six places.
                    ' For example, 3.25 becomes 0.0325, and 3.1234567 gives 0.031234567, stored as
                    ' 0.031235.
                    drUpload("InterestRate") = Math.Round(ObjSheet.Range("D" & i).Value / 100, 6)
                End If

                ' Trade, value and maturity dates in columns E, F and G must each pass IsDate. No
                ' ordering between the three is checked.
                If IsDate(ObjSheet.Range("E" & i).Value) Then
                    drUpload("TradeDate") = ObjSheet.Range("E" & i).Value
                Else
                    lbMsg.Items.Add("WARNING - Invalid Deal Date at Row " & i.ToString & " in " & fPath)
                    SettingService.AddSODEODExcp("", "XenosCash", "Invalid Deal Date at Row " & i.ToString & " in " & fPath)
                    MessageBox.Show("Invalid Deal Date", MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Continue For
                End If

                If IsDate(ObjSheet.Range("F" & i).Value) Then
                    drUpload("ValueDate") = ObjSheet.Range("F" & i).Value
                Else
                    lbMsg.Items.Add("WARNING - Invalid Value Date at Row " & i.ToString & " in " & fPath)
                    SettingService.AddSODEODExcp("", "XenosCash", "Invalid Value Date at Row " & i.ToString & " in " & fPath)
                    MessageBox.Show("Invalid Value Date", MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Continue For
                End If

                If IsDate(ObjSheet.Range("G" & i).Value) Then
                    drUpload("MaturityDate") = ObjSheet.Range("G" & i).Value
                Else
                    lbMsg.Items.Add("WARNING - Invalid Maturity Date at Row " & i.ToString & " in " & fPath)
                    SettingService.AddSODEODExcp("", "XenosCash", "Invalid Maturity Date at Row " & i.ToString & " in " & fPath)
                    MessageBox.Show("Invalid Maturity Date", MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Continue For
                End If

                ' The currency must be present and found in the currency table. Unlike fund and
                ' bank, there is no external-code mapping fallback.
                If ObjSheet.Range("H" & i).Value IsNot Nothing Then
                    If UtilityService.GetDesc("qCurrencyCode", "aaAAACurrencySdf", "qCurrencyCode", ObjSheet.Range("H" & i).Value) <> "0" Then
                        drUpload("qCurrencyCode") = ObjSheet.Range("H" & i).Value
                    Else
                        lbMsg.Items.Add("WARNING - Invalid Currency at Row " & i.ToString & " in " & fPath)
                        SettingService.AddSODEODExcp("", "XenosCash", "Invalid Currency at Row " & i.ToString & " in " & fPath)
                        MessageBox.Show("Invalid Currency", MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Continue For
                    End If
                Else
                    lbMsg.Items.Add("WARNING - Invalid Currency at Row " & i.ToString & " in " & fPath)
                    SettingService.AddSODEODExcp("", "XenosCash", "Invalid Currency at Row " & i.ToString & " in " & fPath)

                    MessageBox.Show("Invalid Currency", MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Continue For
                End If

                If IsNumeric(ObjSheet.Range("I" & i).Value) Then
                    drUpload("UnitFaceValue") = ObjSheet.Range("I" & i).Value
                Else
                    lbMsg.Items.Add("WARNING - Invalid Principle Amt at Row " & i.ToString & " in " & fPath)
                    SettingService.AddSODEODExcp("", "XenosCash", "Invalid Principle Amt at Row " & i.ToString & " in " & fPath)

                    MessageBox.Show("Invalid Principle Amt", MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Continue For
                End If

                If IsNumeric(ObjSheet.Range("J" & i).Value) Then
                    drUpload("InterestAmount") = ObjSheet.Range("J" & i).Value
                Else
                    drUpload("InterestAmount") = 0
                End If

                If ObjSheet.Range("K" & i).Value = Nothing Then
                    drUpload("Remarks") = ""
                Else
                    drUpload("Remarks") = ObjSheet.Range("K" & i).Value
                End If

                ' MaturityPrinciple must be filled before the flag is handled, because the amend
                ' lookup below matches holdings on it.
                If IsNumeric(ObjSheet.Range("N" & i).Value) Then
                    drUpload("MaturityPrinciple") = ObjSheet.Range("N" & i).Value
                Else
                    drUpload("MaturityPrinciple") = 0
                End If

                If IsNumeric(ObjSheet.Range("O" & i).Value) Then
                    drUpload("MaturityProfit") = ObjSheet.Range("O" & i).Value
                Else
                    drUpload("MaturityProfit") = 0
                End If

                If ObjSheet.Range("M" & i).Value IsNot Nothing Then
                    drUpload("Flag") = ObjSheet.Range("M" & i).Value


                    ' M, N, R and P all become Pending with the placeholder qMasterID "-". They
                    ' differ only in the Flag letter they carry.
                    Select Case ObjSheet.Range("M" & i).Value
                        Case "M"
                            'ADDNEW
                            drUpload("Flag") = "M"
                            drUpload("Process") = "Pending"
                            drUpload("qMasterID") = "-"

                        Case "N"

                            'MATURE
                            drUpload("Flag") = "N"
                            drUpload("Process") = "Pending"
                            drUpload("qMasterID") = "-"

                        Case "R"

                            'ROLLOVER
                            drUpload("Process") = "Pending"
                            drUpload("qMasterID") = "-"

                        Case "P"

                            'PARTMATURE
                            drUpload("Process") = "Pending"
                            drUpload("qMasterID") = "-"

                        ' An amend looks for an existing holding with the same fund, counterparty,
                        ' trade date, maturity date, maturity principal and rate, and the first
                        ' match supplies qMasterID. With no match, the row is still added but
                        ' marked N/A and deselected.
                        Case "U", "I"

                            'AMEND
                            Dim dtCshStkHolding As New DsProGenBo.BoAAAPositionMstHstDataTable
                            dtCshStkHolding = FendarenServices.CashService.GetCshHoldingForNorrotor(drUpload("qFundCode"), drUpload("qCPCode"), drUpload("TradeDate"), drUpload("MaturityDate"), drUpload("MaturityPrinciple"), drUpload("InterestRate"))
                            If dtCshStkHolding.Rows.Count > 0 Then
                                drUpload("Process") = "Pending"
                                drUpload("qMasterID") = dtCshStkHolding(0).qMasterID
                            Else
                                drUpload("Process") = "Pending"
                                drUpload("qMasterID") = "N/A"
                                drUpload("Select") = False

                            End If

                        ' Reversal rows are still added to the table but with Select False and an
                        ' empty Process.
                        Case "X"

                            'REVERSE ( Just dont import ) 
                            drUpload("Select") = False
                            drUpload("Process") = ""
                            drUpload("qMasterID") = "-"
                        ' Any other flag letter drops the row with no warning, no log entry and no
                        ' count.
                        Case Else
                            Continue For
                    End Select

                    ' numRecord counts every row added to the table, including deselected reversal
                    ' rows and unmatched amends.
                    dtUpload.Rows.Add(drUpload)
                    numRecord = numRecord + 1

                Else
                    lbMsg.Items.Add("WARNING - Invalid Flag at Row " & i.ToString & " in " & fPath)
                    SettingService.AddSODEODExcp("", "XenosCash", "Invalid Flag at Row " & i.ToString & " in " & fPath)

                    MessageBox.Show("Invalid Flag", MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Continue For
                End If

            End If

            ' The check is reached only after a blank row or a fully handled row, since rejected
            ' rows jump straight to Next. For example, if rows 20 to 30 have an empty column A,
            ' intcount reaches 11 at row 30 and reading stops there.
            If intcount > 10 Then Exit For

        Next

    End Sub

End Class
