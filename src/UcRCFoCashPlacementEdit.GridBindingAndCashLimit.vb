' Loads the placements maturing on the chosen date for the selected counterparty, fund and
' currency into the grid, adding computed columns for per-fund cash left, injection, interest due
' and issuer codes. It also sets up the lookup editors the grid uses. CashLimit checks the rows in
' BreachDT against limits returned by the limit engine, flags breaches and sets breachMode.
' EditPlacement saves PlacementDT, refreshes available cash, records approval transactions for
' approved over-limit rows, then calls GridBinding again to reload. The module-level tables dt,
' dtCsh, BreachDT, PlacementDT and DTTran and the breachMode flag are shared across these methods.
Imports DevExpress.XtraEditors.Repository
Imports FendarenServiceRef
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Columns

Partial Public Class UcRCFoCashPlacementEdit
    Inherits DevExpress.XtraEditors.XtraUserControl

    Public Sub GridBinding()
        Dim CPCode As String
        Dim FundCode As String

        ' Unbinds the grid before the old rows are cleared, since dt is replaced by a fresh table
        ' from the service below.
        GridControl1.DataSource = Nothing
        dt.Rows.Clear()

        ' An empty counterparty or fund selection is passed to DownloadPlacement as Nothing rather
        ' than as an empty string.
        If Convert.ToString(Me.CmbFI.EditValue).Length > 0 Then
            CPCode = Convert.ToString(Me.CmbFI.EditValue)
        Else
            CPCode = Nothing
        End If


        If Convert.ToString(Me.cmbFundCode.EditValue).Length > 0 Then
            FundCode = Convert.ToString(Me.cmbFundCode.EditValue)
        Else
            FundCode = Nothing
        End If

        ' The two valuation texts are removed here and added back only after rows load, so
        ' repeated rebinds do not stack duplicate items; if nothing loads they stay removed.
        cmbCshAccVal.Items.Remove(MYLanguage.Str_StrCmdCshValuation0) 'Accrued
        cmbCshAccVal.Items.Remove(MYLanguage.Str_StrCmdCshValuation1) 'Roll-Up


        dt = FendarenServices.CashService.DownloadPlacement(g_CurrentCompanyID, Me.dtMaturityDate.DateTime, CPCode, FundCode, 0, Me.CmbCurrency.Text, SecurityManager.CurrentUser.U_ID)

        ' Cash available per qFundCode for the business date, looked up per row below by fund
        ' code.
        dtCsh = FendarenServices.RadarCashService.GetRCashSODCashAvailable("%%", 0, dtBizDate, CmbCurrency.Text)
        ' These columns are not in the downloaded table, so they are added to each newly
        ' downloaded table before rows are filled.
        Dim Selection As New DataColumn("Selection", GetType(Boolean))
        Dim TotalAvailable As New DataColumn("TotalCashAvailable", GetType(Decimal))
        Dim CashLeft As New DataColumn("CashLeft", GetType(Decimal))
        Dim newColTotal As New DataColumn("Total", GetType(Decimal))
        Dim newColRateStr As New DataColumn("RateStr", GetType(Decimal))
        dt.Columns.Add(New DataColumn("Breach", GetType(Boolean)))
        dt.Columns.Add(TotalAvailable)
        dt.Columns.Add(CashLeft)
        dt.Columns.Add(Selection)
        dt.Columns.Add(newColTotal)
        dt.Columns.Add(newColRateStr)

        dt.Columns.Add(New DataColumn("Notes", GetType(String)))
        dt.Columns.Add(New DataColumn("Approved", GetType(Boolean)))
        dt.Columns.Add(New DataColumn("Injection", GetType(Decimal)))
        dt.Columns.Add(New DataColumn("FundName", GetType(String)))
        dt.Columns.Add(New DataColumn("InterestDue", GetType(Decimal)))
        dt.Columns.Add(New DataColumn("qIssuerGrpCode", GetType(String)))
        dt.Columns.Add(New DataColumn("qIssuerCode", GetType(String)))
        dt.Columns.Add(New DataColumn("OldTotal", GetType(Decimal)))
        dt.Columns.Add(New DataColumn("FoCshAccruedValuationDesc", GetType(String)))

        ' Both placements and cash figures are needed; if either table is empty the grid stays
        ' unbound and the no-record message is shown.
        If dt.Rows.Count > 0 And dtCsh.Rows.Count > 0 Then

            ' Sorting by fund and copying into dt2 puts rows of the same fund next to each other,
            ' which the running CashLeft calculation relies on; the grid is bound to dt2, not dt.
            dt.DefaultView.Sort = "qFundCode ASC"
            Dim dt2 As New DataTable
            dt2 = dt.DefaultView.ToTable
            For i = 0 To dt2.Rows.Count - 1
                dt2(i)("Selection") = False
                dt2(i)("Total") = dt2(i)("FaceValue")
                dt2(i)("OldTotal") = dt2(i)("FaceValue")
                ' For example FaceValue 1,000,000 with MaturityPrinciple 950,000 and InterestRM
                ' 20,000 gives an Injection of 30,000.
                dt2(i)("Injection") = dt2(i)("Total") - (dt2(i)("MaturityPrinciple") + dt2(i)("InterestRM"))

                Dim ErString As String = "qFundCode='" & dt2(i)("qFundCode") & "'"

                ' Rows whose fund has no cash record keep TotalCashAvailable and CashLeft empty.
                If dtCsh.Select(ErString).Length > 0 Then

                    dt2(i)("TotalCashAvailable") = dtCsh.Select(ErString)(0)("CashAvailable")
                    ' CashLeft is a running balance per fund: with 5,000,000 available and two
                    ' rows of 2,000,000 and 1,500,000, CashLeft becomes 3,000,000 then 1,500,000;
                    ' the first row of each fund starts from TotalCashAvailable.
                    If (i > 0) Then
                        If dt2(i)("qFundCode") = dt2(i - 1)("qFundCode") Then
                            dt2(i)("CashLeft") = dt2(i - 1)("CashLeft") - dt2(i)("Total")
                        Else
                            dt2(i)("CashLeft") = dt2(i)("TotalCashAvailable") - dt2(i)("Total")
                        End If
                    Else
                        dt2(i)("CashLeft") = dt2(i)("TotalCashAvailable") - dt2(i)("Total")
                    End If

                End If
                ' A valuation code of 0 shows the first valuation text; any other value shows the
                ' second.
                dt2(i)("FoCshAccruedValuationDesc") = IIf(dt2(i)("FoCshAccruedValuation") = 0, MYLanguage.Str_StrCmdCshValuation0, MYLanguage.Str_StrCmdCshValuation1)
                ' Rate is overwritten in dt2 as a percentage, so 0.035 becomes 3.5; the interest
                ' formula below divides it by 100 again.
                dt2(i)("Rate") = (dt2(i)("Rate") * 100)
                dt2(i)("RateStr") = dt2(i)("Rate")

                dt2(i)("Breach") = False
                dt2(i)("Approved") = False
                dt2(i)("Notes") = ""
                dt2(i)("FundName") = FendarenServices.UtilityService.GetDesc("FundName", "aaAAAFundSdf", "qFundCode", dt2(i)("qFundCode"), "")
                Dim qBasis As Double = 0
                ' A blank stock code uses a 365-day basis; otherwise the basis is looked up for
                ' that stock.
                If dt2(i)("qStockCode") = "" Then
                    qBasis = 365.0
                Else
                    qBasis = FendarenServices.UtilityService.GetDesc("Basis", "aaCshSecurityPdf", "qCshLink", dt2(i)("qStockCode"), "")
                End If
                ' FaceValue times Rate/100 times Tenor over the basis, rounded to 2 places:
                ' 1,000,000 at 3.5 for 30 days on 365 gives 2,876.71.
                dt2(i)("InterestDue") = Math.Round((((dt2(i)("FaceValue") * (dt2(i)("Rate") / 100)) * dt2(i)("Tenor")) / qBasis), 2)
                ' The issuer code must be filled first because the issuer group lookup on the next
                ' line is keyed by it.
                dt2(i)("qIssuerCode") = FendarenServices.UtilityService.GetDesc("qIssuerCode", "aaCshCounterPartyPdf", "qCPCode", dt2(i)("qCPCode"), "")
                dt2(i)("qIssuerGrpCode") = FendarenServices.UtilityService.GetDesc("qIssuerGrpCode", "aaAAAIssuerSdf", "qIssuerCode", dt2(i)("qIssuerCode"), "")

            Next

            cmbCashType.DataSource = FendarenServices.SDFCashService.getAllCshType()
            cmbCashType.DisplayMember = "CshTypeDesc"
            cmbCashType.ValueMember = "qCshType"
            GridControl1.RepositoryItems.Add(cmbCashType)

            cmbCshAccVal.Items.Add(MYLanguage.Str_StrCmdCshValuation0) 'Accrued
            cmbCshAccVal.Items.Add(MYLanguage.Str_StrCmdCshValuation1) 'Roll-Up
            GridControl1.RepositoryItems.Add(cmbCshAccVal)

            cmbCPCode.DataSource = FendarenServices.SDFCashService.GetCshCPList()
            cmbCPCode.DisplayMember = "qCPCode"
            cmbCPCode.ValueMember = "qCPCode"
            GridControl1.RepositoryItems.Add(cmbCPCode)

            cmbBankAcc.DataSource = FendarenServices.UtilityService.GetDynamicData("select qBankAccNo,qCPCode from aaAAABankAccountSdf")
            cmbBankAcc.DisplayMember = "qBankAccNo"
            cmbBankAcc.ValueMember = "qBankAccNo"
            GridControl1.RepositoryItems.Add(cmbBankAcc)

            ' Builds a three-row lookup mapping RolloverFlag values 0, 1 and 2 to their display
            ' texts; the array bound of 2 gives three rows.
            Dim dtRoll As DataTable = New DataTable()
            Dim RollOverFlag As DataColumn = New DataColumn("RolloverFlag", GetType(Integer))
            Dim FlagName As DataColumn = New DataColumn("FlagName", GetType(String))
            Dim rowRoll(2) As DataRow

            dtRoll.Columns.Add(RollOverFlag)
            dtRoll.Columns.Add(FlagName)

            For i As Integer = 0 To rowRoll.Length - 1
                rowRoll(i) = dtRoll.NewRow()
                rowRoll(i)("RolloverFlag") = i
            Next
            rowRoll(0)("FlagName") = strCashRollOrNewPlacementFlag0
            rowRoll(1)("FlagName") = strCashRollOrNewPlacementFlag1
            rowRoll(2)("FlagName") = strCashRollOrNewPlacementFlag2
            dtRoll.Rows.Add(rowRoll(0))
            dtRoll.Rows.Add(rowRoll(1))
            dtRoll.Rows.Add(rowRoll(2))

            riRoll.DataSource = dtRoll

            riRoll.DisplayMember = "FlagName"
            riRoll.ValueMember = "RolloverFlag"
            GridControl1.RepositoryItems.Add(riRoll)

            GridControl1.RepositoryItems.Add(deDatePlace)

            GridControl1.DataSource = dt2
            ' Forcing initialization before BestFitColumns lets column widths be measured against
            ' the newly bound rows.
            GridControl1.ForceInitialize()
            GridView1.BestFitColumns()
            breachMode = False
        Else
            MsgBox(strMsgNoPlacementRecord)
        End If

    End Sub

    ''' <summary>
    ''' Refreshes TotalCashAvailable per grid row from a new cash download and clears every row's
    ''' Selection; CashLeft is not recalculated here, and if several cash rows share a fund the last
    ''' one wins.
    ''' </summary>
    Private Sub UpdateCashAvailable()
        dtCsh = FendarenServices.RadarCashService.GetRCashSODCashAvailable("%%", 0, dtBizDate, CmbCurrency.EditValue)

        For i = 0 To GridView1.RowCount - 1
            For j = 0 To dtCsh.Rows.Count - 1
                If dtCsh(j).qFundCode = GridView1.GetRowCellValue(i, "qFundCode") Then
                    GridView1.SetRowCellValue(i, "TotalCashAvailable", dtCsh(j).CashAvailable)
                End If
            Next
            GridView1.SetRowCellValue(i, "Selection", False)

        Next
    End Sub

    ''' <summary>
    ''' Returns True when no row in BreachDT breaches its limit, and also when BreachDT is empty;
    ''' returns False when any row is flagged.
    ''' </summary>
    Private Function CashLimit() As Boolean
        Dim dtTemp As DataTable


        breachMode = False
        If BreachDT.Rows.Count > 0 Then
            dtTemp = New DataTable

            dtTemp = FendarenServices.RadarCashService.GetCashLimitEngine(BreachDT, True)

            If dtTemp.Rows.Count > 0 Then
                For i As Integer = 0 To BreachDT.Rows.Count - 1
                    For j As Integer = 0 To dtTemp.Rows.Count - 1
                        ' A limit row applies only when its AvailableLimit is numeric and both
                        ' fund and stock codes match the breach row.
                        If IsNumeric(dtTemp(j)("AvailableLimit")) And dtTemp(j)("qFundCode") = BreachDT(i).qFundCode And dtTemp(j)("qStockCode") = BreachDT(i).qStockCode Then

                            ' The first matching limit sets the value, type and Updated flag;
                            ' later matches replace them only when lower, so limits of 2,000,000
                            ' then 1,200,000 leave 1,200,000 with its LimitType.
                            If BreachDT(i).LimitType = "" Then
                                BreachDT(i).AvailableLimit = dtTemp(j)("AvailableLimit")
                                BreachDT(i).LimitType = dtTemp(j)("LimitType")
                                BreachDT(i).Updated = True
                            Else
                                If BreachDT(i).AvailableLimit > dtTemp(j)("AvailableLimit") Then
                                    BreachDT(i).AvailableLimit = dtTemp(j)("AvailableLimit")
                                    BreachDT(i).LimitType = dtTemp(j)("LimitType")
                                End If
                            End If
                        End If
                    Next
                Next
            End If

            For Each BreachRow As RS_RadarCash.DsProCshFo.BreachDTRow In BreachDT.Rows
                ' A breach needs a Total above the limit, no prior approval and a limit that was
                ' matched; every other row, including one with no matching limit, is marked
                ' Approved and not breached.
                If BreachRow.Total > BreachRow.AvailableLimit And Not BreachRow.Approved And BreachRow.Updated Then
                    breachMode = True
                    BreachRow.Breach = True
                Else
                    BreachRow.Approved = True
                    BreachRow.Breach = False
                End If
            Next

        End If


        If breachMode = True Then
            Return False
        Else
            Return True
        End If
    End Function

    Private Sub EditPlacement()
        ' Nothing is saved when PlacementDT is empty; the user is told no row is selected and the
        ' grid is reloaded.
        If PlacementDT.Rows.Count > 0 Then
            If FendarenServices.CashService.EditPlacement(PlacementDT) Then
                MsgBox(Me.strMsgTotal & PlacementDT.Rows.Count & Me.strMsgEditedSuccessful)
                UpdateCashAvailable()
                'Breach Record Update
                If BreachDT.Rows.Count > 0 Then
                    Dim NewAprTnxID As String
                    For Each BreachRow As RS_RadarCash.DsProCshFo.BreachDTRow In BreachDT.Rows
                        If BreachRow.Total > BreachRow.AvailableLimit And BreachRow.Approved And BreachRow.Updated Then
                            NewAprTnxID = FendarenServices.UtilityService.GetFendarenRunNo("BRT")

                            DTTran.Add_FoAAABreachAprTrnRow(FendarenServices.UtilityService.GetBoBizDate(0, 0), NewAprTnxID, BreachRow.qFundCode, BreachRow.qStockCode, "CSH", "ALO", 1, 1, BreachRow.Total, "A", BreachRow.Notes, FendarenServices.UtilityService.g_dtSysNow(), SecurityManager.CurrentUser.U_ID, FendarenServices.UtilityService.g_dtSysNow(), SecurityManager.CurrentUser.U_ID)
                            ModClientUtility.SendBreachRequestNotification(NewAprTnxID, "CSH", BreachRow.qFundCode, BreachRow.qStockCode)
                        End If
                    Next
                End If
            Else
                System.Windows.Forms.MessageBox.Show("The placements could not be saved.", MYLanguage.Hdr_Error, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                ' On a failed save the method stops here, so no breach transactions are posted and
                ' the grid is not reloaded.
                Exit Sub
            End If

            ' The collected approval transactions are sent to the limit engine in one call and the
            ' count is reported.
            If DTTran.Rows.Count > 0 Then
                FendarenServices.LimitEngineService.UpdateBreachAprTrn(DTTran)
                MsgBox(strMsgTotal & DTTran.Rows.Count & strMsgBreachRecordAdded)
            End If

            breachMode = False
            ' Reloads placements and cash so the grid shows the saved state with breachMode
            ' cleared.
            GridBinding()

        Else

            System.Windows.Forms.MessageBox.Show(MYLanguage.Str_NoRowSelected, MYLanguage.Hdr_Error, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            GridBinding()
        End If

    End Sub
End Class
