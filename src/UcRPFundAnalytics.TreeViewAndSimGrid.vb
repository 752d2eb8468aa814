' Event handlers for the fund analytics control's navigation tree, its simulation grid and its
' docking-panel buttons. Choosing a sample period moves dtSamStartDate back from dtSamEndDate.
' Choosing a simulation method stores it and calls LoadFAData. Edits in gvFundSim are posted at
' once, and CellValueChanged then keeps DTFA's paired test columns in step, fills in a new stock's
' details from the single-stock service, and refreshes the risk figures and side grids through
' GetRiskMeasure and LoadOthFAData. Each handler passes its exceptions to the PresentationPolicy
' exception policy, which decides whether to rethrow.
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices
Imports FendarenServiceRef.RS_RadarDerivative
Imports DevExpress.Skins
Imports DevExpress.LookAndFeel
Imports DevExpress.UserSkins
Imports FendarenMultilingual
Imports FendarenControls
Imports DevExpress.XtraCharts
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.Spreadsheet

Imports DevExpress.Utils

Imports DevExpress.Utils.Menu

Imports DevExpress.PivotGrid
Imports DevExpress.PivotGrid.PivotTable
Imports DevExpress.PivotGrid.PivotGridWebData


Imports DevExpress.XtraSpreadsheet
Imports DevExpress.XtraSpreadsheet.API.Native
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

