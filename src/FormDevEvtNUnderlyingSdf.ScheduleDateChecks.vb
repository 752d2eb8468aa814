' Validates the coupon and underlying schedule grids of the derivative event form before a save,
' and builds the messages shown to the user. ValidateScheduleDatesBeforeSave commits pending grid
' edits and reads each grid's rows into SchedulePeriod objects through GetSchedulePeriods and
' TryGetScheduleDate. It then runs the checks in a fixed order: a start date after an end date
' blocks the save outright, while periods longer than _devEvtPeriodThreshold days and dates that
' differ between matched periods only raise a Yes/No warning through ConfirmScheduleWarnings.
' Periods in different grids are paired by MatchKey, which uses the period number when present and
' the row position otherwise. The file also holds the coupon-rate test, the threshold lookup with
' its default of 90, and the routine that adds a copied underlying tab page.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports System.Configuration
Imports System.Windows.Forms
Imports System.Text
Partial Public Class FormDevEvtNUnderlyingSdf
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns False when any period has its start after its end, or when the user answers No to
    ''' the warning prompt. Returns True when the checks pass, or when the user chooses to continue
    ''' past the warnings.
    ''' </summary>
    Private Function ValidateScheduleDatesBeforeSave(
        ByVal checkCouponSchedule As Boolean
    ) As Boolean
        ' Commit grid edits on every tab, then validate the schedule dates.

        gvCpnEvtMngt.CloseEditor()
        ' Ending the in-place edit and committing the focused row puts a value still being typed
        ' into the DataRow before GetSchedulePeriods reads it.
        gvCpnEvtMngt.UpdateCurrentRow()

        ' The coupon grid is always read, but its periods are only checked when
        ' checkCouponSchedule is True.
        Dim lstCouponPeriods As List(Of SchedulePeriod) =
            GetSchedulePeriods(gvCpnEvtMngt, "Coupon")
        ' lstUnderlyingSchedule keeps one list per grid, for the comparison between underlyings.
        ' lstAllUnderlyingPeriods holds the same periods flattened, for the per-period checks.
        Dim lstUnderlyingSchedule As New List(Of List(Of SchedulePeriod))
        Dim lstUnderlyingScheduleName As New List(Of String)
        Dim lstAllUnderlyingPeriods As New List(Of SchedulePeriod)

        ' Starts at tab index 1, so tab page 0 is never read as an underlying. Each grid is found
        ' by the name GCDEVEVTMNGT plus the tab index, with nested controls searched.
        For iTab As Integer = 1 To xtcUL.TabPages.Count - 1

            Dim gc As GridControl =
                TryCast(xtcUL.TabPages(iTab).Controls.Find(
                    "GCDEVEVTMNGT" & iTab.ToString(),
                    True
                ).FirstOrDefault(), GridControl)
            ' A tab without that grid, or whose main view is not a GridView, is skipped. Positions
            ' in lstUnderlyingSchedule can then differ from tab indices.
            If gc Is Nothing Then Continue For

            Dim gv As GridView = TryCast(gc.MainView, GridView)
            If gv Is Nothing Then Continue For

            gv.CloseEditor()
            gv.UpdateCurrentRow()

            Dim strScheduleName As String = GetUnderlyingScheduleName(iTab)
            Dim lstCurrentUnderlyingPeriods As List(Of SchedulePeriod) =
                GetSchedulePeriods(gv, strScheduleName)

            lstUnderlyingScheduleName.Add(strScheduleName)
            lstUnderlyingSchedule.Add(lstCurrentUnderlyingPeriods)
            lstAllUnderlyingPeriods.AddRange(lstCurrentUnderlyingPeriods)
        Next

        Dim lstInvalidDateRanges As New List(Of String)

        ' Coupon date ranges are validated only when the coupon schedule is being checked.
        If checkCouponSchedule Then

            For Each spCoupon As SchedulePeriod In lstCouponPeriods
                AddInvalidDateRange(spCoupon, lstInvalidDateRanges)
            Next

        End If

        For Each spUnderlying As SchedulePeriod In lstAllUnderlyingPeriods
            AddInvalidDateRange(spUnderlying, lstInvalidDateRanges)
        Next

        ' Invalid ranges stop the save here, before any warning is computed. The user sees the
        ' blocking error alone, with one line per bad period.
        If lstInvalidDateRanges.Count > 0 Then

            Dim sbMessage As New StringBuilder()
            sbMessage.AppendLine("Start Date cannot be later than End Date for the following periods:")
            sbMessage.AppendLine()

            For Each strInvalidDateRange As String In lstInvalidDateRanges
                sbMessage.AppendLine(strInvalidDateRange)
            Next

            MessageBox.Show(
                sbMessage.ToString().TrimEnd(),
                "Save Derivative Event",
                MessageBoxButtons.OK,
                MessageBoxIcon.Error
            )

            Return False
        End If

        ' Long periods are measured only after the range check has passed, so every span measured
        ' here is zero or positive.
        Dim lstLongPeriods As New List(Of LongPeriodWarning)

        If checkCouponSchedule Then
            For Each spCoupon As SchedulePeriod In lstCouponPeriods
                AddLongPeriod(spCoupon, lstLongPeriods)
            Next
        End If

        For Each spUnderlying As SchedulePeriod In lstAllUnderlyingPeriods
            AddLongPeriod(spUnderlying, lstLongPeriods)
        Next

        Dim lstDateMismatches As New List(Of DateMismatchWarning)

        If checkCouponSchedule Then

            ' Each underlying period is compared with the coupon period that has the same
            ' MatchKey. An underlying period with no coupon counterpart is not reported.
            For Each spUnderlying As SchedulePeriod In lstAllUnderlyingPeriods

                Dim spCoupon As SchedulePeriod =
                    FindMatchingPeriod(lstCouponPeriods, spUnderlying.MatchKey)

                If spCoupon IsNot Nothing AndAlso SchedulePeriodsDiffer(spCoupon, spUnderlying) Then
                    lstDateMismatches.Add(New DateMismatchWarning() With {
                        .ScheduleName = spUnderlying.ScheduleName,
                        .PeriodLabel = spUnderlying.PeriodLabel
                    })
                End If

            Next

        ElseIf lstUnderlyingSchedule.Count > 1 Then

            ' The first collected underlying schedule is the reference. This branch runs only when
            ' at least two underlying grids were read, and iTab here is a list position, not a tab
            ' index.
            Dim lstReferenceSchedulePeriods As List(Of SchedulePeriod) =
                lstUnderlyingSchedule(0)

            For iTab As Integer = 1 To lstUnderlyingSchedule.Count - 1

                Dim lstCurrentPeriods As List(Of SchedulePeriod) =
                    lstUnderlyingSchedule(iTab)

                For Each spCurrent As SchedulePeriod In lstCurrentPeriods

                    Dim spReference As SchedulePeriod =
                        FindMatchingPeriod(lstReferenceSchedulePeriods, spCurrent.MatchKey)

                    If spReference IsNot Nothing AndAlso SchedulePeriodsDiffer(spReference, spCurrent) Then
                        lstDateMismatches.Add(New DateMismatchWarning() With {
                            .ScheduleName = spCurrent.ScheduleName,
                            .PeriodLabel = spCurrent.PeriodLabel
                        })
                    End If

                Next

            Next

        End If

        ' With the coupon schedule checked and nothing to warn about, the save proceeds without a
        ' prompt.
        If checkCouponSchedule AndAlso lstLongPeriods.Count = 0 AndAlso lstDateMismatches.Count = 0 Then
            Return True
        End If

        ' When the coupon schedule is not checked, the prompt is always shown, even with both
        ' lists empty, because its message reports that coupon validation was skipped.
        Return ConfirmScheduleWarnings(
            lstLongPeriods,
            lstDateMismatches,
            checkCouponSchedule
        )
    End Function

    Private Function HasNonZeroCouponRate() As Boolean

        ' With a fixed coupon rate, only txtCouponRate counts and the grid is not consulted. A
        ' blank or unparsable value is treated as zero.
        If chkFixCouponRate1.Checked Then

            Dim decFixedCouponRate As Decimal
            If Decimal.TryParse(Convert.ToString(txtCouponRate.EditValue), decFixedCouponRate) Then
                Return decFixedCouponRate <> 0D
            End If

            Return False
        End If

        If gvCpnEvtMngt Is Nothing OrElse gvCpnEvtMngt.DataSource Is Nothing Then
            Return False
        End If

        gvCpnEvtMngt.CloseEditor()
        gvCpnEvtMngt.UpdateCurrentRow()

        ' A single nonzero row is enough to return True. Rows that have no CouponRate column, or
        ' whose value is DBNull or unparsable, are passed over.
        For iRow As Integer = 0 To gvCpnEvtMngt.DataRowCount - 1

            Dim dr As DataRow = gvCpnEvtMngt.GetDataRow(iRow)
            If dr Is Nothing Then Continue For
            If Not dr.Table.Columns.Contains("CouponRate") Then Continue For

            Dim decCouponRate As Decimal
            If Decimal.TryParse(Convert.ToString(dr("CouponRate")), decCouponRate) Then
                If decCouponRate <> 0D Then
                    Return True
                End If
            End If

        Next

        Return False
    End Function

    Private Function ConfirmScheduleWarnings(
        ByVal longPeriods As List(Of LongPeriodWarning),
        ByVal dateMismatches As List(Of DateMismatchWarning),
        ByVal checkCouponSchedule As Boolean
    ) As Boolean
        ' Show one warning message for both long periods and date differences.
        ' Returns true when the user clicks Yes.

        Dim sbMessage As New StringBuilder()
        ' This note opens the message when coupon checks were skipped, and it is the whole body
        ' when there are no warnings.
        If Not checkCouponSchedule Then
            sbMessage.AppendLine("Coupon Rate is 0. Coupon schedule validation has been skipped.")
        End If

        If longPeriods.Count > 0 Then

            ' A blank line separates this section from whatever text is already in the message.
            If sbMessage.Length > 0 Then sbMessage.AppendLine()

            ' Groups labels by schedule, keeps schedules in first-seen order and drops repeated
            ' labels. For example, warnings (Coupon,1), (Underlying 1,2), (Coupon,3) and
            ' (Coupon,1) print as "- Coupon: Period 1, 3" and then "- Underlying 1: Period 2".
            Dim dicLongPeriods As New Dictionary(Of String, List(Of String))()
            Dim lstLongPeriodScheduleNames As New List(Of String)()

            For Each longPeriod As LongPeriodWarning In longPeriods

                If Not dicLongPeriods.ContainsKey(longPeriod.ScheduleName) Then
                    dicLongPeriods.Add(
                        longPeriod.ScheduleName,
                        New List(Of String)()
                    )
                    lstLongPeriodScheduleNames.Add(longPeriod.ScheduleName)
                End If

                If Not dicLongPeriods(longPeriod.ScheduleName).Contains(longPeriod.PeriodLabel) Then
                    dicLongPeriods(longPeriod.ScheduleName).Add(longPeriod.PeriodLabel)
                End If

            Next

            ' The wording depends on whether coupon periods were part of the check.
            If checkCouponSchedule Then
                sbMessage.AppendLine(
                    "Some coupon or underlying periods exceed " &
                    _devEvtPeriodThreshold.ToString() &
                    " calendar days."
                )
            Else
                sbMessage.AppendLine(
                    "Some underlying periods exceed " &
                    _devEvtPeriodThreshold.ToString() &
                    " calendar days."
                )
            End If
            sbMessage.AppendLine("Affected schedules:")

            For Each strLongPeriodScheduleName As String In lstLongPeriodScheduleNames

                Dim lstLongPeriodLabels As List(Of String) =
                    dicLongPeriods(strLongPeriodScheduleName)

                sbMessage.AppendLine(
                    "- " &
                    strLongPeriodScheduleName &
                    ": Period " &
                    String.Join(", ", lstLongPeriodLabels.ToArray())
                )

            Next

        End If

        If dateMismatches.Count > 0 Then

            If sbMessage.Length > 0 Then sbMessage.AppendLine()

            Dim dicDateMismatches As New Dictionary(Of String, List(Of String))()
            Dim lstDateMismatchScheduleNames As New List(Of String)()

            ' Mismatch entries are grouped the same way as long periods: schedules in first-seen
            ' order, each period label listed once.
            For Each dateMismatch As DateMismatchWarning In dateMismatches

                If Not dicDateMismatches.ContainsKey(dateMismatch.ScheduleName) Then
                    dicDateMismatches.Add(
                        dateMismatch.ScheduleName,
                        New List(Of String)()
                    )
                    lstDateMismatchScheduleNames.Add(dateMismatch.ScheduleName)
                End If

                If Not dicDateMismatches(dateMismatch.ScheduleName).Contains(dateMismatch.PeriodLabel) Then
                    dicDateMismatches(dateMismatch.ScheduleName).Add(dateMismatch.PeriodLabel)
                End If

            Next

            If checkCouponSchedule Then
                sbMessage.AppendLine("The coupon and underlying Start, End, or Settlement Dates differ for:")
            Else
                ' This wording assumes that the reference schedule, the first one collected, is
                ' the one named Underlying 1.
                sbMessage.AppendLine("The following underlying schedules differ from Underlying 1:")
            End If

            For Each strDateMismatchScheduleName As String In lstDateMismatchScheduleNames

                Dim lstDateMismatchLabels As List(Of String) =
                    dicDateMismatches(strDateMismatchScheduleName)

                sbMessage.AppendLine(
                    "- " &
                    strDateMismatchScheduleName &
                    ": Period " &
                    String.Join(", ", lstDateMismatchLabels.ToArray())
                )

            Next

        End If

        ' When there are warnings, a review line is added between blank lines. When the skip note
        ' is the only text, a single blank line separates it from the question.
        If longPeriods.Count > 0 OrElse dateMismatches.Count > 0 Then
            sbMessage.AppendLine()
            sbMessage.AppendLine("Please review the affected periods.")
            sbMessage.AppendLine()

        ElseIf sbMessage.Length > 0 Then
            sbMessage.AppendLine()
        End If

        sbMessage.Append("Do you want to continue?")

        ' Only a Yes click counts as consent. Closing the box any other way returns False.
        Return MessageBox.Show(
            sbMessage.ToString(),
            "Save Derivative Event",
            MessageBoxButtons.YesNo,
            MessageBoxIcon.Warning
        ) = DialogResult.Yes
    End Function

    Private Function GetSchedulePeriods(
        ByVal gridView As GridView,
        ByVal scheduleName As String
    ) As List(Of SchedulePeriod)
        ' Read the schedule grid columns into memory for validation only.

        Dim lstSchedulePeriods As New List(Of SchedulePeriod)

        If gridView Is Nothing OrElse gridView.DataSource Is Nothing Then
            Return lstSchedulePeriods
        End If

        ' Counts only rows that yield a DataRow, so the fallback label and the ROW key follow
        ' visible data rows, not grid row indexes.
        Dim iPeriodCount As Integer = 0

        For iRow As Integer = 0 To gridView.DataRowCount - 1

            Dim dr As DataRow = gridView.GetDataRow(iRow)
            If dr Is Nothing Then Continue For

            iPeriodCount += 1

            Dim objPeriodNo As Object = Nothing
            Dim objStartDate As Object = Nothing
            Dim objEndDate As Object = Nothing
            Dim objSettlementDate As Object = Nothing

            ' A column missing from the table leaves its value as Nothing, and the matching date
            ' ends up unset.
            If dr.Table.Columns.Contains("PeriodNo") Then
                objPeriodNo = dr("PeriodNo")
            End If

            If dr.Table.Columns.Contains("StartDate") Then
                objStartDate = dr("StartDate")
            End If

            If dr.Table.Columns.Contains("EndDate") Then
                objEndDate = dr("EndDate")
            End If

            If dr.Table.Columns.Contains("SettlementDate") Then
                objSettlementDate = dr("SettlementDate")
            End If

            Dim strPeriodNo As String =
                Convert.ToString(objPeriodNo).Trim()

            Dim strPeriodLabel As String = strPeriodNo

            If strPeriodLabel = "" Then
                strPeriodLabel = iPeriodCount.ToString()
            End If

            Dim spCurrent As New SchedulePeriod()
            spCurrent.ScheduleName = scheduleName
            spCurrent.PeriodLabel = strPeriodLabel

            ' Period number "p2" gives the key "PERIOD:P2", which matches "P2" in another grid. A
            ' blank period number on the third data row gives the key "ROW:3".
            If strPeriodNo = "" Then
                spCurrent.MatchKey = "ROW:" & iPeriodCount.ToString()
            Else
                spCurrent.MatchKey = "PERIOD:" & strPeriodNo.ToUpperInvariant()
            End If

            ' One variable is reused for all three dates. When TryGetScheduleDate returns False,
            ' its value is ignored and the date on the period stays unset.
            Dim dtParsedDate As New Date()

            If TryGetScheduleDate(objStartDate, dtParsedDate) Then
                spCurrent.StartDate = dtParsedDate
            End If

            If TryGetScheduleDate(objEndDate, dtParsedDate) Then
                spCurrent.EndDate = dtParsedDate
            End If

            If TryGetScheduleDate(objSettlementDate, dtParsedDate) Then
                spCurrent.SettlementDate = dtParsedDate
            End If

            lstSchedulePeriods.Add(spCurrent)

        Next

        Return lstSchedulePeriods
    End Function

    Private Function TryGetScheduleDate(
        ByVal value As Object,
        ByRef result As Date
    ) As Boolean
        ' Treat blank, DBNull, and the default date as unset.

        If value Is Nothing OrElse Convert.IsDBNull(value) Then
            Return False
        End If

        ' Date values are used directly. Any other value is parsed as text with the current
        ' culture's rules, so blank text fails the parse.
        If TypeOf value Is Date Then
            result = CType(value, Date)
        ElseIf Not Date.TryParse(Convert.ToString(value), result) Then
            Return False
        End If

        ' Values equal to Date.MinValue, and any time on the same day as dtDefaultDate, are also
        ' treated as unset.
        If result = Date.MinValue OrElse result.Date = dtDefaultDate.Date Then
            Return False
        End If

        Return True
    End Function

    Private Sub AddInvalidDateRange(
        ByVal period As SchedulePeriod,
        ByVal invalidRanges As List(Of String)
    )
        ' A period with either date unset cannot be range-checked and is skipped.
        If period.StartDate Is Nothing OrElse period.EndDate Is Nothing Then Return

        ' Only the day parts are compared. A start later in the day than the end, but on the same
        ' day, is not flagged.
        If period.StartDate.Value.Date > period.EndDate.Value.Date Then
            invalidRanges.Add(
                period.ScheduleName & ", Period " & period.PeriodLabel & " - Start Date: " &
                FormatScheduleDate(period.StartDate.Value) &
                ", End Date: " &
                FormatScheduleDate(period.EndDate.Value)
            )
        End If
    End Sub

    Private Sub AddLongPeriod(
        ByVal period As SchedulePeriod,
        ByVal longPeriods As List(Of LongPeriodWarning)
    )
        If period.StartDate Is Nothing OrElse period.EndDate Is Nothing Then Return

        ' Counts whole days between the date parts. With the threshold at 90, a span of 91 days is
        ' reported, while a span of exactly 90 days is not.
        Dim iCalendarDays As Integer =
            CInt((period.EndDate.Value.Date - period.StartDate.Value.Date).TotalDays)

        If iCalendarDays > _devEvtPeriodThreshold Then
            longPeriods.Add(New LongPeriodWarning() With {
                .ScheduleName = period.ScheduleName,
                .PeriodLabel = period.PeriodLabel,
                .CalendarDays = iCalendarDays
            })
        End If
    End Sub

    Private Function SchedulePeriodsDiffer(
        ByVal referencePeriod As SchedulePeriod,
        ByVal comparisonPeriod As SchedulePeriod
    ) As Boolean
        ' Any one of the three date pairs differing is enough. Each pair is compared through
        ' ScheduleDatesDiffer, so set versus unset also counts as a difference.
        Return ScheduleDatesDiffer(referencePeriod.StartDate, comparisonPeriod.StartDate) OrElse
               ScheduleDatesDiffer(referencePeriod.EndDate, comparisonPeriod.EndDate) OrElse
               ScheduleDatesDiffer(referencePeriod.SettlementDate, comparisonPeriod.SettlementDate)
    End Function

    Private Function FindMatchingPeriod(
        ByVal periods As List(Of SchedulePeriod),
        ByVal matchKey As String
    ) As SchedulePeriod
        ' A linear search that returns the first period with the key. If keys are duplicated
        ' within a list, later periods with that key are never matched.
        For Each period As SchedulePeriod In periods
            If period.MatchKey = matchKey Then
                Return period
            End If
        Next

        Return Nothing
    End Function

    Private Function GetUnderlyingScheduleName(
        ByVal tabIndex As Integer
    ) As String
        ' Use the underlying code lookup as part of the display name.

        Dim strScheduleName As String = "Underlying " & tabIndex.ToString()

        ' The lookup is found by the name CMBULCODE plus the tab index. When it is missing, empty
        ' or DBNull, the name stays "Underlying n".
        Dim lkUnderlyingCode As FendarenControls.FendarenLookUpEdit =
            TryCast(xtcUL.TabPages(tabIndex).Controls.Find(
                "CMBULCODE" & tabIndex,
                True
            ).FirstOrDefault(), FendarenControls.FendarenLookUpEdit)

        If lkUnderlyingCode IsNot Nothing AndAlso
           lkUnderlyingCode.EditValue IsNot Nothing AndAlso
           Not Convert.IsDBNull(lkUnderlyingCode.EditValue) Then

            Dim strUnderlyingCode As String =
                Convert.ToString(lkUnderlyingCode.EditValue).Trim()

            ' A code made only of spaces is ignored after trimming. Otherwise tab 2 with code X
            ' gives "Underlying 2 (X)".
            If strUnderlyingCode <> "" Then
                strScheduleName &= " (" & strUnderlyingCode & ")"
            End If

        End If

        Return strScheduleName
    End Function

    Private Function FormatScheduleDate(
        ByVal value As Date
    ) As String
        ' The MMM month abbreviation follows the current culture.
        Return value.ToString("dd-MMM-yyyy")
    End Function

    Private Function FormatWarningDate(
        ByVal value As Date?
    ) As String
        ' A missing date is shown as "(not set)" instead of raising an error.
        If value Is Nothing Then Return "(not set)"

        Return FormatScheduleDate(CDate(value))
    End Function

    Private Function GetDevEvtPeriodThreshold() As Integer

        Try

            Dim objSetting As Object =
                FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting(
                    "DevEvtPeriodThreshold"
                )

            ' A null or DBNull setting falls back to 90 days.
            If objSetting Is Nothing OrElse Convert.IsDBNull(objSetting) Then Return 90

            Dim iThreshold As Integer
            ' Surrounding spaces are trimmed first, so " 120 " gives 120. Zero, negative or
            ' non-integer values such as "0" or "abc" fall back to 90.
            If Integer.TryParse(objSetting.ToString().Trim(), iThreshold) AndAlso
               iThreshold > 0 Then

                Return iThreshold
            End If

        Catch ex As Exception
            ' Use the default if the company setting is unavailable.
        End Try

        ' Also reached when the service call throws, because the Catch block swallows the
        ' exception.
        Return 90
    End Function

    Private Function ScheduleDatesDiffer(
        ByVal firstDate As Date?,
        ByVal secondDate As Date?
    ) As Boolean
        ' Exactly one of the two dates being set counts as a difference.
        If (firstDate Is Nothing) <> (secondDate Is Nothing) Then Return True
        ' Both unset counts as equal. When both are set, only the date parts are compared, so time
        ' of day is ignored.
        If firstDate Is Nothing Then Return False

        Return CDate(firstDate).Date <> CDate(secondDate).Date
    End Function

    Private Sub InitObsPeriod()
    End Sub

    Private Sub DuplicateTabPage(ByVal v_iTab As Integer)
        Dim oTabControl As DevExpress.XtraTab.XtraTabControl
        oTabControl = Me.xtcUL
        ' bLoad stays raised for the whole copy and is lowered only after the grid handlers have
        ' been attached.
        bLoad = True

        Dim oTabPageSrc As DevExpress.XtraTab.XtraTabPage
        ' Tab page 1 is always the template, whatever v_iTab is.
        oTabPageSrc = oTabControl.TabPages(1)

        Dim oTabPageNew As New DevExpress.XtraTab.XtraTabPage
        ' Drops the last character of the template's text and name and appends v_iTab. For
        ' example, a text of "Underlying 1" with v_iTab 3 becomes "Underlying 3".
        oTabPageNew.Text = Strings.Left(oTabPageSrc.Text, Len(oTabPageSrc.Text) - 1) & v_iTab.ToString
        oTabPageNew.Name = Strings.Left(oTabPageSrc.Name, Len(oTabPageSrc.Name) - 1) & v_iTab.ToString

        ' The new page is added to the tab control before its controls are copied into it.
        oTabControl.TabPages.Add(oTabPageNew)

        DuplicateControls(
            oTabPageSrc.Controls,
            oTabPageNew,
            v_iTab
        )

        ' Runs after the copy so that the grid views on the new page exist when handlers are
        ' attached.
        AttachEventHandlersToAllGridViews()
        bLoad = False
    End Sub

End Class
