' Builds a one-row table from the typed note number and remarks, the debit-or-credit choice and
' values copied from the payment row, then passes it to the processing service and closes.
' GetGridData must run first; if it does not, m_DRPayment stays Nothing and Save refuses to
' continue.
Imports FendarenServiceRef

''' <summary>
''' Enters a GST credit or debit note. Opened from an uploaded payment (GetGridData), the note takes
''' that payment's fund, counterparty, tax code, currency and payment type, and the payment's
''' invoice as its original invoice. Saved through SaveGSTPmt as the payment screen saves.
''' </summary>
Public Class FormGSTNewEntryCrDr
    Private m_DRPayment As DataRow = Nothing

    ''' <summary>
    ''' Call before the form is shown, with the payment row the note is raised against.
    ''' </summary>
    Public Sub GetGridData(ByVal v_DRPayment As DataRow)
        m_DRPayment = v_DRPayment
        ' The three values are shown as text so the amounts can be edited before saving; CStr
        ' throws if any of these columns holds DBNull.
        TxtOriginalInv.Text = CStr(v_DRPayment("qInvNo"))
        TxtServAmt.Text = CStr(v_DRPayment("ServAmt"))
        TxtGSTAmt.Text = CStr(v_DRPayment("GSTAmt"))
    End Sub

    Private Sub FormGSTNewEntryCrDr_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "GST Credit / Debit Note"
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            ' Both checks must pass before any row is built, since every copied field below reads
            ' m_DRPayment.
            If TxtInvNo.Text.Trim = "" OrElse m_DRPayment Is Nothing Then
                MessageBox.Show("Please enter the note number of an uploaded payment.", "Unable to Save!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            Dim DT As New DataTable With {.TableName = "GST New Payment"}
            ' Each column that NewRow writes below must exist here; assigning to a missing column
            ' name throws.
            For Each sCol As String In {"qInvNo", "qFundCode", "SettCurr", "PmtTypeCode", "PmtRecType", "TaxCode", "Remarks", "OriginalInv", "qCPCode", "CPGSTNo"}
                DT.Columns.Add(sCol, GetType(String))
            Next
            DT.Columns.Add("GSTAmt", GetType(Double))
            DT.Columns.Add("ServAmt", GetType(Double))
            DT.Columns.Add("Uploaded", GetType(Integer))
            DT.Columns.Add("PayDate", GetType(Date))

            Dim NewRow As DataRow = DT.NewRow
            NewRow("qInvNo") = TxtInvNo.Text
            NewRow("qFundCode") = m_DRPayment("qFundCode")
            NewRow("SettCurr") = m_DRPayment("SettCurrency")
            NewRow("PmtTypeCode") = m_DRPayment("qPaymentType")
            ' A ticked debit box gives "DN"; otherwise the note is saved as "CN".
            NewRow("PmtRecType") = If(ChkDebitNote.Checked, "DN", "CN")
            NewRow("TaxCode") = m_DRPayment("TaxCode")
            NewRow("PayDate") = m_DRPayment("PayDate")
            NewRow("Remarks") = TxtRemarks.Text
            NewRow("OriginalInv") = TxtOriginalInv.Text
            NewRow("qCPCode") = m_DRPayment("qCPCode")
            ' The counterparty's GST number is looked up from its code rather than copied from the
            ' payment row.
            NewRow("CPGSTNo") = FendarenServices.UtilityService.GetDesc("CPGSTNo", "aaAAACounterPartySdf", "qCPCode", m_DRPayment("qCPCode"), "")
            ' CDbl throws on blank or non-numeric text, which ends in the catch. Rounding is to
            ' two places, half away from zero, e.g. 10.125 becomes 10.13.
            NewRow("GSTAmt") = Math.Round(CDbl(TxtGSTAmt.Text), 2, MidpointRounding.AwayFromZero)
            NewRow("ServAmt") = Math.Round(CDbl(TxtServAmt.Text), 2, MidpointRounding.AwayFromZero)
            NewRow("Uploaded") = 0
            DT.Rows.Add(NewRow)

            FendarenServices.ProcessingService.SaveGSTPmt(DT, True, 0, "A")
            MessageBox.Show(MYLanguage.Str_RecordsSaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        Catch ex As Exception
            ' Close is skipped on failure, so the form stays open with its entries for another
            ' attempt.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        Me.Close()
    End Sub
End Class
