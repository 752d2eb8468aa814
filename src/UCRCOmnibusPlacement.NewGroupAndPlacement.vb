' Manages two linked DevExpress grids for omnibus cash placements: group rows in GridView1 on
' gcGroup and placement rows in GridView2 on gcDetail. The New Group and New Placement buttons
' build the shared tables DTGroup and DTPlacement from service schemas on first use and append
' rows with default values. Placements can only be added after a group exists. Edits in the
' placement grid cascade through chained CellValueChanged handling. A fund code sets the available
' cash from the shared dtCsh table, Injection and available cash set Total, Total sets CashLeft
' and rolls sums into matching group rows, and CashLeft passes leftover cash to later rows of the
' same fund.
Imports DevExpress.XtraEditors.Repository
Imports FendarenServiceRef.FendarenServices
Imports FendarenServiceRef.RS_CashService.DsProCshBo
Imports FendarenServiceRef.RS_RadarCash.DsProCshFo

Partial Public Class UCRCOmnibusPlacement
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Each SetRowCellValue call below raises CellValueChanged again, so one edit runs through
    ''' several branches in turn. For example, an Injection edit sets Total, which sets CashLeft,
    ''' which then updates later rows of the same fund.
    ''' </summary>
    Private Sub GridView2_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView2.CellValueChanged
        Dim View As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        Dim fromColumn As String = e.Column.FieldName
        If fromColumn = "Injection" Then
            ' Total is available cash plus Injection, passed through GetRoundNum. For example,
            ' 1000 available with an injection of -200 gives 800. A negative result, such as 100
            ' with -250, is clamped to 0 on the next lines.
            View.SetRowCellValue(e.RowHandle, "Total", GetRoundNum(CDbl(CDec(View.GetRowCellValue(e.RowHandle, "TotalCashAvailable") + e.Value))))
            If View.GetRowCellValue(e.RowHandle, "Total") < 0 Then
                View.SetRowCellValue(e.RowHandle, "Total", 0)
            End If
        End If


        If fromColumn = "Total" Then
            Dim paymententity As String = View.GetRowCellValue(e.RowHandle, "PaymentEntity")
            Dim grp As String = View.GetRowCellValue(e.RowHandle, "Group")
            Dim total As Double = 0
            Dim injection As Double = 0
            Dim totalcash As Double = 0
            ' e.Value is the new Total, so CashLeft is available cash minus it, for example 1000 -
            ' 600 = 400. Setting it runs the CashLeft branch before the roll-up below.
            View.SetRowCellValue(e.RowHandle, "CashLeft", View.GetRowCellValue(e.RowHandle, "TotalCashAvailable") - e.Value)

            ' Sums every placement row that shares this row's payment entity and group, including
            ' this row with its new Total already stored.
            For Lp As Integer = 0 To View.RowCount - 1
                If View.GetRowCellValue(Lp, "PaymentEntity") = paymententity And View.GetRowCellValue(Lp, "Group") = grp Then
                    total += View.GetRowCellValue(Lp, "Total")
                    injection += View.GetRowCellValue(Lp, "Injection")
                    totalcash += View.GetRowCellValue(Lp, "TotalCashAvailable")
                End If

            Next

            ' Writes the sums into each group row with the same payment entity and group. The
            ' group row's CashLeft is recomputed from the summed figures rather than summed
            ' itself.
            For Lp As Integer = 0 To GridView1.RowCount - 1
                If GridView1.GetRowCellValue(Lp, "PaymentEntity") = paymententity And GridView1.GetRowCellValue(Lp, "Group") = grp Then
                    GridView1.SetRowCellValue(Lp, "Total", total)
                    GridView1.SetRowCellValue(Lp, "Injection", injection)
                    GridView1.SetRowCellValue(Lp, "TotalCashAvailable", totalcash)
                    GridView1.SetRowCellValue(Lp, "CashLeft", totalcash - total)
                End If
            Next
        End If


        If fromColumn = "CashLeft" Then
            Dim fund As String = View.GetRowCellValue(e.RowHandle, "qFundCode")
            ' Passes leftover cash down the grid. Each later row with the same fund code gets the
            ' earlier row's CashLeft as its available cash and a fresh CashLeft. For example, 1000
            ' available and Total 600 on the first row means the next same-fund row starts with
            ' 400. Rows above the edited one are not revisited, and these writes raise further
            ' events that recompute Total.
            For Lp As Integer = e.RowHandle To View.RowCount - 1
                For lq As Integer = Lp + 1 To View.RowCount - 1
                    If View.GetRowCellValue(Lp, "qFundCode") = View.GetRowCellValue(lq, "qFundCode") Then
                        View.SetRowCellValue(lq, "TotalCashAvailable", View.GetRowCellValue(Lp, "CashLeft"))
                        View.SetRowCellValue(lq, "CashLeft", View.GetRowCellValue(lq, "TotalCashAvailable") - View.GetRowCellValue(lq, "Total"))
                    End If
                Next
            Next
        End If


        If fromColumn = "qFundCode" Then
            Dim bizdt As Date = UtilityService.GetBoBizDate(0, 0)
            Dim dt As Date = UtilityService.GetWorkDay(bizdt, -1, g_CurrentCompanyID)
            ' Reloads start-of-day cash for all funds ("%%") into the shared dtCsh, using
            ' dtBizDate and the company's global currency. btnNewPlace_Click reads the same table.
            dtCsh = RadarCashService.GetRCashSODCashAvailable("%%", 1, dtBizDate, UtilityService.GetCompanySetting("GlobalCurrency"))
            Dim total As Double = 0

            ' The sum leaves out this row's own Total, although its fund code already holds the new
            ' value.
            For i As Integer = 0 To View.RowCount - 1
                If i <> e.RowHandle AndAlso View.GetRowCellValue(i, "qFundCode") = e.Value Then
                    total += View.GetRowCellValue(i, "Total")
                End If

                ' Sets the payment entity by looking up the new fund code. The call repeats with
                ' identical arguments for every grid row.
                View.SetRowCellValue(e.RowHandle, "PaymentEntity", UtilityService.GetDesc("PaymentEntityLoc", "aaAAAFundSdf", "qFundCode", e.Value, ""))
            Next

            For Lp As Integer = 0 To dtCsh.Rows.Count - 1
                ' A null CashAvailable is written back as 0 into dtCsh itself before it is used.
                If IsDBNull(dtCsh(Lp)("CashAvailable")) Then dtCsh(Lp).CashAvailable = 0

                If dtCsh(Lp).qFundCode = View.GetRowCellValue(e.RowHandle, "qFundCode") Then
                    ' Available cash is the fund's cash minus what other rows of the same fund
                    ' already take, for example 1000 - 300 = 700. Setting it raises the
                    ' TotalCashAvailable branch, whose Total the next line then overwrites with
                    ' this unrounded amount, without Injection.
                    View.SetRowCellValue(e.RowHandle, "TotalCashAvailable", CDbl(dtCsh(Lp).CashAvailable) - total)
                    View.SetRowCellValue(e.RowHandle, "Total", CDbl(dtCsh(Lp).CashAvailable) - total)
                End If
            Next
        End If

        If fromColumn = "TotalCashAvailable" Then
            ' Keeps Total equal to rounded available cash plus Injection. This Total write in turn
            ' recomputes CashLeft and the group roll-up.
            View.SetRowCellValue(e.RowHandle, "Total", GetRoundNum(CDbl(e.Value + View.GetRowCellValue(e.RowHandle, "Injection"))))
        End If


    End Sub
    ''' <summary>
    ''' Binds each lookup editor to its list and adds it to the repository of the grid that edits
    ''' with it. riComboAB, which offers groups A to D, and cmbCust are registered in both grids.
    ''' </summary>
    Public Sub InitCMB()

        cmbCashType.DataSource = UtilityService.GetDynamicData("select qCshType,CshTypeDesc from aaCshTypeSdf")
        cmbCashType.DisplayMember = "CshTypeDesc"
        cmbCashType.ValueMember = "qCshType"
        gcGroup.RepositoryItems.Add(cmbCashType)

        cmbCPCode.DataSource = UtilityService.GetDynamicData("select qCPCode from aaCshCounterPartyPdf")
        cmbCPCode.DisplayMember = "qCPCode"
        cmbCPCode.ValueMember = "qCPCode"
        gcGroup.RepositoryItems.Add(cmbCPCode)

        cmbBankAcc.DataSource = UtilityService.GetDynamicData("select qBankAccNo from aaAAABankAccountSdf")
        cmbBankAcc.DisplayMember = "qBankAccNo"
        cmbBankAcc.ValueMember = "qBankAccNo"
        gcGroup.RepositoryItems.Add(cmbBankAcc)

        cmbIssuerCode.DataSource = UtilityService.GetDynamicData("select qIssuerCode from aaCshCounterPartyPdf")
        cmbIssuerCode.DisplayMember = "qIssuerCode"
        cmbIssuerCode.ValueMember = "qIssuerCode"
        gcGroup.RepositoryItems.Add(cmbIssuerCode)

        cmbIssuerGrpCode.DataSource = UtilityService.GetDynamicData("Select qIssuerGrpCode from aaAAAIssuerSdf")
        cmbIssuerGrpCode.DisplayMember = "qIssuerGrpCode"
        cmbIssuerGrpCode.ValueMember = "qIssuerGrpCode"
        gcGroup.RepositoryItems.Add(cmbIssuerGrpCode)

        ' The fund list is filled by QuickCMBLoad rather than a direct query, so only the member
        ' names are set here.
        QuickCMBLoad("FUNDSDF", cmbFund, Nothing, Nothing, Nothing, Nothing, Nothing, 0, 0)
        cmbFund.DisplayMember = "qFundCode"
        cmbFund.ValueMember = "qFundCode"
        gcDetail.RepositoryItems.Add(cmbFund)

        ' The injection editor keeps four decimal places and opens its dropdown on a single click.
        cmbInject.Precision = 4
        cmbInject.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        gcDetail.RepositoryItems.Add(cmbInject)

        riComboAB.Items.Clear()
        Dim arr() As String = {"A", "B", "C", "D"}
        riComboAB.Items.AddRange(arr)
        gcDetail.RepositoryItems.Add(riComboAB)
        gcGroup.RepositoryItems.Add(riComboAB)


        cmbCust.DataSource = UtilityService.GetLookUpData("qNomineeCode|NomineeDesc", "aaAAANomineeSdf", Nothing, Nothing, Nothing, Nothing)
        cmbCust.DisplayMember = "qNomineeCode"
        cmbCust.ValueMember = "qNomineeCode"
        gcGroup.RepositoryItems.Add(cmbCust)
        gcDetail.RepositoryItems.Add(cmbCust)

    End Sub

    Private Sub btnNewGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewGroup.Click
        ' Reuses the table already bound to the grid, so the extra columns are added only on the
        ' first click. Adding them again would throw a DuplicateNameException.
        DTGroup = gcGroup.DataSource
        If IsNothing(DTGroup) Then
            ' Only the service table's schema is kept: any returned rows are cleared and the
            ' working columns are added on top.
            DTGroup = CashService.GetOmnibusGroupingList(g_CurrentCompanyID, Nothing, Nothing)

            If DTGroup.Rows.Count > 0 Then
                DTGroup.Rows.Clear()
            End If

            DTGroup.Columns.Add(New DataColumn("Tenure", GetType(Int32)))
            DTGroup.Columns.Add(New DataColumn("Rate", GetType(String)))
            DTGroup.Columns.Add(New DataColumn("Injection", GetType(Decimal)))
            DTGroup.Columns.Add(New DataColumn("Total", GetType(Decimal)))
            DTGroup.Columns.Add(New DataColumn("TotalCashAvailable", GetType(Decimal)))
            DTGroup.Columns.Add(New DataColumn("CashLeft", GetType(Decimal)))
            DTGroup.Columns.Add(New DataColumn("DatePlaced", GetType(Date)))
            DTGroup.Columns.Add(New DataColumn("Maturity", GetType(Date)))
            DTGroup.Columns.Add(New DataColumn("CashType", GetType(String)))
            DTGroup.Columns.Add(New DataColumn("CPCode", GetType(String)))
            DTGroup.Columns.Add(New DataColumn("FIDealer", GetType(String)))
            DTGroup.Columns.Add(New DataColumn("Group", GetType(String)))
            DTGroup.Columns.Add(New DataColumn("qBankAccNo", GetType(String)))
            DTGroup.Columns.Add(New DataColumn("New", GetType(Boolean)))
            DTGroup.Columns.Add(New DataColumn("Breach", GetType(Boolean)))
            DTGroup.Columns.Add(New DataColumn("Balance", GetType(Double)))
            DTGroup.Columns.Add(New DataColumn("qIssuerGrpCode", GetType(String)))
            DTGroup.Columns.Add(New DataColumn("qIssuerCode", GetType(String)))
            DTGroup.Columns.Add(New DataColumn("qStockCode", GetType(String)))
            DTGroup.Columns.Add(New DataColumn("TopUp", GetType(Double)))
        End If
        Dim dr As DataRow = DTGroup.NewRow()
        ' PaymentEntity and Group_Count are not among the added columns, so they must come from
        ' the service schema.
        dr("PaymentEntity") = ""
        dr("Group_Count") = 0
        dr("FIDealer") = ""
        dr("Group") = "A"
        dr("New") = True
        dr("Breach") = False
        dr("Balance") = BalanceMultiple
        dr("qBankAccNo") = ""
        dr("qIssuerCode") = ""
        dr("qIssuerGrpCode") = ""
        dr("CashType") = "RPC"
        dr("CPCode") = ""
        dr("Tenure") = 1
        dr("Injection") = 0.0

        dr("DatePlaced") = UtilityService.GetBoBizDate(0, 0)
        ' Maturity is the placement date plus Tenure days, so the default tenure of 1 gives the
        ' next calendar day.
        dr("Maturity") = DateAdd(DateInterval.Day, dr("Tenure"), dr("DatePlaced"))

        dr("TotalCashAvailable") = 0
        dr("CashLeft") = 0
        dr("Total") = 0
        ' The Double 1.0 converts to the text 1, giving the rate "% 1".
        dr("Rate") = "% " & 1.0
        dr("qStockCode") = "N/A"

        DTGroup.Rows.Add(dr)
        gcGroup.DataSource = DTGroup
        gcGroup.ForceInitialize()
        GridView1.BestFitColumns()
        GridView1.FocusedRowHandle = GridView1.RowCount - 1
        ' Placements become possible only once a group row exists, since the button starts
        ' disabled on load.
        btnNewPlace.Enabled = True
    End Sub

    Private Sub btnNewPlace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewPlace.Click
        ' As in btnNewGroup_Click, the bound table is reused, and the service schema is fetched,
        ' emptied and extended only the first time.
        DTPlacement = gcDetail.DataSource
        If IsNothing(DTPlacement) Then
            DTPlacement = CashService.GetOmnibusFundsList(g_CurrentCompanyID, Nothing, Nothing)

            If DTPlacement.Rows.Count > 0 Then
                DTPlacement.Rows.Clear()
            End If

            DTPlacement.Columns.Add(New DataColumn("TotalCashAvailable", GetType(Decimal)))
            DTPlacement.Columns.Add(New DataColumn("CashLeft", GetType(Decimal)))
            DTPlacement.Columns.Add(New DataColumn("Injection", GetType(Decimal)))
            DTPlacement.Columns.Add(New DataColumn("Total", GetType(Decimal)))
            DTPlacement.Columns.Add(New DataColumn("Group", GetType(String)))
            DTPlacement.Columns.Add(New DataColumn("Placed", GetType(Boolean)))
            DTPlacement.Columns.Add(New DataColumn("New", GetType(Boolean)))
            DTPlacement.Columns.Add(New DataColumn("Breach", GetType(Boolean)))
            DTPlacement.Columns.Add(New DataColumn("Notes", GetType(String)))
            DTPlacement.Columns.Add(New DataColumn("Approved", GetType(Boolean)))
            DTPlacement.Columns.Add(New DataColumn("CheckExist", GetType(Boolean)))
            DTPlacement.Columns.Add(New DataColumn("Remarks", GetType(String)))
        End If
        Dim dr As DataRow = DTPlacement.NewRow()
        dr("PaymentEntity") = "-"
        dr("qFundCode") = "-"
        dr("Group") = "A"
        dr("Placed") = False
        dr("Breach") = False
        dr("Approved") = False
        dr("Notes") = ""
        dr("New") = True
        dr("CheckExist") = False
        dr("Injection") = 0
        dr("TotalCashAvailable") = 0
        dr("CashLeft") = 0
        dr("Total") = 0
        dr("Remarks") = ""

        ' Looks up cash for the default fund code "-". Unless dtCsh holds a row with that code,
        ' TotalCashAvailable and CashLeft stay 0 until a fund is chosen. dtCsh must already be
        ' filled here, as the fund-code branch above does.
        For Lp As Integer = 0 To dtCsh.Rows.Count - 1
            If dtCsh(Lp)("qFundCode") = dr("qFundCode") Then
                If IsDBNull(dtCsh(Lp)("CashAvailable")) Then dtCsh(Lp).CashAvailable = 0
                dr("TotalCashAvailable") = dtCsh(Lp).CashAvailable
            End If
        Next

        dr("CashLeft") = dr("TotalCashAvailable") - dr("Total")

        DTPlacement.Rows.Add(dr)
        gcDetail.DataSource = DTPlacement
        gcDetail.ForceInitialize()

        GridView2.BestFitColumns()
        GridView2.FocusedRowHandle = GridView2.RowCount - 1

    End Sub

    Private Sub UCRCOmnibusPlacement_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        btnNewPlace.Enabled = False
        ' The global limit button is shown only when GLimit is not 100.
        If GLimit <> 100 Then
            btnGlobalLimit.Visible = True

        End If


        ' Rounding choices map three display texts to the factors 1, 100 and 1000.
        Dim dt As New DataTable
        dt.Columns.Add(New DataColumn("Display", GetType(String)))
        dt.Columns.Add(New DataColumn("Value", GetType(Int32)))
        For i As Integer = 1 To 3
            dt.Rows.Add(dt.NewRow)
        Next
        dt(0)("Display") = strRounding1
        dt(0)("Value") = 1
        dt(1)("Display") = strRounding2
        dt(1)("Value") = 100
        dt(2)("Display") = strRounding3
        dt(2)("Value") = 1000
        cmbRounding.DisplayMember = "Display"
        cmbRounding.ValueMember = "Value"
        cmbRounding.DataSource = dt
        txtBalance.Text = 0

    End Sub

    ''' <summary>
    ''' Rejects an edit that would give two group rows the same payment entity and group. On a match
    ''' it sets e.Valid to False, sets the error text and shows a message box.
    ''' </summary>
    Private Sub GridView1_ValidatingEditor(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs) Handles GridView1.ValidatingEditor
        Dim v As DevExpress.XtraGrid.Views.Grid.GridView
        v = sender
        Dim rowidx As Int32 = v.FocusedRowHandle.ToString()
        Dim count As Integer = 0
        Dim count1 As Integer = 0
        If v.FocusedColumn.FieldName = "Group" Then
            If e.Value <> "" And v.GetRowCellValue(rowidx, "PaymentEntity") <> "-" And v.GetRowCellValue(rowidx, "PaymentEntity") <> "" Then
                For i As Integer = 0 To v.RowCount - 1
                    If i <> rowidx Then
                        ' A payment entity may use each group only once. Rows whose payment entity
                        ' is "-" or empty, or whose group is empty, are not checked. The edited row is
                        ' compared against the other rows using the pending value, not the stored
                        ' one.
                        If v.GetRowCellValue(i, "Group") = e.Value And v.GetRowCellValue(i, "PaymentEntity") = v.GetRowCellValue(rowidx, "PaymentEntity") Then
                            count = count + 1
                        End If
                    End If
                Next
            End If

            ' A single match is enough to reject. For example, another row with entity X in group
            ' A blocks setting this X row's group to A.
            If count > 0 Then
                e.Valid = False
                e.ErrorText = strMsgPaymentEntityExist
                MessageBox.Show(e.ErrorText, strMsgDuplicateGroup)
            End If
        End If


        If v.FocusedColumn.FieldName = "PaymentEntity" Then
            ' This is the mirror check when the payment entity changes, compared against the row's
            ' stored group. Only "-" is skipped here, so an empty new entity is still compared,
            ' unlike in the group check.
            If e.Value <> "-" And v.GetRowCellValue(rowidx, "Group") <> "" Then
                For i As Integer = 0 To v.RowCount - 1
                    If i <> rowidx Then
                        If v.GetRowCellValue(i, "Group") = v.GetRowCellValue(rowidx, "Group") And v.GetRowCellValue(i, "PaymentEntity") = e.Value Then
                            count1 = count1 + 1
                        End If
                    End If
                Next
            End If

            If count1 > 0 Then
                e.Valid = False
                e.ErrorText = strMsgPaymentEntityExist
                MessageBox.Show(e.ErrorText, strMsgDuplicateGroup)
            End If

        End If
    End Sub

End Class
