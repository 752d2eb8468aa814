' Shows the currency forward holdings in a grid and lets the user pick one. The grid is filled
' once, when the form loads. OK and a double click share one handler, which copies the focused row
' into m_DTSelected and closes the form.
Imports FendarenServiceRef

''' <summary>
''' Lists the currency forward transactions. OK or a double click returns the focused holding as a
''' one-row table through ReturnSelectedTran; Cancel returns Nothing.
''' </summary>
Public Class FormFWDTrnListing
    Private m_DTSelected As DataTable = Nothing

    ''' <summary>
    ''' Clears the last choice, so a cancelled listing returns Nothing.
    ''' </summary>
    Public Sub Initialize()
        m_DTSelected = Nothing
    End Sub

    Private Sub LoadGrid()
        Try
            Grid_Data.DataSource = Nothing
            ' The "qProductType = 'FWD'" filter limits the rows to forward holdings; the first
            ' argument lists the columns, separated by "|".
            Grid_Data.DataSource = FendarenServices.UtilityService.GetLookUpData("qMasterID|ParcelID|qFundCode|qStockCode|qTrnCode|qCPCode|qEventTrxID|qEvtDeclareID|TradeDate|AccDate|PurchaseDate|MaturityDate|PayDate|UnitFaceValue|TranPrice|fRefPrice|fTranRefPrice|WSPrice|WSProfit|WSSettledValue|SCNetProceed|SettCurrency|ContractNote|ValCode|NCD|CrossTrade|MasterBuyID|vaHedgeTagKey|Remarks", "BoAAAPositionMstHst", Nothing, "qProductType = 'FWD'", Nothing, "qMasterID")
            GridView1.BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Public Function ReturnSelectedTran() As DataTable
        Return m_DTSelected
    End Function

    Private Sub FormFWDTrnListing_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "Currency Forward Transaction Listing"
        LoadGrid()
    End Sub

    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click, Grid_Data.DoubleClick
        Try
            ' A negative handle means no data row is focused. Nothing is selected then, and the
            ' form stays open.
            If GridView1.FocusedRowHandle >= 0 Then
                Dim dr As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
                ' Clone copies only the columns. ImportRow then adds the one row's values, so the
                ' caller gets a separate one-row table rather than a row of the grid's own table.
                m_DTSelected = dr.Table.Clone()
                m_DTSelected.ImportRow(dr)
                Me.Close()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        m_DTSelected = Nothing
        Me.Close()
    End Sub
End Class