Partial Public Class UcRPFundAnalytics
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Tree View"

    ''' <summary>
    ''' Two period elements set only the sample start date. Any other element is treated as a
    ''' simulation method: its Tag and Caption are stored before LoadFAData runs.
    ''' </summary>
    Private Sub tni_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles tns1YF.ElementClick _
        , tns1YM.ElementClick, tns1YQ.ElementClick, tns1YMC.ElementClick, tns3YF.ElementClick _
        , tns3YM.ElementClick, tns3YQ.ElementClick, tns3YMC.ElementClick
        Try
            ' The grid is unbound first so it shows no stale rows. After a period choice it stays
            ' unbound within this handler, because only the method branch reloads data.
            gcFundSim.DataSource = Nothing
            Select Case UCase(sender.name)
                Case "TNISP1Y"
                    ' The date one year before dtSamEndDate is passed to UtilityService.GetWeekDay
                    ' with argument 0, and the result becomes the new start date. The three-year
                    ' case works the same way with an offset of three years.
                    dtSamStartDate = FendarenServiceRef.FendarenServices.UtilityService.GetWeekDay(DateAdd(DateInterval.Year, -1, dtSamEndDate), 0)
                Case "TNISP3Y"
                    dtSamStartDate = FendarenServiceRef.FendarenServices.UtilityService.GetWeekDay(DateAdd(DateInterval.Year, -3, dtSamEndDate), 0)
                Case Else
                    sSimMethod = sender.Tag
                    sSimName = sender.Caption
                    LoadFAData()
            End Select
        Catch ex As Exception
            ' When HandleException returns True the exception is rethrown. Otherwise it is
            ' swallowed here, and the same pattern closes every handler below.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Posting the active editor commits its value to the row at once. gvFundSim_CellValueChanged
    ''' then runs on each check, combo pick or text change, rather than only when the cell loses
    ''' focus.
    ''' </summary>
    Private Sub chkEdit_EditValueChanged(sender As Object, e As EventArgs) Handles chkEdit.EditValueChanged _
       , cmbStockCode.EditValueChanged, txtEditNo.EditValueChanged, txtEditPerc.EditValueChanged
        Try
            gvFundSim.PostEditor()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


#End Region

#Region "Grid Controls"

    ''' <summary>
    ''' Rows whose gccFlag cell is 0 keep their stock code and current price read-only.
    ''' </summary>
    Private Sub gvFundSim_ShowingEditor(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles gvFundSim.ShowingEditor
        Try
            Dim view As GridView = CType(sender, GridView)
            If view.FocusedColumn.FieldName = "qStockCode" And view.GetRowCellValue(view.FocusedRowHandle, gccFlag) = 0 Then
                e.Cancel = True
            Else
                ' This branch runs for every column except a locked stock code, so cmbStockCode's
                ' list is reloaded whenever any cell editor is about to open.
                LoadCMB(cmbStockCode, Nothing)
            End If

            If view.FocusedColumn.FieldName = "PriceCurr" And view.GetRowCellValue(view.FocusedRowHandle, gccFlag) = 0 Then
                e.Cancel = True
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' After each edit, AcceptChanges leaves the written DTFA rows with no pending changes. Every
    ''' branch that does not throw ends with the same GetRiskMeasure and LoadOthFAData refresh.
    ''' </summary>
    Private Sub gvFundSim_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gvFundSim.CellValueChanged
        Try
            ' This is the focused row's position in DTFA, not a view row handle, so it still
            ' addresses the right DTFA row when the grid is sorted or filtered.
            Dim i As Integer = DTFA.Rows.IndexOf(gvFundSim.GetFocusedDataRow())

            ' A test-percentage edit recalculates its value-change column through RecalcUnit. The
            ' later branches do the reverse through RecalcTPerc, so T1/T1UFVChg and T2/T2UFVChg
            ' can be edited from either side.
            If e.Column.FieldName = "T1" Then
                DTFA(i)("T1UFVChg") = RecalcUnit(DTFA(i), "T1")
                DTFA.AcceptChanges()
            End If
            If e.Column.FieldName = "T2" Then
                DTFA(i)("T2UFVChg") = RecalcUnit(DTFA(i), "T2")
                DTFA.AcceptChanges()
            End If

            If e.Column.FieldName = "qStockCode" Then
                Dim sStockCode As String = gvFundSim.GetFocusedRowCellValue(gccStockCode)
                ' Single quotes are doubled so that a code containing an apostrophe still forms a
                ' valid filter. The edited row matches its own code, so more than one hit means
                ' another row already holds it.
                If DTFA.Select("qStockCode = '" & Replace(sStockCode, "'", "''") & "'").Length > 1 Then
                    sStockCode = ""
                    ' On a duplicate, the row is removed, and a new row is appended only if bAdd
                    ' was already True. bAdd is then set, and the thrown message goes to the
                    ' exception policy. The risk refresh at the end is skipped on this path.
                    DTFA.Rows(i).Delete()
                    DTFA.AcceptChanges()
                    If bAdd Then
                        AddNewDataRow()
                    End If
                    bAdd = True
                    Throw New Exception("Stock Code already exist!")
                Else
                    ' An empty code leaves the row's other details as they were.
                    If Not sStockCode = "" Then
                        Dim dtSS As FendarenServiceRef.RS_RadarDerivative.dsProRskPa.spFundAnalyticsSingleStockDataTable
                        ' Details are fetched for sFundCode over the current window,
                        ' dtSamStartDate to dtSamEndDate. Only the first returned row is copied.
                        ' If nothing comes back, the row keeps its previous values.
                        dtSS = FendarenServiceRef.FendarenServices.RadarDerivativeService.GetFundAnalyticsSingleStock(sFundCode, sStockCode, dtSamStartDate, dtSamEndDate)
                        If dtSS.Rows.Count > 0 Then
                            DTFA(i).qAssetClass = dtSS(0).qAssetClass
                            DTFA(i).StockCurrency = dtSS(0).StockCurrency
                            DTFA(i).StockName = dtSS(0).StockName
                            DTFA(i).StockDesc = dtSS(0).StockDesc
                            DTFA(i).qProductType = dtSS(0).qProductType
                            DTFA(i).ExchgRate = dtSS(0).ExchgRate
                            DTFA(i).PriceCurr = dtSS(0).PriceCurr
                            DTFA(i).NAV = dtSS(0).NAV
                            DTFA(i).Beta = dtSS(0).Beta
                            DTFA(i).VaRReturn = dtSS(0).VaRReturn
                            DTFA(i).CVaRReturn = dtSS(0).CVaRReturn
                            DTFA(i).StockVol = dtSS(0).StockVol
                            DTFA(i).IndexVol = dtSS(0).IndexVol
                            DTFA(i).TrackingError = dtSS(0).TrackingError
                            DTFA(i).PeriodStockRtn = dtSS(0).PeriodStockRtn
                            DTFA(i).PeriodIndexRtn = dtSS(0).PeriodIndexRtn
                            DTFA(i).KLSESectorName = dtSS(0).KLSESectorName
                            DTFA(i).CountryName = dtSS(0).CountryName
                            DTFA(i).IssuerGrpName = dtSS(0).IssuerGrpName
                            DTFA(i).Rating = dtSS(0).Rating
                            DTFA(i).RatingAgency = dtSS(0).RatingAgency
                            DTFA.AcceptChanges()
                        End If
                    End If
                End If
            End If

            If e.Column.FieldName = "PriceCurr" Then 'recalch value chg
                ' A zero price sets both change columns to 0 without calling RecalcUnit. Any
                ' nonzero price recalculates both the T1 and the T2 change.
                If DTFA(i)("PriceCurr") <> 0 Then
                    DTFA(i)("T1UFVChg") = RecalcUnit(DTFA(i), "T1")
                    DTFA(i)("T2UFVChg") = RecalcUnit(DTFA(i), "T2")
                Else
                    DTFA(i)("T1UFVChg") = 0
                    DTFA(i)("T2UFVChg") = 0
                End If
                DTFA.AcceptChanges()
            End If

            If e.Column.FieldName = "T1UFVChg" Then
                DTFA(i)("T1") = RecalcTPerc(DTFA(i), "T1")
                DTFA.AcceptChanges()
            End If

            If e.Column.FieldName = "T2UFVChg" Then
                DTFA(i)("T2") = RecalcTPerc(DTFA(i), "T2")
                DTFA.AcceptChanges()
            End If

            GetRiskMeasure()
            LoadOthFAData()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


    ''' <summary>
    ''' This handles both KeyDown and KeyUp for Insert. A row is added only when the grid is empty
    ''' or the last row (handle RowCount - 1) has a stock code. For example, with three rows whose
    ''' third code is blank, Insert adds nothing, so blank rows do not pile up.
    ''' </summary>
    Private Sub gvFundSim_KeyUp(sender As Object, e As KeyEventArgs) Handles gvFundSim.KeyUp, gvFundSim.KeyDown
        Try
            If e.KeyCode = Keys.Insert Then
                With gvFundSim
                    Dim row As Integer
                    row = .RowCount - 1
                    If .RowCount = 0 Then
                        AddNewDataRow()
                        e.Handled = True
                    Else
                        Dim sStockCode As String = .GetRowCellValue(row, gccStockCode)
                        If Not .GetRowCellValue(row, gccStockCode) = "" Then
                            AddNewDataRow()
                            e.Handled = True
                        End If
                    End If

                End With
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' A right-click moves focus to the data row under the pointer, then shows fpStockInfo at the
    ''' pointer with that row's details. Off a data row, focus stays where it was and the previously
    ''' focused row is described. A focused row without a stock code shows no popup.
    ''' </summary>
    Private Sub gvFundSim_MouseDown(sender As Object, e As MouseEventArgs) Handles gvFundSim.MouseDown
        Try
            If e.Button = MouseButtons.Right Then
                ' The popup is hidden first, so a right-click on a row without a code leaves no
                ' earlier stock's details on screen.
                fpStockInfo.HidePopup(True)
                Dim View As GridView = CType(sender, GridView)
                Dim GHI As GridHitInfo = View.CalcHitInfo(New Point(e.X, e.Y))
                If Not e.Button & MouseButtons.Right = 0 And GHI.InRow And Not View.IsGroupRow(GHI.RowHandle) Then
                    View.FocusedRowHandle = GHI.RowHandle
                End If

                Dim sSCode As String
                sSCode = gvFundSim.GetFocusedRowCellValue(gccStockCode)

                If sSCode <> "" Then
                    lblSecStockCodeDesc.Text = sSCode
                    lblSecStockNameDesc.Text = gvFundSim.GetFocusedRowCellValue("StockName")
                    lblSecStockDescDesc.Text = gvFundSim.GetFocusedRowCellValue("StockDesc")
                    lblSecStockCurrencyDesc.Text = gvFundSim.GetFocusedRowCellValue("StockCurrency")
                    lblSecAssetClassDesc.Text = gvFundSim.GetFocusedRowCellValue("qAssetClass")
                    lblSecKLSESectorDesc.Text = gvFundSim.GetFocusedRowCellValue("KLSESectorName")
                    lblSecRtnDesc.Text = FormatNumber(gvFundSim.GetFocusedRowCellValue("PeriodStockRtn"), 2) & " %"
                    ' StockVol is multiplied by 16 before formatting. The other figures are shown
                    ' as stored, each with two decimals and a percent sign.
                    lblSecVolDesc.Text = FormatNumber(gvFundSim.GetFocusedRowCellValue("StockVol") * 16, 2) & " %"
                    lblSecVaRDesc.Text = FormatNumber(gvFundSim.GetFocusedRowCellValue("VaRReturn"), 2) & " %"
                    lblSecCVaRDesc.Text = FormatNumber(gvFundSim.GetFocusedRowCellValue("CVaRReturn"), 2) & " %"

                    fpStockInfo.Options.Location = New Point(e.X, e.Y)
                    fpStockInfo.ShowPopup(True)
                End If

            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Actions are chosen by button caption, so renaming a caption disconnects its action.
    ''' Proportionate and the two resets change DTFA's test columns, so they are followed by the
    ''' same refresh used after cell edits.
    ''' </summary>
    Private Sub dpFS_CustomButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.BaseButtonEventArgs) Handles dpFS.CustomButtonClick
        Try
            Select Case e.Button.Properties.Caption
                Case "Proportionate"
                    Reproportionate()
                    GetRiskMeasure()
                    LoadOthFAData()
                Case "Reset T1"
                    ResetTestingPerc("T1")
                    GetRiskMeasure()
                    LoadOthFAData()
                Case "Reset T2"
                    ResetTestingPerc("T2")
                    GetRiskMeasure()
                    LoadOthFAData()
                Case "Preview"
                    ShowPreview({dpFS}, {gcFundSim}, "FS")
                Case "Deep Mining"
                    fpDeepMining.ShowPopup(True)
                Case "Save Orders"
                    SaveInstruction()
                Case "Refresh"
                    ' This clears any row filter on DTFA's default view, so every row shows again.
                    DTFA.DefaultView.RowFilter = String.Empty
                    DTFA.AcceptChanges()
                Case "T1"
                    ' Each click flips the flag and passes the new state to SelectAll. From the
                    ' initial False, the first click passes True and later clicks alternate. T2
                    ' keeps its own flag below.
                    If bCheckAllT1 = False Then
                        bCheckAllT1 = True
                    Else
                        bCheckAllT1 = False
                    End If
                    SelectAll("T1", bCheckAllT1)
                Case "T2"
                    If bcheckallT2 = False Then
                        bcheckallT2 = True
                    Else
                        bcheckallT2 = False
                    End If
                    SelectAll("T2", bcheckallT2)
            End Select


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Checking an item unchecks every other checked item. At most one stays checked, which is the
    ''' one the Ok handler reads through CheckedIndices(0).
    ''' </summary>
    Private Sub chkListFAItems_ItemCheck(sender As Object, e As DevExpress.XtraEditors.Controls.ItemCheckEventArgs) Handles chkListFAItems.ItemCheck
        Try
            If e.State = CheckState.Checked Then
                For Each chk As CheckedListBoxItem In chkListFAItems.Items
                    If chk.Value IsNot chkListFAItems.Items(e.Index).Value Then
                        If chk.CheckState = CheckState.Checked Then
                            chk.CheckState = CheckState.Unchecked

                        End If
                    End If
                Next
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Ok finds the owning panel's position in arDP. It stores the checked item's value and
    ''' description in arFACol and arFAColCaption at that position, then rebuilds the side grids.
    ''' With nothing checked, CheckedIndices(0) throws and the flyout stays open.
    ''' </summary>
    Private Sub fpFAItems_ButtonClick(sender As Object, e As DevExpress.Utils.FlyoutPanelButtonClickEventArgs) Handles fpFAItems.ButtonClick
        Try
            If e.Button.Caption = "Ok" Then
                Dim inValue As Integer = Array.IndexOf(arDP, fpFAItems.OwnerControl)
                arFACol(inValue) = chkListFAItems.Items(chkListFAItems.CheckedIndices(0)).Value.ToString
                arFAColCaption(inValue) = chkListFAItems.Items(chkListFAItems.CheckedIndices(0)).Description.ToString
                LoadOthFAData()
                fpFAItems.HidePopup(True)
            ElseIf e.Button.Caption = "Cancel" Then
                fpFAItems.HidePopup(True)

            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' A left click on a data row of either side grid focuses that row and hands the grid to
    ''' FilterData. Clicks on group rows or outside any row do nothing.
    ''' </summary>
    Private Sub gv_MouseDown(sender As Object, e As MouseEventArgs) Handles gvFA1.MouseDown, gvFA2.MouseDown
        Try
            If e.Button = MouseButtons.Left Then
                Dim View As GridView = CType(sender, GridView)
                Dim GHI As GridHitInfo = View.CalcHitInfo(New Point(e.X, e.Y))
                If Not e.Button & MouseButtons.Left = 0 And GHI.InRow And Not View.IsGroupRow(GHI.RowHandle) Then
                    'For key no changes
                    View.FocusedRowHandle = GHI.RowHandle
                    FilterData(sender)
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Each click opens a new non-modal FormInstructionList, set to EQT or BND according to the
    ''' element's name.
    ''' </summary>
    Private Sub nbListOrder_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbListEQTOrder.ElementClick, nbListBndOrder.ElementClick
        Try
            Select Case UCase(sender.name)
                Case "NBLISTEQTORDER"
                    Dim f As New FormInstructionList
                    f.setProductType("EQT")
                    f.Show()
                Case "NBLISTBNDORDER"
                    Dim f As New FormInstructionList
                    f.setProductType("BND")
                    f.Show()
            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
