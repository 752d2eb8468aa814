' Prepares and supports the currency-forward Excel import screen. The grid is switched to import
' mode by showing and ordering its columns and hiding the transaction-code field. CheckEOD works
' out a close cycle for a row's fund and stock and asks the end-of-day service whether that cycle
' is open, producing a row-tagged message when it is not. Event handlers keep the value code in
' step with the reference number while its check box is ticked. They also seed the bank exchange
' rate from the close reference price, and force the sign of every grid row's face value to match
' Buy or Sell.
Partial Public Class UcRPCurrencyForward
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub SetExcelImportScreen()
        Try
            ' Columns given only a VisibleIndex (qFundCode, DEV_FaceValue, Remarks) are also
            ' shown, because a non-negative VisibleIndex makes a DevExpress column visible. Order
            ' is set after visibility so these indexes decide the final layout.
            With GridView1
                .Columns.Item("qTrnCode").Visible = True
                .Columns.Item("TradeDate").Visible = True
                .Columns.Item("SettleDate").Visible = True
                .Columns.Item("MaturityDate").Visible = True
                .Columns.Item("FixingDate").Visible = True
                .Columns.Item("CurrencyPair").Visible = True
                .Columns.Item("HedgeCurrency").Visible = True
                .Columns.Item("SettledCurrency").Visible = True
                .Columns.Item("qStockCode").Visible = True
                .Columns.Item("qCPCode").Visible = True
                .Columns.Item("ForwardPrice").Visible = True
                .Columns.Item("qMasterID").Visible = True
                .Columns.Item("SettledAmt").Visible = True
                .Columns.Item("fRefPrice").Visible = True
                .Columns.Item("CloseRefPrice").Visible = True
                .Columns.Item("VetoErr").Visible = True
                .Columns.Item("ValCode").Visible = True
                .Columns.Item("ReferenceNo").Visible = True

                .Columns.Item("qTrnCode").VisibleIndex = 1
                .Columns.Item("TradeDate").VisibleIndex = 2
                .Columns.Item("SettleDate").VisibleIndex = 3
                .Columns.Item("MaturityDate").VisibleIndex = 4
                .Columns.Item("FixingDate").VisibleIndex = 5
                .Columns.Item("qCPCode").VisibleIndex = 6
                .Columns.Item("CurrencyPair").VisibleIndex = 7
                .Columns.Item("HedgeCurrency").VisibleIndex = 8
                .Columns.Item("SettledCurrency").VisibleIndex = 9
                .Columns.Item("qFundCode").VisibleIndex = 10
                .Columns.Item("fRefPrice").VisibleIndex = 11
                .Columns.Item("CloseRefPrice").VisibleIndex = 12
                .Columns.Item("ForwardPrice").VisibleIndex = 13
                .Columns.Item("DEV_FaceValue").VisibleIndex = 14
                .Columns.Item("SettledAmt").VisibleIndex = 15
                .Columns.Item("Remarks").VisibleIndex = 16
                .Columns.Item("VetoErr").VisibleIndex = 17
                .Columns.Item("ValCode").VisibleIndex = 18
                .Columns.Item("ReferenceNo").VisibleIndex = 19
                .Columns.Item("qStockCode").VisibleIndex = 20
                .Columns.Item("qMasterID").VisibleIndex = 21
            End With
            lblTrnCode.Visible = False
            txtTrnCode.Visible = False
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' The message is both assigned to the ByRef argument and returned, so callers may use either.
    ''' An empty string means the check passed.
    ''' </summary>
    Public Function CheckEOD(v_iRow As Integer, v_sFundCode As String, v_sStockCode As String, ByRef v_sErrMsg As String) As String
        Dim iCycle As Integer = 0
        Dim sEODFund As String = ""
        ' Cycle choice: a blank stock code uses cycle 1. A code not found by CheckRecExist uses
        ' cycle 1 only when bCycle2nd is set and otherwise stays 0. Any other code takes the fund
        ' and stock's close cycle from the service.
        If v_sStockCode = "" Then
            iCycle = 1
        ElseIf FendarenServiceRef.FendarenServices.UtilityService.CheckRecExist("qDerLink", v_sStockCode, "aaDerSecurityPdf", "") = False Then
            If bCycle2nd Then iCycle = 1
        Else
            iCycle = FendarenServiceRef.FendarenServices.UtilityService.GetCloseCycle(v_sFundCode, v_sStockCode)
        End If
        ' When the flag check fails for row 3, the message becomes "Row 3 : " followed by whatever
        ' sEODFund holds after the call.
        If FendarenServiceRef.FendarenServices.SDFSODEODService.CheckEODFlag(iCycle, sEODFund) = False Then
            v_sErrMsg = "Row " & v_iRow & " : " & sEODFund
        Else
            v_sErrMsg = ""
        End If
        Return v_sErrMsg
    End Function

    Private Sub chkValCode_CheckedChanged(sender As Object, e As EventArgs) Handles chkValCode.CheckedChanged
        Try
            SetValCode()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub txtRefNo_EditValueChanged(sender As Object, e As EventArgs) Handles txtRefNo.EditValueChanged
        Try
            ' While the check box is ticked, every edit of the reference number is mirrored into
            ' the value code.
            If chkValCode.Checked Then txtValCode.Text = txtRefNo.Text
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub chkDeliverFXFlag_CheckedChanged(sender As Object, e As EventArgs) Handles chkDeliverFXFlag.CheckedChanged
        Try
            ' While bLoad is True the rate is left alone, so only changes made with bLoad False
            ' overwrite CalcExRateBnk.
            If bLoad = False Then
                If chkDeliverFXFlag.Checked Then
                    ' CDec raises an error if the close reference price is empty or not numeric,
                    ' and the policy handler then decides whether it is rethrown.
                    CalcExRateBnk.Value = CDec(CalcCloseRefPrice.EditValue)
                Else
                    CalcExRateBnk.Value = 0
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub cmbBuySell_EditValueChanged(sender As Object, e As EventArgs) Handles cmbBuySell.EditValueChanged
        Dim dtChild As DataTable
        dtChild = CType(GridControl1.DataSource, DataTable)
        If Not dtChild Is Nothing Then
            If dtChild.Rows.Count > 0 Then
                For i As Integer = 0 To dtChild.Rows.Count - 1
                    ' The comparison ignores case. "Sell" turns a face value of 1000 into -1000,
                    ' while any other choice turns -1000 into 1000. Repeating the same choice
                    ' leaves the values unchanged.
                    If cmbBuySell.EditValue.ToString().ToUpper = "SELL" Then
                        dtChild(i).Item("DEV_FaceValue") = -1 * (Math.Abs(dtChild(i).Item("DEV_FaceValue")))
                    Else
                        dtChild(i).Item("DEV_FaceValue") = Math.Abs(dtChild(i).Item("DEV_FaceValue"))
                    End If
                Next i
            End If
        End If
    End Sub

End Class
