' Sets up a holdings view: localized captions and tooltips, shared lookup-combo handlers, and
' click handlers that filter the holdings grid by the row clicked in the asset-class or sector
' summary grids. The constructor applies text first and then attaches the same three handlers to
' both combos. Load reads m_ProductType, so Set_ProductType has to run before the control loads.
' The field data tables gate the click handlers: while the checked tables have no rows, a click
' changes nothing. CellValueAsset and m_ProductType are class-level state that other parts of the
' class share.
Imports System.Deployment.Application
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports FendarenServiceRef
Partial Public Class UcRPFundView
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Evaluated once per instance as a field initializer, so the service call runs during
    ''' construction, before InitializeComponent.
    ''' </summary>
    Dim dtBoBizDate As DateTime = FendarenServices.UtilityService.GetBoBizDate(0, -1)
    ''' <summary>
    ''' These tables start empty. Their row counts are what the grid click handlers test before
    ''' filtering.
    ''' </summary>
    Dim DTMstFundView As New RS_RadarStock.DsProEqtFo.pBoAAAPositionMstHstSelectByFundViewDataTable
    Dim DTBndMstFundView As New RS_RadarBond.DsProBndBo.sp_GetBndMstFundViewDataTable
    Dim DTDevMstFundView As New RS_RadarDerivative.DsProDevFo.sp_GetDevMstFundViewDataTable
    Dim DTCshMstFundView As New RS_RadarCash.DsProCshFo.GetCshMstFundViewDataTable
    Dim firstTime As Boolean = True

    ''' <summary>
    ''' Must run after InitializeComponent because it writes to designer controls. Several grids
    ''' reuse the same market value, percent-of-NAV and weight captions for their own columns.
    ''' </summary>
    Private Sub ApplyUIText()
        LblFundGrpCode.Text = MYLanguage.Lbl_FundGroupCode
        LblFundGrp.Text = MYLanguage.Lbl_FundGrp
        LblIndexBenchmark.Text = MYLanguage.Lbl_IndexBenchmark
        LblPortFolioValueLabel.Text = MYLanguage.Lbl_PortFolioValue
        ' Grid Column Headers
        GvColStockName.Caption = MYLanguage.Col_StockName
        GvColStockCode.Caption = MYLanguage.Col_StockCode
        GvColFreezeUnits.Caption = MYLanguage.Col_FreezeUnits
        GvColProductType.Caption = MYLanguage.Col_ProductType
        GvColDerivativeType.Caption = MYLanguage.Str_DerivativeType
        GvColUnits.Caption = MYLanguage.Col_Unit
        GvColMV.Caption = MYLanguage.Col_MarketValueFC
        GvColAvgCost.Caption = MYLanguage.Col_AvgCost
        GvColAvgCostSC.Caption = MYLanguage.Col_AvgCostSC
        GvColSector.Caption = MYLanguage.Col_Sector
        GvColPrice.Caption = MYLanguage.Col_MarketPrice
        GvColRefPrice.Caption = MYLanguage.Col_RefPrice
        GvColMVPercent.Caption = MYLanguage.Col_PercOfNAV
        GvColUnGnL.Caption = MYLanguage.Col_UnGnL
        GvColUnGnLPercent.Caption = MYLanguage.Col_UnGnLPerc
        GvColKLSESectorName.Caption = MYLanguage.Col_KLSESector
        GvColIntSectorName.Caption = MYLanguage.Col_IntSector
        GvColKLSEHolding.Caption = MYLanguage.Col_MarketValueFC
        GvColIntHolding.Caption = MYLanguage.Col_MarketValueFC
        GvColKLSEFundPercent.Caption = MYLanguage.Col_PercOfNAV
        GvColIntFundPercent.Caption = MYLanguage.Col_PercOfNAV
        GvColACAssetClass.Caption = MYLanguage.Col_AssetClass
        GvColACAssetHolding.Caption = MYLanguage.Col_MarketValueFC
        GvColACFundPercent.Caption = MYLanguage.Col_PercOfNAV
        GvColWeight.Caption = MYLanguage.Col_Weight
        GvColIntWeight.Caption = MYLanguage.Col_Weight
        GvColKLSEWeight.Caption = MYLanguage.Col_Weight
        GvColACqAssetClass.Caption = "#"
        GvColPurchaseDate.Caption = MYLanguage.Col_PurchaseDate
        GvColMaturityDate.Caption = MYLanguage.Col_MaturityDate
        GvColqMasterID.Caption = MYLanguage.Col_MasterID
        ' The accrued column caption depends on a company setting: profit wording when the flag
        ' converts to True, interest wording otherwise.
        If CBool(FendarenServices.UtilityService.GetCompanySetting("CoIslamicFlag")) Then
            GvColAccruedInterest.Caption = MYLanguage.Col_AccruedProfit
        Else
            GvColAccruedInterest.Caption = MYLanguage.Col_AccruedInterest
        End If
        ' Only this caption has a percent suffix appended. The other captions come straight from
        ' MYLanguage.
        GvColValueYTM.Caption = MYLanguage.Col_ValueYTM & " (%)"
        GvColPurchaseYTM.Caption = MYLanguage.Col_PurchaseYTM
        GvColCost.Caption = MYLanguage.Col_CostFC
        GvColCostSC.Caption = MYLanguage.Col_CostSC
        GvColStockCurrency.Caption = MYLanguage.Col_CCY
        GvColqAssetClass.Caption = MYLanguage.Col_AssetClass

        GrpFundGroup.Text = MYLanguage.Hdr_FundGroupInformation
        GrpChart.Text = MYLanguage.Hdr_MarketValueHistory
        BtnExcel.Text = MYLanguage.Btn_ExportToExcel
        GrpAssetClass.Text = MYLanguage.Hdr_MarketValueFCByAssetClass
        GrpHoldings.Text = MYLanguage.Hdr_ListOfHoldings

        ' Tooltips.
        CmbFundGrpCode.SuperTip = GetSuperTips(MYLanguage.Stt_FundCode, MYLanguage.Stc_FundCode)
        BtnExcel.SuperTip = GetSuperTips(MYLanguage.Stt_Export, MYLanguage.Stc_ExportToExcel)
    End Sub

    ''' <summary>
    ''' The handlers work from sender rather than a fixed control, so one set serves both lookup
    ''' combos.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ApplyUIText()
        AddHandler CmbFundGrpCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbFundGrpCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbFundGrpCode.Spin, AddressOf CmbControl_Spin
        AddHandler CmbIndexBenchmark.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbIndexBenchmark.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbIndexBenchmark.Spin, AddressOf CmbControl_Spin
    End Sub

    ''' <summary>
    ''' Stores the product code that Load later uses to decide which columns and controls are shown.
    ''' </summary>
    Public Sub Set_ProductType(ByVal v_sProductType As String)
        m_ProductType = v_sProductType
    End Sub
    ''' <summary>
    ''' Dispatches on the upper-cased control name. A name other than the two listed falls through
    ''' and loads nothing. v_sKey is Nothing unless a caller passes typed text.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Try
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBFUNDGRPCODE"
                    QuickCMBLoad("FUNDGRPSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBINDEXBENCHMARK"
                    QuickCMBLoad("INDEXSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            ' The exception is rethrown only when the policy asks for it, otherwise it is
            ' swallowed here. The handlers below repeat this pattern.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Only the ellipsis button reloads the list and reopens the popup. Other buttons keep their
    ''' default behaviour.
    ''' </summary>
    Private Sub CmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = ButtonPredefines.Ellipsis Then
                LoadCMB(CType(sender, DevExpress.XtraEditors.LookUpEdit))
                ' ShowPopup is called late-bound on the Object sender, which relies on Option
                ' Strict being off.
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Runs when typed text matches no existing entry. The list is reloaded with that text as the
    ''' key and the popup is shown again.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' In VB, comparing a string to Nothing treats Nothing as an empty string, so empty
            ' text skips the reload as well.
            If sender.Text <> Nothing Then
                LoadCMB(CType(sender, DevExpress.XtraEditors.LookUpEdit), CStr(sender.text))
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Marking the spin as handled stops the mouse wheel or arrow keys from stepping through combo
    ''' values.
    ''' </summary>
    Private Sub CmbControl_Spin(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.SpinEventArgs)
        e.Handled = True
    End Sub
    Private Sub UcRPFundView_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Clears any chart binding so no stale data shows before a fund is chosen.
            ChartPrice.DataSource = Nothing
            LblTotalMVLabel.Text = "Market Value : " & m_ProductType
            ' For "EQT" the benchmark combo is shown and preset. For any other product, the three
            ' weight columns are hidden instead.
            If m_ProductType = "EQT" Then
                LblIndexBenchmark.Visible = True
                CmbIndexBenchmark.Visible = True
                CmbIndexBenchmark.SetMyValue("FBMSHA")
            Else
                GvColWeight.Visible = False
                GvColKLSEWeight.Visible = False
                GvColIntWeight.Visible = False
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GcAssetClass_Click(ByVal sender As System.Object, e As System.EventArgs) Handles GridAssetClass.Click '//or CellValueChanged
        Try
            ' When no row is focused, GetDataRow returns Nothing, and the indexing below then
            ' raises an exception that the policy handles.
            Dim dataRowCurrentSelect As DataRow = GridViewAssetClass.GetDataRow(GridViewAssetClass.FocusedRowHandle)
            ' Uses the stock, bond and derivative tables. The click only returns early when all
            ' three are empty.
            If DTMstFundView.Rows.Count = 0 And DTBndMstFundView.Rows.Count = 0 And DTDevMstFundView.Rows.Count = 0 Then Exit Sub
            ' Column 1 of the asset-class row holds the code matched against qAssetClass, for
            ' example "BND", which gives the filter [qAssetClass] ='BND'.
            CellValueAsset = dataRowCurrentSelect(1).ToString
            GridViewStock.ActiveFilterString = "[qAssetClass] ='" & CellValueAsset & "'"
            ' For bond-type classes the holdings are re-sorted by master ID and then purchase
            ' date. Other classes keep whatever sort is already in place.
            If CellValueAsset = "BND" Or CellValueAsset = "LRA" Or CellValueAsset = "O-BND" Then
                ' Batching the sort changes means the view refreshes once. The Finally makes sure
                ' EndDataUpdate runs even if a column lookup fails.
                GridViewStock.BeginDataUpdate()
                Try
                    GridViewStock.ClearSorting()
                    GridViewStock.Columns("qMasterID").SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
                    GridViewStock.Columns("PurchaseDate").SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
                Finally
                    GridViewStock.EndDataUpdate()
                End Try
            End If
            GridViewStock.RefreshData()
            GridViewStock.BestFitColumns()
            ' Also best-fits the asset-class grid's focused view so its columns match the
            ' refreshed content.
            CType(GridAssetClass.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView).BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GcSector_Click(ByVal sender As System.Object, e As System.EventArgs) Handles GridKLSESector.Click '//or CellValueChanged
        Try
            Dim dataRowCurrentSelect As DataRow = GridViewKLSESector.GetDataRow(GridViewKLSESector.FocusedRowHandle)
            ' Only the stock and bond tables are checked here.
            If DTMstFundView.Rows.Count = 0 And DTBndMstFundView.Rows.Count = 0 Then Exit Sub
            ' Column 0 of the sector row holds the name matched against qKLSESector.
            Dim cellvalue As String = dataRowCurrentSelect(0).ToString
            ' Single quotes are doubled for the filter syntax, so a name like Bev's becomes
            ' 'Bev''s'.
            GridViewStock.ActiveFilterString = "[qKLSESector] = '" & Replace(cellvalue, "'", "''") & "'"
            GridViewStock.RefreshData()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Same flow as the local sector click, but column 0 is matched against qIntSector in the
    ''' international sector grid.
    ''' </summary>
    Private Sub GridIntSector_Click(sender As Object, e As EventArgs) Handles GridIntSector.Click
        Try
            Dim dataRowCurrentSelect As DataRow = GridViewIntSector.GetDataRow(GridViewIntSector.FocusedRowHandle)
            If DTMstFundView.Rows.Count = 0 And DTBndMstFundView.Rows.Count = 0 Then Exit Sub
            Dim cellvalue As String = dataRowCurrentSelect(0).ToString
            GridViewStock.ActiveFilterString = "[qIntSector] = '" & Replace(cellvalue, "'", "''") & "'"
            GridViewStock.RefreshData()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
