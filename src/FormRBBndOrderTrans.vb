' Loads bond orders flagged "OA|OK" from the bond service, marks each as Buy or Sell and binds
' them to a grid. Initialized must run first because it fills DTBnd, the table every other member
' reads. Double-clicking a row enriches DTBnd with limit data, filters it to that row's parcel and
' stock, and closes the form. The caller then collects the chosen rows through ReturnSelectedTran,
' while cancelling clears DTBnd so that call returns Nothing.
Option Explicit On

Imports FendarenServiceRef

Public Class FormRBBndOrderTrans
    Dim DTBnd As New DataTable
    Private Sub ApplyUIText()
        Me.Text = MYLanguage.Hdr_BondOrder
        LbTitle.Text = MYLanguage.Hdr_BondOrder
        LbSubTitle.Text = MYLanguage.Str_ListOfOrders

        gccBndOrderID.Caption = MYLanguage.Col_OrderID
        gccTrnCode.Caption = MYLanguage.Col_TranCode
        gccFundCode.Caption = MYLanguage.Col_FundCode
        gccStockCode.Caption = MYLanguage.Col_StockCode
        gccTradeDate.Caption = MYLanguage.Col_TradeDate
        gccMarketValue.Caption = MYLanguage.Col_Cost
        gccOrderUnitFaceValue.Caption = MYLanguage.Col_OrderUnit
        gccOrderPriceMax.Caption = MYLanguage.Col_PriceMax
        gccOrderPriceMin.Caption = MYLanguage.Col_PriceMin
        gccOrderPriceType.Caption = MYLanguage.Col_PriceType
    End Sub
    Public Sub Initialized()
        Try
            ApplyUIText()
            Dim dc As DataColumn
            DTBnd = FendarenServices.RadarBondService.GetFoBndTranbyUploadedFlagwithHolding("OA|OK", "%%", "%%", "%%")

            ' With no rows, the TranMode column is never added, the subtitle keeps no date and the
            ' grid stays unbound.
            If DTBnd.Rows.Count = 0 Then Exit Sub

            dc = New DataColumn("TranMode", GetType(System.String))
            dc.DefaultValue = ""
            DTBnd.Columns.Add(dc)

            For I = 0 To DTBnd.Rows.Count - 1
                ' Only the second character of the code decides the mode, so a code with "P" there
                ' becomes Buy and any other letter leaves TranMode empty; a code shorter than two
                ' characters throws into the catch.
                Select Case DTBnd(I).Item("qTrnCode").ToString.ElementAt(1)
                    Case "P"c : DTBnd(I).Item("TranMode") = "Buy"
                    Case "S"c : DTBnd(I).Item("TranMode") = "Sell"
                End Select
            Next

            LbSubTitle.Text = String.Format("{0} {1}", LbSubTitle.Text, FendarenServices.UtilityService.GetBoBizDate(0, 0))
            gcBndUploadedTrn.DataSource = DTBnd
        Catch ex As Exception
            ' The policy decides whether the error is swallowed or rethrown.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Public Function ReturnSelectedTran() As DataTable
        Dim dTrans As New DataTable

        If DTBnd Is Nothing Then Return Nothing
        ' ToTable copies only rows passing the RowFilter set on double-click; before any
        ' double-click, every row is copied.
        dTrans = DTBnd.DefaultView.ToTable()

        Return dTrans
    End Function
    Private Sub btnCancel_Click(sender As Object, e As EventArgs)
        DTBnd = Nothing
        Me.Close()
    End Sub

    Private Sub gcBndOrderView_DoubleClick(sender As Object, e As EventArgs) Handles gcBndOrderView.DoubleClick
        Dim SelParcID, SelStkCode, Mode As String
        Dim TrnDate As Date, ValueDate As Date, Tenor As Integer
        Try
            If gcBndOrderView.SelectedRowsCount <= 0 Then
                MsgBox(MYLanguage.Str_NoRowSelectedContent, MsgBoxStyle.Information, MYLanguage.Str_NoRowSelected)
                Exit Sub
            End If

            SelParcID = CType(gcBndOrderView.GetFocusedRowCellValue("ParID"), String)
            SelStkCode = CType(gcBndOrderView.GetFocusedRowCellValue("qStockCode"), String)
            TrnDate = CType(gcBndOrderView.GetFocusedRowCellValue("TradeDate"), Date)
            ValueDate = CType(gcBndOrderView.GetFocusedRowCellValue("ValueDate"), Date)
            ' Tenor counts calendar days from trade to value date, e.g. trade on the 1st and value
            ' on the 3rd gives 2.
            Tenor = DateDiff(DateInterval.Day, TrnDate, ValueDate)
            ' Mode becomes "B" or "S"; an empty TranMode has no first character and throws.
            Mode = CType(gcBndOrderView.GetFocusedRowCellValue("TranMode").ToString.ElementAt(0), String)
            FendarenServices.RadarBondService.BndDTwithLimit(DTBnd, SelStkCode, Mode, Tenor, TrnDate, "A", True, gcBndOrderView.GetFocusedRowCellValue("CrossTrade"))

            For i = 0 To DTBnd.Rows.Count - 1
                ' Absolute values turn signed figures positive, e.g. -500 becomes 500.
                DTBnd(i).Item("MaxLimitAdj") = Math.Abs(CDbl(DTBnd(i).Item("MaxLimitAdj")))
                DTBnd(i).Item("AllocateUnit") = DTBnd(i).Item("FaceValue")
                DTBnd(i).Item("Proceed") = Math.Abs(DTBnd(i).Item("Proceed"))
                DTBnd(i).Item("AccruedInt") = DTBnd(i).Item("AccInt")
                DTBnd(i).Item("MarketValue") = Math.Abs(DTBnd(i).Item("BookValue"))
                DTBnd(i).Item("ParcID") = SelParcID
            Next

            ' This filter limits what ReturnSelectedTran copies to rows of the chosen parcel and
            ' stock.
            DTBnd.DefaultView.RowFilter = "ParID ='" & SelParcID & "' and qStockCode ='" & SelStkCode & "'"
            Me.Close()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

End Class
