' Handles the button, grid and combo-box events of a trade matching user control. It opens
' mapping, broker, comparison and report forms, emails upload reminders to counterparties, and
' highlights brokers with unmapped fund or stock codes. Most handlers read the focused row of
' GridViewBroker or GridViewMatch and pass its values to a dialog. Each handler hands exceptions
' to ExceptionPolicy under "PresentationPolicy" and rethrows only when that call returns True. The
' broker grid's DataTable and the shared DTUnMap table connect the broker grid to the code-mapping
' dialog.
Imports DevExpress.XtraEditors
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports System.IO
Imports Ionic.Zip

Partial Public Class UCRPTradeMatchingList
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub BtnMapFund_Click(sender As Object, e As EventArgs) Handles BtnMapFund.Click
        Try
            Dim X As New FormCTMMapFundList
            ' Only the fund mapping form is given a source type here; the stock mapping form below
            ' is opened without one.
            X.SetSourceType("CTM")
            X.ShowDialog()
        Catch ex As Exception
            ' A bare Throw rethrows the original exception with its stack trace; when the policy
            ' returns False the exception is swallowed.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnMapStock_Click(sender As Object, e As EventArgs) Handles BtnMapStock.Click
        Try
            Dim X As New FormCTMMapStockList
            X.ShowDialog()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub RepositoryItemButtonEdit1_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RepositoryItemBtnAction.ButtonClick
        Try
            ' Button 0 opens the broker's transaction list and button 1 handles reminders; any
            ' other button index does nothing.
            If e.Button.Index = 0 Then 'View File
                Dim x As String = GridViewBroker.GetRowCellValue(GridViewBroker.FocusedRowHandle, "BICCode").ToString
                Dim f As New FormCTMTranList
                ' Only the date part of the picker is passed, together with the local/foreign
                ' combo index.
                f.Set_Para(x, DtTradeDate.DateTime.Date, CmbLocalForeign.SelectedIndex)
                f.ShowDialog()
            ElseIf e.Button.Index = 1 Then 'send reminder|UPLOADED
                Dim s As String = GridViewBroker.GetRowCellValue(GridViewBroker.FocusedRowHandle, "Status").ToString
                ' The counterparty name is looked up from the row's qCPCode and is used in the
                ' prompt, the greeting and the confirmation.
                Dim CP As String = UtilityService.GetDesc("CPName", "aaAAACounterPartySdf", "qCPCode", GridViewBroker.GetRowCellValue(GridViewBroker.FocusedRowHandle, "qCPCode").ToString, "")
                Dim x As String = GridViewBroker.GetRowCellValue(GridViewBroker.FocusedRowHandle, "BICCode").ToString
                ' The comparison is exact and case-sensitive, so only "Pending" sends a reminder;
                ' every other status just reports that the file was uploaded.
                If s = "Pending" Then
                    Dim X1 As DialogResult = MessageBox.Show("Send Email Reminder to " & CP.ToUpper & "?", MainMdl.MYLanguage.Str_Reminder, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    If X1 = Windows.Forms.DialogResult.Yes Then
                        ' The subject combines the short-format trade date and the CTM_MY_BIC
                        ' company setting, both upper-cased.
                        Dim sSubject As String = "UPLOAD REMINDER : Please upload Trade Confirmation File dated " & Me.DtTradeDate.DateTime.ToShortDateString.ToUpper & " for " & UtilityService.GetCompanySetting("CTM_MY_BIC").ToUpper
                        Dim sMsg As String = "Greetings, " & CP & " Team,"
                        ' The body uses <br> tags for line breaks rather than newline characters.
                        sMsg = sMsg & "<br><br>We're missing the required Trade Confirmation File dated " & Me.DtTradeDate.DateTime.ToShortDateString.ToUpper & " from your film to " & UtilityService.GetCompanySetting("CTM_MY_BIC").ToUpper & " for the Trade Matching process."
                        sMsg = sMsg & "<br>Your prompt action will be highly appreciated in this regard."
                        ' The broker's BIC code from the focused row is passed as the first
                        ' argument, not a mail address taken from the grid.
                        ModClientUtility.SendMail(x, sSubject, sMsg)
                        MessageBox.Show("Reminder was sent to " & CP.ToUpper, MainMdl.MYLanguage.Str_Sent, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                Else
                    MessageBox.Show("File was uploaded", MainMdl.MYLanguage.Str_Uploaded, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridViewMatch_DoubleClick(sender As Object, e As EventArgs) Handles GridViewMatch.DoubleClick
        Try
            Dim iRowHandle As Integer
            iRowHandle = GridViewMatch.FocusedRowHandle
            ' Negative handles, such as group rows or no focused row, are skipped so that no cell
            ' is read from them.
            If iRowHandle >= 0 Then
                Dim UID = GridViewMatch.GetRowCellValue(iRowHandle, "qCTMID").ToString
                Dim RefID = GridViewMatch.GetRowCellValue(iRowHandle, "RefCTM_ID").ToString
                ' Status and broker BIC use display text, so the compare form receives what the
                ' grid shows rather than the raw cell values.
                Dim sStatus As String = GridViewMatch.GetRowCellDisplayText(iRowHandle, "MatchStatus").ToString
                Dim CPCode As String = GridViewMatch.GetRowCellDisplayText(iRowHandle, "BrokerBIC").ToString
                Dim x As New FormCTMTranCompare
                x.Set_Parameters(UID, RefID, sStatus, CPCode)
                x.ShowDialog()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub BtnCTMReport_Click(sender As Object, e As EventArgs) Handles BtnCTMReport.Click
        Try
            Dim f As New FormRRDxReportViewer("DxCTMMatchedTrade", "CTM Matched Trade Report")
            f.RibbonControl1.Minimized = True
            ' Show is modeless, unlike the other forms here, so the report stays open alongside
            ' this control.
            f.Show()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    Private Sub BtnBroker_Click(sender As Object, e As EventArgs) Handles BtnBroker.Click
        Try
            Dim x As New FormCTMBroker
            ' The wait cursor covers the dialog and the reload that follows; the Finally block
            ' restores it even if either one throws.
            Me.Cursor = Cursors.WaitCursor
            x.ShowDialog()
            ' Broker rows are reloaded after the dialog closes so that edits made in the broker
            ' form appear in the grid.
            LoadBrokerStatus()
            Me.Cursor = Cursors.Default

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub


    Private Sub GridViewBroker_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles GridViewBroker.RowCellStyle
        Try
            If e.Column.FieldName = "BICCode" Then
                ' Or evaluates both counts. For example, UnMatchFund 0 and UnMatchStock 2 colours
                ' the BICCode cell plum.
                If GridViewBroker.GetRowCellValue(e.RowHandle, "UnMatchFund") > 0 Or GridViewBroker.GetRowCellValue(e.RowHandle, "UnMatchStock") > 0 Then
                    e.Appearance.BackColor = Color.Plum
                Else
                    e.Appearance.BackColor = Form.DefaultBackColor
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridViewBroker_DoubleClick(sender As Object, e As EventArgs) Handles GridViewBroker.DoubleClick
        Try
            Dim iRowHand As Integer = GridViewBroker.FocusedRowHandle
            If iRowHand >= 0 Then
                ' This is the same test as the plum highlight, so only highlighted rows open the
                ' mapping dialog.
                If GridViewBroker.GetRowCellValue(iRowHand, "UnMatchFund") > 0 Or GridViewBroker.GetRowCellValue(iRowHand, "UnMatchStock") > 0 Then
                    Dim x As New FormCTMFundStockCodeMapping
                    ' The dialog receives the shared DTUnMap table, not data from the clicked row.
                    x.PassDT(DTUnMap)
                    x.ShowDialog()
                    ' A successful mapping zeroes the counters on every row of the grid, which
                    ' clears every plum highlight, not only the one that was clicked.
                    If x.GetResult = True Then 'has map, remove red flag and set reminder false 
                        Dim Dt As New DataTable
                        ' The new table is replaced at once by the grid's bound DataTable, so the
                        ' edits below change the grid's own data.
                        Dt = GridBroker.DataSource
                        For j As Integer = 0 To Dt.Rows.Count - 1
                            If Dt(j).Item("UnMatchFund") > 0 Then
                                Dt(j).Item("UnMatchFund") = 0
                            End If
                            If Dt(j).Item("UnMatchStock") > 0 Then
                                Dt(j).Item("UnMatchStock") = 0
                            End If
                        Next
                        Me.LblReminder.Visible = False
                    End If
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbLocalForeign_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbLocalForeign.SelectedIndexChanged
        Try
            ' Only mode 1 restricts the date; other modes leave the picker's range as it was.
            Select Case iCTMMode
                Case 1
                    ' Min and max get the same value from GetBoBizDate for the selected market
                    ' index, which limits the trade date to that single day.
                    DtTradeDate.Properties.MinValue = UtilityService.GetBoBizDate(CmbLocalForeign.SelectedIndex, 0)
                    DtTradeDate.Properties.MaxValue = UtilityService.GetBoBizDate(CmbLocalForeign.SelectedIndex, 0)

            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
