' Loads a fund's bond analytics from the services into the shared table DTBA, adds working and
' formula columns, and binds it to the simulation grid. It then builds one summary table per
' category column for the secondary grids, and drives the optimisation, deep-mining and rank
' flyouts. The arrays arFACol, arFAColCaption, arGC, arGV and arDP are read in parallel by the
' same index, so their entries must line up. LoadBAData fills DTBA, so it must run before
' AddNewDataRow, LoadOthFAData, FilterData and Reproportionate. iMasterID and the T1/T2 weight
' columns carry state between these calls.
Imports System.Reflection
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenCommonLib.ExceptionManagement
Imports ObreRo.FendarenGeneralClass
Imports FendarenServiceRef

Partial Public Class UcRPBondAnalytics
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Loads the grid for the current sOpType before opening the flyout, so the popup shows
    ''' up-to-date rows; if the policy swallows an exception, ReleaseObject(xlApp) is called instead
    ''' of rethrowing.
    ''' </summary>
    Private Sub btnOptimise_Click(sender As System.Object, e As System.EventArgs) Handles btnOptimise.Click
        Try
            LoadOpTypeDetails(sOpType)
            fpOptimise.ShowPopup()
        Catch ex As Exception
            ' A True result from the policy means rethrow, and the bare Throw keeps the original
            ' stack trace.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            Else
                ReleaseObject(xlApp)
            End If
        End Try
    End Sub

    Private Sub fpDeepMining_ButtonClick(sender As System.Object, e As DevExpress.Utils.FlyoutPanelButtonClickEventArgs) Handles fpDeepMining.ButtonClick
        Try
            ' Buttons are matched by caption text, so renaming a flyout button's caption silently
            ' disables its branch.
            If e.Button.Caption = "Search" Then
                fpDeepMining.HidePopup()
                ' The dock panel is only switched to Visible when it is Hidden, so a panel that is
                ' docked or auto-hidden keeps its state.
                If dpDM.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Hidden Then dpDM.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Visible
                dpDM.Text = "Relative Bond Comparison: " & sDMStockCode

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

    Private Sub fpOptimise_ButtonClick(sender As System.Object, e As DevExpress.Utils.FlyoutPanelButtonClickEventArgs) Handles fpOptimise.ButtonClick
        Try
            If e.Button.Caption = "Optimise" Then
                ' Validate pushes the active cell editor's value into the row, and AcceptChanges
                ' commits it before the total is computed.
                If dvOptimise.Validate Then
                    DTOP.AcceptChanges()
                    ' Target percentages are fractions that must total exactly 1; for example, 0.6
                    ' and 0.4 pass, while 0.6 and 0.3 show the error and leave the flyout open.
                    If DTOP.Compute("Sum(TargetPerc)", "") <> 1 Then
                        MessageBox.Show("Target Percentage must be 100%", "Target Percentage Total Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else
                        fpOptimise.HidePopup()
                        Optimise(sOpType)
                    End If
                End If
            ElseIf e.Button.Caption = "Cancel" Then
                fpOptimise.HidePopup()
            ElseIf e.Button.Caption = "Optimisation Type" Then
                ' Pre-checks the list item whose value equals the current sOpType; other items
                ' keep whatever check state they already had.
                fpFAItems.OwnerControl = gcOpType

                For i As Integer = 0 To chkListFAItems.Items.Count - 1
                    If chkListFAItems.Items(i).Value = sOpType Then
                        chkListFAItems.Items(i).CheckState = CheckState.Checked
                    End If
                Next

                fpFAItems.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Clears the simulation grid and looks up the fund in cmbFundCode; if the lookup returns no
    ''' rows, Initialize resets the screen instead of filling the labels.
    ''' </summary>
    Private Sub LoadFundDetails()
        gcBondSim.DataSource = Nothing
        sFundCode = cmbFundCode.EditValue
        Dim DTFund As New RS_SDFTran.dsSDFTran.aaAAAFundSdfDataTable
        DTFund = FendarenServices.SDFTranService.GetFundByCode(sFundCode)

        If DTFund.Rows.Count > 0 Then
            lblBenchmarkDesc.Text = DTFund(0).qIndexBenchmark
            lblFundCurrDesc.Text = DTFund(0).FundCurrency

            ' NAV is read for the last business date (dtLstBizDate), while the label beside it
            ' shows dtBizDate; the date is written as dd-MMM-yyyy inside the filter text.
            lblNAVDesc.Text = FormatNumber(CDbl(FendarenServices.UtilityService.GetDesc("NAV", "BoAAANAVTwrrHst", "qFundCode", sFundCode, " AND ValueDate = '" & dtLstBizDate.ToString("dd-MMM-yyyy") & "'")), 2)
            lblBizDateDesc.Text = dtBizDate.ToString("dd-MMM-yyyy")
        Else
            Initialize()
        End If
    End Sub

    Private Sub LoadBAData()
        ' Nothing loads until both a benchmark and a fund code are chosen; iMasterID restarts at
        ' 1, so added rows are numbered M1, M2 and so on after each load.
        If cmbBenchmarkCode.EditValue <> "" And sFundCode <> "" Then

            iMasterID = 1
            bCheckAllT1 = False

            DTBA = New RS_RadarDerivative.dsProRskPa.spBondAnalyticsDataTable
            DTBA = FendarenServices.RadarDerivativeService.GetBondAnalyticsData(sFundCode, CDate(dtpStartDate.EditValue), CDate(dtpEndDate.EditValue), cmbBenchmarkCode.EditValue)

            ' Each column is added only if the service result lacks it, because adding a duplicate
            ' column name would throw.
            If Not DTBA.Columns.Contains("T1UFVChg") Then
                DTBA.Columns.Add("T1UFVChg", GetType(Double))
                DTBA.Columns("T1UFVChg").DefaultValue = 0
            End If

            If Not DTBA.Columns.Contains("Flag") Then
                DTBA.Columns.Add("Flag", GetType(Integer))
                DTBA.Columns("Flag").DefaultValue = 0
            End If

            If Not DTBA.Columns.Contains("ChkT1") Then
                DTBA.Columns.Add("ChkT1", GetType(Boolean))
                DTBA.Columns("ChkT1").DefaultValue = False
            End If

            If Not DTBA.Columns.Contains("UGL") Then
                ' UGL is a formula column: for example, Unrealised 500 plus AmortAccreation -200
                ' gives 300.
                DTBA.Columns.Add("UGL", GetType(Double), "Unrealised + AmortAccreation")
                DTBA.Columns("UGL").DefaultValue = 0
            End If

            If Not DTBA.Columns.Contains("ProjCleanMVFC") Then
                ' Flag picks the face value: 0 uses UnitFaceValue, and any other value uses
                ' T1UFVChg. For example, 1,000,000 at ProjPrice 101.5 and ExchgRate 1 gives
                ' 1,015,000.
                DTBA.Columns.Add("ProjCleanMVFC", GetType(Double), "IIF(Flag=0,UnitFaceValue * ProjPrice / 100 / ExchgRate,T1UFVChg * ProjPrice / 100 / ExchgRate)")
                DTBA.Columns("ProjCleanMVFC").DefaultValue = 0
            End If

            If Not DTBA.Columns.Contains("CleanMVDiff") Then
                ' This formula references ProjCleanMVFC, so that column must be added first or the
                ' expression fails.
                DTBA.Columns.Add("CleanMVDiff", GetType(Double), "ProjCleanMVFC - CleanMVFC")
                DTBA.Columns("CleanMVDiff").DefaultValue = 0
            End If

            If Not DTBA.Columns.Contains("PercNewInv") Then
                DTBA.Columns.Add("PercNewInv", GetType(Double))
                DTBA.Columns("PercNewInv").DefaultValue = 0
            End If

            If Not DTBA.Columns.Contains("CurrentMV") Then
                ' For example, PriceCurr 98 and ExchgRate 4 give 10000 * 98 / 4 = 245,000.
                DTBA.Columns.Add("CurrentMV", GetType(Double), "10000 * PriceCurr / ExchgRate")
                DTBA.Columns("CurrentMV").DefaultValue = 0
            End If

            If Not DTBA.Columns.Contains("ProjCleanMVM3") Then
                ' The projected clean market value and coupon columns for each horizon are plain
                ' columns that start at 0.
                DTBA.Columns.Add("ProjCleanMVM3", GetType(Double))
                DTBA.Columns("ProjCleanMVM3").DefaultValue = 0
            End If

            If Not DTBA.Columns.Contains("ProjCleanMVM6") Then
                DTBA.Columns.Add("ProjCleanMVM6", GetType(Double))
                DTBA.Columns("ProjCleanMVM6").DefaultValue = 0
            End If

            If Not DTBA.Columns.Contains("ProjCleanMVM9") Then
                DTBA.Columns.Add("ProjCleanMVM9", GetType(Double))
                DTBA.Columns("ProjCleanMVM9").DefaultValue = 0
            End If

            If Not DTBA.Columns.Contains("ProjCleanMVM12") Then
                DTBA.Columns.Add("ProjCleanMVM12", GetType(Double))
                DTBA.Columns("ProjCleanMVM12").DefaultValue = 0
            End If

            If Not DTBA.Columns.Contains("ProjCleanMVM24") Then
                DTBA.Columns.Add("ProjCleanMVM24", GetType(Double))
                DTBA.Columns("ProjCleanMVM24").DefaultValue = 0
            End If

            If Not DTBA.Columns.Contains("ProjCleanMVM36") Then
                DTBA.Columns.Add("ProjCleanMVM36", GetType(Double))
                DTBA.Columns("ProjCleanMVM36").DefaultValue = 0
            End If

            If Not DTBA.Columns.Contains("CoupFVM3") Then
                DTBA.Columns.Add("CoupFVM3", GetType(Double))
                DTBA.Columns("CoupFVM3").DefaultValue = 0
            End If

            If Not DTBA.Columns.Contains("CoupFVM6") Then
                DTBA.Columns.Add("CoupFVM6", GetType(Double))
                DTBA.Columns("CoupFVM6").DefaultValue = 0
            End If

            If Not DTBA.Columns.Contains("CoupFVM9") Then
                DTBA.Columns.Add("CoupFVM9", GetType(Double))
                DTBA.Columns("CoupFVM9").DefaultValue = 0
            End If

            If Not DTBA.Columns.Contains("CoupFVM12") Then
                DTBA.Columns.Add("CoupFVM12", GetType(Double))
                DTBA.Columns("CoupFVM12").DefaultValue = 0
            End If

            If Not DTBA.Columns.Contains("CoupFVM24") Then
                DTBA.Columns.Add("CoupFVM24", GetType(Double))
                DTBA.Columns("CoupFVM24").DefaultValue = 0
            End If

            If Not DTBA.Columns.Contains("CoupFVM36") Then
                DTBA.Columns.Add("CoupFVM36", GetType(Double))
                DTBA.Columns("CoupFVM36").DefaultValue = 0
            End If

            ' DefaultValue applies only to rows created later, so rows already fetched would hold
            ' DBNull in the added columns; this loop sets them explicitly.
            For i As Integer = 0 To DTBA.Rows.Count - 1
                DTBA(i)("Flag") = 0
                DTBA(i)("T1UFVChg") = 0
                DTBA(i)("ChkT1") = False
                DTBA(i)("PercNewInv") = 0
            Next

            gcBondSim.DataSource = DTBA

            gvBondSim.BestFitColumns()

            ' These follow-on steps read the freshly bound DTBA, so they must run after it is
            ' loaded.
            GetWAvgBAMeasure()
            LoadOthFAData()
            RefreshYCChart()
        End If
    End Sub

    ''' <summary>
    ''' Builds a DataTable by reflection, taking its columns from the public properties of the first
    ''' record's runtime type. A Nullable(Of T) property becomes a T column, because DataColumn
    ''' cannot hold Nullable types. Null values are stored as DBNull. A null or empty input gives an
    ''' empty table, and any exception, such as a later record of a different type, also returns an
    ''' empty table.
    ''' </summary>
    Public Function EQToDataTable(ByVal parIList As System.Collections.IEnumerable) As DataTable
        Dim rtnDataTable = New DataTable()
        Try
            Dim objProperties() As PropertyInfo = Nothing
            If parIList Is Nothing Then
                Return rtnDataTable
            End If
            For Each record As Object In parIList
                If objProperties Is Nothing Then
                    objProperties = record.GetType().GetProperties()
                    For Each objProperty As PropertyInfo In objProperties
                        Dim objColType As Type = objProperty.PropertyType
                        If objColType.IsGenericType AndAlso objColType.GetGenericTypeDefinition() Is GetType(Nullable(Of )) Then
                            objColType = objColType.GetGenericArguments()(0)
                        End If
                        rtnDataTable.Columns.Add(New DataColumn(objProperty.Name, objColType))
                    Next
                End If
                Dim objRow As DataRow = rtnDataTable.NewRow()
                For Each objProperty In objProperties
                    objRow(objProperty.Name) = If(objProperty.GetValue(record, Nothing) Is Nothing, DBNull.Value, objProperty.GetValue(record, Nothing))
                Next
                rtnDataTable.Rows.Add(objRow)
            Next
            ' Underscores are replaced only after all rows are filled, because the property names
            ' above are used as column keys. For example, Fund_Code becomes "Fund Code".
            For Each col As DataColumn In rtnDataTable.Columns
                col.ColumnName = col.ColumnName.Replace("_", " ")
            Next
        Catch ex As Exception
            rtnDataTable = New DataTable()
        End Try
        Return rtnDataTable
    End Function

    ''' <summary>
    ''' Appends a blank placeholder bond row keyed "M" plus the counter. Flag 1 makes ProjCleanMVFC
    ''' use T1UFVChg, and columns not set here, such as ChkT1, take their DefaultValue from NewRow.
    ''' </summary>
    Private Sub AddNewDataRow()
        Dim NewRow As DataRow = DTBA.NewRow

        NewRow("qMasterID") = "M" & CStr(iMasterID)
        NewRow("qStockCode") = ""
        NewRow("StockName") = ""
        NewRow("StockDesc") = ""
        NewRow("qAssetClass") = ""
        NewRow("StockCurrency") = ""
        NewRow("KLSESectorName") = ""
        NewRow("CountryName") = ""
        NewRow("IssuerGrpName") = ""
        NewRow("IssuerName") = ""
        NewRow("Rating") = ""
        NewRow("RatingAgency") = ""
        NewRow("qProductType") = ""
        NewRow("UnitFaceValue") = 0
        NewRow("PriceCurr") = 0
        NewRow("ExchgRate") = 0
        NewRow("Unrealised") = 0
        NewRow("MarketValueFC") = 0
        NewRow("PercMVNAV") = 0
        NewRow("NAV") = 0
        NewRow("AccruedInterest") = 0
        NewRow("AmortAccreation") = 0
        NewRow("CleanMVFC") = 0
        NewRow("UGL") = 0
        NewRow("ProjCleanMVFC") = 0
        NewRow("CleanMVDiff") = 0
        NewRow("PurchaseYTM") = 0
        NewRow("ValueYTM") = 0
        NewRow("HistoryDate") = dtLstBizDate
        ' The date columns get a far-future date as text, which the DataTable converts to the
        ' column's type.
        NewRow("MaturityDate") = "01-JAN-3000"
        NewRow("Coupon") = 0
        NewRow("ExcelBasis") = 0
        NewRow("Frequency") = 0
        NewRow("LCD") = "01-JAN-3000"
        NewRow("NCD") = "01-JAN-3000"
        NewRow("Tenor") = 0
        NewRow("MDuration") = 0
        NewRow("PVBP") = 0
        NewRow("Convexity") = 0
        NewRow("YieldSpread") = 0
        NewRow("YieldSpreadM3") = 0
        NewRow("YieldSpreadM6") = 0
        NewRow("YieldSpreadM9") = 0
        NewRow("YieldSpreadM12") = 0
        NewRow("YieldSpreadM24") = 0
        NewRow("YieldSpreadM36") = 0
        NewRow("ProjPrice") = 0
        NewRow("ProjPriceM3") = 0
        NewRow("ProjPriceM6") = 0
        NewRow("ProjPriceM9") = 0
        NewRow("ProjPriceM12") = 0
        NewRow("ProjPriceM24") = 0
        NewRow("ProjPriceM36") = 0
        NewRow("MTenorM3") = 0
        NewRow("MTenorM6") = 0
        NewRow("MTenorM9") = 0
        NewRow("MTenorM12") = 0
        NewRow("MTenorM24") = 0
        NewRow("MTenorM36") = 0
        NewRow("ProjCleanMVM3") = 0
        NewRow("ProjCleanMVM6") = 0
        NewRow("ProjCleanMVM9") = 0
        NewRow("ProjCleanMVM12") = 0
        NewRow("ProjCleanMVM24") = 0
        NewRow("ProjCleanMVM36") = 0
        NewRow("CurrentMV") = 0
        NewRow("CoupFVM3") = 0
        NewRow("CoupFVM6") = 0
        NewRow("CoupFVM9") = 0
        NewRow("CoupFVM12") = 0
        NewRow("CoupFVM24") = 0
        NewRow("CoupFVM36") = 0
        NewRow("BHRM3") = 0
        NewRow("BHRM6") = 0
        NewRow("BHRM9") = 0
        NewRow("BHRM12") = 0
        NewRow("BHRM24") = 0
        NewRow("BHRM36") = 0
        NewRow("T1") = 0
        NewRow("Flag") = 1
        NewRow("qRank") = ""

        DTBA.Rows.Add(NewRow)
        ' AcceptChanges marks the new row unchanged, and the counter then advances so the next row
        ' gets a fresh ID.
        DTBA.AcceptChanges()
        iMasterID = iMasterID + 1
    End Sub

    Private Sub LoadOthFAData()
        Dim i As Integer

        ' Clears any category filter that FilterData left on the view, because ToTable below reads
        ' DTBA through DefaultView.
        DTBA.DefaultView.RowFilter = String.Empty

        For i = 0 To arFACol.Count - 1
            arGC(i).DataSource = Nothing
            Dim newDTFAData = New DataTable
            ' Takes the distinct values of category column i into a new table with that single
            ' column.
            newDTFAData = DTBA.DefaultView.ToTable(True, New String() {New String(arFACol(i).ToArray)})

            For j As Integer = 0 To arColItems.Count - 1
                If Not newDTFAData.Columns.Contains(arColItems(j)) Then
                    newDTFAData.Columns.Add(arColItems(j), GetType(Double))
                    newDTFAData.Columns(arColItems(j)).DefaultValue = 0
                End If
            Next

            For j As Integer = 0 To newDTFAData.Rows.Count - 1
                For k As Integer = 0 To arColItems.Count - 1
                    ' Each figure is the DTBA total for rows whose category equals this row's
                    ' value; apostrophes are doubled so that A'B becomes the literal 'A''B'.
                    newDTFAData(j)(arColItems(k)) = DTBA.Compute("Sum(" & arColItems(k) & ")", arFACol(i) & " = '" & Replace(newDTFAData(j)(arFACol(i)), "'", "''") & "'")
                Next
            Next

            ' Drops blank categories and sorts by PercMVNAV, which exists only if arColItems
            ' includes it. ToTable then gives the grid a plain snapshot of the filtered, sorted
            ' rows.
            newDTFAData.DefaultView.RowFilter = arFACol(i) & " <> '' "
            newDTFAData.DefaultView.Sort = "PercMVNAV DESC"
            arGC(i).DataSource = newDTFAData.DefaultView.ToTable
            ' The first grid column is rebound to this index's category field, so one grid layout
            ' serves whichever column arFACol holds.
            arGV(i).Columns(0).FieldName = arFACol(i)
            arGV(i).Columns(0).Caption = arFAColCaption(i)
            arGV(i).BestFitColumns()
            arDP(i).Text = arFAColCaption(i)

            RefreshFAChart(i)
        Next

        ' Runs only after every category grid is rebuilt, once for the whole pass.
        GetBHReturn()
        UpdateInvAmt()

    End Sub

    ''' <summary>
    ''' Filters DTBA's view, and so the bound simulation grid, to the category value focused in the
    ''' summary grid. GVFA1 maps to arFACol(0) and GVFA2 to arFACol(1), with names compared
    ''' case-insensitively.
    ''' </summary>
    Private Sub FilterData(ByVal v_Gv As GridView)
        Dim sILCol As String = String.Empty
        Dim sILItems As String = String.Empty

        Select Case UCase(v_Gv.Name)
            Case "GVFA1"
                sILItems = v_Gv.GetFocusedRowCellValue(gccFA1Items)
                sILCol = arFACol(0)
            Case "GVFA2"
                sILItems = v_Gv.GetFocusedRowCellValue(gccFA2Items)
                sILCol = arFACol(1)
            Case Else
        End Select

        DTBA.DefaultView.RowFilter = sILCol & " = '" & Replace(sILItems, "'", "''") & "'"
    End Sub

    ''' <summary>
    ''' Rescales only the checked rows so that the T1 and T2 weights each total 1 again. For
    ''' example, with T1 at 0.5 and 0.3 checked and 0.4 unchecked, the excess is 0.2 and the checked
    ''' total is 0.8. The factor is 1 - 0.2/0.8 = 0.75, giving 0.375 + 0.225 + 0.4 = 1. Unchecked
    ''' rows never change.
    ''' </summary>
    Private Sub Reproportionate()
        DTBA.AcceptChanges()

        Dim dT1Diff As Double = 0
        Dim dT2Diff As Double = 0
        Dim dT1TotalChk As Double = 0
        Dim dT2TotalChk As Double = 0

        dT1Diff = DTBA.Compute("Sum(T1)", "") - 1
        dT2Diff = DTBA.Compute("Sum(T2)", "") - 1

        ' Compute returns DBNull when no row is checked, so that case becomes 0, and the loop then
        ' skips scaling to avoid dividing by zero.
        If DTBA.Compute("Sum(T1)", "ChkT1 = True").Equals(DBNull.Value) Then
            dT1TotalChk = 0
        Else
            dT1TotalChk = DTBA.Compute("Sum(T1)", "ChkT1 = True")
        End If

        If DTBA.Compute("Sum(T2)", "ChkT2 = True").Equals(DBNull.Value) Then
            dT2TotalChk = 0
        Else
            dT2TotalChk = DTBA.Compute("Sum(T2)", "ChkT2 = True")
        End If

        For i As Integer = 0 To DTBA.Rows.Count - 1
            If DTBA(i)("ChkT1") = True And dT1TotalChk <> 0 Then
                DTBA(i)("T1") = DTBA(i)("T1") * (1 - (dT1Diff / dT1TotalChk))
                ' Units are recomputed right after each weight change so that T1UFVChg, and
                ' through it ProjCleanMVFC, follow the new weight.
                DTBA(i)("T1UFVChg") = RecalcUnit(DTBA(i), "T1")
            End If

            If DTBA(i)("ChkT2") = True And dT2TotalChk <> 0 Then
                DTBA(i)("T2") = DTBA(i)("T2") * (1 - (dT2Diff / dT2TotalChk))
                DTBA(i)("T2UFVChg") = RecalcUnit(DTBA(i), "T2")
            End If
        Next
    End Sub

    Private Sub gvOpRank_MouseDown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles gvOpType.MouseDown
        Try
            ' Acts only on a right-click while the optimisation type is qRank; any earlier
            ' description flyout is hidden and cleared first.
            If e.Button = MouseButtons.Right And sOpType = "qRank" Then
                fpRankDesc.OwnerControl = gcOpType
                fpRankDesc.HidePopup()
                lblRankDesc.Text = ""

                Dim view As GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
                Dim info As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = view.CalcHitInfo(New System.Drawing.Point(e.X, e.Y))

                ' Right-clicking a data row moves focus to it, so the value read next comes from
                ' the clicked row and not the previously focused one.
                If (Not CType(e.Button & 2097152, Double) = 0) And info.InRow And Not view.IsGroupRow(info.RowHandle) Then
                    view.FocusedRowHandle = info.RowHandle
                End If

                ' A click outside a data row, or on a group row, yields an empty rank, and no
                ' popup is shown.
                Dim qRank As String = If(info.InRow And Not view.IsGroupRow(info.RowHandle), gvOpType.GetFocusedRowCellValue(gccOpType), "")
                If qRank <> "" Then
                    ' The rank text passes through CDbl before CInt, so a value such as "3.0" is
                    ' read as 3.
                    lblRankDesc.Text = GetRankDetails(CInt(CDbl(qRank)))

                    ' The flyout opens at the mouse coordinates relative to the grid.
                    fpRankDesc.Options.Location = New Point(e.X, e.Y)
                    fpRankDesc.ShowPopup()
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub fpRankDesc_ButtonClick(sender As System.Object, e As DevExpress.Utils.FlyoutPanelButtonClickEventArgs) Handles fpRankDesc.ButtonClick
        Try
            ' Close is the only caption handled; any other button on this flyout does nothing.
            If e.Button.Caption = "Close" Then
                fpRankDesc.HidePopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
