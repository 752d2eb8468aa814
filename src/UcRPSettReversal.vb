' Lets the user pick settlement rows in a grid and reverse each checked one through the portfolio
' service. The constructor adds an unchecked "Select" column to the supplied table before binding
' it. Reversal is refused while the end-of-day company setting blocks it, and needs a reversal
' date. The accounting date comes from a field that starts at the business date and is updated
' only by the accounting date picker's handler.
Imports FendarenServiceRef

Public Class UcRPSettReversal
    Public Sub New(ByVal SettDT As FendarenServiceRef.RS_RadarPortFolio.DsProGenBo.pBoAAAPositionSettMasterDetailSelectDataTable)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        SettDT.Columns.Add("Select", GetType(Boolean))
        ' Every row starts unchecked, so nothing is reversed unless the user ticks it.
        For i = 0 To SettDT.Rows.Count - 1
            SettDT(i)("Select") = False
        Next
        GridControl1.DataSource = SettDT

        GridView1.BestFitColumns()

    End Sub

    ''' <summary>
    ''' Set when the control is built, before the constructor body, so reversals use the business
    ''' date until a valid pick replaces it.
    ''' </summary>
    Dim dtAccDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)

    Private Sub chkDate_CheckedChanged(sender As Object, e As EventArgs) Handles chkDate.CheckedChanged
        ' This only enables the picker; dtAccDate is passed to the reversal whether or not the box
        ' is checked.
        dtpAccountingDate.Enabled = chkDate.Checked
    End Sub

    Private Sub btnReverse_Click(sender As Object, e As EventArgs) Handles btnReverse.Click
        Try

            ' Proceeds when the setting is "0" or converts to True; a value that CBool cannot
            ' convert throws into the Catch.
            If Not (FendarenServices.UtilityService.GetCompanySetting("EODCompleted_OP_UW") = "0" OrElse CBool(FendarenServices.UtilityService.GetCompanySetting("EODCompleted_OP_UW"))) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(
                            "End of day integration for OnePortfolio and UWealth is in process, cannot proceed at this time.",
                            "Cannot Proceed",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
                Return
            End If

            If dtpReversalDate.Text = Nothing Then
                MsgBox("Please Select Reversal Date!")
                Exit Sub
            End If

            Dim RecCount As Integer = 0
            For i As Integer = 0 To GridView1.RowCount - 1
                ' Rows are reversed one by one, so an error partway leaves earlier reversals done
                ' and skips the count message.
                If GridView1.GetRowCellValue(i, "Select") Then
                Dim strSettID As String = CType(GridView1.GetRowCellValue(i, "qSettleID"), String)

                FendarenServices.RadarPortFolioService.SettReverse(strSettID, CDate(dtpReversalDate.Text), dtAccDate, "")
                    RecCount = RecCount + 1
                End If
            Next

            If RecCount > 0 Then
                MessageBox.Show(CType(RecCount, String) & " Record(s) Had Been Reversed", "Reversal Result", MessageBoxButtons.OK)
            End If

        Catch ex As Exception
            ' The policy decides; the exception is rethrown only when it returns True.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub dtpAccountingDate_EditValueChanged(sender As Object, e As EventArgs) Handles dtpAccountingDate.EditValueChanged
        If CDate(dtpAccountingDate.EditValue) > FendarenServices.UtilityService.GetBoBizDate(0, 0) Then
            MsgBox("Invalid Accounting Date!")
            ' Resetting EditValue raises this handler again, whose Else branch then stores the
            ' business date in dtAccDate.
            dtpAccountingDate.EditValue = FendarenServices.UtilityService.GetBoBizDate(0, 0)
            Exit Sub
        Else
            dtAccDate = CDate(dtpAccountingDate.EditValue)
        End If
    End Sub
End Class
