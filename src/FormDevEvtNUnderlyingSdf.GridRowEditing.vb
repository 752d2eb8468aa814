' Keeps each underlying's price boxes, its period grid and the coupon grid consistent while the
' user edits the form. Changing a spot price or strike percentage recomputes the derived price
' boxes. Controls belonging to one underlying are paired by the last character of their names. The
' grid views get their Delete, Insert and cell-change handlers from
' AttachEventHandlersToAllGridViews rather than from Handles clauses, so that method has to run
' before those keys or edits do anything. An edit to a period date rolls into the neighbouring row
' and, when chkSameObvPeriod is checked, into the same row of every other grid on the xtcUL tabs;
' the form-level bLoad, sCountryID and dtDefaultDate values are shared by these paths.
Imports DevExpress.Utils.Svg.CommonSvgImages
Imports DevExpress.Services.Internal
Imports Newtonsoft.Json
Imports DevExpress.Utils.DirectXPaint.Svg

Partial Public Class FormDevEvtNUnderlyingSdf
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Recomputes the KI, KO, strike and call-strike prices as percentage times spot, each rounded
    ''' to 4 places with midpoints away from zero. For example, a KI percentage of 0.8 and a spot of
    ''' 12.345 give a KI price of 9.876. Nothing runs while bLoad is set.
    ''' </summary>
    Private Sub txtULSpotPrice_EditValueChanged(sender As Object, e As EventArgs)
        Try
            If Not bLoad Then
                ' Only the final character of the sender's name is used as the suffix, so
                ' txtULSpotPrice2 gives "2" and every lookup below appends it; a two-digit suffix
                ' such as 10 would yield "0".
                Dim iUL As String = sender.Name.Substring(sender.Name.Length - 1)
                Dim txtSpot As DevExpress.XtraEditors.TextEdit = CType(Me.Controls.Find("txtULSpotPrice" & iUL, True).FirstOrDefault(), DevExpress.XtraEditors.TextEdit)
                Dim txtKi As DevExpress.XtraEditors.TextEdit = CType(Me.Controls.Find("txtKIPrice" & iUL, True).FirstOrDefault(), DevExpress.XtraEditors.TextEdit)
                Dim txtKo As DevExpress.XtraEditors.TextEdit = CType(Me.Controls.Find("txtKOPrice" & iUL, True).FirstOrDefault(), DevExpress.XtraEditors.TextEdit)
                Dim txtStrike As DevExpress.XtraEditors.TextEdit = CType(Me.Controls.Find("txtStrikePrice" & iUL, True).FirstOrDefault(), DevExpress.XtraEditors.TextEdit)
                Dim txtCallStrike As DevExpress.XtraEditors.TextEdit = CType(Me.Controls.Find("txtCallStrikePrice" & iUL, True).FirstOrDefault(), DevExpress.XtraEditors.TextEdit)
                Dim txtKIPerc As DevExpress.XtraEditors.TextEdit = CType(Me.Controls.Find("txtKIPerc" & iUL, True).FirstOrDefault(), DevExpress.XtraEditors.TextEdit)
                Dim txtKOPerc As DevExpress.XtraEditors.TextEdit = CType(Me.Controls.Find("txtKOPerc" & iUL, True).FirstOrDefault(), DevExpress.XtraEditors.TextEdit)
                Dim txtStrikePerc As DevExpress.XtraEditors.TextEdit = CType(Me.Controls.Find("txtStrikePerc" & iUL, True).FirstOrDefault(), DevExpress.XtraEditors.TextEdit)
                ' The call-strike percentage box is looked up as txtCallStrikePricePerc, which
                ' differs from the naming pattern of the other percentage boxes.
                Dim txtCallStrikePerc As DevExpress.XtraEditors.TextEdit = CType(Me.Controls.Find("txtCallStrikePricePerc" & iUL, True).FirstOrDefault(), DevExpress.XtraEditors.TextEdit)
                ' None of the looked-up boxes is checked for Nothing here, so a suffix with no
                ' matching control ends in the Catch block and no price is updated from that point
                ' onward.
                txtKi.EditValue = Math.Round(txtKIPerc.EditValue * txtSpot.EditValue, 4, MidpointRounding.AwayFromZero)
                txtKo.EditValue = Math.Round(txtKOPerc.EditValue * txtSpot.EditValue, 4, MidpointRounding.AwayFromZero)
                txtStrike.EditValue = Math.Round(txtStrikePerc.EditValue * txtSpot.EditValue, 4, MidpointRounding.AwayFromZero)
                txtCallStrike.EditValue = Math.Round(txtCallStrikePerc.EditValue * txtSpot.EditValue, 4, MidpointRounding.AwayFromZero)
            End If
        Catch ex As Exception
            ' The exception policy decides whether the error is rethrown; a bare Throw keeps the
            ' original stack trace when it is.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Runs only for cmbStockCode1. It stores the selected code in m_sStockCode and then calls
    ''' Initialise and LoadData in that order. An empty (Nothing) selection leaves the form as it
    ''' is.
    ''' </summary>
    Private Sub cmbStockCode_LostFocus(sender As Object, e As EventArgs) Handles cmbStockCode1.LostFocus
        Try
            If Not cmbStockCode1.EditValue Is Nothing Then
                m_sStockCode = cmbStockCode1.EditValue
                Call Initialise()
                Call LoadData()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Delete removes the focused row. The focused row handle is converted to a data source index
    ''' because DeleteGridRow indexes DataTable.Rows directly. Setting Handled stops the grid from
    ''' processing the key any further.
    ''' </summary>
    Private Sub gvDevEvtMngt_KeyDown(sender As Object, e As KeyEventArgs)
        Try
            Dim gvView As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            Dim gcParent As DevExpress.XtraGrid.GridControl = gvView.GridControl
            Dim iFocusedRowHandle As Integer = gvView.GetDataSourceRowIndex(gvView.FocusedRowHandle)
            If e.KeyCode = Keys.Delete Then
                Call DeleteGridRow(gcParent, iFocusedRowHandle)
                e.Handled = True
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Insert is handled on key-up, whereas Delete is handled on key-down. The new row is appended
    ''' to the table bound to the view's grid control.
    ''' </summary>
    Private Sub gvDevEvtMngt_KeyUp(sender As Object, e As KeyEventArgs)
        Try
            Dim gvView As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            Dim gcParent As DevExpress.XtraGrid.GridControl = gvView.GridControl
            Dim iLastRowHandle As Integer = gvView.RowCount - 1
            If e.KeyCode = Keys.Insert Then
                Call AddNewGridRow(gcParent)
                e.Handled = True
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Appends a row with type-based defaults: strings get "N/A", Decimal, Double and Int32 columns
    ''' get zero, and DateTime columns get dtDefaultDate. Any other type, such as Boolean or Int64,
    ''' gets DBNull.
    ''' </summary>
    Private Sub AddNewGridRow(grid As DevExpress.XtraGrid.GridControl)
        If grid.MainView IsNot Nothing AndAlso TypeOf grid.MainView Is DevExpress.XtraGrid.Views.Grid.GridView Then
            Dim gridView As DevExpress.XtraGrid.Views.Grid.GridView = DirectCast(grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
            ' Ensure the grid has a data source
            If gridView.DataSource IsNot Nothing AndAlso TypeOf grid.DataSource Is DataTable Then
                Dim sourceTable As DataTable = DirectCast(grid.DataSource, DataTable)
                ' Create a new row
                Dim newRow As DataRow = sourceTable.NewRow()
                ' Initialize columns with default values
                For Each column As DataColumn In sourceTable.Columns
                    Select Case Type.GetTypeCode(column.DataType)
                        Case TypeCode.String
                            newRow(column) = "N/A"  ' Default string
                        Case TypeCode.Decimal
                            newRow(column) = 0D
                        Case TypeCode.Double
                            newRow(column) = 0R
                        Case TypeCode.Int32
                            newRow(column) = 0
                        Case TypeCode.DateTime
                            newRow(column) = dtDefaultDate
                        Case Else
                            newRow(column) = DBNull.Value
                    End Select
                Next
                ' Increment PeriodNo
                If sourceTable.Columns.Contains("PeriodNo") Then
                    ' Numbering follows the highest existing PeriodNo. With a highest PeriodNo of
                    ' 5, the new row gets 6.
                    Dim oMaxPeriodNo As Object = sourceTable.Compute("MAX(PeriodNo)", "")
                    ' On an empty table, MAX returns DBNull, so the first row added gets PeriodNo
                    ' 1.
                    newRow("PeriodNo") = If(IsDBNull(oMaxPeriodNo), 0, Convert.ToInt32(oMaxPeriodNo)) + 1
                End If
                ' Add the new row to the DataTable
                sourceTable.Rows.Add(newRow)
                ' Refresh the grid view
                gridView.RefreshData()
            End If
        End If
    End Sub

    ''' <summary>
    ''' v_iRow is a position in DataTable.Rows, not a grid row handle. RemoveAt takes the row out of
    ''' the collection outright, so the removal is not kept as a Deleted row state. A negative or
    ''' too-large index does nothing.
    ''' </summary>
    Private Sub DeleteGridRow(grid As DevExpress.XtraGrid.GridControl, v_iRow As Integer)
        If grid.MainView IsNot Nothing AndAlso TypeOf grid.MainView Is DevExpress.XtraGrid.Views.Grid.GridView Then
            Dim gridView As DevExpress.XtraGrid.Views.Grid.GridView = DirectCast(grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
            ' Ensure the grid has a data source
            If gridView.DataSource IsNot Nothing AndAlso TypeOf grid.DataSource Is DataTable Then
                Dim sourceTable As DataTable = DirectCast(grid.DataSource, DataTable)
                ' Ensure the selected row index is valid
                If v_iRow >= 0 AndAlso v_iRow < sourceTable.Rows.Count Then
                    ' Remove the row from the DataTable
                    sourceTable.Rows.RemoveAt(v_iRow)
                    ' Refresh the grid view
                    gridView.RefreshData()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Starts the recursive walk at the form's top-level controls. It can be called more than once
    ''' without stacking handlers.
    ''' </summary>
    Private Sub AttachEventHandlersToAllGridViews()
        AttachEventHandlersToGridControls(Me.Controls)
    End Sub

    ''' <summary>
    ''' Every GridView main view found is wired to the same three handlers, the coupon grid
    ''' included. Which grid raised an event is told apart later by the view's name.
    ''' </summary>
    Private Sub AttachEventHandlersToGridControls(ctrlCollection As Control.ControlCollection)
        For Each ctrl As Control In ctrlCollection
            If TypeOf ctrl Is DevExpress.XtraGrid.GridControl Then
                Dim gridControl As DevExpress.XtraGrid.GridControl = CType(ctrl, DevExpress.XtraGrid.GridControl)
                If gridControl.MainView IsNot Nothing AndAlso TypeOf gridControl.MainView Is DevExpress.XtraGrid.Views.Grid.GridView Then
                    Dim gridView As DevExpress.XtraGrid.Views.Grid.GridView = CType(gridControl.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                    ' Detach event handlers to prevent multiple subscriptions
                    RemoveHandler gridView.KeyDown, AddressOf gvDevEvtMngt_KeyDown
                    ' Each handler is removed before it is added, so repeated calls leave exactly
                    ' one subscription. Removing a handler that was never attached has no effect.
                    RemoveHandler gridView.KeyUp, AddressOf gvDevEvtMngt_KeyUp
                    RemoveHandler gridView.CellValueChanged, AddressOf gvDevEvtMngt_CellValueChanged
                    ' Attach the event handlers
                    AddHandler gridView.KeyDown, AddressOf gvDevEvtMngt_KeyDown
                    AddHandler gridView.KeyUp, AddressOf gvDevEvtMngt_KeyUp
                    AddHandler gridView.CellValueChanged, AddressOf gvDevEvtMngt_CellValueChanged
                End If
            End If
            ' If the control has children (like panels, tab pages, etc.), search recursively
            If ctrl.HasChildren Then
                ' Recursing into child collections reaches grids placed inside panels and tab
                ' pages, such as those on the xtcUL pages.
                AttachEventHandlersToGridControls(ctrl.Controls)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Clears the stock code and reinitialises the form. Unlike the stock-code LostFocus handler,
    ''' it does not call LoadData.
    ''' </summary>
    Private Sub btnReset_Click(sender As Object, e As EventArgs) Handles btnReset.Click
        Try
            m_sStockCode = ""
            Call Initialise()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Handles date edits in one period grid. controlSuffix is 0 for the coupon grid, otherwise it
    ''' is the underlying's number. Editing EndDate sets the next row's StartDate and this row's
    ''' SettlementDate. Editing StartDate sets EndDate, and the optional sync copies the dates into
    ''' the other grids.
    ''' </summary>
    Private Sub ViewCellValue(ByVal v_GridView As DevExpress.XtraGrid.Views.Grid.GridView, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs, controlSuffix As Integer)
        Try
            If Not bLoad Then
                Dim focusedRow As DataRow = v_GridView.GetFocusedDataRow()
                Dim rowIndex As Integer = v_GridView.GetFocusedDataSourceRowIndex()
                ' The next row is found by turning data source index + 1 back into a row handle.
                ' On the last row this gives no row, which the checks below allow for.
                Dim nextRow As DataRow = v_GridView.GetDataRow(v_GridView.GetRowHandle(rowIndex + 1))
                Dim firstRow As DataRow = v_GridView.GetDataRow(v_GridView.GetRowHandle(rowIndex))
                Dim txtSettLag As DevExpress.XtraEditors.TextEdit
                If controlSuffix = 0 Then
                    ' The coupon grid has no settlement-lag box of its own, so it uses underlying
                    ' 1's txtKOSettLag1.
                    txtSettLag = CType(Me.Controls.Find("txtKOSettLag" & 1, True).FirstOrDefault(), DevExpress.XtraEditors.TextEdit)
                    Dim MyView = CType(Me.Controls.Find("gcCpnEvtMngt", True).FirstOrDefault(), DevExpress.XtraGrid.GridControl).MainView
                Else
                    txtSettLag = CType(Me.Controls.Find("txtKOSettLag" & controlSuffix, True).FirstOrDefault(), DevExpress.XtraEditors.TextEdit)
                    Dim MyView = CType(Me.Controls.Find("gcDevEvtMngt" & controlSuffix, True).FirstOrDefault(), DevExpress.XtraGrid.GridControl).MainView
                End If
                Dim startDate As DateTime
                ' For example, an EndDate of 31 March makes the next row start on 1 April. The
                ' settlement date is then derived from the end date through GetWorkDay, using the
                ' lag and sCountryID.
                If e.Column.FieldName = "EndDate" Then
                    If rowIndex <> v_GridView.RowCount - 1 Then
                        If Not firstRow Is Nothing AndAlso Not nextRow Is Nothing Then
                            If Not IsDBNull(firstRow("EndDate")) Then
                                startDate = Convert.ToDateTime(firstRow("EndDate"))
                                If controlSuffix = 0 Then
                                    nextRow("StartDate") = startDate.AddDays(1)
                                Else
                                    nextRow("StartDate") = startDate.AddDays(1)
                                End If
                            End If
                        End If
                    End If
                    Dim ispin As Integer = 0
                    ' An empty or non-integer lag box falls back to a lag of 2.
                    If Not Integer.TryParse(txtSettLag.Text, ispin) Then
                        ispin = 2
                    End If
                    If Not IsDBNull(focusedRow("EndDate")) Then
                        Dim dtTemp As DateTime = Convert.ToDateTime(focusedRow("EndDate"))
                        focusedRow("SettlementDate") = FendarenServiceRef.FendarenServices.UtilityService.GetWorkDay(dtTemp, ispin, sCountryID)
                    End If
                End If
                ' For example, a StartDate of 15 January passes 15 February and a lag of 0 to
                ' GetWorkDay for EndDate. Because the new value goes through SetRowCellValue, the
                ' grid reports an EndDate change in turn, which updates the settlement date and
                ' the next row's start.
                If e.Column.FieldName = "StartDate" Then
                    If Not IsDBNull(focusedRow("StartDate")) Then
                        Dim strtDate As DateTime
                        strtDate = Convert.ToDateTime(focusedRow("StartDate"))
                        v_GridView.SetRowCellValue(v_GridView.FocusedRowHandle, "EndDate", FendarenServiceRef.FendarenServices.UtilityService.GetWorkDay(DateAdd(DateInterval.Month, 1, strtDate), 0, sCountryID))
                    End If
                End If
                ' When periods are shared, the row at the same position in each other tab's grid
                ' takes the edited row's three dates, and its following row starts the day after
                ' the edited EndDate. The xtpCoupon page maps to gcCpnEvtMngt; every other page
                ' maps to gcDevEvtMngt plus its last name character.
                If chkSameObvPeriod.Checked Then
                    If (e.Column.FieldName = "StartDate" Or e.Column.FieldName = "EndDate" Or e.Column.FieldName = "SettlementDate") Then
                        For Each xtpPages In xtcUL.TabPages
                            Dim Name As String = xtpPages.Name
                            If Name <> "xtpCoupon" Then
                                Dim sTemp As String = Name.Substring(Name.Length - 1)
                                Dim gvView As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(CType(Me.Controls.Find("gcDevEvtMngt" & sTemp, True).FirstOrDefault(), DevExpress.XtraGrid.GridControl).MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                                ' Rows are matched by position: rowIndex from the edited grid is
                                ' used as the row handle in each target grid.
                                Dim drcurrentrow As DataRow = gvView.GetDataRow(rowIndex)
                                Dim drnextRow As DataRow = gvView.GetDataRow(rowIndex + 1)
                                ' Comparing the page suffix with controlSuffix skips the grid
                                ' being edited. A page name ending in a non-digit makes CDbl
                                ' throw, which is caught below.
                                If CDbl(sTemp) <> controlSuffix Then
                                    If focusedRow IsNot Nothing And drcurrentrow IsNot Nothing Then
                                        drcurrentrow("StartDate") = focusedRow("StartDate")
                                        drcurrentrow("EndDate") = focusedRow("EndDate")
                                        drcurrentrow("SettlementDate") = focusedRow("SettlementDate")
                                        ' AcceptChanges commits the copied values, so these rows
                                        ' show no pending changes in their DataTable.
                                        drcurrentrow.AcceptChanges()
                                    End If
                                    If drnextRow IsNot Nothing Then
                                        If Not IsDBNull(focusedRow("EndDate")) Then
                                            Dim currentEndDate As DateTime = Convert.ToDateTime(focusedRow("EndDate"))
                                            drnextRow("StartDate") = currentEndDate.AddDays(1)
                                            drnextRow.AcceptChanges()
                                        End If
                                    End If
                                End If
                            Else
                                ' The coupon page stands for suffix 0, so it is skipped only when
                                ' the coupon grid itself was edited.
                                Dim sTemp As String = 0
                                Dim gvView As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(CType(Me.Controls.Find("gcCpnEvtMngt", True).FirstOrDefault(), DevExpress.XtraGrid.GridControl).MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                                Dim drcurrentrow As DataRow = gvView.GetDataRow(rowIndex)
                                Dim drnextRow As DataRow = gvView.GetDataRow(rowIndex + 1)
                                If CDbl(sTemp) <> controlSuffix Then
                                    If focusedRow IsNot Nothing And drcurrentrow IsNot Nothing Then
                                        drcurrentrow("StartDate") = focusedRow("StartDate")
                                        drcurrentrow("EndDate") = focusedRow("EndDate")
                                        drcurrentrow("SettlementDate") = focusedRow("SettlementDate")
                                        drcurrentrow.AcceptChanges()
                                    End If
                                    If drnextRow IsNot Nothing Then
                                        If Not IsDBNull(focusedRow("EndDate")) Then
                                            Dim currentEndDate As DateTime = Convert.ToDateTime(focusedRow("EndDate"))
                                            drnextRow("StartDate") = currentEndDate.AddDays(1)
                                            drnextRow.AcceptChanges()
                                        End If
                                    End If
                                End If
                            End If
                        Next
                    End If
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' The suffix comes from the view's name: gvCpnEvtMngt gives 0, and gvDevEvtMngt3 gives "3".
    ''' The string is converted to ViewCellValue's Integer parameter. Columns are re-fitted
    ''' afterwards so that the updated dates are fully shown.
    ''' </summary>
    Private Sub gvDevEvtMngt_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs)
        Try
            Dim gvView As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            Dim gcParent As DevExpress.XtraGrid.GridControl = gvView.GridControl
            Dim Qty As String = IIf(sender.name = "gvCpnEvtMngt", 0, sender.Name.Substring(sender.Name.Length - 1))
            ViewCellValue(gvView, e, Qty)
            gvView.BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Recomputes only the strike price, as spot times strike percentage rounded to 4 places. For
    ''' example, a spot of 50 and a percentage of 0.955 give 47.75. A missing box or a value that
    ''' does not parse as Decimal leaves the strike price unchanged.
    ''' </summary>
    Private Sub txtStrikePerc_EditValueChanged(sender As Object, e As EventArgs)
        Try
            If Not bLoad Then
                Dim iUL As String = sender.Name.Substring(sender.Name.Length - 1)
                Dim txtSpot As DevExpress.XtraEditors.TextEdit = CType(Me.Controls.Find("txtULSpotPrice" & iUL, True).FirstOrDefault(), DevExpress.XtraEditors.TextEdit)
                Dim txtStrike As DevExpress.XtraEditors.TextEdit = CType(Me.Controls.Find("txtStrikePrice" & iUL, True).FirstOrDefault(), DevExpress.XtraEditors.TextEdit)
                Dim txtStrikePerc As DevExpress.XtraEditors.TextEdit = CType(Me.Controls.Find("txtStrikePerc" & iUL, True).FirstOrDefault(), DevExpress.XtraEditors.TextEdit)
                If txtSpot IsNot Nothing AndAlso txtStrike IsNot Nothing AndAlso txtStrikePerc IsNot Nothing Then
                    ' Try to parse the Spot and StrikePerc values to decimal
                    Dim Spot As Decimal
                    Dim StrikePerc As Decimal
                    If Decimal.TryParse(txtSpot.EditValue, Spot) AndAlso Decimal.TryParse(txtStrikePerc.EditValue, StrikePerc) Then
                        ' Calculate the Strike value as the product of Spot and StrikePerc
                        txtStrike.EditValue = Math.Round(Spot * StrikePerc, 4, MidpointRounding.AwayFromZero)
                    End If
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

End Class
