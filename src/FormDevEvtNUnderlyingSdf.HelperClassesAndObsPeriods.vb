' Derives knock-in, knock-out and call strike prices from an underlying's spot price and a
' percentage, fills in an underlying's currency and name from a stock-code lookup, and builds the
' observation-period rows for the coupon grid and for each underlying's event grid. Controls for
' an underlying are found by name, using the last character of the sender's or tab page's name as
' the underlying number, so one handler serves every underlying tab. A change to the period count
' (on losing focus) or to the issue date runs LoopGridViewObsPeriod. That method either extends or
' trims the bound tables, or rebuilds them when iResetObsPeriod is 1. The two period loaders chain
' each period's start to the previous period's end.
Imports DevExpress.XtraEditors
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_SDFDer
Imports FendarenServiceRef.RS_SDFTran

Partial Public Class FormDevEvtNUnderlyingSdf
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Helper Classes"

    ''' <summary>
    ''' Represents a payment period with matching dates between coupon and underlying schedules.
    ''' </summary>
    Private Class SchedulePeriod
        Public ScheduleName As String
        Public PeriodLabel As String
        Public MatchKey As String
        ''' <summary>
        ''' Dates are nullable, so a period can be held even when one of its dates is absent.
        ''' </summary>
        Public StartDate As Date?
        Public EndDate As Date?
        Public SettlementDate As Date?
    End Class

    ''' <summary>
    ''' Records a long tenor warning for a payment period.
    ''' </summary>
    Private Class LongPeriodWarning
        Public ScheduleName As String
        Public PeriodLabel As String
        Public CalendarDays As Integer
    End Class

    ''' <summary>
    ''' Records a date mismatch between coupon and underlying schedules.
    ''' </summary>
    Private Class DateMismatchWarning
        Public ScheduleName As String
        Public PeriodLabel As String
        ''' <summary>
        ''' Holds both the coupon and the underlying start and end dates, so a mismatch can be
        ''' reported with both sides; each date is nullable so a missing date on either side can
        ''' still be recorded.
        ''' </summary>
        Public CouponStartDate As Date?
        Public CouponEndDate As Date?
        Public UnderlyingStartDate As Date?
        Public UnderlyingEndDate As Date?
    End Class

#End Region

    ''' <summary>
    ''' Sets the knock-in price to spot times the percentage as entered, rounded to 4 decimals with
    ''' midpoints away from zero; for example spot 12.3457 and 0.8 give 9.87656, shown as 9.8766, so
    ''' the field holds a fraction rather than a whole percent.
    ''' </summary>
    Private Sub txtKIPerc_EditValueChanged(sender As Object, e As EventArgs)
        Try
            ' While bLoad is True nothing is recomputed, so prices set during that time are left
            ' as they are.
            If bLoad = False Then
                ' Only the final character is taken as the underlying number, so control names
                ' must end in a single-character suffix.
                Dim sNoUL As String = sender.Name.Substring(sender.Name.Length - 1)
                Dim tedtULSpotPrice As TextEdit = Controls.Find("txtULSpotPrice" & sNoUL, True).FirstOrDefault
                Dim tedtKIPrice As TextEdit = Controls.Find("txtKIPrice" & sNoUL, True).FirstOrDefault
                Dim tedtKIPerc As TextEdit = Controls.Find("txtKIPerc" & sNoUL, True).FirstOrDefault

                If tedtULSpotPrice IsNot Nothing AndAlso tedtKIPrice IsNot Nothing AndAlso tedtKIPerc IsNot Nothing Then
                    Dim dULSpot As Decimal
                    Dim dKIPerc As Decimal
                    ' If either value fails to parse, the price keeps its previous value rather
                    ' than being cleared.
                    If Decimal.TryParse(tedtULSpotPrice.EditValue, dULSpot) AndAlso Decimal.TryParse(tedtKIPerc.EditValue, dKIPerc) Then
                        tedtKIPrice.EditValue = Math.Round(dULSpot * dKIPerc, 4, MidpointRounding.AwayFromZero)
                    End If
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Same calculation as the knock-in handler, writing spot times the knock-out percentage,
    ''' rounded to 4 decimals, into the knock-out price of the same underlying.
    ''' </summary>
    Private Sub txtKOPerc_EditValueChanged(sender As Object, e As EventArgs)
        Try
            If bLoad = False Then
                Dim sNoUL As String = sender.Name.Substring(sender.Name.Length - 1)
                Dim tedtULSpotPrice As TextEdit = Controls.Find("txtULSpotPrice" & sNoUL, True).FirstOrDefault
                Dim tedtKOPrice As TextEdit = Controls.Find("txtKOPrice" & sNoUL, True).FirstOrDefault
                Dim tedtKOPerc As TextEdit = Controls.Find("txtKOPerc" & sNoUL, True).FirstOrDefault

                If tedtULSpotPrice IsNot Nothing AndAlso tedtKOPrice IsNot Nothing AndAlso tedtKOPerc IsNot Nothing Then
                    Dim dULSpot As Decimal
                    Dim dKOPerc As Decimal
                    If Decimal.TryParse(tedtULSpotPrice.EditValue, dULSpot) AndAlso Decimal.TryParse(tedtKOPerc.EditValue, dKOPerc) Then
                        tedtKOPrice.EditValue = Math.Round(dULSpot * dKOPerc, 4, MidpointRounding.AwayFromZero)
                    End If
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Same calculation again for the call strike: spot times the strike percentage, rounded to 4
    ''' decimals away from zero.
    ''' </summary>
    Private Sub txtCallStrikePricePerc_EditValueChanged(sender As Object, e As EventArgs)
        Try
            If bLoad = False Then
                Dim sNoUL As String = sender.Name.Substring(sender.Name.Length - 1)
                Dim tedtULSpotPrice As TextEdit = Controls.Find("txtULSpotPrice" & sNoUL, True).FirstOrDefault
                Dim tedtCallStrikePrice As TextEdit = Controls.Find("txtCallStrikePrice" & sNoUL, True).FirstOrDefault
                Dim tedtCallStrikePricePerc As TextEdit = Controls.Find("txtCallStrikePricePerc" & sNoUL, True).FirstOrDefault

                If tedtULSpotPrice IsNot Nothing AndAlso tedtCallStrikePrice IsNot Nothing AndAlso tedtCallStrikePricePerc IsNot Nothing Then
                    Dim dULSpot As Decimal
                    Dim dStrikeprice As Decimal
                    If Decimal.TryParse(tedtULSpotPrice.EditValue, dULSpot) AndAlso Decimal.TryParse(tedtCallStrikePricePerc.EditValue, dStrikeprice) Then
                        tedtCallStrikePrice.EditValue = Math.Round(dULSpot * dStrikeprice, 4, MidpointRounding.AwayFromZero)
                    End If
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the price handlers, this does not check bLoad, so it also runs while values are being
    ''' loaded.
    ''' </summary>
    Private Sub cmbULCode_EditValueChanged(sender As Object, e As EventArgs)
        Try
            Dim sNoUL As String = sender.Name.Substring(sender.Name.Length - 1)
            Dim trluULCode As FendarenControls.FendarenLookUpEdit = Controls.Find("cmbULCode" & sNoUL, True).FirstOrDefault
            Dim trluULCurrency As FendarenControls.FendarenLookUpEdit = Controls.Find("cmbULCurrency" & sNoUL, True).FirstOrDefault
            Dim meULName As MemoEdit = Controls.Find("meULName" & sNoUL, True).FirstOrDefault

            If trluULCode.EditValue IsNot Nothing Then
                Dim eDT As New dsSDFTran.aaAAASecuritySdfDataTable
                eDT = FendarenServices.SDFTranService.GetSecurityByStockCode(CStr(trluULCode.EditValue))
                ' Currency and name are filled only when the code matches exactly one security; no
                ' match or several matches leave both fields as they were.
                If eDT.Rows.Count = 1 Then
                    trluULCurrency.SetMyValue(eDT(0).StockCurrency)
                    meULName.Text = eDT(0).StockName
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' The period count is stored before the grids are rebuilt, because both loaders read
    ''' iTotalObsPeriod to decide how many rows to add or remove.
    ''' </summary>
    Private Sub txtNoObsPeriod_LostFocus(sender As Object, e As EventArgs) Handles txtNoObsPeriod.LostFocus
        Try
            iTotalObsPeriod = CInt(txtNoObsPeriod.EditValue)
            LoopGridViewObsPeriod()

            ' Clearing the flag after the rebuild means only the call that follows an issue-date
            ' change starts from empty tables; later focus losses extend or trim the existing
            ' rows.
            iResetObsPeriod = 0
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub LoopGridViewObsPeriod()
        Try
            Dim gc As DevExpress.XtraGrid.GridControl = Controls.Find("gcCpnEvtMngt", True).FirstOrDefault
            If gc IsNot Nothing Then
                Dim gv As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(gc.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                If gv IsNot Nothing Then
                    Dim ntDTAcrErn As New RS_SDFDer.dsSDFDer.aaDerCouponEventMngtSdfDataTable
                    ntDTAcrErn = DirectCast(gc.DataSource, RS_SDFDer.dsSDFDer.aaDerCouponEventMngtSdfDataTable)
                    ' With a bound table and no reset pending, existing rows and any user edits
                    ' are kept and only added or removed; otherwise a fresh table is filled and
                    ' bound, so every period is recomputed from the current issue date.
                    If ntDTAcrErn IsNot Nothing AndAlso iResetObsPeriod = 0 Then
                        LoadCpnObservationPeriod(ntDTAcrErn)
                        gv.RefreshData()
                        gv.BestFitColumns()
                    Else
                        ntDTAcrErn = New RS_SDFDer.dsSDFDer.aaDerCouponEventMngtSdfDataTable
                        LoadCpnObservationPeriod(ntDTAcrErn)
                        gc.DataSource = ntDTAcrErn
                        gv.RefreshData()
                        gv.BestFitColumns()
                    End If
                End If
            End If

            ' Starts at index 1, so the first tab page is skipped here; each later page's name
            ' suffix selects its event grid.
            For i As Integer = 1 To (xtcUL.TabPages.Count) - 1
                Dim pageTab As DevExpress.XtraTab.XtraTabPage = xtcUL.TabPages(i)
                Dim sNoUL As String = pageTab.Name.Substring(pageTab.Name.Length - 1)
                gc = Controls.Find("gcDevEvtMngt" & sNoUL, True).FirstOrDefault
                If gc IsNot Nothing Then
                    Dim gv As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(gc.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                    If gv IsNot Nothing Then
                        Dim ntDTAcrErn As New RS_SDFDer.dsSDFDer.aaDerEventMngtSdfDataTable
                        ntDTAcrErn = DirectCast(gc.DataSource, RS_SDFDer.dsSDFDer.aaDerEventMngtSdfDataTable)
                        ' Same keep-or-rebuild choice as the coupon grid, made separately for each
                        ' underlying's event table.
                        If ntDTAcrErn IsNot Nothing AndAlso iResetObsPeriod = 0 Then
                            LoadEvtObservationPeriod(ntDTAcrErn)
                            gv.RefreshData()
                            gv.BestFitColumns()
                        Else
                            ntDTAcrErn = New RS_SDFDer.dsSDFDer.aaDerEventMngtSdfDataTable
                            LoadEvtObservationPeriod(ntDTAcrErn)
                            gc.DataSource = ntDTAcrErn
                            gv.RefreshData()
                            gv.BestFitColumns()
                        End If
                    End If
                End If
            Next
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Resizes the table to exactly iTotalObsPeriod rows by appending new periods after the
    ''' existing ones and then trimming any excess from the end.
    ''' </summary>
    Private Sub LoadEvtObservationPeriod(ByRef v_DT As RS_SDFDer.dsSDFDer.aaDerEventMngtSdfDataTable)
        Dim i As Integer
        Try
            Dim dRow As DataRow
            ' Numbering continues from the current row count; with 3 rows and a total of 5,
            ' periods 4 and 5 are added, and if the table already has enough rows the loop does
            ' not run.
            For j As Integer = v_DT.Rows.Count + 1 To iTotalObsPeriod
                dRow = v_DT.NewRow
                ' Every column gets a default matching its type, strings empty, numbers zero and
                ' dates dtDefaultDate, with DBNull for other types, before the period fields are
                ' set.
                For Each column As DataColumn In v_DT.Columns
                    Select Case Type.GetTypeCode(column.DataType)
                        Case TypeCode.String
                            dRow(column) = ""
                        Case TypeCode.Double, TypeCode.Decimal
                            dRow(column) = 0
                        Case TypeCode.Int32
                            dRow(column) = 0
                        Case TypeCode.DateTime
                            dRow(column) = dtDefaultDate
                        Case Else
                            dRow(column) = DBNull.Value
                    End Select
                Next
                dRow("PeriodNo") = j
                ' Period j reads the end date of row j-2, the previous period, which exists
                ' because rows are appended in order; period 1 starts on the issue date.
                If j > 1 AndAlso v_DT.Rows.Count >= (j - 1) Then
                    ' One day is added to the previous end date before the working-day adjustment,
                    ' so consecutive periods do not share a day.
                    dRow("StartDate") = FendarenServices.UtilityService.GetWorkDay(DateAdd(DateInterval.Day, 1, CDate(v_DT.Rows.Item(j - 2)("EndDate"))), 0, sCountryID) 'wo weekend/holiday
                Else
                    dRow("StartDate") = dtpIssueDate.DateTime
                End If
                ' The end date is one month after the start; DateAdd clamps to the month's last
                ' day, so a 31 January start gives the end of February before adjustment.
                dRow("EndDate") = FendarenServices.UtilityService.GetWorkDay(DateAdd(DateInterval.Month, 1, CDate(dRow("StartDate"))), 0, sCountryID) 'wo weekend/holiday
                ' The settlement date is derived from the end date with an offset of 2 passed to
                ' GetWorkDay.
                dRow("SettlementDate") = FendarenServices.UtilityService.GetWorkDay(CDate(dRow("EndDate")), 2, sCountryID) 'wo weekend/holiday
                v_DT.Rows.Add(dRow)
            Next
            ' Removes rows from the end down to index iTotalObsPeriod; with 6 rows and a total of
            ' 4, indexes 5 and then 4 are removed, and a total of 0 empties the table.
            For i = v_DT.Rows.Count - 1 To iTotalObsPeriod Step -1
                v_DT.Rows.RemoveAt(i)
            Next
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Builds coupon periods the same way as LoadEvtObservationPeriod, and also stamps each new row
    ''' with the coupon rate.
    ''' </summary>
    Private Sub LoadCpnObservationPeriod(ByRef v_DT As RS_SDFDer.dsSDFDer.aaDerCouponEventMngtSdfDataTable)
        Dim i As Integer
        Try
            Dim dRow As DataRow
            For j As Integer = v_DT.Rows.Count + 1 To iTotalObsPeriod
                dRow = v_DT.NewRow
                For Each column As DataColumn In v_DT.Columns
                    Select Case Type.GetTypeCode(column.DataType)
                        Case TypeCode.String
                            dRow(column) = ""
                        Case TypeCode.Double, TypeCode.Decimal
                            dRow(column) = 0
                        Case TypeCode.Int32
                            dRow(column) = 0
                        Case TypeCode.DateTime
                            dRow(column) = dtDefaultDate
                        Case Else
                            dRow(column) = DBNull.Value
                    End Select
                Next
                dRow("PeriodNo") = j
                If j > 1 AndAlso v_DT.Rows.Count >= (j - 1) Then
                    dRow("StartDate") = FendarenServices.UtilityService.GetWorkDay(DateAdd(DateInterval.Day, 1, CDate(v_DT.Rows.Item(j - 2)("EndDate"))), 0, sCountryID) 'wo weekend/holiday
                Else
                    dRow("StartDate") = dtpIssueDate.DateTime
                End If
                dRow("EndDate") = FendarenServices.UtilityService.GetWorkDay(DateAdd(DateInterval.Month, 1, CDate(dRow("StartDate"))), 0, sCountryID) 'wo weekend/holiday
                dRow("SettlementDate") = FendarenServices.UtilityService.GetWorkDay(CDate(dRow("EndDate")), 2, sCountryID) 'wo weekend/holiday
                ' Only newly added rows receive the current coupon rate; existing rows keep theirs
                ' unless a reset rebuilds the table.
                dRow("CouponRate") = txtCouponRate.EditValue
                v_DT.Rows.Add(dRow)
            Next
            ' Trims the table back to iTotalObsPeriod rows from the end, as in the event loader.
            For i = v_DT.Rows.Count - 1 To iTotalObsPeriod Step -1
                v_DT.Rows.RemoveAt(i)
            Next
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' The flag is set before the period handler is called, so every grid is rebuilt and its first
    ''' period starts on the new issue date instead of keeping dates chained from the old one.
    ''' </summary>
    Private Sub dtpIssueDate_EditValueChanged(sender As Object, e As EventArgs) Handles dtpIssueDate.EditValueChanged
        Try
            iResetObsPeriod = 1
            txtNoObsPeriod_LostFocus(txtNoObsPeriod, New EventArgs)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

End Class
