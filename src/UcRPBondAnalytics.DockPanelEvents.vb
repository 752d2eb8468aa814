' Event handlers for a bond analytics user control, wiring grids, dock panels, flyout panels,
' charts and editors to recalculation and print-preview routines held elsewhere in the class. Dock
' panel custom buttons are dispatched on their caption text, and some handlers tell their senders
' apart by control name, so renaming a button caption or a control changes behaviour silently. The
' fixed annualised panels are resolved to an index into parallel arrays (arDP, arGV, arGC, arDPC,
' arFACC, arFACol, arFAColCaption), and every array must keep the same order for one index to
' address matching panel, grid, chart and column. The fpFAItems flyout and its single-choice
' checklist are shared between choosing a panel's column and choosing the operation type column,
' with OwnerControl recording which one opened it. Every handler routes exceptions through
' ExceptionPolicy with "PresentationPolicy" and rethrows only when that call returns True.
Imports System.ComponentModel
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.ButtonPanel
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraLayout
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraBars.Docking
Imports FendarenControls.ucControls
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_RadarDerivative
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraCharts
Imports FendarenCommonLib

Partial Public Class UcRPBondAnalytics
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region " Radar Derivative Page Events "
    ''' <summary>
    ''' Any open stock-info flyout is hidden first, so a right-click on a group row, an empty area
    ''' or a row with a blank code only closes the previous popup. Only a data row that is not a
    ''' group row yields a stock code.
    ''' </summary>
    Private Sub gvDM_MouseDown(sender As Object, e As MouseEventArgs) Handles gvDM.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                ' Setting the owner to the grid control makes the popup location set below
                ' relative to gcDM, which matches the mouse coordinates the view reports.
                fpStockInfo.OwnerControl = gcDM
                fpStockInfo.HidePopup(True)

                Dim view As GridView = DirectCast(sender, GridView)
                Dim hi As GridHitInfo = view.CalcHitInfo(New Point(e.X, e.Y))

                Dim stockCode As String = ""
                If Not (e.Button & Windows.Forms.MouseButtons.Right) = 0 And hi.InRow And (Not view.IsGroupRow(hi.RowHandle)) Then
                    view.FocusedRowHandle = hi.RowHandle
                    stockCode = view.GetFocusedRowCellValue(gccDMStockCode)
                End If
                If stockCode <> "" Then
                    ' Single quotes are doubled for the DataTable filter syntax, so a code O'B
                    ' becomes 'O''B'. Select(...)(0) needs at least one match; with none, the
                    ' indexing throws and the Catch below handles it.
                    Dim drProdDM As dsProRskPa.spBADeepMiningRow = DTDM.Select("qStockCode = '" & stockCode.Replace("'", "''") & "'")(0)

                    lblSecStockCodeDesc.Text = stockCode
                    lblSecStockNameDesc.Text = drProdDM.StockName
                    lblSecStockDescDesc.Text = drProdDM.StockDesc
                    lblSecStockCurrencyDesc.Text = drProdDM.StockCurrency
                    lblSecAssetClassDesc.Text = drProdDM.qAssetClass
                    lblSecKLSESectorDesc.Text = drProdDM.KLSESectorName
                    ' Coupon is held as a fraction and shown as a percentage, so 0.0525 is
                    ' displayed as "5.25 %".
                    lblSecCouponDesc.Text = FormatNumber(drProdDM.Coupon * 100, 2) & " %"
                    lblSecBasisDesc.Text = drProdDM.ExcelBasis
                    lblSecFreqDesc.Text = drProdDM.Frequency
                    lblSecMatDateDesc.Text = FormatDateTime(drProdDM.MaturityDate, DateFormat.ShortDate)
                    lblSecLCDDesc.Text = FormatDateTime(drProdDM.LCD, DateFormat.ShortDate)
                    lblSecNCDDesc.Text = FormatDateTime(drProdDM.NCD, DateFormat.ShortDate)
                    fpStockInfo.Options.Location = New System.Drawing.Point(e.X, e.Y)
                    fpStockInfo.ShowPopup(True)
                End If
            End If
        Catch ex As Exception
            ' HandleException decides by policy whether the exception propagates; a bare Throw
            ' keeps the original stack trace.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Buttons on the bond simulation panel are matched by caption. Each action that changes
    ''' weights is followed by GetWAvgBAMeasure and then LoadOthFAData, in that order, so the
    ''' weighted measures and the fixed annualised data reflect the new weights.
    ''' </summary>
    Private Sub dpBA_CustomButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.BaseButtonEventArgs) Handles dpBA.CustomButtonClick
        Try
            Select Case e.Button.Properties.Caption
                Case "Proportionate"
                    Reproportionate()
                    GetWAvgBAMeasure()
                    LoadOthFAData()
                Case "Reset T1"
                    ResetTestingPerc("T1")
                    GetWAvgBAMeasure()
                    LoadOthFAData()
                Case "Preview"
                    ShowPreview(New DevExpress.XtraBars.Docking.DockPanel() {dpBA}, New Object() {gcBondSim}, "FS")
                Case "Refresh"
                    ' Clearing the filter shows every row again, and AcceptChanges marks all
                    ' pending edits as unchanged, so later code can no longer tell edited rows
                    ' from original ones.
                    DTBA.DefaultView.RowFilter = String.Empty
                    DTBA.AcceptChanges()
                Case "T1"
                    ' The flag flips on each click, so clicks alternate between checking and
                    ' unchecking every T1 box, starting from whatever value bCheckAllT1 held.
                    If bCheckAllT1 = False Then
                        bCheckAllT1 = True
                    Else
                        bCheckAllT1 = False
                    End If
                    SelectAll("T1", bCheckAllT1)
                Case "Deep Mining"
                    ' The focused code and its modified duration are kept in class-level fields
                    ' rather than passed, so the deep mining popup works on whatever row was
                    ' focused at this click.
                    sDMStockCode = gvBondSim.GetFocusedRowCellValue(gccStockCode)
                    If Not sDMStockCode Is Nothing And sDMStockCode <> "" Then
                        dDMMDur = gvBondSim.GetFocusedRowCellValue(gccMDuration)
                        lblDMStockCodeDesc.Text = sDMStockCode
                        fpDeepMining.ShowPopup(True)
                    Else
                        ' The field is reset so a stale code from an earlier selection is not left
                        ' behind.
                        sDMStockCode = ""
                        MessageBox.Show("No Stock Code Selected!", "No Record", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves three panels, told apart by their upper-cased Name, so only these three
    ''' names produce a preview.
    ''' </summary>
    Private Sub dpBAMeasure_CustomButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.BaseButtonEventArgs) Handles dpBAMeasure.CustomButtonClick, dpBHR.CustomButtonClick, dpDM.CustomButtonClick
        Try
            Select Case e.Button.Properties.Caption
                Case "Preview"
                    Select Case UCase(sender.name)
                        Case "DPBAMEASURE"
                            ShowPreview(New DevExpress.XtraBars.Docking.DockPanel() {dpBAMeasure}, New Object() {gcBAMeasure}, "FS")
                        Case "DPBHR"
                            ShowPreview(New DevExpress.XtraBars.Docking.DockPanel() {dpBHR}, New Object() {gcBHR}, "FS")
                        Case "DPDM"
                            ShowPreview(New DevExpress.XtraBars.Docking.DockPanel() {dpDM}, New Object() {gcDM}, "FS")
                    End Select
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' PostEditor pushes the in-place editor's value into gvBondSim's data source at once instead
    ''' of waiting for the cell to lose focus.
    ''' </summary>
    Private Sub chkEdit_EditValueChanged(sender As Object, e As EventArgs) Handles cmbStockCode.EditValueChanged
        Try
            gvBondSim.PostEditor()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region

