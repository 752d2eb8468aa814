' Builds the omnibus placement screen's two grids: a per-fund detail table and a
' per-payment-entity group table, both fetched from the cash service and extended with working
' columns. GridBinding fills each fund's available cash from start-of-day cash figures and
' withholds BalanceMultiple from the placeable amount. It then totals those fund figures into
' every group row with the same PaymentEntity and binds both tables. The GridView1 cell handler
' keeps dependent group cells (maturity, cash left, top-up, stock code) in step as the user edits,
' and pushes a changed balance down into the matching GridView2 fund rows.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenCommonLib
Imports FendarenControls.StringEnums
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_CashService.DsProCshBo
Imports FendarenServiceRef.RS_RadarCash.DsProCshFo

Partial Public Class UCRCOmnibusPlacement
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Must run before the grid handler is useful, since it creates the working columns (Tenure,
    ''' CashLeft, TopUp and so on) that the handler reads and writes; calling it again replaces
    ''' DTGroup, DTPlacement and PlacedTransDT with fresh tables.
    ''' </summary>
    Public Sub GridBinding()

        Dim strPortCode As String

        ' An empty FI combo passes Nothing as the port code to both list queries, not an empty
        ' string.
        If CmbFI.Text.Length > 0 Then
            strPortCode = CmbFI.Text
        Else
            strPortCode = Nothing
        End If

        ' Both lists come back for the current company; the working columns added below are
        ' appended to these returned tables.
        DTGroup = FendarenServices.CashService.GetOmnibusGroupingList(g_CurrentCompanyID, Nothing, strPortCode)
        DTPlacement = FendarenServices.CashService.GetOmnibusFundsList(g_CurrentCompanyID, Nothing, strPortCode)

        ' Cash availability is fetched once for all funds in the global currency on dtBizDate, and
        ' is matched to funds by qFundCode below.
        dtCsh = FendarenServices.RadarCashService.GetRCashSODCashAvailable("%%", 1, dtBizDate, FendarenServices.UtilityService.GetCompanySetting("GlobalCurrency"))

        ' PlacedTransDT starts empty on every binding, with only a fund code and a group column.
        PlacedTransDT = New DataTable
        PlacedTransDT.Columns.Add(New DataColumn With {.ColumnName = "qFundCode", .DataType = GetType(String)})
        PlacedTransDT.Columns.Add(New DataColumn With {.ColumnName = "Group", .DataType = GetType(String)})

        '---------- Group Table Column Setting -----------------------------'
        DTGroup.Columns.Add(New DataColumn With {.ColumnName = "Tenure", .DataType = GetType(Integer)})
        DTGroup.Columns.Add(New DataColumn With {.ColumnName = "Rate", .DataType = GetType(String)})
        DTGroup.Columns.Add(New DataColumn With {.ColumnName = "Injection", .DataType = GetType(Decimal)})
        DTGroup.Columns.Add(New DataColumn With {.ColumnName = "Total", .DataType = GetType(Decimal)})
        DTGroup.Columns.Add(New DataColumn With {.ColumnName = "TotalCashAvailable", .DataType = GetType(Decimal)})
        DTGroup.Columns.Add(New DataColumn With {.ColumnName = "CashLeft", .DataType = GetType(Decimal)})
        DTGroup.Columns.Add(New DataColumn With {.ColumnName = "DatePlaced", .DataType = GetType(Date)})
        DTGroup.Columns.Add(New DataColumn With {.ColumnName = "Maturity", .DataType = GetType(Date)})
        DTGroup.Columns.Add(New DataColumn With {.ColumnName = "CashType", .DataType = GetType(String)})
        DTGroup.Columns.Add(New DataColumn With {.ColumnName = "CPCode", .DataType = GetType(String)})
        DTGroup.Columns.Add(New DataColumn With {.ColumnName = "FIDealer", .DataType = GetType(String)})
        DTGroup.Columns.Add(New DataColumn With {.ColumnName = "Group", .DataType = GetType(String)})
        DTGroup.Columns.Add(New DataColumn With {.ColumnName = "qBankAccNo", .DataType = GetType(String)})
        DTGroup.Columns.Add(New DataColumn With {.ColumnName = "New", .DataType = GetType(Boolean)})
        DTGroup.Columns.Add(New DataColumn With {.ColumnName = "Breach", .DataType = GetType(Boolean)})
        DTGroup.Columns.Add(New DataColumn With {.ColumnName = "Balance", .DataType = GetType(Double)})
        DTGroup.Columns.Add(New DataColumn With {.ColumnName = "qIssuerGrpCode", .DataType = GetType(String)})
        DTGroup.Columns.Add(New DataColumn With {.ColumnName = "qIssuerCode", .DataType = GetType(String)})
        DTGroup.Columns.Add(New DataColumn With {.ColumnName = "qStockCode", .DataType = GetType(String)})
        DTGroup.Columns.Add(New DataColumn With {.ColumnName = "TopUp", .DataType = GetType(Double)})

        '----------Insert New Column in Table DTPlacement------------'
        DTPlacement.Columns.Add(New DataColumn With {.ColumnName = "TotalCashAvailable", .DataType = GetType(Decimal)})
        DTPlacement.Columns.Add(New DataColumn With {.ColumnName = "CashLeft", .DataType = GetType(Decimal)})
        DTPlacement.Columns.Add(New DataColumn With {.ColumnName = "Injection", .DataType = GetType(Decimal)})
        DTPlacement.Columns.Add(New DataColumn With {.ColumnName = "Total", .DataType = GetType(Decimal)})
        DTPlacement.Columns.Add(New DataColumn With {.ColumnName = "Group", .DataType = GetType(String)})
        DTPlacement.Columns.Add(New DataColumn With {.ColumnName = "Placed", .DataType = GetType(Boolean)})
        DTPlacement.Columns.Add(New DataColumn With {.ColumnName = "New", .DataType = GetType(Boolean)})
        DTPlacement.Columns.Add(New DataColumn With {.ColumnName = "Breach", .DataType = GetType(Boolean)})
        DTPlacement.Columns.Add(New DataColumn With {.ColumnName = "Notes", .DataType = GetType(String)})
        DTPlacement.Columns.Add(New DataColumn With {.ColumnName = "Approved", .DataType = GetType(Boolean)})
        DTPlacement.Columns.Add(New DataColumn With {.ColumnName = "CheckExist", .DataType = GetType(Boolean)})
        DTPlacement.Columns.Add(New DataColumn With {.ColumnName = "Remarks", .DataType = GetType(String)})

        ' Every fund row is put in group "A" with all flags off and amounts zeroed before the cash
        ' figures are filled in, so no amount column is null for the arithmetic below.
        For i = 0 To DTPlacement.Rows.Count - 1
            DTPlacement(i)("Group") = "A"
            DTPlacement(i)("Placed") = False
            DTPlacement(i)("New") = False
            DTPlacement(i)("Breach") = False
            DTPlacement(i)("Approved") = False
            DTPlacement(i)("CheckExist") = False
            DTPlacement(i)("Notes") = ""
            DTPlacement(i)("Injection") = 0
            DTPlacement(i)("TotalCashAvailable") = 0
            DTPlacement(i)("CashLeft") = 0
            DTPlacement(i)("Total") = 0
            DTPlacement(i)("Remarks") = ""
            ' A linear scan over every cash row; if a fund code appears more than once the last
            ' match wins, and a fund with no match keeps 0 available.
            For j = 0 To dtCsh.Rows.Count - 1
                If dtCsh(j).qFundCode = DTPlacement(i)("qFundCode") Then
                    DTPlacement(i)("TotalCashAvailable") = dtCsh(j).CashAvailable
                End If
            Next

            ' When the fund holds at least BalanceMultiple, that amount is withheld as a negative
            ' Injection and the rest is placeable; e.g. with 5,000 available and a BalanceMultiple
            ' of 1,000, Injection is -1,000 and Total is GetRoundNum(4,000). Below the threshold
            ' the whole amount is offered.
            If DTPlacement(i)("TotalCashAvailable") >= BalanceMultiple Then
                DTPlacement(i)("Injection") = BalanceMultiple * (-1)
                DTPlacement(i)("Total") = GetRoundNum(DTPlacement(i)("TotalCashAvailable") + DTPlacement(i)("Injection"))
            Else
                DTPlacement(i)("Total") = GetRoundNum(DTPlacement(i)("TotalCashAvailable"))
            End If

            ' A negative Total (from negative available cash) is floored to zero with no
            ' injection, and CashLeft stays 0; otherwise CashLeft is what was not placed, e.g.
            ' 5,000 minus a Total of 4,000 leaves 1,000.
            If DTPlacement(i)("Total") < 0 Then
                DTPlacement(i)("Total") = 0
                DTPlacement(i)("Injection") = 0
            Else
                DTPlacement(i)("CashLeft") = DTPlacement(i)("TotalCashAvailable") - DTPlacement(i)("Total")
            End If
        Next

        ' Group rows get default placement terms and then aggregate the fund rows already
        ' computed, so this loop has to follow the fund loop.
        For i = 0 To DTGroup.Rows.Count - 1
            DTGroup(i)("FIDealer") = ""
            DTGroup(i)("Group") = "A"
            DTGroup(i)("qStockCode") = "N/A"
            DTGroup(i)("New") = False
            DTGroup(i)("Breach") = False
            DTGroup(i)("Balance") = BalanceMultiple
            DTGroup(i)("CashType") = "RPC"
            DTGroup(i)("CPCode") = ""

            ' The bank account comes from the payment entity's default bank location; the issuer
            ' code is looked up from CPCode and the issuer group from that issuer code, so these
            ' two lookups must stay in this order.
            DTGroup(i)("qBankAccNo") = FendarenServices.UtilityService.GetDesc("qBankAccNo", "aaAAABankAccountSdf", "PaymentEntity", DTGroup(i)("PaymentEntity"), " and DefaultedBankLoc=1")
            DTGroup(i)("qIssuerCode") = FendarenServices.UtilityService.GetDesc("qIssuerCode", "aaCshCounterPartyPdf", "qCPCode", DTGroup(i)("CPCode"), "")
            DTGroup(i)("qIssuerGrpCode") = FendarenServices.UtilityService.GetDesc("qIssuerGrpCode", "aaAAAIssuerSdf", "qIssuerCode", DTGroup(i)("qIssuerCode"), "")

            ' Default one-day tenure; Rate is kept as display text, not as a number.
            DTGroup(i)("Tenure") = 1
            DTGroup(i)("Rate") = "% " & 1.0
            DTGroup(i)("Injection") = 0.0
            DTGroup(i)("DatePlaced") = FendarenServices.UtilityService.GetBoBizDate(0, 0)
            ' Maturity is DatePlaced plus Tenure days, the same rule the grid handler reapplies
            ' when Tenure or qStockCode changes.
            DTGroup(i)("Maturity") = DateAdd(DateInterval.Day, DTGroup(i)("Tenure"), DTGroup(i)("DatePlaced"))
            DTGroup(i)("TotalCashAvailable") = 0
            DTGroup(i)("CashLeft") = 0
            DTGroup(i)("Total") = 0
            ' Sums every fund row with the same PaymentEntity; e.g. two funds with Totals 4,000
            ' and 2,500 give the group a Total of 6,500, and its Injection is the sum of their
            ' withheld amounts.
            For j = 0 To DTPlacement.Rows.Count - 1
                If DTGroup(i)("PaymentEntity") = DTPlacement(j)("PaymentEntity") Then
                    DTGroup(i)("TotalCashAvailable") += CDec(DTPlacement(j)("TotalCashAvailable"))
                    DTGroup(i)("CashLeft") += DTPlacement(j)("CashLeft")
                    DTGroup(i)("Total") += DTPlacement(j)("Total")
                    DTGroup(i)("Injection") += DTPlacement(j)("Injection")
                End If
            Next

            ' TopUp is set only when a repo maturity exists for the entity on the placement date,
            ' as Total minus the first row's RepoMaturity; otherwise it stays null. The service is
            ' queried twice, once to test and once to read.
            If FendarenServices.RadarCashService.GetRepoMaturityByPaymentEntity(DTGroup(i)("DatePlaced"), DTGroup(i)("PaymentEntity")).Rows.Count > 0 Then
                DTGroup(i)("TopUp") = DTGroup(i)("Total") - FendarenServices.RadarCashService.GetRepoMaturityByPaymentEntity(DTGroup(i)("DatePlaced"), DTGroup(i)("PaymentEntity"))(0).RepoMaturity
            End If

        Next

        ' The grids are bound and the new-placement button is enabled only when at least one group
        ' row exists; otherwise a no-record message is shown and the grids keep whatever they were
        ' bound to before.
        If DTGroup.Rows.Count > 0 Then
            InitCMB()
            gcGroup.DataSource = DTGroup
            gcGroup.ForceInitialize()

            GridView1.BestFitColumns()

            gcDetail.DataSource = DTPlacement
            gcDetail.ForceInitialize()

            GridView2.BestFitColumns()

            btnNewPlace.Enabled = True

            breachMode = False
        Else
            MsgBox(strNoRecord)
        End If

    End Sub
    ''' <summary>
    ''' Recomputes dependent cells of the edited group row according to the edited column. Since
    ''' SetRowCellValue raises CellValueChanged again, edits cascade: a Total change sets CashLeft,
    ''' which enters the CashLeft branch, and a stock code set from CPCode or CashType enters the
    ''' qStockCode branch.
    ''' </summary>
    Private Sub GridView1_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles GridView1.CellValueChanged
        Dim view As GridView = sender
        If e.Column.FieldName = "Tenure" Then
            ' On a Tenure edit, Maturity becomes DatePlaced plus the new number of days, e.g.
            ' placed on a Monday with Tenure 3 it matures on Thursday.
            view.SetRowCellValue(e.RowHandle, "Maturity", DateAdd(DateInterval.Day, view.GetRowCellValue(e.RowHandle, "Tenure"), view.GetRowCellValue(e.RowHandle, "DatePlaced")))
        ElseIf e.Column.FieldName = "Total" Then
            ' On a Total edit, CashLeft = TotalCashAvailable minus the new Total, e.g. 6,500
            ' available and a Total of 6,000 leaves 500; TopUp is refreshed only when a repo
            ' maturity exists for the row's entity and date.
            view.SetRowCellValue(e.RowHandle, "CashLeft", view.GetRowCellValue(e.RowHandle, "TotalCashAvailable") - e.Value)

            If FendarenServices.RadarCashService.GetRepoMaturityByPaymentEntity(view.GetRowCellValue(e.RowHandle, "DatePlaced"), view.GetRowCellValue(e.RowHandle, "PaymentEntity")).Rows.Count > 0 Then
                Dim Maturity As Double = Convert.ToDouble(FendarenServices.RadarCashService.GetRepoMaturityByPaymentEntity(view.GetRowCellValue(e.RowHandle, "DatePlaced"), view.GetRowCellValue(e.RowHandle, "PaymentEntity"))(0).RepoMaturity)
                view.SetRowCellValue(e.RowHandle, "TopUp", e.Value - Maturity)
            End If
        ElseIf e.Column.FieldName = "PaymentEntity" Then
            ' Walks rows 0 through the edited row inclusive; each row with the same PaymentEntity
            ' in turn supplies its CashLeft as this row's available cash. The value that remains
            ' comes from the last match visited, and that includes the edited row itself.
            For i = 0 To e.RowHandle
                If e.Value = view.GetRowCellValue(i, "PaymentEntity") Then
                    view.SetRowCellValue(e.RowHandle, "TotalCashAvailable", view.GetRowCellValue(i, "CashLeft"))
                    view.SetRowCellValue(e.RowHandle, "CashLeft", view.GetRowCellValue(e.RowHandle, "TotalCashAvailable") - view.GetRowCellValue(e.RowHandle, "Total"))
                End If
            Next

        ElseIf e.Column.FieldName = "CashLeft" Then
            ' Carries cash left down to later rows of the same entity: each later row y that
            ' matches row x takes x's CashLeft as its available cash and recomputes its own
            ' CashLeft, e.g. if row 0 leaves 300, row 2 (same entity, Total 100) gets 300
            ' available and 200 left.
            For x = e.RowHandle To view.RowCount - 1
                For y = x + 1 To view.RowCount - 1
                    If view.GetRowCellValue(y, "PaymentEntity") = view.GetRowCellValue(x, "PaymentEntity") Then
                        view.SetRowCellValue(y, "TotalCashAvailable", view.GetRowCellValue(x, "CashLeft"))
                        view.SetRowCellValue(y, "CashLeft", view.GetRowCellValue(y, "TotalCashAvailable") - view.GetRowCellValue(y, "Total"))
                    End If

                Next
            Next
        ElseIf e.Column.FieldName = "Balance" Then
            ' On a Balance edit, re-applies the withholding rule to the GridView2 fund rows in the
            ' same Group and PaymentEntity.
            Dim strGroup As String = view.GetRowCellValue(e.RowHandle, "Group")
            Dim strPaymentEntity As String = view.GetRowCellValue(e.RowHandle, "PaymentEntity")
            For i = 0 To GridView2.RowCount - 1
                If GridView2.GetRowCellValue(i, "Group") = strGroup And
                        GridView2.GetRowCellValue(i, "PaymentEntity") = strPaymentEntity Then
                    ' Only funds holding at least the new balance are changed; the others keep
                    ' their previous Injection and Total, and CashLeft on the fund rows is not
                    ' recomputed here.
                    If GridView2.GetRowCellValue(i, "TotalCashAvailable") >= e.Value Then
                        GridView2.SetRowCellValue(i, "Injection", e.Value * (-1))
                        GridView2.SetRowCellValue(i, "Total", GetRoundNum(GridView2.GetRowCellValue(i, "TotalCashAvailable") + GridView2.GetRowCellValue(i, "Injection")))
                    End If
                End If
            Next
        ElseIf e.Column.FieldName = "CPCode" Then
            ' The security code needs both a counterparty and a cash type, so nothing is looked up
            ' until both are filled.
            If view.GetRowCellValue(e.RowHandle, "CPCode") <> "" Then

                If view.GetRowCellValue(e.RowHandle, "CashType") <> "" Then
                    view.SetRowCellValue(e.RowHandle, "qIssuerCode", FendarenServices.UtilityService.GetDesc("qIssuerCode", "aaCshCounterPartyPdf", "qCPCode", e.Value, ""))
                    view.SetRowCellValue(e.RowHandle, "qIssuerGrpCode", FendarenServices.UtilityService.GetDesc("qIssuerGrpCode", "aaAAAIssuerSdf", "qIssuerCode", view.GetRowCellValue(e.RowHandle, "qIssuerCode"), ""))

                    ' Uses the first counterparty row; the security code is CashType, global
                    ' currency and CshCP joined by "*", and it is written to qStockCode only if
                    ' that security exists.
                    Dim strCshCP As String = FendarenServices.SDFCashService.GetCshCounterParty(view.GetRowCellValue(e.RowHandle, "CPCode"))(0).CshCP
                    Dim strSec As String = view.GetRowCellValue(e.RowHandle, "CashType") + "*" + FendarenServices.UtilityService.GetGlobalCurrency() + "*" + strCshCP
                    If FendarenServices.UtilityService.CheckRecExist("qStockCode", strSec, "aaAAASecuritySdf", "") Then
                        view.SetRowCellValue(e.RowHandle, "qStockCode", strSec)
                    Else
                        MsgBox("Invalid Stock Code!")
                    End If
                End If
            End If
        ElseIf e.Column.FieldName = "CashType" Then
            ' The same stock-code derivation as the CPCode branch, without refreshing the issuer
            ' codes.
            If view.GetRowCellValue(e.RowHandle, "CPCode") <> "" Then

                If view.GetRowCellValue(e.RowHandle, "CashType") <> "" Then
                    Dim strCshCP As String = FendarenServices.SDFCashService.GetCshCounterParty(view.GetRowCellValue(e.RowHandle, "CPCode"))(0).CshCP
                    Dim strSec As String = view.GetRowCellValue(e.RowHandle, "CashType") + "*" + FendarenServices.UtilityService.GetGlobalCurrency() + "*" + strCshCP
                    If FendarenServices.UtilityService.CheckRecExist("qStockCode", strSec, "aaAAASecuritySdf", "") Then
                        view.SetRowCellValue(e.RowHandle, "qStockCode", strSec)
                    Else
                        MsgBox(strInvalidStockCode)
                    End If
                End If
            End If
        ElseIf e.Column.FieldName = "qStockCode" Then
            ' A stock code change recomputes Maturity from Tenure and DatePlaced.
            view.SetRowCellValue(e.RowHandle, "Maturity", DateAdd(DateInterval.Day, view.GetRowCellValue(e.RowHandle, "Tenure"), view.GetRowCellValue(e.RowHandle, "DatePlaced")))
        End If
    End Sub
End Class
