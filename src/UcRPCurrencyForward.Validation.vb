' Validates a currency forward entry form and keeps its derived fields in step with the user's
' choices. Validation compares the grid's face values with the entered total when bWSFlag is set,
' then defers to ValidateFWDEntry. ValidateControl runs the entry error providers, and also the
' closing ones when bOpen is False. CheckHoldingLeft totals WC face values per qMasterID and
' checks each total against the holding returned by the portfolio service, collecting messages in
' ListBoxExcelUpload. The currency handlers refill the hedge and settled lists from the chosen
' pair and call SetValCode, which builds the valuation code from the currency fields and maturity
' date.
Imports FendarenCommonLib.ClassCommonLib
Imports CrystalDecisions.Shared
Imports System.Data.OleDb
Imports FendarenControls.FendarenGridView
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraSpreadsheet
Imports CrystalDecisions.CrystalReports.Engine
Imports FendarenControls
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors
Imports FendarenMultilingual


Partial Public Class UcRPCurrencyForward

#Region "Module Definition"
    Inherits DevExpress.XtraEditors.XtraUserControl

#End Region

#Region "Checking"
    ''' <summary>
    ''' Returns False with r_ErrMsg whenever ListBoxExcelUpload holds any item after both passes.
    ''' The list is not cleared here, so items already present before the call also cause False. If
    ''' the exception policy does not rethrow, the function returns False.
    ''' </summary>
    Private Function CheckHoldingLeft(ByRef r_ErrMsg As String) As Boolean
        Try
            Dim BalUnitHolding As Double = 0
            Dim TotalQuan As Double = 0
            Dim sErrorMsg As String = ""

            ' The running sum is written to HoldingLeft only on the row whose next row is not a WC
            ' row of the same qMasterID. Every other row gets 0. For three consecutive WC rows of one
            ' qMasterID with face values -100, -50 and -30, HoldingLeft becomes 0, 0, -180.
            For i = 0 To GridView1.RowCount - 1
                If GridView1.GetRowCellValue(i, "qTrnCode") = "WC" Then
                    ' The running total spans only adjacent rows, so WC rows of one qMasterID must
                    ' sit together in grid order. Otherwise each separate run is totalled and
                    ' checked on its own.
                    If GridView1.GetRowCellValue(i, "qMasterID") = GridView1.GetRowCellValue(i + 1, "qMasterID") AndAlso GridView1.GetRowCellValue(i + 1, "qTrnCode") = "WC" Then
                        TotalQuan += GridView1.GetRowCellValue(i, "DEV_FaceValue")
                        GridView1.SetRowCellValue(i, "HoldingLeft", 0)
                    Else
                        TotalQuan += GridView1.GetRowCellValue(i, "DEV_FaceValue")
                        GridView1.SetRowCellValue(i, "HoldingLeft", TotalQuan)
                        TotalQuan = 0
                    End If
                Else
                    GridView1.SetRowCellValue(i, "HoldingLeft", 0)
                End If
            Next

            For i = 0 To GridView1.RowCount - 1
                ' Only rows carrying a group total are checked. A group whose face values sum to
                ' exactly 0 is skipped.
                If GridView1.GetRowCellValue(i, "HoldingLeft") <> 0 Then
                    DTHolding = FendarenServiceRef.FendarenServices.RadarPortFolioService.LoadFWDHoldingbyFundNStock(GridView1.GetRowCellValue(i, "qFundCode"), GridView1.GetRowCellValue(i, "qStockCode"), GridView1.GetRowCellValue(i, "qMasterID"))
                    If DTHolding.Rows.Count > 0 Then
                        BalUnitHolding = DTHolding(0)("UnitFaceValue")
                        ' The holding and the closing total are both compared as magnitudes, so
                        ' their signs do not matter. Example: a holding of -150 becomes 150, and a
                        ' HoldingLeft of -180 becomes 180. Since 180 > 150, an error is logged.
                        If BalUnitHolding < 0 Then BalUnitHolding = Math.Abs(BalUnitHolding)
                        Dim sellingUnit As Double
                        If GridView1.GetRowCellValue(i, "HoldingLeft") < 0 Then
                            sellingUnit = Math.Abs(GridView1.GetRowCellValue(i, "HoldingLeft"))
                        Else
                            sellingUnit = GridView1.GetRowCellValue(i, "HoldingLeft")
                        End If
                        If sellingUnit > BalUnitHolding Then
                            sErrorMsg = "Invalid Closing Holding For qMasterID = " & GridView1.GetRowCellValue(i, "qMasterID")
                            ListBoxExcelUpload.Items.Add(sErrorMsg)
                        End If
                    Else
                        ' No holding row returned for the fund, stock and qMasterID is reported as
                        ' a closed position.
                        sErrorMsg = "This qMasterID = " & GridView1.GetRowCellValue(i, "qMasterID") & " was closed."
                        ListBoxExcelUpload.Items.Add(sErrorMsg)
                    End If
                End If
            Next

            If ListBoxExcelUpload.ItemCount > 0 Then
                r_ErrMsg = "Invalid Closing Holding Face Value For qMasterID Listed in 'Error'"
                Return False
            End If
            Return True
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Function
#End Region

#Region "Base Function"
    ''' <summary>
    ''' Clears error marks on every control in all four validation lists, whatever mode is active.
    ''' </summary>
    Private Sub RemoveControlError()
        For Each obj As Object In objValidate
            dvpFwd.RemoveControlError(obj)
        Next
        For Each obj As Object In objValidateWS
            dvpFwdWS.RemoveControlError(obj)
        Next
        For Each obj As Object In objValidateClose
            dvpFwdClose.RemoveControlError(obj)
        Next
        For Each obj As Object In objValidateWSClose
            dvpFwdWSClose.RemoveControlError(obj)
        Next

    End Sub

    ''' <summary>
    ''' In WS mode dvpFwdWS must pass, otherwise dvpFwd must pass. When bOpen is False the matching
    ''' closing provider must pass as well. The result starts as True, so a passing path jumps to
    ''' Lend and keeps it, and an exception the policy swallows also leaves it True.
    ''' </summary>
    Private Function ValidateControl() As Boolean
        Try
            ValidateControl = True
            If bWSFlag Then
                If dvpFwdWS.Validate Then
                    If Not bOpen Then
                        If Not dvpFwdWSClose.Validate Then
                            GoTo Lfalse
                        End If
                    End If
                Else
                    GoTo Lfalse
                End If
            Else
                If dvpFwd.Validate Then
                    If Not bOpen Then
                        If Not dvpFwdClose.Validate Then
                            GoTo Lfalse
                        End If
                    End If
                Else
                    GoTo Lfalse
                End If
            End If
            If ValidateControl Then GoTo Lend
Lfalse:
            ValidateControl = False
Lend:
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Function

    Private Sub SetValCode()
        ' The code is rebuilt only for open entries, and not while bLoad is set.
        If bOpen And Not bLoad Then
            ' When checked, the valuation code is simply the reference number.
            If chkValCode.Checked Then
                txtValCode.Text = txtRefNo.Text
            Else
                If txtCurr.Text <> "" And txtCurr1.Text <> "" And txtCurr2.Text <> "" And txtCshCP.Text <> "" Then
                    Dim sValCode As String
                    sValCode = txtCurr.Text & "*" & txtCurr1.EditValue & "*" & txtCurr2.EditValue & "*" & txtCshCP.EditValue
                    ' The day and month are zero-padded to two digits, then the full year follows.
                    ' Example: day 5 and month 3 give "0503" followed by the year, appended after
                    ' the four currency fields joined by "*".
                    txtValCode.Text = sValCode & "*" & Microsoft.VisualBasic.Right("0" & CStr(dtpMaturityDate.DateTime.Day), 2) & Microsoft.VisualBasic.Right("0" & CStr(dtpMaturityDate.DateTime.Month), 2) & CStr(dtpMaturityDate.DateTime.Year)
                Else
                    txtValCode.Text = ""
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' In WS mode the order is: the grid sum must match, then the total must be positive, then the
    ''' entry check runs. bValidate never changes, so reaching the end returns True.
    ''' </summary>
    Private Function Validation(ByRef r_sErrMsg As String) As Boolean
        Dim bValidate As Boolean = True
        Dim sErrMsg As String = ""

        If bWSFlag Then
            If CheckTotalAmt() = False Then
                r_sErrMsg = MYLanguage.Str_InvalidKeyInAmt
                Return False
            End If

            If CalcTotalAmt.Value <= 0 Then
                r_sErrMsg = MYLanguage.Str_InvalidWSAmt
                CalcTotalAmt.Focus()
                Return False
            End If
            If ValidateFWDEntry(sErrMsg) = False Then
                r_sErrMsg = sErrMsg
                Return False
            End If
        Else
            If ValidateFWDEntry(sErrMsg) = False Then
                r_sErrMsg = sErrMsg
                Return False
            End If
        End If

        Return bValidate
    End Function

    ''' <summary>
    ''' Sums the face value column into the shared field dTotalAmt and requires it to equal
    ''' CalcTotalAmt.Value exactly. An empty grid sums to 0, which can only match a total of 0, and
    ''' Validation then rejects that total as not positive.
    ''' </summary>
    Private Function CheckTotalAmt() As Boolean
        CheckTotalAmt = False
        dTotalAmt = 0
        For Row As Integer = 0 To GridView1.RowCount - 1
            dTotalAmt += GridView1.GetRowCellValue(Row, GvFaceValue)
        Next
        If dTotalAmt = CalcTotalAmt.Value Then CheckTotalAmt = True
    End Function
