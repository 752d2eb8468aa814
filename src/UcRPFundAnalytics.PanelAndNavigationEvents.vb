' Drives the fund analytics control's dock-panel buttons, navigation tiles, flyout popups and
' chart labels, and loads the header data for a chosen fund. Several panels share one handler by
' finding the sender's position in the parallel arrays arDP, arGV, arGC, arDPC and arFACC, so that
' index picks the grid, chart panel and printable control that belong together. A hidden chart
' panel is made visible and docked with Fill onto its partner panel before it is shown and redrawn
' through RefreshFAChart. Confirming the fund flyout stores sFundCode and calls LoadData, which
' fills the labels and then calls LoadFAData, or Initialize when the fund is not found. Each event
' handler passes exceptions to ExceptionPolicy under "PresentationPolicy" and rethrows only when
' that call returns True.
Imports DevExpress.Utils

Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.ButtonPanel
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid

Imports FendarenCommonLib

Imports FendarenServiceRef.FendarenServices

Partial Public Class UcRPFundAnalytics
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Event"

#Region "Connect to Docking Manager.."
    ''' <summary>
    ''' The sender may be the dock panel itself or a container holding it, so the index lookup tries
    ''' the sender, then its ActiveControl, then its ActiveChild, and uses the first match. That
    ''' index is then used in arGV, arGC and arDPC too, so those arrays must keep the same order as
    ''' arDP.
    ''' </summary>
    Private Sub dpFA_CustomButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.BaseButtonEventArgs) Handles dpFA1.CustomButtonClick, dpFA2.CustomButtonClick
        Try
            Dim sSenderName As String = sender.name

            Dim iIdx As Integer

            Dim objPrvw As Object

            ' Array.IndexOf returns -1 when there is no match, which is what triggers the
            ' fallbacks below; objPrvw keeps whichever object matched.
            iIdx = Array.IndexOf(arDP, sender)
            objPrvw = sender

            If iIdx = -1 Then
                iIdx = Array.IndexOf(arDP, sender.ActiveControl)
                objPrvw = sender.ActiveControl
            End If
            If iIdx = -1 Then
                iIdx = Array.IndexOf(arDP, sender.ActiveChild)
                objPrvw = sender.ActiveChild
            End If
            ' If none of the three candidates is in arDP, the click is ignored.
            If iIdx = -1 Then
                Exit Sub
            End If

            ' The button is chosen by its caption text, so a caption renamed in the designer stops
            ' matching its case without any error.
            Select Case e.Button.Properties.Caption

                Case "List"

                    ' The field name of the grid's first column is looked up in chkListFAItems so
                    ' that the popup opens with the current field already ticked. Other items are
                    ' not unticked here.
                    Dim sBBField As String = arGV(iIdx).Columns.Item(0).FieldName
                    ' The items flyout is anchored to the panel that was actually matched, not
                    ' always to the sender.
                    fpFAItems.OwnerControl = objPrvw

                    For i = 0 To chkListFAItems.Items.Count - 1
                        If chkListFAItems.Items(i).Value = sBBField Then
                            chkListFAItems.Items(i).CheckState = CheckState.Checked
                        End If
                    Next
                    fpFAItems.ShowPopup()

                Case "Chart"

                    ' A hidden chart panel is first made visible and docked with Fill style onto
                    ' the list panel at the same index. Show then brings it to the front.
                    If arDPC(iIdx).Visibility = DevExpress.XtraBars.Docking.DockVisibility.Hidden Then
                        arDPC(iIdx).Visibility = DevExpress.XtraBars.Docking.DockVisibility.Visible
                        arDPC(iIdx).DockTo(arDP(iIdx), DevExpress.XtraBars.Docking.DockingStyle.Fill)
                    End If

                    arDPC(iIdx).Show()
                    ' The chart is redrawn on every click, even when it was already visible. The
                    ' dpRM handlers pass 0 and True instead of an index and False.
                    RefreshFAChart(iIdx, False)
                Case "Preview"
                    ' The panels and printable objects are matched by position, so here one panel
                    ' goes with one grid.
                    ShowPreview(New DevExpress.XtraBars.Docking.DockPanel() {arDP(iIdx)}, New Object() {arGC(iIdx)}, "FS")
            End Select

        Catch ex As Exception

            ' Throw without an argument keeps the original stack trace.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region


    ''' <summary>
    ''' This handler serves only dpRM, so no index lookup is needed. It has no "List" case, so a
    ''' List button on this panel does nothing.
    ''' </summary>
    Private Sub dpRM_CustomButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.BaseButtonEventArgs) Handles dpRM.CustomButtonClick
        Try
            Select Case e.Button.Properties.Caption

                Case "Chart"

                    If dpRMC.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Hidden Then
                        dpRMC.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Visible
                        dpRMC.DockTo(dpRM, DevExpress.XtraBars.Docking.DockingStyle.Fill)
                    End If

                    dpRMC.Show()
                    ' The second argument is True for the risk-measure chart, and the index
                    ' argument is 0.
                    RefreshFAChart(0, True)

                Case "Preview"
                    ShowPreview(New DevExpress.XtraBars.Docking.DockPanel() {dpRM}, New Object() {gcRiskMeasure}, "FS")
            End Select
        Catch ex As Exception

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#Region "Fund Selection Panel"

    Private Sub nbFund_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbFund.ElementClick
        Try
            ' The popup opens at a fixed offset each time rather than at the clicked element.
            fpFund.Options.Location = New Point(35, 18)
            fpFund.ShowPopup()
        Catch ex As Exception

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub fpFund_ButtonClick(sender As Object, e As FlyoutPanelButtonClickEventArgs) Handles fpFund.ButtonClick
        Try
            If e.Button.Caption = "Ok" Then


                ' The popup closes only when validation passes. If it fails, it stays open so the
                ' error is still shown on cmbFundCode.
                If dvpFund.Validate() Then
                    dvpFund.RemoveControlError(cmbFundCode)
                    fpFund.HidePopup()

                    ' An empty selection closes the popup but keeps the previous fund and its
                    ' loaded data.
                    If cmbFundCode.EditValue <> "" Then
                        ' sFundCode is shared state: LoadData reads it, and the labels and service
                        ' lookups depend on it.
                        sFundCode = cmbFundCode.EditValue
                        LoadData()
                    End If
                End If
            ElseIf e.Button.Caption = "Cancel" Then
                fpFund.HidePopup()
            End If
        Catch ex As Exception

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