#Region " Fixed Annualised Analytics Events "

    ''' <summary>
    ''' The sender may be the FA dock panel itself or a container whose active control or active
    ''' child is that panel, so all three are tried in order. If none is in arDP, the click is
    ''' ignored.
    ''' </summary>
    Private Sub dpFA_CustomButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.BaseButtonEventArgs) Handles dpFA2.CustomButtonClick, dpFA1.CustomButtonClick
        Try
            Dim iIndex As Integer = Array.IndexOf(arDP, sender)
            Dim oSender As Object = sender
            If iIndex = -1 Then
                iIndex = Array.IndexOf(arDP, sender.ActiveControl)
                oSender = sender.ActiveControl
            End If
            If iIndex = -1 Then
                iIndex = Array.IndexOf(arDP, sender.ActiveChild)
                oSender = sender.ActiveChild
            End If
            If iIndex = -1 Then Exit Sub

            Select Case e.Button.Properties.Caption
                Case "List"
                    ' The checklist is pre-checked at the item whose Value equals the first
                    ' column's FieldName in that panel's grid view, which shows the column
                    ' currently in use. Through the ItemCheck handler, checking it clears any
                    ' other checked item.
                    Dim sFieldName As String = CType(arGV(iIndex), DevExpress.XtraGrid.Views.Base.ColumnView).Columns(0).FieldName
                    ' Storing the panel as owner lets the Ok handler find the same index again via
                    ' Array.IndexOf on arDP.
                    fpFAItems.OwnerControl = oSender
                    For i As Integer = 0 To chkListFAItems.Items.Count - 1
                        If chkListFAItems.Items(i).Value = sFieldName Then
                            chkListFAItems.Items(i).CheckState = CheckState.Checked
                        End If
                    Next
                    fpFAItems.ShowPopup(True)
                Case "Chart"
                    ' A hidden chart panel is made visible and docked to fill its own FA panel
                    ' before Show activates it. The chart is refreshed on every Chart click,
                    ' whether or not it was hidden.
                    If arDPC(iIndex).Visibility = DevExpress.XtraBars.Docking.DockVisibility.Hidden Then
                        arDPC(iIndex).Visibility = DevExpress.XtraBars.Docking.DockVisibility.Visible
                        arDPC(iIndex).DockTo(arDP(iIndex), DevExpress.XtraBars.Docking.DockingStyle.Fill)
                    End If
                    arDPC(iIndex).Show()
                    RefreshFAChart(iIndex)
                Case "Preview"
                    ShowPreview(New DevExpress.XtraBars.Docking.DockPanel() {arDP(iIndex)}, New Object() {arGC(iIndex)}, "FS")
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub fpFAItems_ButtonClick(sender As Object, e As DevExpress.Utils.FlyoutPanelButtonClickEventArgs) Handles fpFAItems.ButtonClick
        Try
            If e.Button.Caption = "Ok" Then
                ' An owner found in arDP means the choice sets that panel's column. Any other
                ' owner (index -1) means the choice sets the operation type column.
                ' CheckedIndices(0) needs one checked item; with none checked, the indexing throws
                ' and the Catch handles it.
                Dim iIndex As Integer = Array.IndexOf(arDP, fpFAItems.OwnerControl)
                If iIndex <> -1 Then
                    ' Field name and caption are stored at the same index, and LoadOthFAData then
                    ' rebuilds the FA data with them.
                    arFACol(iIndex) = chkListFAItems.Items(chkListFAItems.CheckedIndices(0)).Value.ToString()
                    arFAColCaption(iIndex) = chkListFAItems.Items(chkListFAItems.CheckedIndices(0)).Description.ToString
                    LoadOthFAData()
                Else
                    sOpType = chkListFAItems.Items(chkListFAItems.CheckedIndices(0)).Value.ToString()
                    ' The operation type column is rebound to the chosen field, and its caption
                    ' and group title take the item's description before its details load.
                    gccOpType.FieldName = sOpType
                    gccOpType.Caption = chkListFAItems.Items(chkListFAItems.CheckedIndices(0)).Description.ToString
                    grpOpType.Text = chkListFAItems.Items(chkListFAItems.CheckedIndices(0)).Description.ToString
                    LoadOpTypeDetails(sOpType)
                End If
                fpFAItems.HidePopup(True)
            ElseIf e.Button.Caption = "Cancel" Then
                fpFAItems.HidePopup(True)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub chkListFAItems_ItemCheck(sender As Object, e As DevExpress.XtraEditors.Controls.ItemCheckEventArgs) Handles chkListFAItems.ItemCheck
        Try
            ' Checking an item unchecks every other checked item, keeping at most one selection
            ' for the Ok handler to read at CheckedIndices(0). Unchecking triggers nothing. Values
            ' are compared by reference with IsNot.
            If e.State = CheckState.Checked Then
                For Each item As CheckedListBoxItem In chkListFAItems.Items
                    If item.Value IsNot chkListFAItems.Items(e.Index).Value Then
                        If item.CheckState = CheckState.Checked Then
                            item.CheckState = CheckState.Unchecked
                        End If
                    End If
                Next
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub ccFA_CustomDrawSeriesPoint(sender As Object, e As CustomDrawSeriesPointEventArgs) Handles ccFA2.CustomDrawSeriesPoint, ccFA1.CustomDrawSeriesPoint, ccYC.CustomDrawSeriesPoint
        Try
            ' Values are already percentages, so no scaling is done: 4.5 is labelled "4.50%". "N2"
            ' uses the current culture's separators.
            e.LabelText = e.SeriesPoint.Values(0).ToString("N2") + "%"
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub nbChartAll_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbChartAll.ElementClick
        Try
            ' Only charts that were hidden are docked into their FA panel and refreshed; charts
            ' already visible are brought forward with their existing data.
            For i As Integer = 0 To arDPC.Count - 1
                If arDPC(i).Visibility = DevExpress.XtraBars.Docking.DockVisibility.Hidden Then
                    arDPC(i).Visibility = DevExpress.XtraBars.Docking.DockVisibility.Visible
                    arDPC(i).DockTo(arDP(i), DevExpress.XtraBars.Docking.DockingStyle.Fill)
                    RefreshFAChart(i)
                End If
                arDPC(i).Show()
            Next
            ' The yield curve panel follows the same rule but docks to fill the bond simulation
            ' panel and uses RefreshYCChart.
            If dpYC.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Hidden Then
                dpYC.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Visible
                dpYC.DockTo(dpBA, DevExpress.XtraBars.Docking.DockingStyle.Fill)
                RefreshYCChart()
            End If
            dpYC.Show()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub tnpFA_ElementClick(sender As Object, e As NavElementEventArgs) Handles tnpFA.ElementClick
        Try
            ' Continuous navigation is switched on the first time a category is clicked and is
            ' never switched back off here.
            If TypeOf e.Element Is TileNavCategory Then Me.tnpFA.ContinuousNavigation = True
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub nbExport_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbExport.ElementClick
        Try
            ' Panels and contents are paired by position, so both arrays must stay the same length
            ' and order. Here the nine panels pair with their grids or charts one to one.
            ShowPreview(New DevExpress.XtraBars.Docking.DockPanel() {dpBA, dpBAMeasure, dpFA1, dpFA1C, dpFA2, dpFA2C, dpYC, dpBHR, dpDM}, New Object() {gcBondSim, gcBAMeasure, gcFA1, ccFA1, gcFA2, ccFA2, ccYC, gcBHR, gcDM}, "FS")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub dpC_CustomButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.ButtonEventArgs) Handles dpFA2C.CustomButtonClick, dpFA1C.CustomButtonClick
        Try
            ' The lookup mirrors dpFA_CustomButtonClick but searches the chart panel array. The
            ' preview pairs arDPC with arFACC at the same index.
            Dim iIndex As Integer = Array.IndexOf(arDPC, sender)
            If iIndex = -1 Then iIndex = Array.IndexOf(arDPC, sender.ActiveControl)
            If iIndex = -1 Then iIndex = Array.IndexOf(arDPC, sender.ActiveChild)
            If iIndex = -1 Then Exit Sub
            Select Case e.Button.Properties.Caption
                Case "Preview"
                    ShowPreview(New DevExpress.XtraBars.Docking.DockPanel() {arDPC(iIndex)}, New Object() {arFACC(iIndex)}, "FS")
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub dpYC_CustomButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.ButtonEventArgs) Handles dpYC.CustomButtonClick
        Try
            Select Case e.Button.Properties.Caption
                Case "Preview"
                    ShowPreview(New DevExpress.XtraBars.Docking.DockPanel() {dpYC}, New Object() {ccYC}, "FS")
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub cmbFundCode_Validated(sender As Object, e As EventArgs) Handles cmbFundCode.Validated
        Try
            ' Fund details load only after the combo passes validation with a non-empty value.
            If cmbFundCode.EditValue <> "" Then
                LoadFundDetails()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub cmbAnalyticID_EditValueChanged(sender As Object, e As EventArgs) Handles cmbAnalyticID.EditValueChanged
        Try
            ' The service is asked for analytic data of type "BA" for the chosen ID. The new table
            ' created on the line above is replaced by the returned one.
            If cmbAnalyticID.EditValue <> "" Then
                Dim tmpAnalyticData As New dsProRskPa.aaAAAAnalyticDataSdfDataTable
                tmpAnalyticData = FendarenServices.RadarDerivativeService.GetaAnalyticDataByAnalyticIDNType(cmbAnalyticID.EditValue, "BA")

                ' Benchmark and dates are applied only when exactly one row comes back. Zero or
                ' several rows leave the editors as they were.
                If tmpAnalyticData.Rows.Count = 1 Then
                    cmbBenchmarkCode.SetMyValue(tmpAnalyticData(0).qBenchmarkCode)
                    dtpStartDate.EditValue = tmpAnalyticData(0).StartDate
                    dtpEndDate.EditValue = tmpAnalyticData(0).EndDate
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region

#Region " Rebalance Events "

    Private Sub btnRebalance_Click(sender As Object, e As EventArgs) Handles btnRebalanceSel.Click, btnRebalanceAll.Click
        Try
            Dim oSender As Object = sender
            ' Both buttons share this handler and are told apart by upper-cased Name. The all
            ' button passes True and the selection button passes False to Rebalance.
            Select Case UCase(oSender.name)
                Case "BTNREBALANCEALL"
                    Rebalance(True)
                Case "BTNREBALANCESEL"
                    Rebalance(False)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub cmbRoundOpt_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbRoundOpt.SelectedIndexChanged
        Try
            ' The index maps to a rounding unit: index 1 gives 100. Any other index, such as -1
            ' when the selection is cleared, keeps the previous iRoundValue.
            Select Case cmbRoundOpt.SelectedIndex
                Case 0
                    iRoundValue = 1
                Case 1
                    iRoundValue = 100
                Case 2
                    iRoundValue = 1000
            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region

    Private Sub txtCapitalInOut_Validated(sender As Object, e As EventArgs) Handles txtCapitalInOut.Validated
        Try
            ' The text is reformatted with two decimals, a leading zero, default negative style
            ' and digit grouping, so "1234567.5" becomes "1,234,567.50" in a culture using commas.
            ' Text that is not numeric makes FormatNumber throw, which the Catch handles.
            If txtCapitalInOut.Text.Length <> 0 Then
                txtCapitalInOut.Text = FormatNumber(txtCapitalInOut.Text, 2, TriState.True, TriState.UseDefault, TriState.True)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub calcReInvestRate_EditValueChanged(sender As Object, e As EventArgs) Handles calcReInvestRate.EditValueChanged
        Try
            ' The rate is stored and the FA data reloaded only while DTBA has rows. An edit made
            ' while it is empty leaves dReinvestRate at its old value until the editor changes
            ' again.
            If DTBA.Rows.Count > 0 Then
                dReinvestRate = calcReInvestRate.EditValue
                LoadOthFAData()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub cmbHoldingPeriods_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbHoldingPeriod.SelectedIndexChanged
        Try
            ' The index maps to a holding period value: index 3 gives 12 and index 5 gives 36. Any
            ' other index keeps the previous iHolPeriod.
            Select Case cmbHoldingPeriod.SelectedIndex
                Case 0
                    iHolPeriod = 3
                Case 1
                    iHolPeriod = 6
                Case 2
                    iHolPeriod = 9
                Case 3
                    iHolPeriod = 12
                Case 4
                    iHolPeriod = 24
                Case 5
                    iHolPeriod = 36
            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
