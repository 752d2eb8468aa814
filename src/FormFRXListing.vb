Imports FendarenServiceRef

''' <summary>
''' Lists the FX transactions. As a picker, OK or a double click returns the focused row through
''' ReturnSelectedTran. With the reversal flag set, OK reverses the focused transaction's cash
''' event instead (all events of its group when reversal by group is set).
''' </summary>
Public Class FormFRXListing
    Private m_DRSelected As DataRow = Nothing
    Private m_bReversal As Boolean = False
    Private m_bReversalByGroup As Boolean = False

    Public Sub SetReversalFlag(ByVal v_bReversal As Boolean)
        m_bReversal = v_bReversal
    End Sub

    Public Sub SetReversalByGroup(ByVal v_bByGroup As Boolean)
        m_bReversalByGroup = v_bByGroup
    End Sub

    Public Function ReturnSelectedTran() As DataRow
        Return m_DRSelected
    End Function

    Private Sub LoadGrid()
        Try
            Grid_Data.DataSource = Nothing
            Grid_Data.DataSource = FendarenServices.UtilityService.GetLookUpData("qEventTrxID|qEvtDeclareID|ParcelID|qFundCode|qStockCode|qCPCode|TradeDate|PayDate|SettCurrency|ExchgRateSF|TranBuyCapital|SCNetProceed|WSPrice|WSProfit|Remarks", "BoAAAPositionTrn", Nothing, Nothing, Nothing, "qEventTrxID")
            GridView1.BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub FormFRXListing_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = If(m_bReversal, "FX Transaction Reversal", "FX Transaction Listing")
        If m_bReversal Then BtnOK.Text = "Reverse"
        LoadGrid()
    End Sub

    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click, Grid_Data.DoubleClick
        Try
            If GridView1.FocusedRowHandle < 0 Then Exit Sub
            Dim dr As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
            If Not m_bReversal Then
                m_DRSelected = dr
                Me.Close()
                Exit Sub
            End If

            Dim sTrxID As String = CStr(dr("qEventTrxID"))
            If MessageBox.Show("Confirm Reverse " & sTrxID & "?", "Reverse", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
            ' By group, every listed event of the focused row's deal group (ParcelID) is reversed in one call.
            If m_bReversalByGroup Then
                Dim lst As New List(Of String)
                For Each r As DataRow In dr.Table.Rows
                    If Convert.ToString(r("ParcelID")) = Convert.ToString(dr("ParcelID")) Then lst.Add(CStr(r("qEventTrxID")))
                Next
                sTrxID = String.Join(",", lst)
            End If
            If FendarenServices.CashService.ReverseCashMultipleEvent(sTrxID, False, False) Then
                MessageBox.Show("Done!", "Reverse", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            LoadGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        m_DRSelected = Nothing
        Me.Close()
    End Sub
End Class