#Region "Chart - Draw Series Point"

    Private Sub ccFA_CustomDrawSeriesPoint(sender As Object, e As CustomDrawSeriesPointEventArgs) Handles ccFA1.CustomDrawSeriesPoint, ccFA2.CustomDrawSeriesPoint, ccRM.CustomDrawSeriesPoint
        Try
            ' The first value is shown with two decimals and a percent sign, with no scaling. For
            ' example, 3.14159 becomes "3.14%", 0.0314 becomes "0.03%", and 1234.5 becomes
            ' "1,234.50%" with the current culture's group separator.
            e.LabelText = e.SeriesPoint.Values(0).ToString("N2") + "%"
        Catch ex As Exception

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region


#Region "Navigation Tile - Chart All"

    ''' <summary>
    ''' A chart is redrawn only when it has to be un-hidden. Charts that are already visible are
    ''' just brought forward with their current contents.
    ''' </summary>
    Private Sub nbChartAll_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbChartAll.ElementClick
        Try
            If dpRMC.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Hidden Then
                dpRMC.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Visible
                dpRMC.DockTo(dpRM, DevExpress.XtraBars.Docking.DockingStyle.Fill)
                RefreshFAChart(0, True)
            End If

            dpRMC.Show()

            ' Every chart panel in arDPC is paired with the list panel at the same index in arDP
            ' for docking.
            For i = 0 To arDPC.Count - 1

                If arDPC(i).Visibility = DevExpress.XtraBars.Docking.DockVisibility.Hidden Then
                    arDPC(i).Visibility = DevExpress.XtraBars.Docking.DockVisibility.Visible
                    arDPC(i).DockTo(arDP(i), DevExpress.XtraBars.Docking.DockingStyle.Fill)
                    RefreshFAChart(i, False)
                End If

                arDPC(i).Show()
            Next

            ' dpFP is activated last, and only when it is already visible, so it ends up in front
            ' without a closed price panel being reopened.
            If dpFP.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Visible Then

                dpFP.Show()
            End If
        Catch ex As Exception

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

