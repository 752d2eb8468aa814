' Builds a read-only dashboard grid that merges three service result sets into one DataTable with
' a shared column layout: portfolio instructions, equity position instructions and bond position
' instructions. LoadData does all the work. It defines the columns, adds one row per source record
' with status and transaction codes turned into display text, adds names to fund and stock codes
' through UtilityService.GetDesc, and rebinds the grid. The Load handler and the Refresh button
' both call LoadData, so each refresh rebuilds the table from scratch. The Excel button exports
' whatever the grid currently shows.
Imports FendarenServiceRef.FendarenServices.RadarCashService
Imports FendarenServiceRef.FendarenServices.RadarStockService
Imports FendarenServiceRef.FendarenServices.RadarPortFolioService
Imports FendarenControls.FendarenBaseClass.FendarenGlobalText
Imports FendarenControls.FendarenBaseClass.FendarenPriceFormat
Imports FendarenServiceRef
Imports FendarenControls.FendarenBaseClass.FendarenGlobalColorProperty
Imports FendarenServiceRef.FendarenServices.UtilityService
Public Class UcRPBDashBoard

    ''' <summary>
    ''' Rows are appended in source order: portfolio first, then equity, then bond. They are never
    ''' sorted or merged, so a record returned by more than one service appears once per service.
    ''' </summary>
    Private Sub LoadData()
        ' A new table is built on every call, so rows from an earlier load never carry over into
        ' the refreshed grid.
        Dim DtDashBoard As New DataTable

        Dim ColProductType As New DataColumn("ProductType", GetType(System.String))
        DtDashBoard.Columns.Add(ColProductType)
        Dim ColStatus As New DataColumn("Status", GetType(System.String))
        DtDashBoard.Columns.Add(ColStatus)
        Dim ColTrnCode As New DataColumn("TrnCode", GetType(System.String))
        DtDashBoard.Columns.Add(ColTrnCode)
        Dim ColFund As New DataColumn("FundCode", GetType(System.String))
        DtDashBoard.Columns.Add(ColFund)
        Dim ColStock As New DataColumn("StockCode", GetType(System.String))
        DtDashBoard.Columns.Add(ColStock)
        Dim ColQty As New DataColumn("Quantity", GetType(System.Double))
        DtDashBoard.Columns.Add(ColQty)
        Dim ColPriceType As New DataColumn("PriceType", GetType(System.String))
        DtDashBoard.Columns.Add(ColPriceType)
        Dim ColMin As New DataColumn("Min", GetType(System.Double))
        DtDashBoard.Columns.Add(ColMin)
        Dim ColMax As New DataColumn("Max", GetType(System.Double))
        DtDashBoard.Columns.Add(ColMax)
        Dim ColCurrency As New DataColumn("Currency", GetType(System.String))
        DtDashBoard.Columns.Add(ColCurrency)
        Dim ColCP As New DataColumn("CP", GetType(System.String))
        DtDashBoard.Columns.Add(ColCP)
        Dim ColOrderPrice As New DataColumn("OrderPrice", GetType(System.Double))
        DtDashBoard.Columns.Add(ColOrderPrice)
        Dim ColAlloPrice As New DataColumn("AlloPrice", GetType(System.Double))
        DtDashBoard.Columns.Add(ColAlloPrice)
        Dim ColAlloQty As New DataColumn("AlloQty", GetType(System.Double))
        DtDashBoard.Columns.Add(ColAlloQty)
        Dim ColFrequency As New DataColumn("Frequency", GetType(System.Double))
        DtDashBoard.Columns.Add(ColFrequency)
        Dim ColCoupon As New DataColumn("Coupon", GetType(System.Double))
        DtDashBoard.Columns.Add(ColCoupon)
        Dim ColNetProceed As New DataColumn("NetProceed", GetType(System.Double))
        DtDashBoard.Columns.Add(ColNetProceed)
        Dim ColPcm As New DataColumn("PCM", GetType(System.String))
        DtDashBoard.Columns.Add(ColPcm)

        ' Portfolio rows take ProductType from the record itself, while the equity and bond loops
        ' use fixed values. The Rows.Count guard means an empty result simply adds nothing.
        Dim dt As FendarenServiceRef.RS_RadarPortFolio.DsProGenFo.FoAAAInstructionTrnDataTable = FendarenServices.RadarPortFolioService.GetFoAAAInstructionTrnByStatus()
        If dt.Rows.Count > 0 Then
            For i As Int32 = 0 To dt.Rows.Count - 1
                Dim row As DataRow = DtDashBoard.NewRow
                row("ProductType") = dt(i).qProductType
                ' PENDING becomes IN QUEUE and ALLOCATE becomes ORDER TAKEN. Any other status
                ' passes through unchanged, so a record with status CANCEL shows CANCEL.
                If dt(i).Status = "PENDING" Then
                    row("Status") = "IN QUEUE"
                ElseIf dt(i).Status = "ALLOCATE" Then
                    row("Status") = "ORDER TAKEN"
                Else
                    row("Status") = dt(i).Status
                End If

                ' The transaction code is copied as-is here. The equity and bond loops translate
                ' their codes to BUY or SELL instead.
                row("TrnCode") = dt(i).qTrnCode
                ' Shown as "code - name", for example a fund code F01 whose looked-up name is
                ' Growth displays as "F01 - Growth". Each row makes three GetDesc calls (fund
                ' name, stock name, currency), so load time grows with the number of rows.
                row("FundCode") = dt(i).qFundCode + " - " + FendarenServices.UtilityService.GetDesc("FundName", "aaAAAFundSdf", "qFundCode", dt(i).qFundCode, "")
                row("StockCode") = dt(i).qStockCode + " - " + FendarenServices.UtilityService.GetDesc("StockName", "aaAAASecuritySdf", "qStockCode", dt(i).qStockCode, "")
                row("Quantity") = dt(i).Unit
                row("Currency") = FendarenServices.UtilityService.GetDesc("StockCurrency", "aaAAASecuritySdf", "qStockCode", dt(i).qStockCode, "")
                row("CP") = dt(i).qCPCode
                ' These numeric columns are set to zero rather than left null, so portfolio rows
                ' show 0 in the grid instead of blank cells.
                row("OrderPrice") = 0
                row("AlloPrice") = 0
                row("AlloQty") = 0
                row("Frequency") = 0
                row("Coupon") = 0
                row("NetProceed") = 0
                row("PCM") = dt(i).qRepresentativeID
                DtDashBoard.Rows.Add(row)
            Next
        End If

        ' Equity rows are always tagged EQT, whatever the source holds.
        Dim dtEquity As FendarenServiceRef.RS_RadarStock.DsProEqtFo.FoEqtPositionTrn_InstructionDataTable = FendarenServices.RadarStockService.GetFoEqtPositionTrn_Instruction()
        If dtEquity.Rows.Count > 0 Then
            For i As Int32 = 0 To dtEquity.Rows.Count - 1
                Dim row As DataRow = DtDashBoard.NewRow
                row("ProductType") = "EQT"
                If dtEquity(i).Status = "PENDING" Then
                    row("Status") = "IN QUEUE"
                ElseIf dtEquity(i).Status = "ALLOCATE" Then
                    row("Status") = "ORDER TAKEN"
                Else
                    row("Status") = dtEquity(i).Status
                End If

                ' Only SP maps to BUY. Every other code, including an empty or unexpected one, is
                ' shown as SELL.
                If dtEquity(i).qTrnCode = "SP" Then
                    row("TrnCode") = "BUY"
                Else
                    row("TrnCode") = "SELL"
                End If

                row("FundCode") = dtEquity(i).qFundCode + " - " + FendarenServices.UtilityService.GetDesc("FundName", "aaAAAFundSdf", "qFundCode", dtEquity(i).qFundCode, "")
                row("StockCode") = dtEquity(i).qStockCode + " - " + FendarenServices.UtilityService.GetDesc("StockName", "aaAAASecuritySdf", "qStockCode", dtEquity(i).qStockCode, "")
                row("Currency") = FendarenServices.UtilityService.GetDesc("StockCurrency", "aaAAASecuritySdf", "qStockCode", dtEquity(i).qStockCode, "")
                row("CP") = dtEquity(i).qCPCode
                row("OrderPrice") = dtEquity(i).OrderPrice
                row("AlloPrice") = dtEquity(i).AlloPrice
                ' The AlloQty column receives the source's AlloMv field for equity rows.
                row("AlloQty") = dtEquity(i).AlloMv
                row("Frequency") = 0
                row("Coupon") = 0
                row("NetProceed") = dtEquity(i).NetProceed
                row("PCM") = dtEquity(i).qRepresentativeID
                DtDashBoard.Rows.Add(row)

            Next
        End If

        ' Bond rows are always tagged EQT's counterpart BND. Unlike the other two loops, this
        ' status mapping has no PENDING case, so a pending bond shows PENDING rather than IN
        ' QUEUE.
        Dim DtList As FendarenServiceRef.RS_RadarStock.DsProEqtFo.FoBndPositionTrn_InstructionDataTable = FendarenServices.RadarStockService.GetFoBndPositionTrn_Instruction()
        If DtList.Rows.Count > 0 Then
            For i As Int32 = 0 To DtList.Rows.Count - 1
                Dim row As DataRow = DtDashBoard.NewRow
                row("ProductType") = "BND"
                If DtList(i).Status = "ALLOCATE" Then
                    row("Status") = "ORDER TAKEN"
                Else
                    row("Status") = DtList(i).Status
                End If

                ' Only BP maps to BUY. Every other code becomes SELL.
                If DtList(i).qTrnCode = "BP" Then
                    row("TrnCode") = "BUY"
                Else
                    row("TrnCode") = "SELL"
                End If

                row("FundCode") = DtList(i).qFundCode + " - " + FendarenServices.UtilityService.GetDesc("FundName", "aaAAAFundSdf", "qFundCode", DtList(i).qFundCode, "")
                row("StockCode") = DtList(i).qStockCode + " - " + FendarenServices.UtilityService.GetDesc("StockName", "aaAAASecuritySdf", "qStockCode", DtList(i).qStockCode, "")
                row("Quantity") = DtList(i).Unit
                row("Currency") = FendarenServices.UtilityService.GetDesc("StockCurrency", "aaAAASecuritySdf", "qStockCode", DtList(i).qStockCode, "")
                row("CP") = DtList(i).qCPCode
                ' Bond values land in the shared columns under different source names:
                ' OrderPriceMin becomes OrderPrice, Price becomes AlloPrice, FaceValue becomes
                ' AlloQty and Proceed becomes NetProceed. Frequency and Coupon get non-zero values
                ' only from bond rows.
                row("OrderPrice") = DtList(i).OrderPriceMin
                row("AlloPrice") = DtList(i).Price
                row("AlloQty") = DtList(i).FaceValue
                row("Frequency") = DtList(i).Frequency
                row("Coupon") = DtList(i).Coupon
                row("NetProceed") = DtList(i).Proceed
                row("PCM") = DtList(i).qRepresentativeID
                DtDashBoard.Rows.Add(row)

            Next
        End If

        ' The grid is unbound from the previous table before the new one is assigned.
        ' BestFitColumns then sizes each column to the freshly bound content, so it must run after
        ' the assignment.
        GridDash.DataSource = Nothing
        GridDash.DataSource = DtDashBoard
        GridViewDash.BestFitColumns()
    End Sub

    ''' <summary>
    ''' Any exception from loading is passed to ExceptionPolicy under PresentationPolicy. It is
    ''' rethrown only when the policy returns True; otherwise it is swallowed and the grid keeps its
    ''' previous contents.
    ''' </summary>
    Private Sub UcRPBMain_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            LoadData()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Refreshing reruns the full LoadData rebuild, including every service call and lookup, with
    ''' the same exception handling as the initial load.
    ''' </summary>
    Private Sub BtnRefresh_Click(sender As System.Object, e As System.EventArgs) Handles BtnRefresh.Click
        Try
            LoadData()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnExcel_Click(sender As System.Object, e As System.EventArgs) Handles BtnExcel.Click
        Try
            ' The dialog result itself is not read. Cancelling leaves FileName empty on this new
            ' dialog, which the check below turns into an early exit.
            Dim Dial As New System.Windows.Forms.SaveFileDialog
            Dial.Filter = "Excel file|*.xls"
            Dial.ShowDialog()
            If Dial.FileName = "" Then Exit Sub
            ' Exports the grid as currently displayed to the chosen .xls path. Any write error
            ' goes to the same exception policy.
            GridDash.ExportToXls(Dial.FileName)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
