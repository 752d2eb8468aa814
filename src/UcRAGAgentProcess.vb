Imports FendarenServiceRef.FendarenServices
Imports Fendaren

Public Class UcRAGAgentProcess
    Dim DT As New DataTable
    Dim sRootID As String

    Dim dtLstCloseDate, dtNextDay As Date
    Dim iEndSeq As Integer = CInt(UtilityService.GetDesc("Sequence", "_AgencyProcessSequenceSdf", "qScriptID", "EomComplete", ""))
    Dim iCurCloseSeq As Integer = CInt(UtilityService.GetDesc("S_Value", "_Setting", "S_Name", "AgencyCurrCloseSeq", "")) ' 0-first date of the month; non zero: running some batch
    Dim dtCurCloseDate As Date = UtilityService.GetAgencyCurrCloseDate()
    Dim dtBoBizDate As Date = UtilityService.GetBoBizDate(0, 0)
    Dim dtLstBizDate As Date = UtilityService.GetBoBizDate(0, -1)
    Dim sCycle2nd As String = UtilityService.GetDesc("S_Value", "_Setting", "S_Name", "Cycle2nd", "")

    Public Sub RefreshStatus()

        dtLstCloseDate = UtilityService.GetAgencyLstCLoseDate(dtBoBizDate)
        dtNextDay = UtilityService.GetWeekDay(dtLstCloseDate, 1)

        LblBizDate.Text = dtBoBizDate
        LblCloseDate.Text = dtLstCloseDate

        dtEndOfMonth.Properties.MaxValue = dtBoBizDate
        ' Capped so the minimum never exceeds the maximum; if the next day is past the business
        ' date, only that date is selectable.
        dtEndOfMonth.Properties.MinValue = CDate(IIf(dtNextDay > dtBoBizDate, dtBoBizDate, dtNextDay))

    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' This raises EditValueChanged, loading the grid before RefreshStatus sets the date
        ' bounds.
        dtEndOfMonth.EditValue = dtLstBizDate
        RefreshStatus()

    End Sub
    Private Sub LoadScripts()
        PBarBatch.Position = Convert.ToInt32(Math.Round((0), 0))
        LblPercent.Text = Math.Round((0), 0) & " %"

        LblMsg.Text = "Process"

        DT = SDFCPService.GetProcessSequecebyRootScript("EOM")
        DT.DefaultView.Sort = "Sequence"

        ' Removes the last row in table order, which DefaultView.Sort does not change; an empty
        ' result throws here.
        DT.Rows.RemoveAt(DT.Rows.Count - 1)

        DT.Columns.Add("col_Status").DefaultValue = False
        DT.Columns.Add("col_Message")

        For Each rows In DT.Rows

            ' Once the close has reached the end sequence, any date other than the current close
            ' date starts a new close, so every step shows Pending.
            If iCurCloseSeq = iEndSeq And dtEndOfMonth.EditValue <> dtCurCloseDate Then
                ' Column lookup ignores case, so Col_Status reaches col_Status.
                rows("Col_Status") = 0
                rows("col_Message") = "Pending"
            ElseIf rows("Sequence") < iCurCloseSeq Then
                rows("Col_Status") = 100
                rows("col_Message") = "100% Completed"
            Else
                rows("Col_Status") = 0
                rows("col_Message") = "Pending"
            End If
        Next

        Grid_Data.DataSource = DT

    End Sub
    Private Sub BtnStart_Click(sender As Object, e As EventArgs) Handles BtnStart.Click
        Try

            ' Reread, since the field holds the value from construction.
            iCurCloseSeq = CInt(UtilityService.GetDesc("S_Value", "_Setting", "S_Name", "AgencyCurrCloseSeq", "")) '1 Always ensure system not running end of month processes

            dtCurCloseDate = UtilityService.GetWeekDay(UtilityService.GetAgencyCurrCloseDate(), 0) 'Last closed date, so that current month past month is covered, e.g. current month July, not run EOM processes, but have daily run Jul
            Dim bEODFlag As Boolean
            If sCycle2nd = "True" Then

                ' The setting text converts implicitly to Boolean; anything but True or False
                ' throws.
                bEODFlag = UtilityService.GetDesc("S_Value", "_Setting", "S_Name", "EODFlag", "")
                dtBoBizDate = UtilityService.GetBoBizDate(0, 0)
            Else
                bEODFlag = UtilityService.GetDesc("S_Value", "_Setting", "S_Name", "EODFlagDC1", "")
                dtBoBizDate = UtilityService.GetBoBizDate(1, 0)

            End If

            If iCurCloseSeq = iEndSeq AndAlso _
                dtEndOfMonth.EditValue = dtBoBizDate AndAlso bEODFlag = False Then 'Using this to avoid the case that user manually update setting for starting EOM process before checking the current running EOM process

                MessageBox.Show(dtBoBizDate.ToString("dd-MMM-yyyy") & " End of Day not Complete! Please complete it before run the End of Month Processes for " & dtBoBizDate.ToString("dd-MMM-yyyy") & "!", "End of Month Process Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Try
            End If

            ' A later date after a finished close starts a new one: the global data is updated for
            ' that date and steps run from sequence 1.
            If dtCurCloseDate < dtEndOfMonth.EditValue AndAlso iCurCloseSeq = iEndSeq Then ' the date was future the the end of month date SDF service will store the end of month date in temporary table, before Eod settlement process run, only the date after current closing on date will not update temp table, in the case that, the EOM date is before next close date, EOM date need be changed to next close date for processing

                SettingService.UpdateAgencyEOMGloablData(dtEndOfMonth.EditValue, 1, "EOM", 0, 0)
                iCurCloseSeq = 1 ' end of month may occur new seq
                dtCurCloseDate = dtEndOfMonth.EditValue
            End If

            'Using these 3 lines, the objective is avoid the case that dtEndOfMonth.EditValue < dtCurCloseDate, the condition prevent from the user change temp table by mistake, make the data wrong

            If iCurCloseSeq <> iEndSeq AndAlso dtCurCloseDate <> dtEndOfMonth.EditValue Then
                MessageBox.Show(dtCurCloseDate.ToString("dd-MMM-yyyy") & " closing not complete! Please complete all the End of Month Processes for " & dtCurCloseDate.ToString("dd-MMM-yyyy") & "!", "End of Month Process Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Try
            End If


            Dim msgWarning As String = ""

            ListWarning.Items.Clear()

            Dim dtCurEndOfMonth = UtilityService.GetAgencyLstCLoseDate(dtCurCloseDate)

            ' Steps run in DT.Rows order, not the view's sort; a step that throws stops the rest
            ' and skips the completion message.
            For Each rows In DT.Rows

                If rows("Sequence") >= iCurCloseSeq Then
                    'Validate Pre-requisite before running this process

                    ProcessingService.AgencyMonthEndExecution(rows("qScriptID"), rows("Sequence"), dtEndOfMonth.EditValue, dtCurEndOfMonth, msgWarning)

                    If msgWarning <> "" Then

                        ' Empty segments, as from a trailing ";", become blank entries.
                        Dim msg() = msgWarning.Split(";")

                        For Each vmsg In msg

                            ListWarning.Items.Add(vmsg.ToString)

                        Next

                    End If

                    ' Marked complete once the call returns, warnings or not.
                    rows("Col_Status") = 100
                    rows("Col_Message") = "100% Completed"

                End If

            Next
            MsgBox("Month End Batch Process Completed", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Month End Process Completed")

            ' The bounds follow the business date picked by cycle above; the grid is not reloaded.
            RefreshStatus()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    Private Sub dtEndOfMonth_EditValueChanged(sender As Object, e As EventArgs) Handles dtEndOfMonth.EditValueChanged
        Try

            LoadScripts()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