#Region "Navigation Tile - Factsheet Analytics"

    Private Sub tnpFA_ElementClick(sender As Object, e As NavElementEventArgs) Handles tnpFA.ElementClick

        Try
            ' Only category elements switch ContinuousNavigation on, and nothing here switches it
            ' off again.
            If TypeOf (e.Element) Is TileNavCategory Then
                tnpFA.ContinuousNavigation = True
            End If
        Catch ex As Exception

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

#Region "Navigation bar - Export"

    Private Sub nbExport_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbExport.ElementClick
        Try
            ' Ten panels and ten printable objects are passed in matching order: each grid or
            ' chart sits at the same position as the panel that holds it.
            ShowPreview(New DevExpress.XtraBars.Docking.DockPanel() {dpFS, dpRM, dpRMC, dpFA1, dpFA1C, dpFA2, dpFA2C, dpFR, dpFP, dpDM},
                        New Object() {gcFundSim, gcRiskMeasure, ccRM, gcFA1, ccFA1, gcFA2, ccFA2, gcFundRtn, ccFP, gcDM}, "FS")
        Catch ex As Exception

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

#Region "Net Sales/Purchased by Fund Analytics"

    ''' <summary>
    ''' One handler serves four panels and tells them apart by the upper-cased control name, so
    ''' differences in letter case do not matter. Only the "Preview" caption is acted on.
    ''' </summary>
    Private Sub dpRMC_CustomButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.ButtonEventArgs) Handles dpRMC.CustomButtonClick, dpFR.CustomButtonClick, dpFP.CustomButtonClick, dpDM.CustomButtonClick
        Try
            Select Case e.Button.Properties.Caption
                Case "Preview"
                    Select Case UCase(sender.name)
                        Case "DPRMC" 'Average Static Risk Measure as Day's
                            ShowPreview(New DevExpress.XtraBars.Docking.DockPanel() {dpRMC}, New Object() {ccRM}, "FS")
                        Case "DPFP" 'Fund Price In Year
                            ShowPreview(New DevExpress.XtraBars.Docking.DockPanel() {dpFP}, New Object() {ccFP}, "FS")
                        Case "DPFR" 'Fund Return In Year
                            ShowPreview(New DevExpress.XtraBars.Docking.DockPanel() {dpFR}, New Object() {gcFundRtn}, "FS")
                        Case "DPDM" 'Best Combination SINGLE STOCK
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
    ''' This works like the list-panel lookup but searches arDPC, and the matching index selects the
    ''' chart control from arFACC.
    ''' </summary>
    Private Sub dpC_CustomButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.ButtonEventArgs) Handles dpFA1C.CustomButtonClick, dpFA2C.CustomButtonClick
        Try
            Dim iIdx As Integer

            iIdx = Array.IndexOf(arDPC, sender)

            If iIdx = -1 Then
                iIdx = Array.IndexOf(arDPC, sender.ActiveControl)
            End If
            If iIdx = -1 Then
                iIdx = Array.IndexOf(arDPC, sender.ActiveChild)
            End If
            If iIdx = -1 Then
                Exit Sub
            End If

            Select Case e.Button.Properties.Caption
                Case "Preview"
                    ShowPreview(New DevExpress.XtraBars.Docking.DockPanel() {arDPC(iIdx)}, New Object() {arFACC(iIdx)}, "FS")
            End Select
        Catch ex As Exception

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

#Region "Fund Return Analytics"

    Private Sub tniFFFundRtn_ElementClick(sender As Object, e As NavElementEventArgs) Handles tniFFFundRtn.ElementClick
        Try
            ' The fund return panel is docked onto dpRM, whereas the fund price panel is docked
            ' onto dpFS.
            If dpFR.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Hidden Then
                dpFR.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Visible
                dpFR.DockTo(dpRM, DevExpress.XtraBars.Docking.DockingStyle.Fill)
            End If

            dpFR.Show()

            ' GetFundReturn runs after the panel is shown, and it runs on every click whether or
            ' not the panel was already open.
            GetFundReturn()
        Catch ex As Exception

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub tniFFFundPrice_ElementClick(sender As Object, e As NavElementEventArgs) Handles tniFFFundPrice.ElementClick
        Try
            If dpFP.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Hidden Then
                dpFP.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Visible
                dpFP.DockTo(dpFS, DevExpress.XtraBars.Docking.DockingStyle.Fill)
            End If

            ' Here the chart is refreshed before the panel is shown, the reverse of the fund
            ' return order.
            RefreshFPChart()
            dpFP.Show()
        Catch ex As Exception

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

#Region "Deep Data Mining"

    Private Sub fpDeepMining_ButtonClick(sender As Object, e As FlyoutPanelButtonClickEventArgs) Handles fpDeepMining.ButtonClick
        Try
            If e.Button.Caption = "Search" Then

                ' The flyout is closed before the search starts, so it is not left open while
                ' RunDeepMining runs.
                fpDeepMining.HidePopup()

                If dpDM.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Hidden Then
                    dpDM.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Visible
                    dpDM.DockTo(dpRM, DevExpress.XtraBars.Docking.DockingStyle.Fill)
                End If

                ' calcTargetPerc holds a fraction, which is scaled to a percentage only for the
                ' title. For example, 0.05 gives "Target 5.00%".
                Dim dTarget As Double = calcTargetPerc.EditValue * 100
                dpDM.Text = "Top 10 Diversified (Target " & dTarget.ToString("N2") & "%)"
                dpDM.Show()

                RunDeepMining()
            ElseIf e.Button.Caption = "Cancel" Then
                fpDeepMining.HidePopup()
            End If
        Catch ex As Exception

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub gvDM_PopupMenuShowing(sender As Object, e As PopupMenuShowingEventArgs) Handles gvDM.PopupMenuShowing
        Try
            ' The context menu items are added only when a row is right-clicked. Focusing that row
            ' first matters because Item_Click reads the stock code from the focused row.
            If e.HitInfo.InRow Then
                gvDM.FocusedRowHandle = e.HitInfo.RowHandle
                For Each item In menuItems
                    DirectCast(e.Menu, DXSubMenuItem).Items.Add(item)
                Next

            End If
        Catch ex As Exception

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

#Region "Add New Sim and its Corresponding Criteria Row"
    ''' <summary>
    ''' This is the click handler for the deep-mining context menu items. It copies the focused
    ''' stock code and the target fraction into a new simulation row, under either the T1 or the T2
    ''' column.
    ''' </summary>
    Private Sub Item_Click(sender As Object, e As EventArgs)
        Try
            Dim sStockCode As String = gvDM.GetFocusedRowCellValue(gccStockCode)
            ' The row count is read before AddNewDataRow, so it equals the index of the row about
            ' to be appended. With 3 rows, the new row is 3. This matches the grid row handle only
            ' while the grid lists DTFA rows in table order.
            Dim iFocusedRow As Integer = DTFA.Rows.Count 'number of rows with data is regarded as index no.

            Select Case sender.caption

                Case "Add to T1"

                    bAdd = False
                    AddNewDataRow()

                    gvFundSim.FocusedRowHandle = iFocusedRow
                    gvFundSim.SetRowCellValue(iFocusedRow, gccStockCode, sStockCode)
                    ' The unscaled fraction from calcTargetPerc is stored, for example 0.05, not
                    ' the 5 shown in the panel title.
                    gvFundSim.SetRowCellValue(iFocusedRow, gccT1Perc, calcTargetPerc.EditValue)

                Case "Add to T2"

                    bAdd = False
                    AddNewDataRow()

                    gvFundSim.FocusedRowHandle = iFocusedRow
                    gvFundSim.SetRowCellValue(iFocusedRow, gccStockCode, sStockCode)
                    gvFundSim.SetRowCellValue(iFocusedRow, gccT2Perc, calcTargetPerc.EditValue)
            End Select

        Catch ex As Exception

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    Private Sub btnRebalance_Click(sender As Object, e As EventArgs) Handles btnRebalanceSel.Click, btnRebalanceAll.Click
        Try

            ' The rebalance option chosen in rgReBalT is passed as a string, and both buttons pass
            ' it the same way.
            Dim sRebalT2 As String = rgReBalT.EditValue

            ' The first Rebalance argument is True for the rebalance-all button and False for the
            ' rebalance-selected button.
            Select Case UCase(sender.name)
                Case "BTNREBALANCEALL"
                    Rebalance(True, sRebalT2)

                Case "BTNREBALANCESEL"
                    Rebalance(False, sRebalT2)
            End Select
        Catch ex As Exception

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


