' Exports the rows ticked in the Select column of a payment table as a pipe-delimited text file.
' printITIG writes one 00 header built from the corporate ID and batch ID controls, one 01 detail
' record per selected row, and a closing 99 trailer. The trailer carries the selected-row count,
' the sum of absolute amounts and a batch hash, all built inside the same loop that writes the
' detail records, so the three stay in step. The writer is opened before any record is built and
' is closed in a Finally block however the writing ends.
Imports DevExpress.XtraEditors
Imports System.IO
Imports System.Math
Partial Public Class UCRAAgentPaymentFile
   Inherits DevExpress.XtraEditors.XtraUserControl

   ''' <summary>
   ''' Returns False when the table has no rows or the file cannot be created. Any error while
   ''' building or writing records reaches the caller after the file is closed. The PaymentMode
   ''' argument is overwritten for each row, so the value passed in is not used.
   ''' </summary>
   Public Function printITIG(ByVal dtPrint As DataTable, ByVal folderPath As String, ByVal PaymentMode As String, ByVal fileName As String) As Boolean
      Dim tw As StreamWriter
      ' An empty table creates no file. A table with rows but none selected still yields a header
      ' and a trailer with count 0 and total 0.00.
      If dtPrint.Rows.Count = 0 Then
         MessageBox.Show("No data to print.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
         Return False
      End If

      Try

         ' folderPath is joined directly to the name, so it must end with a path separator. An
         ' existing file of the same name is overwritten.
         tw = System.IO.File.CreateText(folderPath & fileName & ".txt")
      Catch ex As Exception
         ' Any failure to create the file gets this message, whatever its cause.
         MessageBox.Show("Does not have write access to current path.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
         Return False
      End Try
      Try
      Dim TotalAmount As Double = 0
      Dim RowCount As Integer = 0
      Dim textRead As String = ""

      textRead = "00" & "|"
      textRead = textRead & teCorporateID.Text & "|"
      textRead = textRead & cmbBatchID.Text & "|"

      textRead = textRead & "||||||||||||||||||||||||||"


      tw.Write(textRead)
      tw.Write(tw.NewLine)

      Dim BatchHash As Integer = 0

      For DTCount As Integer = 0 To dtPrint.Rows.Count - 1
         If dtPrint(DTCount)("Select") = True Then

            ' The row's BIC code sets the mode: MBBEMYKL gives IT and any other code gives IG.
            PaymentMode = IIf(dtPrint(DTCount)("BICCode") = "MBBEMYKL", "IT", "IG")
            Dim GrpName As String = dtPrint(DTCount)("PaymentGroupName")
            Dim PayDate As String = CDate(dtPrint(DTCount)("PaymentDate")).ToString("ddMMyyyy")
            Dim qPaymentID As String = dtPrint(DTCount)("qPaymentID").ToString.Replace("*", "_")
            Dim refNo As String = dtPrint(DTCount)("ReferenceNo")
            Dim FundCode As String = dtPrint(DTCount)("qFundCode")
            Dim TranID As String = ""

            ' References starting with INV get a fixed transaction text instead of qTranID.
            If (dtPrint(DTCount)("ReferenceNo").ToString.StartsWith("INV")) Then
               TranID = "IXTAZO Commission"
            Else
               TranID = dtPrint(DTCount)("qTranID").ToString.Replace("*", "_")
            End If

            Dim CurrencyCode As String = dtPrint(DTCount)("qCurrencyCode")
            Dim DebitCreditInd As String = IIf(PaymentMode = "DN", "Y", "N")
            Dim DebittingBankAcc As String = dtPrint(DTCount)("DebittingBankAcc")
            Dim BeneficiaryBankAcc As String = dtPrint(DTCount)("BeneficiaryBankAcc")
            Dim Pleaseinsertcurrency As String = "||"
            ' Sets whether BeneficiaryID comes before or after the two empty fields. In IT and IG
            ' mode it comes after them.
            If PaymentMode = "IM" Then
               If dtPrint(DTCount)("qTrnCode") = "UP" OrElse dtPrint(DTCount)("qTrnCode") = "UN" Then
                  Pleaseinsertcurrency = "||" & dtPrint(DTCount)("BeneficiaryID")
               Else
                  Pleaseinsertcurrency = dtPrint(DTCount)("BeneficiaryID") & "||"
               End If
            ElseIf PaymentMode = "CN" Then
               Pleaseinsertcurrency = dtPrint(DTCount)("BeneficiaryID") & "||"
               If dtPrint(DTCount)("BeneficiaryID").ToString.Length < 9 Then
                  If IsNumeric(dtPrint(DTCount)("BeneficiaryID").ToString.PadLeft(1)) Then
                     Pleaseinsertcurrency = "||" & dtPrint(DTCount)("BeneficiaryID")
                  End If
               End If
            Else
               Pleaseinsertcurrency = "||" & dtPrint(DTCount)("BeneficiaryID")
            End If

            Dim BenAccName As String = ""
            ' Splits the name into 40-character fields. For example, a 95-character name gives
            ' fields of 40, 40 and 15 characters, and any characters past 120 are dropped.
            If dtPrint(DTCount)("BeneficiaryName").ToString.Length > 40 AndAlso dtPrint(DTCount)("BeneficiaryName").ToString.Length <= 80 Then
               BenAccName = (dtPrint(DTCount)("BeneficiaryName").ToString.Substring(0, 40) & "|" & dtPrint(DTCount)("BeneficiaryName").ToString.Substring(40) & "|")
            ElseIf dtPrint(DTCount)("BeneficiaryName").ToString.Length > 80 AndAlso dtPrint(DTCount)("BeneficiaryName").ToString.Length <= 120 Then
               BenAccName = (dtPrint(DTCount)("BeneficiaryName").ToString.Substring(0, 40) & "|" & dtPrint(DTCount)("BeneficiaryName").ToString.Substring(40, 40) & "|" & dtPrint(DTCount)("BeneficiaryName").ToString.Substring(80))
            ElseIf dtPrint(DTCount)("BeneficiaryName").ToString.Length > 120 Then
               BenAccName = (dtPrint(DTCount)("BeneficiaryName").ToString.Substring(0, 40) & "|" & dtPrint(DTCount)("BeneficiaryName").ToString.Substring(40, 40) & "|" & dtPrint(DTCount)("BeneficiaryName").ToString.Substring(80, 40))
            Else
               BenAccName = (dtPrint(DTCount)("BeneficiaryName") & "||")
            End If

            Dim BICCode As String = dtPrint(DTCount)("BICCode")

            DebitCreditInd = "Y"

            textRead = "01" & "|"
            textRead = textRead & PaymentMode & "|"
            textRead = textRead & GrpName & "||"
            textRead = textRead & PayDate & "|||"
            textRead = textRead & refNo & "|"
            textRead = textRead & "|"
            textRead = textRead & TranID & "|"
            textRead = textRead & CurrencyCode & "|"
            ' Negative amounts are written as positive. For example, -1500.5 becomes 1500.50.
            textRead = textRead & Abs(CDbl(dtPrint(DTCount)("Amount"))).ToString("F2") & "|"
            textRead = textRead & DebitCreditInd & "|"
            textRead = textRead & CurrencyCode & "|"
            textRead = textRead & DebittingBankAcc & "|"
            textRead = textRead & BeneficiaryBankAcc & "|||Y|"
            textRead = textRead & BenAccName & "|||"
            textRead = textRead & Pleaseinsertcurrency & "||||||||||"
            textRead = textRead & BICCode & "|||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||"
            textRead = textRead & TranID & "|"
            textRead = textRead & FundCode & "|||||||01|||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||"


            tw.Write(textRead)
            tw.Write(tw.NewLine)
            ' The total adds the same absolute value that was written in the record.
            TotalAmount += Abs(CDbl(dtPrint(DTCount)("Amount")))

            RowCount = RowCount + 1
            ' Mod binds tighter than +. For example, amount 123.45 gives 12345 Mod 2000 = 345, and
            ' adding RowCount 1 gives 346.
            Dim AmountHash As Integer = CInt(Abs(CDbl(dtPrint(DTCount)("Amount"))) * 100 Mod 2000 + RowCount)
            ' Takes the last six characters, or the whole account if it is shorter, and sums only
            ' the digits. For example, an account ending 123456 sums to 21, so D7Count on row 1 is
            ' 21*2+1 = 43.
            Dim BeneficiaryAccountLast4Digit As String = BeneficiaryBankAcc.Substring(Math.Max(0, BeneficiaryBankAcc.Length - 6))
            Dim BeneficiaryAccrtLst3DigitSum As Integer = 0
            For Each c As Char In BeneficiaryAccountLast4Digit
               If Char.IsDigit(c) Then
                  BeneficiaryAccrtLst3DigitSum += Integer.Parse(c.ToString)
               End If
            Next
            Dim D7Count As Integer = BeneficiaryAccrtLst3DigitSum * 2 + RowCount
            BatchHash = BatchHash + AmountHash + D7Count
         End If
      Next DTCount


      Dim TotalAmountFormatted As String = TotalAmount.ToString("F2")
      ' The trailer carries the selected-row count, the total and the hash accumulated in the
      ' loop.
      tw.Write("99" & "|" & RowCount.ToString & "|" & TotalAmountFormatted & "|" & BatchHash & "|||||||||||||||||||||||||")

      tw.Write(tw.NewLine)
      Finally
         ' Closed even when a row throws, so the file is not left open and locked.
         tw.Close()
      End Try

      ' Reached only when every record and the trailer were written without error.
      Return True

   End Function

End Class
