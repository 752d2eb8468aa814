' Maintains the bond allocation grid of the transaction control: it recalculates rows, validates
' allocated units, colours rows by veto, limit and threshold checks, works out a dealer's
' remaining limits and prints an approval sheet. ChgRowColor calls VetoandLimitChecking, which
' stores its results in the shared flags bVeto, bLimitCheck and bThreshold; the caller reads them
' straight away, so the call must come before the flags are read. The total face value typed in
' shorthand is parsed by ConvertTXTtoDecimal into calcTtlFaceValue, and AllocateUnitValidation
' compares the summed allocations against that value. For printing, the veto, limit and adjustment
' columns are hidden before the document is built and shown again afterwards.
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_BOND.dsBondTransaction
Imports FendarenMultilingual.clsLanguage
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.ListControl
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns

Partial Public Class UcRBBondTransaction
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Writes each row's AllocateUnit back as its own value, so the view's cell-change handling
    ''' runs once for every row. Focus moves through the rows in turn and ends on the last one.
    ''' </summary>
    Private Sub ForceCalc()
        Dim oView As GridView

        If gcBondPurchase.DataSource Is Nothing Then Exit Sub

        oView = gcBondPurchase.DefaultView

        Dim oTable As DataTable
        ' ToTable takes a separate copy of the default view, so the loop reads values that the
        ' grid writes cannot change.
        oTable = CType(gcBondPurchase.DataSource, DataTable).DefaultView.ToTable()

        Dim iRow As Integer = 0, iTotalRows As Integer = oTable.Rows.Count - 1
        Dim r_dAlUnit As Double

        While iRow <= iTotalRows
            r_dAlUnit = oTable(iRow).Item("AllocateUnit")
            oView.FocusedRowHandle = oView.GetRowHandle(iRow)
            oView.SetRowCellValue(oView.GetRowHandle(iRow), "AllocateUnit", r_dAlUnit)
            iRow += 1
        End While
    End Sub

    ''' <summary>
    ''' Runs its checks in order and stops at the first failure, returning False with the message in
    ''' r_sMesg. The checks are: the allocation total must equal the face value, the total must be
    ''' positive, the focused fund must not be duplicated, and in the sell view the total must not
    ''' exceed the summed TTLUnit. For example, a face value of 1,000,000 with rows of 600,000 and
    ''' 400,000 passes the first check.
    ''' </summary>
    Private Function AllocateUnitValidation(ByRef r_sMesg As String) As Boolean
        Dim oView As GridView
        oView = gcBondPurchase.MainView
        Dim sName As String
        Dim iRowIndex As Integer
        Dim dTotalAll As Double
        Dim dTtlSellUnit As Double
        Try
            ' The result is set to False first, so every Exit Function below, and a handled
            ' exception, returns False.
            AllocateUnitValidation = False
            For iRowIndex = 0 To oView.RowCount - 1
                dTotalAll += oView.GetRowCellValue(iRowIndex, "AllocateUnit")
            Next

            'check total allocate unit match with top section total face value
            If dTotalAll <> Convert.ToDouble(calcTtlFaceValue.Value) Then
                r_sMesg = MYLanguage.Str_AllocatedUnitnotMatch
                Exit Function
            End If

            ' This check comes after the match check because a zero face value with all-zero units
            ' passes the match and is only rejected here.
            If dTotalAll <= 0 Then
                r_sMesg = MYLanguage.Str_InvalidAllocateUnit
                Exit Function
            End If

            'check duplicate fundcode
            If CheckDuplicateFund() = False Then
                r_sMesg = MYLanguage.Str_ErrDuplicateFund
                Exit Function
            End If


            ' The sell-unit check runs only when the main view is gcBondSellView. For example, 500
            ' allocated against TTLUnit values of 300 and 100 (total 400) fails.
            If oView.Name = "gcBondSellView" Then
                For iRowIndex = 0 To oView.RowCount - 1
                    dTtlSellUnit += oView.GetRowCellValue(iRowIndex, "TTLUnit")
                Next

                If dTotalAll > dTtlSellUnit Then
                    r_sMesg = MYLanguage.Str_SellUnitErr
                    Exit Function
                End If
            End If

            AllocateUnitValidation = True
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Function

    ''' <summary>
    ''' Gets the bond purchase rows for the fund, stock, day period and accounting date from the
    ''' service and merges them into DTgrid.
    ''' </summary>
    Private Sub LoadVetoLimit(Optional ByVal v_sFund As String = "")
        Try
            Dim dt As DataTable
            Dim iPeriod As Integer

            ' The period is the number of days from the deal date to the value date.
            GetDateDiff(iPeriod)
            dt = DTgrid.Clone
            dt = RadarBondService.InitializeBondPurchaseDT(v_sFund, cmbBndStock.Text.ToString, iPeriod, dtpAccDate.DateTime)
            ' With qFundCode as the primary key, Merge updates the rows whose fund codes already
            ' exist instead of appending copies. Setting the key throws if DTgrid already holds
            ' repeated fund codes.
            DTgrid.PrimaryKey = New DataColumn() {DTgrid.Columns("qFundCode")}
            DTgrid.Merge(dt)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Sorts the default view by every column, then walks it from the end, comparing each row with
    ''' the one before. A row whose values all match the previous row's string forms is deleted. For
    ''' example, rows A, B, A sort to A, A, B, and the second A is removed.
    ''' </summary>
    Private Sub EliminateDuplicatesData(ByVal dt As DataTable)
        Dim strSort As String
        Dim currentColumn As DataColumn
        Dim currentRow As Integer
        Dim dtEliminatingDupsClone As DataTable
        Dim columnNameDelimited As String = ""
        Dim isDupColumn As Boolean
        Dim columnCounter As Integer
        Dim columnCount As Integer

        For Each currentColumn In dt.Columns
            If columnNameDelimited <> "" Then
                columnNameDelimited &= ","
            End If
            columnNameDelimited &= currentColumn.ColumnName
        Next
        dt.DefaultView.Sort = columnNameDelimited

        'Delete duplicates.
        columnCount = dt.Columns.Count
        ' The loop runs backwards so that deleting a row does not shift the positions still to be
        ' visited. It stops at index 1 because each row is compared with the one before it.
        For currentRow = dt.Rows.Count - 1 To 1 Step -1
            isDupColumn = True

            For columnCounter = 0 To columnCount - 1
                ' Values are compared as strings, so DBNull and an empty string count as equal.
                If dt.DefaultView(currentRow)(columnCounter).ToString <> dt.DefaultView(currentRow - 1)(columnCounter).ToString Then
                    isDupColumn = False
                    Exit For
                End If
            Next

            If isDupColumn Then
                dt.DefaultView(currentRow).Delete()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Gives the day count from the deal date to the value date; a value date two days after the
    ''' deal date gives 2, and an earlier value date gives a negative number.
    ''' </summary>
    Private Sub GetDateDiff(ByRef r_iDay As Integer)
        r_iDay = DateDiff(DateInterval.Day, dtpDealDate.DateTime, dtpValueDate.DateTime)
    End Sub

    ''' <summary>
    ''' Shows or hides the adjustment, veto and limit columns of all three column sets together;
    ''' printing hides them around document creation.
    ''' </summary>
    Private Sub SetGridColsVisible(ByVal v_bVisible As Boolean)
        Try
            gccAdjustment.Visible = v_bVisible
            gcSellAdj.Visible = v_bVisible
            gccEditAdj.Visible = v_bVisible
            gccVeto.Visible = v_bVisible
            gccSellVeto.Visible = v_bVisible
            gccEditVeto.Visible = v_bVisible
            gccLimit.Visible = v_bVisible
            gccSellLimit.Visible = v_bVisible
            gccEditLimit.Visible = v_bVisible
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Row-style handler. It skips rows without a Veto value and skips everything when the
    ''' accounting date is before the system date. A row turns red when the veto or limit check
    ''' fails and yellow when the proceeds lie between the threshold and the maximum limit. For
    ''' example, threshold 50 and maximum 100 give yellow for proceeds of 80 and red for 120.
    ''' </summary>
    Private Sub ChgRowColor(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs)
        Try
            Dim sVeto As String
            Dim dProceed As Double
            Dim dMaxLimit As Double
            Dim dThreshold As Double
            Dim oRow As DataRow
            Dim oView = CType(gcBondPurchase.MainView, GridView)

            oRow = oView.GetDataRow(e.RowHandle)
            If oRow Is Nothing Then Exit Sub
            If oRow("Veto") Is Nothing Then Exit Sub
            If IsDBNull(oRow("Veto")) = True Then Exit Sub
            If dtpAccDate.DateTime < dtSysDate.DateTime Then Exit Sub

            sVeto = oView.GetRowCellValue(e.RowHandle, "Veto").ToString
            dProceed = oView.GetRowCellValue(e.RowHandle, "Proceed")
            dMaxLimit = oView.GetRowCellValue(e.RowHandle, "MaxLimitAdj")
            dThreshold = oView.GetRowCellValue(e.RowHandle, "Threshold")

            ' An empty veto string must be excluded here because VetoandLimitChecking reads its
            ' first character.
            If sVeto = "" Then Exit Sub

            VetoandLimitChecking(sVeto, dProceed, dMaxLimit, dThreshold)
            If bLimitCheck = False Or bVeto = False Then
                e.Appearance.BackColor = Color.OrangeRed
                e.Appearance.ForeColor = Color.White
            End If

            ' This test runs after the red one, so a row that fails the veto and is also in the
            ' threshold band ends up yellow.
            If bThreshold = False Then
                e.Appearance.BackColor = Color.Yellow
                e.Appearance.ForeColor = Color.OrangeRed
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Sets the three shared flags from one row's values. The veto fails when the veto text starts
    ''' with "F", except in sell mode. The limit fails only when the proceeds are strictly above the
    ''' maximum, so equal proceeds pass. The threshold flag is False only when the proceeds are
    ''' strictly between the threshold and the maximum.
    ''' </summary>
    Private Sub VetoandLimitChecking(ByVal v_sVeto As String, ByVal v_dProceed As Double, ByVal v_dMaxLimit As Double, ByVal v_dThreshold As Double)
        Try
            'veto checking
            If v_sVeto.ElementAt(0) = "F" And sTrnMode <> "S" Then
                bVeto = False
            Else
                bVeto = True
            End If

            'limit checking
            If v_dProceed > v_dMaxLimit Then
                bLimitCheck = False
            Else
                bLimitCheck = True
            End If

            'threshold checking
            If v_dProceed > v_dThreshold And v_dProceed < v_dMaxLimit Then
                bThreshold = False
            Else
                bThreshold = True
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Counts how many DTgrid rows share the focused row's fund code and reports a duplicate when
    ''' there is more than one. An empty fund code is not counted and passes, and so does a DTgrid
    ''' whose Container is Nothing.
    ''' </summary>
    Private Function CheckDuplicateFund() As Boolean
        Dim oRow As DataRow
        Dim oView = CType(gcBondPurchase.MainView, GridView)
        Dim iCount As Integer = 0
        oRow = oView.GetFocusedDataRow()

        If DTgrid.Container Is Nothing Then Return True

        If oRow("qFundCode") <> "" Then
            For iRowHandle As Integer = 0 To DTgrid.Rows.Count - 1
                If DTgrid(iRowHandle)("qFundCode") = oRow("qFundCode") Then
                    iCount = iCount + 1
                End If
            Next
        End If

        If iCount > 1 Then
            Return False
        Else
            Return True
        End If
    End Function

    Private Function ConvertTXTtoDecimal(ByVal v_sText As String) As Double
        Dim dResult As Double
        ' A one-character entry that is not a number has nothing before its last character and
        ' yields 0. An empty string would make Substring throw, so callers must exclude it.
        If v_sText.Substring(0, v_sText.Length - 1) = "" AndAlso Not IsNumeric(v_sText) Then
            dResult = 0
        ElseIf v_sText.Substring(v_sText.Length - 1) = "_" Then
            dResult = 0
        Else
            ' A K, M or B suffix multiplies the number before it, so "1.5M" gives 1,500,000 and
            ' "2k" gives 2,000. Any other text is converted as a whole by Visual Basic's
            ' string-to-number conversion.
            Select Case v_sText.Substring(v_sText.Length - 1)
                Case "K", "k"
                    dResult = v_sText.Substring(0, v_sText.Length - 1) * 1000
                Case "M", "m"
                    dResult = v_sText.Substring(0, v_sText.Length - 1) * 1000000
                Case "B", "b"
                    dResult = v_sText.Substring(0, v_sText.Length - 1) * 1000000000
                Case Else
                    dResult = v_sText
            End Select
        End If
        Return dResult
    End Function

    ''' <summary>
    ''' A limit of -1 from the service passes without comparison. In buy mode a price above the
    ''' limit fails; in sell mode a price below it fails. With a limit of 101, buying at 101.5 fails
    ''' and selling at 100.5 fails. Any other mode passes.
    ''' </summary>
    Private Function PriceLimitCheck() As Boolean
        Dim dPriceLmt As Double
        dPriceLmt = LimitEngineService.GetPriceLimitByStock_TranType(cmbBndStock.EditValue, sTrnMode)
        If dPriceLmt = -1 Then
            Return True
        End If

        Select Case sTrnMode
            Case "B"
                If Convert.ToDouble(CalcPrice.Value) > dPriceLmt Then
                    Return False
                Else
                    Return True
                End If
            Case "S"
                If Convert.ToDouble(CalcPrice.Value) < dPriceLmt Then
                    Return False
                Else
                    Return True
                End If
            Case Else
                Return True
        End Select
    End Function

    ''' <summary>
    ''' Writes each row's qFundCode back as itself, so the fund-code change handling runs again row
    ''' by row. It stops at the first row with an empty fund code.
    ''' </summary>
    Private Sub RefreshGridLimit()
        Try
            If gcBondPurchase.DataSource Is Nothing Then Exit Sub
            Dim oTable = CType(gcBondPurchase.DataSource, DataTable)
            Dim iRow As Integer = 0
            Dim oView = CType(gcBondPurchase.FocusedView, GridView)
            Dim sFundCode As String
            Dim iTotalRow As Integer = oView.RowCount - 1

            While iRow <= iTotalRow
                sFundCode = oView.GetRowCellValue(iRow, "qFundCode")
                If sFundCode = "" Then Exit Sub
                ' bRefreshIvType is reset to False before each write.
                bRefreshIvType = False
                oView.SetRowCellValue(iRow, "qFundCode", sFundCode)
                oView.FocusedRowHandle = iRow
                iRow += 1
            End While
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Returns the dealer's remaining unit and value limits for one fund and stock. Both start at
    ''' 999999999999 and keep that value when the user has no BND limit rows. Each active limit row
    ''' recomputes its type's result as transaction limit plus additional limit minus the dealer's
    ''' FO total, with negatives set to 0, so a later active row of the same type replaces an
    ''' earlier one.
    ''' </summary>
    Private Sub RefreshDealerLimit_SingleRow(ByVal v_sFundCode As String, ByVal v_sBroker As String, ByVal v_sStockCode As String, ByVal v_sOrderAllo As String, ByVal v_dERate As Double,
                                             ByRef r_dUnit As Double, ByRef r_dValue As Double)
        Try
            r_dUnit = 999999999999.0
            r_dValue = 999999999999.0

            Dim oLimitTable As RS_SDFCompliance.dsSDFCompliance._Limit_TransactionLimitSdfDataTable
            Dim sOriginalBroker As String

            sOriginalBroker = v_sBroker
            oLimitTable = New RS_SDFCompliance.dsSDFCompliance._Limit_TransactionLimitSdfDataTable
            oLimitTable = SDFComplianceService.Get_Limit_TransactionLimit_UserComplianceAssetClass(SecurityManager.CurrentUser.U_ID, "BND")
            If oLimitTable.Rows.Count <= 0 Then Exit Sub

            For iRow As Integer = 0 To oLimitTable.Rows.Count - 1
                If oLimitTable(iRow).ActiveFlag Then
                    If oLimitTable(iRow).CheckLevel = 0 Then
                        ' The broker is restored from the original on every row because a previous
                        ' row may have replaced it with "N/A". A CheckLevel other than 0 checks
                        ' across all brokers.
                        v_sBroker = sOriginalBroker
                    Else
                        v_sBroker = "N/A"
                    End If

                    If oLimitTable(iRow).Type.ToUpper = "UNIT" Then
                        Dim dLimitCheck As Double
                        Dim dFOTotal As Double

                        dLimitCheck = 0
                        dFOTotal = 0
                        dFOTotal = LimitEngineService.GetDealerFOTotal(v_sFundCode, v_sStockCode, v_sBroker, "UNIT",
                                                            SecurityManager.CurrentUser.U_ID, v_sOrderAllo)

                        dLimitCheck = oLimitTable(iRow).TransactionLimit + oLimitTable(iRow).AdditionalLimit - dFOTotal

                        r_dUnit = IIf(dLimitCheck < 0, 0, dLimitCheck)
                    ElseIf oLimitTable(iRow).Type.ToUpper = "VALUE" Then
                        Dim dLimitCheck As Double
                        Dim dFOTotal As Double

                        dLimitCheck = 0
                        dFOTotal = 0
                        dFOTotal = LimitEngineService.GetDealerFOTotal(v_sFundCode, v_sStockCode, v_sBroker, "VALUE",
                                                                       SecurityManager.CurrentUser.U_ID, v_sOrderAllo)

                        dLimitCheck = oLimitTable(iRow).TransactionLimit + oLimitTable(iRow).AdditionalLimit - dFOTotal

                        ' The value limit is converted by dividing by the exchange rate and
                        ' rounding to a whole number, with halves rounded away from zero. For
                        ' example, 5,000,000 + 1,000,000 − 2,000,000 at a rate of 4 gives
                        ' 1,000,000.
                        r_dValue = IIf(Math.Round(dLimitCheck / v_dERate, 0, MidpointRounding.AwayFromZero) < 0, 0, Math.Round(dLimitCheck / v_dERate, 0, MidpointRounding.AwayFromZero))
                    End If
                End If
            Next
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub LinkPrintApproval_CreateDetailArea(sender As Object, e As CreateAreaEventArgs) Handles LinkPrintApproval.CreateDetailArea
        e.Graph.ForeColor = Color.Black
        e.Graph.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Draws a centred footer band 30 units high. DrawPageInfo fills {0} and {1} with the current
    ''' page number and the page total.
    ''' </summary>
    Private Sub LinkPrintApproval_CreateMarginalFooterArea(sender As Object, e As CreateAreaEventArgs) Handles LinkPrintApproval.CreateMarginalFooterArea
        Dim BrickRect As RectangleF

        BrickRect = New RectangleF(0, 0, e.Graph.ClientPageSize.Width, 30)
        e.Graph.BackColor = Color.White
        e.Graph.StringFormat = New BrickStringFormat(StringAlignment.Center)
        Dim footerString As String = "This is computer generated does not required signature" & Chr(13) & Chr(10) &
                                    "Page {0} of {1}"
        e.Graph.DrawPageInfo(PageInfo.NumberOfTotal, footerString, Color.Black,
                               BrickRect, BorderSide.None)
    End Sub

    ''' <summary>
    ''' Draws the bold title in a 40-unit band at the top of the page, then the deal details
    ''' left-aligned in a 168-unit block starting at 50. Any mode other than "B" is titled as a
    ''' sell.
    ''' </summary>
    Private Sub LinkPrintApproval_CreateReportHeaderArea(sender As Object, e As CreateAreaEventArgs) Handles LinkPrintApproval.CreateReportHeaderArea
        Dim BrickRect As RectangleF
        Dim TradeMode As String
        Dim sExportContent As String

        Try
            TradeMode = IIf(sTrnMode = "B", MYLanguage.Str_Purchase, MYLanguage.Str_Sell)
            sExportContent = MYLanguage.Str_Bond & " " & TradeMode & " " & MYLanguage.Str_Transactions & Chr(13) & Chr(10)
            e.Graph.StringFormat = New BrickStringFormat(StringAlignment.Center)
            e.Graph.Font = New Font("Tahoma", 14, FontStyle.Bold)
            BrickRect = New RectangleF(0, 0, e.Graph.ClientPageSize.Width, 40)
            e.Graph.DrawString(sExportContent, Color.Black, BrickRect, BorderSide.None)

            sExportContent = MYLanguage.Str_StockColon & cmbBndStock.Text & " (" & cmbBndStock.GetColumnValue("StockName") & ")" & Chr(13) & Chr(10) &
                             MYLanguage.Lbl_TradeDate & " " & dtpDealDate.DateTime & Chr(13) & Chr(10) &
                             MYLanguage.Lbl_MaturityDate & " " & dtpMaturityDt.DateTime & Chr(13) & Chr(10) &
                             MYLanguage.Lbl_Coupon & " " & CalcCoupon.Value & Chr(13) & Chr(10) &
                             MYLanguage.Lbl_Price & " " & CalcPrice.Value & Chr(13) & Chr(10) &
                             MYLanguage.Lbl_Yield & " " & CalcBuyYield.Text & Chr(13) & Chr(10) &
                             MYLanguage.Lbl_LCD & " " & dtpLCD.DateTime & Chr(13) & Chr(10) &
                             MYLanguage.Lbl_NCD & " " & dtpNCD.DateTime & Chr(13) & Chr(10) &
                             MYLanguage.Lbl_CounterParty & " " & cmbCounterParty.Text & ", " & MYLanguage.Lbl_Dealer & " " & TxtDealerName.Text & Chr(13) & Chr(10) &
                             MYLanguage.Lbl_Remarks & " " & MmEditRemark.Text


            e.Graph.Font = New Font("Tahoma", 10, FontStyle.Regular)
            BrickRect = New RectangleF(0, 50, e.Graph.ClientPageSize.Width, 168)
            e.Graph.StringFormat = New BrickStringFormat(StringAlignment.Near)
            e.Graph.DrawString(sExportContent, Color.Black, BrickRect, BorderSide.None)

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    ''' <summary>
    ''' Deletes the last data row when its fund code is empty, so it does not print. That row is
    ''' removed from the grid's table, not only from the printout. Limit columns are hidden while
    ''' the document is created and previewed, and shown again afterwards.
    ''' </summary>
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click


        Try
            Dim iRowCount As Integer
            Dim dt As DataTable

            dt = CType(gcBondPurchase.DataSource, DataTable)
            iRowCount = dt.Rows.Count - 1
            If iRowCount >= 0 AndAlso dt(iRowCount)("qFundCode") = "" Then
                dt(iRowCount).Delete()
            End If

            SetGridColsVisible(False)
            PrintingSystem1.PageSettings.TopMargin = 150

            PrintingSystem1.PageSettings.LeftMargin = 50
            PrintingSystem1.PageSettings.RightMargin = 50
            LinkPrintApproval.Landscape = True

            LinkPrintApproval.CreateDocument()
            LinkPrintApproval.ShowPreview()
            SetGridColsVisible(True)

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub
    ''' <summary>
    ''' Text typed into the fund-code editor that is not in the list reloads the fund-code list
    ''' using that text; empty text is ignored.
    ''' </summary>
    Private Sub gccCmbFundCode_ProcessNewValue(sender As Object, e As ProcessNewValueEventArgs) Handles gccCmbFundCode.ProcessNewValue
        If Not sender.Text = "" Then
            LoadcmbFundCode(sender.Text)
        End If
    End Sub

    ''' <summary>
    ''' Text that is empty or starts with a comma is not parsed. Skipping empty text also keeps
    ''' ConvertTXTtoDecimal from calling Substring on an empty string.
    ''' </summary>
    Private Sub TxtTotalFaceValue_EditValueChanged(sender As Object, e As EventArgs) Handles TxtTotalFaceValue.EditValueChanged
        Try
            If TxtTotalFaceValue.Text.StartsWith(",") Then Exit Sub
            If TxtTotalFaceValue.Text = "" Then
                Exit Sub
            Else
                calcTtlFaceValue.Value = ConvertTXTtoDecimal(TxtTotalFaceValue.Text)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


End Class
