' Looks up a stock's final price for the chosen value date and checks that entered or matched unit
' quantities have no more decimal places than the fund's unit-rounding setting.
' IsWithinUnitRounding is the shared digit check. ValidateUnitRoundingBeforeSave runs it over
' every matching row and fills the errorIDs list. GridView_RowStyle reads that list to paint the
' failing rows, which is why the grid is refreshed after validation. calcSumUnits_Validating
' applies the same check to the typed unit total and uses dUnitRounding as the limit.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraTreeList
Imports FendarenServiceRef
Imports DevExpress.Utils.Extensions
Imports FendarenControls
Imports FendarenCommonLib.RPTypeConfig
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports FendarenServiceRef.RS_RadarUTF.DsProUTFFo
Imports DevExpress.DataAccess.Native.Sql.QueryBuilder
Imports System.ComponentModel
Imports DevExpress.Utils.DirectXPaint


Partial Public Class UcUTFMatchingNew
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Global Declaration"

#End Region

#Region "Internal Function"

    ''' <summary>
    ''' The price is set only when the value date, stock code and order ID are all filled and the
    ''' first account type is selected. In every other case the current price is left unchanged.
    ''' </summary>
    Private Sub GetUTFPrice()
        If Me.dtpValueDate.EditValue IsNot Nothing Then
            If Me.cmbStockCode.EditValue <> "" Then
                If Me.txtOrderID.Text <> "" Then
                    If Me.cmbAccountType.SelectedIndex = 0 Then

                        If sTrnCode = "UP|UN" Or sTrnCode = "UI" Or sTrnCode = "UJ" Then
                            ' Doubling single quotes keeps the stock code inside the quoted
                            ' literal of the extra filter condition.
                            Me.calcFinalPrice.Value = CDbl(FendarenServices.UtilityService.GetDesc("Price",
                                                             "aaAAAPriceSdf", "PriceDate", Me.dtpValueDate.EditValue, " and qStockCode = '" & Replace(CStr(Me.cmbStockCode.EditValue), "'", "''") & "'"))
                        Else

                            Me.calcFinalPrice.Value = CDbl(FendarenServices.UtilityService.GetDesc("Price",
                                                            "aaAAAPriceSdf", "PriceDate", Me.dtpValueDate.EditValue, " and qStockCode = '" & Replace(CStr(Me.cmbStockCode.EditValue), "'", "''") & "'"))
                        End If

                    End If
                End If
            End If
        End If


    End Sub

#End Region

    ''' <summary>
    ''' Counts decimal digits after the point, ignoring trailing zeros. For example, "12.3400" gives
    ''' "34", which passes a rounding of 2, while "-1.235" gives "235", which fails it. Null and
    ''' DBNull fail, and text without a "." always passes.
    ''' </summary>
    Private Function IsWithinUnitRounding(value As Object, unitRounding As Integer) As Boolean
        If value Is Nothing OrElse IsDBNull(value) Then Return False

        Dim strValue As String = value.ToString().Trim()

        ' Remove any sign characters (-, +)
        strValue = strValue.Replace("-", "").Replace("+", "")

        If strValue.Contains(".") Then
            Dim decimalPart = strValue.Split(".")(1)

            ' Remove trailing 0s
            decimalPart = decimalPart.TrimEnd("0"c)
            Return decimalPart.Length <= unitRounding
        End If

        ' If no decimal point, it's within unit rounding
        Return True
    End Function

    Private Sub GridView_RowStyle(sender As Object, e As RowStyleEventArgs) Handles GridView.RowStyle
        ' Negative handles belong to special rows such as group rows, which have no data row to
        ' look up.
        If e.RowHandle >= 0 Then
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            Dim row As DataRow = view.GetDataRow(e.RowHandle)
            If row IsNot Nothing AndAlso errorIDs.Contains(row("qUTFTrnID")) Then
                ' HighPriority lets this red styling override other row appearances.
                e.HighPriority = True
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If

        End If
    End Sub

    Private Function ValidateUnitRoundingBeforeSave(DTCheck As spUTFMatchingProcessRetailDataTable) As Boolean
        Try

            ' Clearing first ensures that rows fixed since the last check stop being highlighted.
            errorIDs.Clear() 'Clear the list before revalidating
            For Each row As spUTFMatchingProcessRetailRow In DTCheck.Rows
                If Not IsWithinUnitRounding(row.TranUnit, row.UnitRounding) Then
                    errorIDs.Add(row.qUTFTrnID)  'Add the Trans ID if the unit exceeds the unit rounding
                End If
            Next
            If errorIDs.Count > 0 Then
                ' Redrawing the grid makes GridView_RowStyle run again with the new errorIDs list.
                GridView.RefreshData()
                MessageBox.Show("Unit decimal places cannot exceed the fund unit rounding setting. Please check highlighted rows.", "Validation Failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return False
            End If

            Return True
        Catch ex As Exception
            ' The exception is rethrown unchanged, so the caller deals with any failure.
            Throw
        End Try
    End Function


    ' Added to validate the sum of Unit before redirecting to the grid Row Unit
    Private Sub calcSumUnits_Validating(sender As Object, e As CancelEventArgs) Handles calcSumUnits.Validating
        Try
            ' The check applies only while bSumCalc is set; otherwise the value is accepted as is.
            If Not bSumCalc Then Return

            If Not IsWithinUnitRounding(calcSumUnits.Text, dUnitRounding) Then
                ' Cancelling keeps focus in the editor until the digit count fits dUnitRounding.
                e.Cancel = True

                ' The flag blocks a second message box if validation fires again while the first
                ' one is still open.
                If Not bShowingUnitRoundingMsg Then
                    bShowingUnitRoundingMsg = True

                    MessageBox.Show("Unit decimal places cannot exceed fund unit rounding setting of " & dUnitRounding & ".", "Validation Failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    bShowingUnitRoundingMsg = False
                End If

                ' Select all text so user can re-edit easily
                calcSumUnits.SelectAll()

            End If

        Catch ex As Exception
            ' The exception policy decides whether the error is rethrown or handled here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

End Class