#End Region

    Private Sub cmbRoundOpt_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbRoundOpt.SelectedIndexChanged
        Try
            ' The rounding unit is 1, 100 or 1000 for the first three entries. Any other index,
            ' such as -1 when the selection is cleared, leaves iRoundValue unchanged.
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

    Private Sub txtCapitalInOut_EditValueChanged(sender As Object, e As EventArgs) Handles txtCapitalInOut.EditValueChanged
        Try
            ' Setting Text here raises this event again. The second pass formats the text it
            ' already formatted, gets the same string and stops; for example, "1234.5" becomes
            ' "1,234.50". Text that is not numeric makes FormatNumber throw, and the exception
            ' goes to the policy.
            If txtCapitalInOut.Text.Length <> 0 Then
                txtCapitalInOut.Text = FormatNumber(txtCapitalInOut.Text, 2, TriState.True, TriState.UseDefault, TriState.True)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region


#Region "Procedure"

    ''' <summary>
    ''' LoadData has no handler of its own, so its errors go to the calling event handler. It sets
    ''' the caption and labels from sFundCode, reads the fund record, and then either fills the
    ''' detail labels and calls LoadFAData or calls Initialize.
    ''' </summary>
    Private Sub LoadData()

        nbMainMenu.Caption = sFundCode

        lblFundCodeDesc1.Text = sFundCode

        ' The simulation grid is unbound before the lookup, so rows from the previous fund are not
        ' left on screen if the new fund is not found.
        gcFundSim.DataSource = Nothing

        Dim objFund As New FendarenServiceRef.RS_SDFTran.dsSDFTran.aaAAAFundSdfDataTable

        objFund = FendarenServiceRef.FendarenServices.SDFTranService.GetFundByCode(sFundCode)

        ' If no fund row is returned, Initialize runs instead of LoadFAData, and the detail labels
        ' are not updated.
        If objFund.Rows.Count > 0 Then

            lblBenchmarkDesc.Text = objFund(0).qIndexBenchmark
            lblFundCurrDesc.Text = objFund(0).FundCurrency

            ' NAV is read for the sample end date, written into the filter as dd-MMM-yyyy text,
            ' and shown with two decimals. If the text returned is not numeric, CDbl throws and
            ' LoadFAData is not reached.
            lblNAVDesc.Text = FormatNumber(CDbl(FendarenServiceRef.FendarenServices.UtilityService.GetDesc("NAV", "BoAAANAVTwrrHst", "qFundCode", sFundCode, " AND ValueDate = '" & dtSamEndDate.ToString("dd-MMM-yyyy") & "'")), 2)

            lblBizDateDesc.Text = dtBizDate.ToString("dd-MMM-yyyy")
            ' The financial year end is looked up for this fund from the business date, not from
            ' the sample end date.
            lblFinYrEndDesc.Text = FendarenServiceRef.FendarenServices.UtilityService.GetFinYearEnd(sFundCode, dtBizDate).ToString("dd-MMM-yyyy")
            lblSamPeriodDesc.Text = "   -   "

            ' A price is shown only when UTFlag is 1. It is the buy price on the sample end date,
            ' shown with four decimals; other funds show a dash placeholder.
            If objFund(0).UTFlag = 1 Then 'for unit trust fund
                lblFundPriceDesc.Text = FormatNumber(CDbl(FendarenServiceRef.FendarenServices.UtilityService.GetDesc("BuyPrice", "BoAAAUPricingTrn", "qFundCode", sFundCode, " AND qValDate = '" & dtSamEndDate.ToString("dd-MMM-yyyy") & "'")), 4)
            Else
                lblFundPriceDesc.Text = "   -   "
            End If

            ' LoadFAData runs after all the header labels are filled.
            Call LoadFAData()

        Else
            Call Initialize()
        End If

    End Sub

#End Region


End Class
