Imports FendarenServiceRef

''' <summary>
''' Lists the currency orders by group. OK or a double click returns the focused group ID through
''' GetListingResult; Cancel returns an empty string.
''' </summary>
Public Class FormCshFOCurOrder
    Private m_sGrpID As String = ""

    ''' <summary>
    ''' Clears the last choice, so a cancelled listing gives an empty result.
    ''' </summary>
    Public Sub Initialize()
        m_sGrpID = ""
    End Sub

    Private Sub LoadGrid()
        Try
            Grid_Data.DataSource = Nothing
            Grid_Data.DataSource = FendarenServices.UtilityService.GetLookUpData("qGroupID|qFundCode|qStockCode|qTrnCode|qCPCode|qProductType", "FoCurOrderTrn", Nothing, Nothing, Nothing, "qGroupID")
            GridView1.BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Public Function GetListingResult() As String
        Return m_sGrpID
    End Function

    Private Sub FormCshFOCurOrder_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "Currency Order Listing"
        LoadGrid()
    End Sub

    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click, Grid_Data.DoubleClick
        Try
            If GridView1.FocusedRowHandle >= 0 Then
                m_sGrpID = CStr(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "qGroupID"))
                Me.Close()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        m_sGrpID = ""
        Me.Close()
    End Sub
End Class
