' Shows the stocks assigned to one model portfolio code, lets the user add, edit or delete them,
' and reports the cash share left over. The constructor sets captions, stores the code and name,
' and loads the grid. Each add, edit or delete path ends by calling FillGrid. FillGrid reloads
' rows from the service, attaches a stock name to each row and recomputes the cash balance. The
' editing dialog is modal, so the reload runs only after it closes.
Imports FendarenServiceRef
Imports FendarenServiceRef.UtilityService
Imports DevExpress.XtraGrid.Columns

Imports FendarenServiceRef.FendarenServices
Imports FendarenServiceRef.FendarenServices.UtilityService

Public Class FormStrategyWizard
    Private m_Code As String
    Private m_Name As String
    ''' <summary>
    ''' Holds the rows bound to the grid; CalCashBal reads this table, so FillGrid must replace it
    ''' before the balance is computed.
    ''' </summary>
    Private DT As New RS_SDFTran.dsSDFTran.aaAAAStrategyStockSdfDataTable

    Private Sub ApplyUIText()

        LblStrategyCode.Text = "Model Code:"
        LblStrategyName.Text = "Model Name:"
        gvColStockCode.Caption = MYLanguage.Col_StockCode
        gvColPercentage.Caption = MYLanguage.Col_TargetPerc
        Me.Text = "Model Portfolio Wizard"
        LblTitle.Text = "Model Portfolio Wizard"
        GroupStrategy.Text = "Model Portfolio Information"
        btnNew.Text = MYLanguage.Btn_AddStock

        ' Button index 0 is edit and index 1 is delete, matching the indexes checked in
        ' RepositoryItemButton_ButtonClick.
        Me.RepositoryItemButton.Buttons(0).SuperTip = GetSuperTips(MYLanguage.Stt_Edit, MYLanguage.Stc_Edit)
        Me.RepositoryItemButton.Buttons(1).SuperTip = GetSuperTips(MYLanguage.Stt_Delete, MYLanguage.Stc_Delete)
        Me.btnNew.SuperTip = GetSuperTips(MYLanguage.Stt_AddNew, MYLanguage.Stc_AddNewStock)

    End Sub
    Public Sub New(ByVal v_sStrategyCode As String, ByVal v_StrategyName As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()
        ' m_Code must be set before FillGrid runs, because FillGrid queries by it.
        m_Code = v_sStrategyCode
        m_Name = v_StrategyName
        lblCode.Text = m_Code
        lblName.Text = m_Name

        FillGrid()
    End Sub

    Private Sub RepositoryItemButton_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RepositoryItemButton.ButtonClick
        Try
            If e.Button.Index = 0 Then 'EditStock
                ' Edit passes the focused row's strategy code and stock code, whereas adding
                ' passes an empty stock code.
                Using frm As New FormStrategyPercent(GridView.GetFocusedRowCellValue("qStrategyCode").ToString, GridView.GetFocusedRowCellValue("qStockCode").ToString)
                    frm.ShowDialog()
                End Using
                FillGrid()
            ElseIf e.Button.Index = 1 Then 'Delete Stock
                If MessageBox.Show(MYLanguage.Str_DeleteRequest & "?", MYLanguage.Stt_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    Dim dt As New RS_SDFTran.dsSDFTran.aaAAAStrategyStockSdfDataTable
                    ' The row is fetched fresh by its two keys; if nothing matches, the empty
                    ' table is still passed to the update call.
                    dt = FendarenServices.SDFTranService.GetStrategyStockByStrategyCodeStockCode(GridView.GetFocusedRowCellValue("qStrategyCode").ToString, GridView.GetFocusedRowCellValue("qStockCode").ToString)
                    If dt.Rows.Count > 0 Then
                        ' Delete only marks the row, so the following update call removes it at
                        ' the service.
                        dt(0).Delete()
                    End If
                    FendarenServices.SDFTranService.UpdateStrategyStockSdf(dt)
                    FillGrid()
                End If

            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub FillGrid()
        Try
            DT = FendarenServices.SDFTranService.GetStrategyStockByStrategyCode(m_Code)

            ' The returned table must not already contain StockName, or Add throws.
            DT.Columns.Add("StockName", GetType(String))
            For Each drRow As RS_SDFTran.dsSDFTran.aaAAAStrategyStockSdfRow In DT.Rows
                ' One GetDesc lookup per row, matching qStockCode in aaAAASecuritySdf.
                drRow.Item("StockName") = FendarenServices.UtilityService.GetDesc("StockName", "aaAAASecuritySdf", "qStockCode", drRow.qStockCode, "")
            Next

            GridStrategy.DataSource = DT
            GridView.BestFitColumns()
            LblCashBalance.Text = "Cash Balance: " + CalCashBal().ToString + "%"
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        Try
            ' lblCode.Text holds m_Code, so the new stock is added to this portfolio.
            Using frm As New FormStrategyPercent(lblCode.Text, "")
                frm.ShowDialog()
            End Using
            FillGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' With no rows the result is 100, and shares summing above 100 make it negative. If the error
    ''' is handled without rethrowing, the function returns 0.
    ''' </summary>
    Private Function CalCashBal() As Double
        Try
            Dim Total As Double = 100
            For i As Integer = 0 To DT.Rows.Count - 1
                ' Each share is subtracted at its full value. Shares of 30 and 25.5 give
                ' 100 - 30 - 25.5 = 44.5, matching the grid footer sum of 55.5.
                Total = Total - CDbl(DT(i)("StrategyPercentage"))
            Next
            CalCashBal = Total
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function

End Class
