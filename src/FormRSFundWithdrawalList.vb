' Lets the user pick a fund withdrawal from a grid that the RadarStockService fills when the form
' loads, then hands the chosen row's fund code, type and gross proceeds back through GetResult.
' The three result fields are the only state shared between the double-click handler, which sets
' them and closes the form, and GetResult, which reads them. The caller should therefore call
' GetResult after the form closes.
Imports DevExpress.XtraEditors
Imports FendarenServiceRef.FendarenServices.RadarStockService
Imports FendarenServiceRef.RS_RadarStock.DsProEqtFo
Public Class FormRSFundWithdrawalList
    ''' <summary>
    ''' These stay empty or zero unless a row is chosen, so closing the form without choosing gives
    ''' empty results.
    ''' </summary>
    Dim sResultFundCode As String = ""
    Dim sResultType As String = ""
    Dim dResultAmount As Double = 0
    Public Sub GetResult(ByRef r_sFundCode As String, ByRef r_sType As String, ByRef r_dAmount As Double)
        Try
            r_sFundCode = sResultFundCode
            r_sType = sResultType
            r_dAmount = dResultAmount
        Catch ex As Exception
            ' The policy returns True when it wants the exception rethrown; otherwise the
            ' exception ends here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub FillGrid()
        Try
            Dim oTable As New sp_PoolWithdrawalListDataTable
            oTable = FendarenServices.RadarStockService.GetFundWithdrawalList()
            ' Clears the old binding before the new table is assigned.
            GridMain.DataSource = ""
            GridMain.DataSource = oTable
            GridViewMain.BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub FormRSFundWithdrawalList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            FillGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridViewMain_DoubleClick(sender As Object, e As EventArgs) Handles GridViewMain.DoubleClick
        Try
            Dim bowClose As Boolean = False
            ' A negative handle means no data row is focused, so nothing is picked.
            If GridViewMain.FocusedRowHandle >= 0 Then
                sResultFundCode = GridViewMain.GetRowCellDisplayText(GridViewMain.FocusedRowHandle, "qFundCode").ToString
                sResultType = GridViewMain.GetRowCellDisplayText(GridViewMain.FocusedRowHandle, "Type").ToString
                ' This value is converted implicitly from the cell's displayed text, so that text
                ' must parse as a number.
                dResultAmount = GridViewMain.GetRowCellDisplayText(GridViewMain.FocusedRowHandle, "GrossProceed")
                ' The match is case-sensitive, and rows already generated need confirmation before
                ' they are overwritten.
                If GridViewMain.GetRowCellDisplayText(GridViewMain.FocusedRowHandle, "Generated").ToString = "YES" Then
                    If XtraMessageBox.Show("Withdrawal Orders for Fund: " & sResultFundCode & " has been generated, do you want to overwrite it?" & vbCrLf &
                                           "This will reset all allocation details.", "Record Exist Detected", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                        ' On No the results are cleared and Return skips Close, so the form stays
                        ' open for another choice.
                        bowClose = True
                        sResultFundCode = ""
                        sResultType = ""
                        dResultAmount = 0
                        Return
                    Else
                        bowClose = True
                    End If
                Else
                    bowClose = True
                End If
                If bowClose Then Me.Close()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