#End Region

#Region "Ctrl Event"

    ''' <summary>
    ''' Wired to both EditValueChanged and TextChanged, so one edit can run this twice. Each run
    ''' clears both currency lists first, so no stale choices survive a pair change.
    ''' </summary>
    Private Sub cmbCurrencyPair_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCurrPair.EditValueChanged, cmbCurrPair.TextChanged
        Try
            cmbHedgeCurr.Properties.Items.Clear()
            cmbSettledCurr.Properties.Items.Clear()
            cmbHedgeCurr.Text = ""
            cmbSettledCurr.Text = ""
            If (cmbCurrPair.Text <> "") Then
                ' The pair's description is looked up and split on "/". Its first and second parts
                ' become the only two choices for both the hedge and settled currency.
                Dim CurrPair As String = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("qCurrencyPair", "aaAAACurrencyPairSdf", "qCurrencyPair", cmbCurrPair.Text, "")
                Dim ccy1 As String = GetParam(CurrPair, "/", 1).ToString()
                Dim ccy2 As String = GetParam(CurrPair, "/", 2).ToString()
                cmbHedgeCurr.Properties.Items.Add(ccy1)
                cmbHedgeCurr.Properties.Items.Add(ccy2)
                cmbSettledCurr.Properties.Items.Add(ccy1)
                cmbSettledCurr.Properties.Items.Add(ccy2)
                ' For a new open entry, the hedge tag key follows the pair text.
                If bOpen And bNew Then txtHedgeTagKey.Text = cmbCurrPair.Text
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try

    End Sub
    Private Sub cmbCurrency_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSettledCurr.EditValueChanged, cmbHedgeCurr.EditValueChanged
        Try
            If (cmbCurrPair.Text <> "") Then
                Dim CurrPair As String = cmbCurrPair.Text
                ' This split uses the pair text itself, not the looked-up description used when
                ' filling the lists. A hedge currency therefore pairs automatically only if the
                ' text is in "ccy1/ccy2" form.
                Dim ccy1 As String = GetParam(CurrPair, "/", 1).ToString()
                Dim ccy2 As String = GetParam(CurrPair, "/", 2).ToString()
                If cmbHedgeCurr.EditValue <> "" Then
                    ' Choosing one currency of the pair as hedge forces the other as settled.
                    If cmbHedgeCurr.Text = ccy1 Then
                        cmbSettledCurr.Text = ccy2
                    ElseIf cmbHedgeCurr.Text = ccy2 Then
                        cmbSettledCurr.Text = ccy1
                    End If
                End If
                ' txtCurr1 and txtCurr2 are copied only once both sides are chosen. SetValCode
                ' then still runs and blanks the code if any currency field is empty.
                If cmbHedgeCurr.EditValue <> "" And cmbSettledCurr.EditValue <> "" Then
                    txtCurr1.Text = cmbHedgeCurr.Text
                    txtCurr2.Text = cmbSettledCurr.Text
                End If
                SetValCode()
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try

    End Sub
#End Region

End Class
