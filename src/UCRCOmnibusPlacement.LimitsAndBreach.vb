' Checks proposed cash placements against limits from the cash service, flags breaches, and
' uploads placements together with breach approval records. CashLimit stores the tightest
' available limit for each fund and stock in BreachDT and sets breachMode. ManageBreach and
' ManageApproved then copy those flags onto GridView2 rows keyed by fund code plus group.
' UploadPlacement sends PlacementDT, refreshes cash, marks placed rows and records approved
' over-limit rows through DTTran. Helpers round amounts down to RoundMultiple, compute each issuer
' group's share of total deposits, and check lower-grid group and payment entity pairs against the
' upper grid.
Imports DevExpress.Docs.Model.Core
Imports DevExpress.Export.History
Imports System.Text.RegularExpressions
Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenServiceRef

Partial Public Class UCRCOmnibusPlacement
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Returns True unless some BreachDT row ends up an unapproved breach, and leaves breachMode
    ''' equal to the negation of the result. An empty BreachDT returns True without calling the
    ''' service.
    ''' </summary>
    Private Function CashLimit() As Boolean

        breachMode = False
        If BreachDT.Rows.Count > 0 Then
            Dim tmpDT As New DataTable
            tmpDT = FendarenServices.RadarCashService.GetCashLimitEngine(BreachDT, False)
            If tmpDT.Rows.Count > 0 Then
                'Update cash available to be inserted into DB for audit
                For i As Integer = 0 To BreachDT.Rows.Count - 1
                    For j As Integer = 0 To tmpDT.Rows.Count - 1
                        If IsNumeric(tmpDT(j)("AvailableLimit")) And tmpDT(j)("qFundCode") = BreachDT(i).qFundCode And tmpDT(j)("qStockCode") = BreachDT(i).qStockCode Then
                            ' An empty LimitType marks a row with no limit yet, so the first match
                            ' sets the limit and Updated. Later matches replace it only when
                            ' lower, so 500 then 300 gives 300, and 300 then 500 keeps 300.
                            If BreachDT(i).LimitType = "" Then
                                BreachDT(i).AvailableLimit = tmpDT(j)("AvailableLimit")
                                BreachDT(i).LimitType = tmpDT(j)("LimitType")
                                BreachDT(i).Updated = True
                            ElseIf BreachDT(i).AvailableLimit > tmpDT(j)("AvailableLimit") Then
                                BreachDT(i).AvailableLimit = tmpDT(j)("AvailableLimit")
                                BreachDT(i).LimitType = tmpDT(j)("LimitType")
                            End If
                        End If
                    Next
                Next
            End If
            For Each dr As FendarenServiceRef.RS_RadarCash.DsProCshFo.BreachDTRow In BreachDT.Rows
                ' A row breaches only if a limit was found and its total exceeds it without
                ' approval. For example, total 1000 against limit 800 breaches. Every other row,
                ' including one with no matching limit, is set Approved and not breached.
                If dr.Total > dr.AvailableLimit And Not dr.Approved And dr.Updated Then
                    breachMode = True
                    dr.Breach = True
                Else
                    dr.Approved = True
                    dr.Breach = False
                End If
            Next
        End If
        If breachMode Then
            Return False
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' Does nothing while PlacementDT is empty. The grid and breach-record steps run only after a
    ''' successful upload. Rows already in DTTran are sent to the limit engine afterwards in either
    ''' case.
    ''' </summary>
    Private Sub UploadPlacement()
        If PlacementDT.Rows.Count > 0 Then
            Dim Success As Boolean = FendarenServices.RadarCashService.UploadCashPlacement(PlacementDT)
            If Success Then
                MsgBox(strMsgTotal & PlacementDT.Rows.Count & strMsgUploadedSuccessful)

                UpdateCashAvailable()

                If PlacedTransDT.Rows.Count > 0 Then
                    ' Grid rows matching any placed transaction on fund code and group get Placed
                    ' set and Breach cleared. On the first pass only, non-matching rows are reset
                    ' to not placed, so later passes can only add placements.
                    For i As Integer = 0 To PlacedTransDT.Rows.Count - 1
                        For j As Integer = 0 To GridView2.RowCount - 1
                            If GridView2.GetRowCellValue(j, "qFundCode") = PlacedTransDT(i).Item("qFundCode") And
                               GridView2.GetRowCellValue(j, "Group") = PlacedTransDT(i).Item("Group") Then
                                GridView2.SetRowCellValue(j, "Placed", True)
                                GridView2.SetRowCellValue(j, "Breach", False)
                            ElseIf i = 0 Then
                                GridView2.SetRowCellValue(j, "Placed", False)
                            End If
                        Next
                    Next
                End If

                If BreachDT.Rows.Count > 0 Then
                    For Each dr As FendarenServiceRef.RS_RadarCash.DsProCshFo.BreachDTRow In BreachDT.Rows
                        ' Only approved rows that are still over their limit get a record. The run
                        ' number is fetched first so the approval row and the notification carry
                        ' the same number.
                        If dr.Total > dr.AvailableLimit And dr.Approved And dr.Updated Then
                            Dim strRunNo As String = FendarenServices.UtilityService.GetFendarenRunNo("BRT")
                            ' The row is stamped with the current business date and user, with
                            ' fixed codes "CSH" and "ALO" and status "A".
                            DTTran.Add_FoAAABreachAprTrnRow(FendarenServices.UtilityService.GetBoBizDate(0, 0), strRunNo, dr.qFundCode, dr.qStockCode, "CSH", "ALO", 1, 1, CDec(dr.Total), "A", dr.Notes, FendarenServices.UtilityService.g_dtSysNow(), SecurityManager.CurrentUser.U_ID, FendarenServices.UtilityService.g_dtSysNow(), SecurityManager.CurrentUser.U_ID)
                            SendBreachRequestNotification(strRunNo, "CSH", dr.qFundCode, dr.qStockCode)
                        End If
                    Next
                End If
            End If
            If DTTran.Rows.Count > 0 Then
                FendarenServices.LimitEngineService.UpdateBreachAprTrn(DTTran)
                MsgBox(strMsgTotal & DTTran.Rows.Count & strMsgBreachRecordAdded)
            End If
            breachMode = False
        End If
    End Sub
    Private Sub ManageBreach()
        For i As Integer = 0 To BreachDT.Rows.Count - 1
            For j As Integer = 0 To GridView2.RowCount - 1
                ' A grid row and a breach row match when the fund code joined to the group equals
                ' qEventTrxID. This only sets Breach and never clears it.
                If CStr(GridView2.GetRowCellValue(j, "qFundCode") + GridView2.GetRowCellValue(j, "Group")) = BreachDT(i).qEventTrxID And BreachDT(i).Breach Then
                    GridView2.SetRowCellValue(j, "Breach", True)
                End If
            Next
        Next
    End Sub
    Private Sub ManageApproved()
        For i As Integer = 0 To BreachDT.Rows.Count - 1
            For j As Integer = 0 To GridView2.RowCount - 1
                ' Copies approval and notes only for approved breaches, meaning rows over a found
                ' limit.
                If CStr(GridView2.GetRowCellValue(j, "qFundCode") + GridView2.GetRowCellValue(j, "Group")) = BreachDT(i).qEventTrxID And BreachDT(i).Approved And BreachDT(i).Total > BreachDT(i).AvailableLimit And BreachDT(i).Updated Then
                    GridView2.SetRowCellValue(j, "Approved", True)
                    GridView2.SetRowCellValue(j, "Notes", BreachDT(i).Notes)
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' With RoundMultiple 1 this rounds to two decimals. Otherwise it rounds down to a multiple.
    ''' For 12,600 with multiple 1000, CLng(12.6) is 13, and 13,000 exceeds the number, so it
    ''' returns 12,000.
    ''' </summary>
    Private Function GetRoundNum(number As Double) As Double
        If RoundMultiple = 1 Then Return Math.Round(number, 2, MidpointRounding.AwayFromZero)

        Dim num As Double = 0
        num = CLng(number / RoundMultiple) * RoundMultiple

        If num <= number Then
            Return Math.Round(num, 2, MidpointRounding.AwayFromZero)
        ElseIf num > number Then
            Return Math.Round(num - RoundMultiple, 2, MidpointRounding.AwayFromZero)
        End If
    End Function
    Private Sub cmbRounding_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbRounding.SelectedIndexChanged
        ' The rounding multiple comes from the combo's bound value and is read by GetRoundNum.
        RoundMultiple = CInt(cmbRounding.SelectedValue)
    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click

        UpdateCashAvailable()

    End Sub
    ''' <summary>
    ''' Builds one row per issuer group, where a group's total deposit is its holding market value
    ''' plus its DTGroup totals. GlobalLimit is that total's share of the overall deposit. For
    ''' example, holdings of 600 in G1 with group totals of 400 in G1 and 1000 in G2 give 2000
    ''' overall, so G1 and G2 each get 0.5.
    ''' </summary>
    Private Function GlobalLimit() As DataTable
        Dim DT_CashGlobalLimit As New FendarenServiceRef.RS_RadarCash.DsProCshBo.sp_GenGlobalLimitDataTable
        DT_CashGlobalLimit = FendarenServices.RadarCashService.GetGlobalLimit(FendarenServices.UtilityService.GetBoBizDate(0, 0))

        Dim TotalDeposit As Double
        If DT_CashGlobalLimit.Rows.Count > 0 Then

            ' Both Compute calls return DBNull when DTGroup is empty.
            TotalDeposit = DT_CashGlobalLimit.Compute("SUM(TotalHoldingMVFC)", "") + DTGroup.Compute("SUM(Total)", "")

        Else
            '0 from Cash Holding
            TotalDeposit = 0 + DTGroup.Compute("SUM(Total)", "")
        End If
        Dim dt As New DataTable

        Dim column = New DataColumn("qIssuerGrpCode", GetType(String))
        dt.Columns.Add(column)
        dt.Columns.Add(New DataColumn("TotalDeposit", GetType(Double)))
        dt.Columns.Add(New DataColumn("GlobalLimit", GetType(Decimal)))

        ' The primary key on qIssuerGrpCode lets Rows.Contains find groups in the second loop.
        dt.Constraints.Add("key", column, True)

        For Each DR As FendarenServiceRef.RS_RadarCash.DsProCshBo.sp_GenGlobalLimitRow In DT_CashGlobalLimit.Rows
            Dim newRow2 As DataRow
            newRow2 = dt.NewRow()

            newRow2("qIssuerGrpCode") = DR.qIssuerGrpCode
            ' Compute yields DBNull when a group has no DTGroup rows, so IIf substitutes 0. IIf
            ' evaluates both branches, so the sum is computed twice.
            newRow2("TotalDeposit") = DT_CashGlobalLimit.Compute("SUM(TotalHoldingMVFC)", "qIssuerGrpCode='" + DR.qIssuerGrpCode + "'") + IIf(IsDBNull(DTGroup.Compute("SUM(Total)", "qIssuerGrpCode='" + DR.qIssuerGrpCode + "'")), 0.0, DTGroup.Compute("SUM(Total)", "qIssuerGrpCode='" + DR.qIssuerGrpCode + "'"))
            newRow2("GlobalLimit") = newRow2("TotalDeposit") / TotalDeposit

            dt.Rows.Add(newRow2)
        Next

        For Each DR As FendarenServiceRef.RS_CashService.DsProCshBo.pBoCshOmnibusGroupSelectRow In DTGroup.Rows
            ' Groups that appear only in DTGroup, without holdings, are added with their deposit
            ' totals alone.
            If dt.Rows.Contains(DR("qIssuerGrpCode")) = False Then 'Deposited group not existing
                Dim newRow2 As DataRow
                newRow2 = dt.NewRow()

                newRow2("qIssuerGrpCode") = DR("qIssuerGrpCode")
                newRow2("TotalDeposit") = DTGroup.Compute("SUM(Total)", "qIssuerGrpCode='" + DR("qIssuerGrpCode") + "'")
                newRow2("GlobalLimit") = newRow2("TotalDeposit") / TotalDeposit

                dt.Rows.Add(newRow2)
            End If
        Next
        Return dt
    End Function
    Private Sub btnGlobalLimit_Click(sender As Object, e As EventArgs) Handles btnGlobalLimit.Click
        If DTGroup.Rows.Count > 0 Then
            ' The form is built only when there are groups to measure.
            Dim newForm As New CashGlobalLimit(GlobalLimit(), GLimit)
        End If
    End Sub

    'Check which Paymenting entity that is new after cash placement reuploaded 
    Private Function CheckOmnibusGrpNPaymentEntity() As Boolean
        ' Each GridView2 row whose Group and PaymentEntity pair appears in no GridView1 row is
        ' flagged in CheckExist. If any row is flagged, a message is shown and False is returned.
        Try
            Dim intCount As Integer = 0
            For i As Integer = 0 To GridView2.RowCount - 1
                Dim intChkCount As Integer = 0
                For jx As Integer = 0 To GridView1.RowCount - 1
                    If GridView2.GetRowCellValue(i, "Group") = GridView1.GetRowCellValue(jx, "Group") _
                            And GridView2.GetRowCellValue(i, "PaymentEntity") = GridView1.GetRowCellValue(jx, "PaymentEntity") Then
                        intChkCount = intChkCount + 1
                    End If
                Next
                If intChkCount = 0 Then
                    intCount += 1
                    GridView2.SetRowCellValue(i, "CheckExist", True)
                Else
                    GridView2.SetRowCellValue(i, "CheckExist", False)
                End If
            Next
            If intCount > 0 Then
                MessageBox.Show("Please check Group and Custodian for below grid with above grid.", "Group and Custodian Not Compatible")
                Return False
            End If
            Return True
        Catch ex As Exception
            ' When the policy does not request a rethrow, the function ends without a Return and
            ' yields False.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then

                Throw
            End If
        End Try
    End Function
    ''' <summary>
    ''' Opens the group exception form modally and keeps the wait cursor until the form closes.
    ''' </summary>
    Private Sub btnGrpException_Click(sender As Object, e As EventArgs) Handles btnExcelUpload.Click
        Dim FORM As New FormRCOmnibusGroupException
        Me.Cursor = Cursors.WaitCursor
        FORM.ShowDialog()
        Me.Cursor = Cursors.Default
    End Sub
End Class
