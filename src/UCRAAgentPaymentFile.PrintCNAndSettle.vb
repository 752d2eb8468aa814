' Writes the selected rows of a payment DataTable into one or more pipe-delimited upload text
' files, settles a payment batch, and drives the select-all checkboxes. printCN walks the rows in
' table order. For each file it writes a 00 header, then one 01 detail line per 10,000,000 chunk
' of each selected amount, then a 99 trailer holding the line count, the total absolute amount and
' an accumulated check value. startIndex carries the row to resume from into the next file, and
' HasSelectedFrom decides whether another file is needed once one fills up. The checkbox handlers
' set the same Select column that printCN filters on.
Imports System.IO
Imports System.Math
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports FendarenCommon
Imports FendarenServiceRef

Partial Public Class UCRAAgentPaymentFile
    Inherits DevExpress.XtraEditors.XtraUserControl


    ''' <summary>
    ''' Returns False on an empty table or when one amount alone needs more than 99 detail lines.
    ''' Otherwise returns True after writing files named fileName_1.txt, fileName_2.txt and so on
    ''' under folderPath, which is concatenated directly and so must end with its own separator.
    ''' </summary>
    Public Function printCN(dtPrint As DataTable, folderPath As String, PaymentMode As String, fileName As String) As Boolean
        If dtPrint.Rows.Count = 0 Then
            MessageBox.Show("No data to print.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If
        ' startIndex, isPrinted and fileCount persist across passes of the outer loop: startIndex
        ' is the first row the next file reads, and isPrinted records whether the current file's
        ' trailer was already written inside the row loop.
        Dim startIndex As Integer = 0
        Dim isPrinted As Boolean = False
        Dim fileCount As Integer = 1
        Do
            isPrinted = False
            Using sw As StreamWriter = File.CreateText(folderPath + fileName + "_" + fileCount.ToString + ".txt")
                ' The header's batch field gets the file number appended, so each split file
                ' carries a distinct batch reference such as BATCH_1 and BATCH_2.
                sw.Write("00|" + teCorporateID.Text + "|" + cmbBatchID.Text + "_" + fileCount.ToString + "||||||||||||||||||||||||||")
                sw.Write(sw.NewLine)
                Dim tAmount As Double = 0
                Dim printCount As Integer = 0
                Dim tHashValue As Integer = 0
                ' Unselected rows are skipped, but the 99-line check at the bottom of the loop
                ' still runs for them.
                For i As Integer = startIndex To dtPrint.Rows.Count - 1
                    If dtPrint(i)("Select") = True Then
                        ' Number of detail lines this row will need, from the absolute amount:
                        ' 25,000,000 gives Ceiling(2.5) = 3, 20,000,000 gives 2, and 150.25 gives
                        ' 1.
                        Dim iRecords As Integer = CInt(Math.Ceiling(Abs(CDbl(dtPrint(i)("Amount"))) / 10000000))
                        If iRecords > 99 Then
                            ' Returning here leaves the current file as written so far; the Using
                            ' block still closes it.
                            MessageBox.Show("An amount is too large to print in one file.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Return False
                        End If
                        ' Keeps a row's chunks together in one file. For example, with 97 lines
                        ' written and a row needing 3, the trailer is written now and this row
                        ' becomes the first row of the next file.
                        If iRecords + printCount > 99 Then
                            sw.Write("99|" + printCount.ToString + "|" + tAmount.ToString("F2") + "|" + CStr(tHashValue) + "|||||||||||||||||||||||||")
                            sw.Write(sw.NewLine)
                            startIndex = i
                            isPrinted = True
                            Exit For
                        End If

                        Dim StyoBilPayerID As String = dtPrint(i)("PaymentGroupName")
                        Dim ProcessDate As String = CDate(dtPrint(i)("PaymentDate")).ToString("ddMMyyyy")
                        ' Asterisks in reference values are replaced with underscores.
                        Dim OurRefNo As String = dtPrint(i)("qPaymentID").ToString.Replace("*", "_")
                        Dim ClientRefNo As String = dtPrint(i)("ReferenceNo").ToString.Replace("*", "_")
                        Dim policyRefNo As String = dtPrint(i)("qFundCode")
                        Dim remark As String = ""
                        If dtPrint(i)("ReferenceNo").ToString.StartsWith("INV") Then
                            remark = "IXTAZO Commission"
                        Else
                            remark = dtPrint(i)("qTranID").ToString.Replace("*", "_")
                        End If
                        Dim CurrencyCode As String = dtPrint(i)("qCurrencyCode")
                        ' Set to Y only in DN mode; every other mode writes N.
                        Dim MYR_Amount As String = IIf(PaymentMode = "DN", "Y", "N")
                        Dim Payer_Account_Number As String = dtPrint(i)("DebittingBankAcc")
                        Dim Beneficiary_Account_Number As String = dtPrint(i)("BeneficiaryBankAcc")
                        ' Places BeneficiaryID in one of four consecutive pipe-separated slots:
                        ' first as ID|||, third as ||ID|, or fourth as |||ID. Transaction codes UP
                        ' and UN, and Corporate ID types in CN mode, use the third slot. IDs of 9
                        ' or more numeric characters use the first slot.
                        Dim AddInfo_Beneficiary_Cust_ID As String = "|||"
                        If PaymentMode = "IM" Then
                            If dtPrint(i)("qTrnCode") = "UP" OrElse dtPrint(i)("qTrnCode") = "UN" Then
                                AddInfo_Beneficiary_Cust_ID = "||" & dtPrint(i)("BeneficiaryID") & "|"
                            Else
                                AddInfo_Beneficiary_Cust_ID = dtPrint(i)("BeneficiaryID") & "|||"
                            End If
                        ElseIf PaymentMode = "CN" Then
                            If dtPrint(i)("qTrnCode") = "UP" OrElse dtPrint(i)("qTrnCode") = "UN" Then
                                AddInfo_Beneficiary_Cust_ID = "||" & dtPrint(i)("BeneficiaryID") & "|"
                            ElseIf dtPrint(i)("IDType") = "Corporate" Then
                                AddInfo_Beneficiary_Cust_ID = "||" & dtPrint(i)("BeneficiaryID") & "|"
                            ElseIf dtPrint(i)("IDType") = "N/A" Then
                                If dtPrint(i)("BeneficiaryID").ToString.Length >= 9 AndAlso IsNumeric(dtPrint(i)("BeneficiaryID").ToString.PadLeft(1)) Then
                                    AddInfo_Beneficiary_Cust_ID = dtPrint(i)("BeneficiaryID") & "|||"
                                Else
                                    AddInfo_Beneficiary_Cust_ID = "||" & dtPrint(i)("BeneficiaryID") & "|"
                                End If
                            Else
                                If dtPrint(i)("BeneficiaryID").ToString.Length >= 9 AndAlso IsNumeric(dtPrint(i)("BeneficiaryID").ToString.PadLeft(1)) Then
                                    AddInfo_Beneficiary_Cust_ID = dtPrint(i)("BeneficiaryID") & "|||"
                                Else
                                    AddInfo_Beneficiary_Cust_ID = "|||" & dtPrint(i)("BeneficiaryID")
                                End If
                            End If
                        Else
                            AddInfo_Beneficiary_Cust_ID = "||" & dtPrint(i)("BeneficiaryID") & "|"
                        End If

                        Dim BeneAdd1 As String = ""
                        ' Splits the beneficiary name into exactly three 40-character fields. For
                        ' example, a 95-character name becomes 40|40|15, a 30-character name
                        ' becomes name|| with two empty fields, and anything past 120 characters
                        ' is dropped.
                        If dtPrint(i)("BeneficiaryName").ToString.Length > 40 AndAlso dtPrint(i)("BeneficiaryName").ToString.Length <= 80 Then
                            BeneAdd1 = dtPrint(i)("BeneficiaryName").ToString.Substring(0, 40) + "|" + dtPrint(i)("BeneficiaryName").ToString.Substring(40) + "|"
                        ElseIf dtPrint(i)("BeneficiaryName").ToString.Length > 80 AndAlso dtPrint(i)("BeneficiaryName").ToString.Length <= 120 Then
                            BeneAdd1 = dtPrint(i)("BeneficiaryName").ToString.Substring(0, 40) + "|" + dtPrint(i)("BeneficiaryName").ToString.Substring(40, 40) + "|" +
                                    dtPrint(i)("BeneficiaryName").ToString.Substring(80)
                        ElseIf dtPrint(i)("BeneficiaryName").ToString.Length > 120 Then
                            BeneAdd1 = dtPrint(i)("BeneficiaryName").ToString.Substring(0, 40) + "|" + dtPrint(i)("BeneficiaryName").ToString.Substring(40, 40) + "|" +
                                    dtPrint(i)("BeneficiaryName").ToString.Substring(80, 40)
                        Else
                            BeneAdd1 = dtPrint(i)("BeneficiaryName") & "||"
                        End If
                        Dim BeneficiaryBICCode As String = dtPrint(i)("BICCode")
                        ' Both charge fields always total two pipe-separated fields. DN writes
                        ' 04|FT for short numeric IDs and 01|FT otherwise, CN writes |FT, and all
                        ' other modes write | followed by an empty field.
                        Dim AddInfo_Charges As String = "|"
                        If PaymentMode = "DN" Then
                            If dtPrint(i)("BeneficiaryID").ToString.Length < 9 AndAlso IsNumeric(dtPrint(i)("BeneficiaryID").ToString.PadLeft(1)) Then
                                AddInfo_Charges = "04|FT"
                            Else
                                AddInfo_Charges = "01|FT"
                            End If
                        End If
                        Dim Charges_Account_type As String = ""
                        If PaymentMode = "CN" Then
                            Charges_Account_type = "FT"
                        End If


                        ' Amounts over 10,000,000 are emitted as repeated 10,000,000.00 lines plus
                        ' a final remainder line. The full absolute amount is added to the trailer
                        ' total once, up front.
                        If Abs(CDbl(dtPrint(i)("Amount"))) > 10000000 Then
                            tAmount += Abs(CDbl(dtPrint(i)("Amount")))
                            Dim remainder As Double = Abs(CDbl(dtPrint(i)("Amount")))
                            ' Trace for 25,000,000: the loop writes 10M (15M left), then writes
                            ' 10M (5M left). The inner If then writes 5M, and the loop exits. For
                            ' exactly 20,000,000 the first pass writes 10M, and the inner If
                            ' writes the remaining 10M.
                            Do While remainder > 10000000

                                ' OurRefNo gets the current printCount appended before the
                                ' increment, so every line in a file has a distinct reference
                                ' suffix starting at _0.
                                sw.Write("01|" + PaymentMode + "|" + StyoBilPayerID + "||" + ProcessDate + "|||" + OurRefNo + "_" + printCount.ToString + "|" + remark + "|" +
                                        policyRefNo + "|" + CurrencyCode + "|" + "10000000.00" + "|" + MYR_Amount + "|" + CurrencyCode + "|" +
                                        Payer_Account_Number + "|" + Beneficiary_Account_Number + "|||Y|" + BeneAdd1 + "|||" + AddInfo_Beneficiary_Cust_ID + "|||||||||" + BeneficiaryBICCode + "|||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||" +
                                        remark + "|" + policyRefNo + "|||||||01||||||||||||||||||||||||||||Y|||||||||||||||||||||||||||||||||||||||||||||||||" + AddInfo_Charges + Charges_Account_type + "||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||")
                                sw.Write(sw.NewLine)
                                printCount += 1
                                ' For a full chunk, 1,000,000,000 Mod 2000 is 0, so FormatAM
                                ' reduces to the new printCount.
                                Dim FormatAM As Integer = (Abs(CDbl("10000000.00")) * 100) Mod 2000 + printCount
                                'find reference number
                                Dim ReferNo As String = Beneficiary_Account_Number.Substring(Math.Max(0, Beneficiary_Account_Number.Length - 6))
                                Dim hashReferNos As Integer = 0
                                For Each num As Char In ReferNo
                                    If Char.IsDigit(num) Then
                                        hashReferNos += Integer.Parse(num.ToString())
                                    End If
                                Next
                                ' Each detail line adds (amount in cents Mod 2000 + line number)
                                ' plus (twice the account digit sum + line number) to the
                                ' trailer's check value.
                                Dim HashResult As Integer = hashReferNos * 2 + printCount
                                tHashValue += FormatAM + HashResult

                                remainder = remainder - 10000000
                                ' Writes the final remainder line inside the same pass that brings
                                ' remainder to 10,000,000 or less. The loop condition then ends
                                ' the chunking, so the remainder is never written twice.
                                If remainder <= 10000000 Then
                                    sw.Write("01|" + PaymentMode + "|" + StyoBilPayerID + "||" + ProcessDate + "|||" + OurRefNo + "_" + printCount.ToString + "|" + remark + "|" +
                                        policyRefNo + "|" + CurrencyCode + "|" + remainder.ToString("F2") + "|" + MYR_Amount + "|" + CurrencyCode + "|" +
                                        Payer_Account_Number + "|" + Beneficiary_Account_Number + "|||Y|" + BeneAdd1 + "|||" + AddInfo_Beneficiary_Cust_ID + "|||||||||" + BeneficiaryBICCode + "|||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||" +
                                        remark + "|" + policyRefNo + "|||||||01||||||||||||||||||||||||||||Y|||||||||||||||||||||||||||||||||||||||||||||||||" + AddInfo_Charges + Charges_Account_type + "||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||")
                                    sw.Write(sw.NewLine)
                                    printCount += 1
                                    FormatAM = (Abs(remainder) * 100) Mod 2000 + printCount
                                    'find reference number
                                    HashResult = hashReferNos * 2 + printCount
                                    tHashValue += FormatAM + HashResult
                                End If
                            Loop
                        Else
                            ' Single-line case for amounts of 10,000,000 or less. Its fields match
                            ' the chunked lines except for the amount.
                            sw.Write("01|" + PaymentMode + "|" + StyoBilPayerID + "||" + ProcessDate + "|||" + OurRefNo + "_" + printCount.ToString + "|" + remark + "|" +
                                policyRefNo + "|" + CurrencyCode + "|" + Abs(CDbl(dtPrint(i)("Amount"))).ToString("F2") + "|" + MYR_Amount + "|" + CurrencyCode + "|" +
                                Payer_Account_Number + "|" + Beneficiary_Account_Number + "|||Y|" + BeneAdd1 + "|||" + AddInfo_Beneficiary_Cust_ID + "|||||||||" + BeneficiaryBICCode + "|||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||" +
                                            remark + "|" + policyRefNo + "|||||||01||||||||||||||||||||||||||||Y|||||||||||||||||||||||||||||||||||||||||||||||||" + AddInfo_Charges + Charges_Account_type + "||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||")
                            sw.Write(sw.NewLine)
                            tAmount += Abs(CDbl(dtPrint(i)("Amount")))
                            printCount += 1

                            ' Worked example: amount 150.25 on the first line of a file, with an
                            ' account ending in 123456. 15025 Mod 2000 is 1025, so FormatAM is
                            ' 1026. The digit sum 21 gives HashResult 42 + 1 = 43, and 1069 is
                            ' added to tHashValue.
                            Dim FormatAM As Integer = (Abs(CDbl(dtPrint(i)("Amount"))) * 100) Mod 2000 + printCount
                            'find reference number
                            Dim ReferNo As String = Beneficiary_Account_Number.Substring(Math.Max(0, Beneficiary_Account_Number.Length - 6))
                            Dim hashReferNos As Integer = 0
                            For Each num As Char In ReferNo
                                If Char.IsDigit(num) Then
                                    hashReferNos += Integer.Parse(num.ToString())
                                End If
                            Next
                            Dim NewHashResult As Integer = hashReferNos * 2 + printCount
                            tHashValue += FormatAM + NewHashResult
                        End If
                    End If

                    ' A file holding exactly 99 lines is closed right after its last row. Resuming
                    ' at i + 1 is correct because row i has been fully written.
                    If printCount = 99 Then
                        sw.Write("99|" + printCount.ToString + "|" + tAmount.ToString("F2") + "|" + CStr(tHashValue) + "|||||||||||||||||||||||||")
                        sw.Write(sw.NewLine)
                        startIndex = i + 1
                        isPrinted = True
                        ' When no selected row remains, the outer loop stops here. Without this,
                        ' another file containing only a header and a 99|0|0.00|0 trailer would be
                        ' written.
                        If Not HasSelectedFrom(dtPrint, i + 1) Then Exit Do
                        Exit For
                    End If
                Next

                ' Reached when the rows ran out before the file filled. It writes the final
                ' trailer and ends. If nothing was selected at all, file 1 still gets a header and
                ' an all-zero trailer, and True is returned.
                If isPrinted = False Then
                    sw.Write("99|" + printCount.ToString + "|" + tAmount.ToString("F2") + "|" + CStr(tHashValue) + "|||||||||||||||||||||||||")
                    sw.Write(sw.NewLine)
                    Exit Do 'end do loop when all payment file items are printed
                End If
            End Using
            fileCount += 1
        Loop Until fileCount > 100000

        ' Reached through Exit Do, or after 100000 passes of the outer loop.
        printCN = True
        Exit Function
    End Function

    ''' <summary>
    ''' True if any row at or after start has Select set. A start past the last row returns False.
    ''' </summary>
    Private Function HasSelectedFrom(dt As DataTable, start As Integer) As Boolean
        For k As Integer = start To dt.Rows.Count - 1
            If dt.Rows(k)("Select") = True Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' After the user confirms, the entire dtPaymentFile table is passed to the settlement service.
    ''' The grid is then reloaded for the batch whether settlement succeeded or not.
    ''' </summary>
    Private Sub btnSettle_Click(sender As Object, e As EventArgs) Handles btnSettle.Click
        Try
            If MessageBox.Show("Are you sure to settle batch " + cmbBatchSettle.Text + "?", MYLanguage.Str_AreYouSure, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

                ShowWaitForm(True)
                Dim result As Boolean = FendarenServices.SDFCPService.SettlePayment(dtPaymentFile)

                ' The failure message is shown while the wait form is still up. The success
                ' message is shown only after the wait form is hidden.
                If result = False Then
                    MessageBox.Show("Batch " + cmbBatchSettle.Text + " settlement failed.", MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                ShowWaitForm(False)
                If result Then
                    MessageBox.Show("Batch " + cmbBatchSettle.Text + " settlement done!", MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
                LoadGrid(2, cmbBatchSettle.Text)
            End If
            ' Also runs when the user answers No. In that case the wait form was never shown.
            ShowWaitForm(False)

        Catch ex As Exception
            ShowWaitForm(False)
            ' Hides the wait form first, then lets the presentation exception policy decide
            ' whether the exception is rethrown.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw

        End Try
    End Sub

    ''' <summary>
    ''' The upload table must have rows for anything to change. When rgMode index 1 is selected, the
    ''' UTF upload table is set to the same state as well.
    ''' </summary>
    Private Sub ceSelectAll_CheckedChanged(sender As Object, e As EventArgs) Handles ceSelectAll.CheckedChanged
        If dtPaymentUpload.Rows.Count > 0 Then
            If ceSelectAll.Checked = True Then
                For i = 0 To dtPaymentUpload.Rows.Count - 1
                    dtPaymentUpload(i)("Select") = True
                Next
                If rgMode.SelectedIndex = 1 Then
                    For j = 0 To dtPaymentUploadUTF.Rows.Count - 1
                        dtPaymentUploadUTF(j)("Select") = True
                    Next
                End If
            Else
                For i = 0 To dtPaymentUpload.Rows.Count - 1
                    dtPaymentUpload(i)("Select") = False
                Next
                If rgMode.SelectedIndex = 1 Then
                    For j = 0 To dtPaymentUploadUTF.Rows.Count - 1
                        dtPaymentUploadUTF(j)("Select") = False
                    Next
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Checks or unchecks Select on every dtPaymentFile row to match the checkbox, and does nothing
    ''' when the table is empty.
    ''' </summary>
    Private Sub ceSelectAll2_CheckedChanged(sender As Object, e As EventArgs) Handles ceSelectAll2.CheckedChanged
        If dtPaymentFile.Rows.Count > 0 Then
            If ceSelectAll2.Checked = True Then
                For i = 0 To dtPaymentFile.Rows.Count - 1
                    dtPaymentFile(i)("Select") = True
                Next
            Else
                For i = 0 To dtPaymentFile.Rows.Count - 1
                    dtPaymentFile(i)("Select") = False
                Next

            End If
        End If
    End Sub
End Class
