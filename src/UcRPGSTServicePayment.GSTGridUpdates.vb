' Builds GST payment records from the rows ticked in the payment grid, saves them, and then
' refreshes the grid and the pending-record reminder. UpdateTable copies each selected row that is
' not yet uploaded into the shared DT table. It sends that table to the processing service in one
' save call and then calls UpdateGSTGrid. UpdateGSTGrid reloads the grid through ListGSTTrn before
' CheckPendingRec counts the records whose upload flag is 0 and shows that count in the reminder
' label. Each method passes its errors to the presentation exception policy, which decides whether
' to rethrow.
Imports FendarenServiceRef
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base

Partial Public Class UcRPGSTServicePayment
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub UpdateTable(ByVal v_bEdit As Boolean, Optional ByVal v_iUploadFlag As Integer = 0)
        Try

            Dim LC_count As Integer = 0
            Dim LC_DebitGL As String = ""
            Dim LC_CreditGL As String = ""
            Dim iRow As Integer
            Dim dt1 As New DataTable

            ' DTGrid is the grid's bound table, and DT is cleared before the null check so no rows
            ' from an earlier save remain even when the grid has no data.
            DTGrid = GCGstPmtTrn.DataSource

            DT.Rows.Clear()

            If DTGrid Is Nothing Then Exit Sub

            ' This first pass only counts eligible rows (Selection true and UploadFlag 0), so the
            ' message can be shown without saving when none qualify; for example, three ticked
            ' rows with one already uploaded gives 2.
            For iRow = 0 To DTGrid.Rows.Count - 1
                If DTGrid.AsEnumerable(iRow)("Selection") = True And DTGrid.AsEnumerable(iRow)("UploadFlag") = 0 Then
                    LC_count = LC_count + 1
                End If
            Next

            If LC_count > 0 Then
                bNew = False
                For iRow = 0 To DTGrid.Rows.Count - 1
                    If DTGrid.AsEnumerable(iRow)("Selection") = True And DTGrid.AsEnumerable(iRow)("UploadFlag") = 0 Then

                        Dim NewRow As DataRow = DT.NewRow()
                        DT.TableName = "GST Edit Payment"

                        NewRow("qInvNo") = DTGrid.AsEnumerable(iRow)("qInvNo")
                        NewRow("qFundCode") = DTGrid.AsEnumerable(iRow)("qFundCode")

                        ' Debit and credit GL are always written as empty strings here.
                        NewRow("DebitGL") = LC_DebitGL
                        NewRow("CreditGL") = LC_CreditGL
                        NewRow("SettCurr") = DTGrid.AsEnumerable(iRow)("SettCurrency")

                        ' Amounts are rounded to 2 decimals away from zero, so 10.125 becomes
                        ' 10.13 rather than the default to-even result of 10.12.
                        NewRow("GSTAmt") = Math.Round(DTGrid.AsEnumerable(iRow)("GSTAmt"), 2, MidpointRounding.AwayFromZero)
                        NewRow("ServAmt") = Math.Round(DTGrid.AsEnumerable(iRow)("ServAmt"), 2, MidpointRounding.AwayFromZero)

                        ' The field bEdit, not the v_bEdit parameter, picks the source; because
                        ' only rows with UploadFlag 0 reach this point, the edit branch stores 0
                        ' while the other branch stores v_iUploadFlag.
                        If bEdit = False Then
                            NewRow("Uploaded") = v_iUploadFlag
                        Else
                            NewRow("Uploaded") = DTGrid.AsEnumerable(iRow)("UploadFlag")
                        End If

                        NewRow("PmtTypeCode") = DTGrid.AsEnumerable(iRow)("qPaymentType")
                        NewRow("PmtRecType") = DTGrid.AsEnumerable(iRow)("qRecType")

                        NewRow("TaxCode") = DTGrid.AsEnumerable(iRow)("TaxCode")
                        NewRow("PayDate") = DTGrid.AsEnumerable(iRow)("PayDate")
                        NewRow("Remarks") = DTGrid.AsEnumerable(iRow)("Remarks")
                        NewRow("OriginalInv") = DTGrid.AsEnumerable(iRow)("OriginalInv")
                        NewRow("qCPCode") = DTGrid.AsEnumerable(iRow)("qCPCode")

                        ' The counterparty GST number is looked up by qCPCode with one service
                        ' call per row.
                        NewRow("CPGSTNo") = FendarenServices.UtilityService.GetDesc("CPGSTNo",
                                                    "aaAAACounterPartySdf",
                                                    "qCPCode",
                                                    DTGrid.AsEnumerable(iRow)("qCPCode"),
                                                    "")

                        ' Write the record into DataTable
                        DT.Rows.Add(NewRow)
                    End If
                Next

                ' All collected rows are saved in one call with bNew False, and the grid is
                ' refreshed only after this call returns.
                FendarenServices.ProcessingService.SaveGSTPmt(DT, bNew, 0, "A")

                UpdateGSTGrid()
            Else
                MessageBox.Show(MYLanguage.Str_SelectRecordtoProceed,
                    MYLanguage.Str_NoRecordSelected, MessageBoxButtons.OK, MessageBoxIcon.Stop)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


    Private Sub CheckPendingRec()
        Try
            Dim Counter As Integer = 0
            Dim iRow As Integer
            Dim dt1 As New DataTable
            Dim sReminderStr As String

            dt1 = FendarenServiceRef.FendarenServices.RadarPortFolioService.GetGSTByUploadFlag(0)

            ' Counter ends equal to dt1.Rows.Count.
            For iRow = 0 To dt1.Rows.Count - 1
                Counter = Counter + 1
            Next

            ' With no pending records the label is cleared instead of showing "0 Pending".
            If Counter > 0 Then
                sReminderStr = Counter & " Pending Record(s) !"
                lblReminder.Text = sReminderStr
            Else
                sReminderStr = ""
                lblReminder.Text = sReminderStr
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Public Sub UpdateGSTGrid()
        Try
            ' ListGSTTrn runs first so the grid is reloaded before the reminder is recounted.
            ListGSTTrn()
            CheckPendingRec()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

End Class
