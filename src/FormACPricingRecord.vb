' Shows one pricing record for a fund code on a valuation date next to the record from the
' previous valuation date, along with the pool allocation for that date. The constructor stores
' the keys and clears the labels and grids. It then calls GetACPriceTrn, which fetches both
' records from the pricing service, fills the summary labels and builds four item/value tables
' through PopulateDataToGrid and AddNewColumn. GetUFundPoolDetails then loads the pools and
' divides each pool's value by the NAV that GetACPriceTrn saved in dNav, so the two must run in
' that order. Editing a value in the parameter grid writes it straight back through the service.
Imports DevExpress.XtraCharts
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Math
Imports DevExpress.XtraGauges.Core.Base
Imports FendarenServiceRef

Public Class FormACPricingRecord
    'Global Variable =========
    Private Col As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' Keys given to the constructor: dtValDate selects the current record and dtLastValDate the
    ''' one it is compared against, and the pool call also uses sPoolID and iPoolNo.
    ''' </summary>
    Private suFundCode As String
    Private sPoolID As String
    Private dtValDate As Date
    Private dtLastValDate As Date

    Private DTNew As New DataTable
    Private DTPrev As New DataTable
    ''' <summary>
    ''' These four tables outlive each load, so their columns are created only on the first
    ''' PopulateDataToGrid call (when Columns.Count is 0) and only their rows are rebuilt
    ''' afterwards.
    ''' </summary>
    Private DTParam As New DataTable
    Private DTAssetVal As New DataTable
    Private DTAccrual As New DataTable
    Private DTCheck As New DataTable

    Private sMesg As String

    Private dCapital, dUnits As Double
    Private DTPool As New DataTable

    ''' <summary>
    ''' Set from the current record's NAV in GetACPriceTrn and stays 0 when there is no current
    ''' record, which makes GetUFundPoolDetails give every pool a share of 0.
    ''' </summary>
    Private dNav As Double
    Private iPoolNo As Integer
    ''' <summary>
    ''' Paints negative cells red in every column except Items. A cell that CDbl cannot convert ends
    ''' in the catch block, and the exception policy decides whether it is rethrown.
    ''' </summary>
    Private Sub gvParam_CustomDrawCell(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles gvParam.CustomDrawCell

        Try
            If e.Column.FieldName <> "Items" Then
                If (CDbl(e.CellValue) < 0) Then
                    e.Appearance.ForeColor = Color.Red
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub
    ''' <summary>
    ''' Same red-for-negative rule as the parameter grid, applied to the asset value grid.
    ''' </summary>
    Private Sub gvAssetVal_CustomDrawCell(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles gvAssetVal.CustomDrawCell

        Try
            If e.Column.FieldName <> "Items" Then
                If (CDbl(e.CellValue) < 0) Then
                    e.Appearance.ForeColor = Color.Red
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub
    ''' <summary>
    ''' Same red-for-negative rule, applied to the accrual grid.
    ''' </summary>
    Private Sub gvAccrual_CustomDrawCell(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles gvAccrual.CustomDrawCell

        Try
            If e.Column.FieldName <> "Items" Then
                If (CDbl(e.CellValue) < 0) Then
                    e.Appearance.ForeColor = Color.Red
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub
    ''' <summary>
    ''' Same red-for-negative rule, applied to the check grid.
    ''' </summary>
    Private Sub gvCheck_CustomDrawCell(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles gvCheck.CustomDrawCell

        Try
            If e.Column.FieldName <> "Items" Then
                If (CDbl(e.CellValue) < 0) Then
                    e.Appearance.ForeColor = Color.Red
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub
    ''' <summary>
    ''' Maps the edited row's displayed caption back to the record column it came from in
    ''' PopulateDataToGrid's PARAM case. bFund is True for the two fee rates and the margin and
    ''' False for price rounding. For example, setting the Margin row to 1.5 calls
    ''' SaveParamToACTrn("Margin", 1.5, True). A caption that matches no case is passed on
    ''' unchanged.
    ''' </summary>
    Private Sub gvParam_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles gvParam.CellValueChanged
        If e.Column.FieldName = "Values" Then
            Dim sFieldName = gvParam.GetFocusedRowCellValue(gvParam.Columns("Items")).ToString
            Dim bFund As Boolean = False
            Select Case sFieldName
                Case MYLanguage.Stt_MngFeeRate
                    sFieldName = "MgtFeeRate"
                    bFund = True
                Case MYLanguage.Stt_TrusteeFeeRate
                    sFieldName = "TrusteeFeeRate"
                    bFund = True
                Case MYLanguage.Stt_Margin
                    sFieldName = "Margin"
                    bFund = True
                Case MYLanguage.Str_PriceRounding
                    sFieldName = "PubPriceRnding"
                    bFund = False
            End Select
            ' The value is read again from the focused row and converted with CDbl, and nothing is
            ' reloaded after saving.
            SaveParamToACTrn(sFieldName, CDbl(gvParam.GetFocusedRowCellValue(gvParam.Columns("Values"))), bFund)
        End If
    End Sub
    ''' <summary>
    ''' Sets captions from MYLanguage, so it must run after InitializeComponent has created the
    ''' controls.
    ''' </summary>
    Private Sub ApplyUIText()


        lbBuyPrice.Text = MYLanguage.Lbl_BuyPrice
        lbSellPrice.Text = MYLanguage.Lbl_SellPrice
        lbNAV.Text = MYLanguage.Lbl_NAV
        lbUnits.Text = MYLanguage.Lbl_Units
        lbNAVPerUnit.Text = MYLanguage.Lbl_NAVPerUnits
        lbPriceChange.Text = MYLanguage.Lbl_PriceChange
        lbPerChange.Text = MYLanguage.Lbl_PerChange

        lbNewUnits.Text = MYLanguage.Lbl_NewUnits
        lbNewCapital.Text = MYLanguage.Lbl_NewCapital

        gccPools.Caption = MYLanguage.Col_PoolName
        gccFundCode.Caption = MYLanguage.Col_SectorPool
        gccPoolUnitPrice.Caption = MYLanguage.Col_PoolUnitPrice
        gccActualValues.Caption = MYLanguage.Col_ActualValues
        gccActualUnits.Caption = MYLanguage.Col_ActualUnits

        Me.Text = MYLanguage.Hdr_UFundPricingDetails
        TPuFundDet.Text = MYLanguage.Hdr_uFundDetails
        TPPoolDet.Text = MYLanguage.Hdr_PoolsDetails

        gcInformation.Text = MYLanguage.Str_Information
        gcInput.Text = MYLanguage.Btn_Input
        gcAccruals.Text = MYLanguage.Hdr_Accruals
        gcParameter.Text = MYLanguage.Col_Parameter
        gcChecking.Text = MYLanguage.Hdr_Checking
        gcFundAllocation.Text = MYLanguage.Hdr_FundPoolAllo
        gcFundStrategy.Text = MYLanguage.Hdr_UmbrellaFundStrategy

        gcPrice.Text = MYLanguage.Col_Price
        gcAssetVal.Text = MYLanguage.Hdr_AssetValue

    End Sub
    Public Sub New(ByVal v_suFundCode As String, ByVal v_dtValDate As Date, v_dtLastValDate As Date,
                   ByVal v_iPoolNo As Integer, v_sPoolID As String)
        InitializeComponent()
        ApplyUIText()
        suFundCode = v_suFundCode
        dtValDate = v_dtValDate
        dtLastValDate = v_dtLastValDate
        sPoolID = v_sPoolID
        iPoolNo = v_iPoolNo

        ' Brings the details tab to the front before the data is loaded.
        TPuFundDet.Select()
        ' Clears everything first, so that when no current record exists the labels stay blank
        ' rather than showing design-time text.
        Initialize()
        GetACPriceTrn()
        GetUFundPoolDetails()
    End Sub

    Private Sub GetACPriceTrn()
        ' Both calls pass the same arguments except the date, so DTPrev is the same fund's record
        ' on the previous valuation date.
        DTNew = FendarenServices.AssetClassPricingService.GetACPricingTrn(suFundCode, dtValDate, "%%")
        DTPrev = FendarenServices.AssetClassPricingService.GetACPricingTrn(suFundCode, dtLastValDate, "%%")

        ' Only the first row of each table is used. If DTPrev holds no row, the price change and
        ' the gauge are left as they are.
        If DTNew.Rows.Count > 0 Then
            ' Buy, sell and NAV-per-unit use the record's own PubPriceRnding as the decimal count,
            ' while NAV, units and capital always use 2; for example, a BuyPrice of 1.23456 with
            ' rounding 4 shows as 1.2346.
            lblBuyPrice.Text = FormatNumber(DTNew(0).Item("BuyPrice"), DTNew(0)("PubPriceRnding"))
            lblSellPrice.Text = FormatNumber(DTNew(0).Item("SellPrice"), DTNew(0)("PubPriceRnding"))
            ' Kept in a field because GetUFundPoolDetails divides by it later.
            dNav = DTNew(0).Item("NAV")
            lblNAV.Text = FormatNumber(dNav, 2)
            lbluFundCode.Text = DTNew(0)("uFundCode")
            lblValDate.Text = DTNew(0)("ValueDate")

            lblNAVPerUnit.Text = FormatNumber(DTNew(0).Item("NAVPerUnit"), DTNew(0)("PubPriceRnding"))
            lblUnits.Text = FormatNumber(DTNew(0).Item("UnitsCF"), 2)

            lblNewCapital.Text = FormatNumber(DTNew(0).Item("NewCapital"), 2)
            lblNewUnits.Text = FormatNumber(DTNew(0).Item("NewUnits"), 2)

            If DTPrev.Rows.Count > 0 Then
                ' The change is rounded to the price decimals and the percentage to 2 decimals,
                ' with the percentage taken against the previous buy price. For example, a new
                ' price of 1.05 against 1.00 with rounding 4 gives 0.0500 and 5 %.
                Dim dPriceChange As Double = FormatNumber(DTNew(0).Item("BuyPrice") - DTPrev(0)("BuyPrice"), DTNew(0)("PubPriceRnding"))
                Dim dPerChange As Double = FormatNumber(((DTNew(0).Item("BuyPrice") - DTPrev(0)("BuyPrice")) / DTPrev(0)("BuyPrice")) * 100, 2)
                lblPriceChange.Text = dPriceChange
                lblPerChange.Text = dPerChange & " %"

                ' Colours follow the sign of the rounded change, and zero counts as a rise.
                If dPriceChange >= 0 Then
                    lblPriceChange.ForeColor = Color.Black
                    lblPerChange.ForeColor = Color.Black
                Else
                    lblPriceChange.ForeColor = Color.Red
                    lblPerChange.ForeColor = Color.Red
                End If

                ' The gauge compares the unrounded buy prices: state 0 means equal or higher,
                ' state 1 means lower.
                If DTNew(0).Item("BuyPrice") >= DTPrev(0).Item("BuyPrice") Then
                    StateIndicatorComponent1.StateIndex = 0
                Else
                    StateIndicatorComponent1.StateIndex = 1
                End If
            End If
            ' Only the flags N and T change the status, and any other value leaves the empty text
            ' set by Initialize.
            If DTNew(0).Item("CloseFlag") = "N" Then
                lblStatus.Text = UCase(MYLanguage.Str_Open)
                lblStatus.ForeColor = Color.LightGreen
            ElseIf DTNew(0).Item("CloseFlag") = "T" Then
                lblStatus.Text = "CLOSED"
                lblStatus.ForeColor = Color.Red
            End If
            ' All four grids are built from the same pair of records, and each one reads only row
            ' 0 of DTNew, which the enclosing row check guarantees.
            PopulateDataToGrid("PARAM", DTPrev, DTNew, DTParam)
            PopulateDataToGrid("ASSETVALUE", DTPrev, DTNew, DTAssetVal)
            PopulateDataToGrid("ACCRUAL", DTPrev, DTNew, DTAccrual)
            PopulateDataToGrid("CHECK", DTPrev, DTNew, DTCheck)
        End If
    End Sub

    ''' <summary>
    ''' Neither the price change labels nor the gauge are reset here, so they show design-time
    ''' values until a previous record exists.
    ''' </summary>
    Private Sub Initialize()
        lblBuyPrice.Text = ""
        lblSellPrice.Text = ""
        lblNAV.Text = ""
        lbluFundCode.Text = ""
        lblValDate.Text = ""

        lblNAVPerUnit.Text = ""
        lblUnits.Text = ""

        gcAccrual.DataSource = Nothing
        gcParam.DataSource = Nothing
        gcAssetVal.DataSource = Nothing

        gcPoolDetails.DataSource = Nothing
        gcCheck.DataSource = Nothing

        lblNewCapital.Text = "0.00"
        lblNewUnits.Text = "0.00"
        lblStatus.Text = ""

    End Sub

    ''' <summary>
    ''' v_sType picks a layout, and each case keeps parallel arrays: stemp1 holds the displayed
    ''' captions and stemp2 the record column names at the same index. Rows are cleared and rebuilt
    ''' on every call, and an unknown type does nothing. Exceptions go to the presentation policy.
    ''' </summary>
    Private Sub PopulateDataToGrid(ByVal v_sType As String, ByVal v_DTPrev As DataTable,
                               ByVal v_DTNew As DataTable, ByVal v_DT As DataTable)
        Try
            Select Case v_sType
                Case "PARAM"
                    Dim stemp1() As String = {MYLanguage.Stt_MngFeeRate, MYLanguage.Stt_TrusteeFeeRate, MYLanguage.Stt_Margin,
                                              MYLanguage.Str_PriceRounding}
                    Dim stemp2() As String = {"MgtFeeRate", "TrusteeFeeRate", "Margin", "PubPriceRnding"}
                    Dim sCol() As String = {"Items", "Values"}
                    Dim sColName() As String = {MYLanguage.Col_Item, MYLanguage.Str_Values}
                    Dim iCntCol As Integer = sCol.Length
                    Dim iCntMemA As Integer = stemp1.Length
                    Dim DR As DataRow

                    If v_DT.Columns.Count = 0 Then
                        ' This is the only grid given 4 decimals, and AddNewColumn makes it
                        ' editable because its view is named gvParam.
                        Call AddNewColumn(sCol, sColName, iCntCol, v_DT, gvParam, 4)
                    End If

                    v_DT.Rows.Clear()
                    For i As Integer = 0 To iCntMemA - 1
                        DR = v_DT.NewRow
                        DR(sCol(0)) = stemp1(i)
                        ' The caption order here must stay in step with the Select Case in
                        ' gvParam_CellValueChanged, which turns these captions back into column
                        ' names.
                        DR(sCol(1)) = v_DTNew(0)(stemp2(i))
                        v_DT.Rows.Add(DR)
                    Next
                    gcParam.DataSource = v_DT

                Case "ASSETVALUE"
                    Dim stemp1() As String = {"GAV", MYLanguage.Col_ManagementFee, MYLanguage.Col_TrusteeFee, MYLanguage.Col_NAV}
                    Dim stemp2() As String = {"GAV", "MgtFee", "TrusteeFee", "NAV"}
                    Dim sCol() As String = {"Items", "LastValDate", "ValDate", "Variance"}
                    ' The two date columns take the valuation dates, converted to text, as their
                    ' headers.
                    Dim sColName() As String = {MYLanguage.Col_Item, dtLastValDate, dtValDate, MYLanguage.Str_Variance}
                    Dim iCntMemA As Integer = stemp1.Length
                    Dim iCntCol As Integer = sCol.Length
                    Dim DR As DataRow

                    If v_DT.Columns.Count = 0 Then
                        Call AddNewColumn(sCol, sColName, iCntCol, v_DT, gvAssetVal, 2)
                    End If
                    v_DT.Rows.Clear()

                    For i As Integer = 0 To iCntMemA - 1
                        DR = v_DT.NewRow
                        DR(sCol(0)) = stemp1(i)
                        ' Fees are shown negated. Variance is the new value minus the previous
                        ' one, also negated. For example, fees of 100 and then 120 show as -100,
                        ' -120 and -20. Without a previous record only the new value is shown.
                        If v_DTPrev.Rows.Count = 0 Then
                            DR(sCol(2)) = If(stemp2(i) = "MgtFee" Or stemp2(i) = "TrusteeFee", -v_DTNew(0)(stemp2(i)), v_DTNew(0)(stemp2(i)))
                        ElseIf stemp2(i) = "MgtFee" Or stemp2(i) = "TrusteeFee" Then
                            DR(sCol(1)) = -v_DTPrev(0)(stemp2(i))
                            DR(sCol(2)) = -v_DTNew(0)(stemp2(i))
                            DR(sCol(3)) = -(v_DTNew(0)(stemp2(i)) - v_DTPrev(0)(stemp2(i)))
                        Else
                            DR(sCol(1)) = v_DTPrev(0)(stemp2(i))
                            DR(sCol(2)) = v_DTNew(0)(stemp2(i))
                            DR(sCol(3)) = v_DTNew(0)(stemp2(i)) - v_DTPrev(0)(stemp2(i))
                        End If
                        v_DT.Rows.Add(DR)
                    Next
                    gcAssetVal.DataSource = v_DT

                Case "ACCRUAL"
                    Dim stemp1() As String = {MYLanguage.Str_ManagementFeeBF, MYLanguage.Str_TrusteeFeeBF, MYLanguage.Str_Capital,
                                              MYLanguage.Col_Unit}
                    Dim stemp2() As String = {"MgtFeeCF", "TrusteeFeeCF", "CapitalCF", "UnitsCF"}
                    ' stemp3 names the columns read from the previous record and stemp2 those read
                    ' from the new one, and the two lists are identical here.
                    Dim stemp3() As String = {"MgtFeeCF", "TrusteeFeeCF", "CapitalCF", "UnitsCF"}
                    Dim sCol() As String = {"Items", "LastValDate", "ValDate", "Variance"}
                    Dim sColName() As String = {MYLanguage.Col_Item, dtLastValDate, dtValDate, MYLanguage.Str_Variance}
                    Dim iCntMemA As Integer = stemp1.Length
                    Dim iCntCol As Integer = sCol.Length
                    Dim DR As DataRow

                    If v_DT.Columns.Count = 0 Then
                        Call AddNewColumn(sCol, sColName, iCntCol, v_DT, gvAccrual, 2)
                    End If
                    v_DT.Rows.Clear()

                    For i As Integer = 0 To iCntMemA - 1
                        DR = v_DT.NewRow
                        DR(sCol(0)) = stemp1(i)
                        ' The patterns match MgtFeeCF and TrusteeFeeCF. Without a previous record
                        ' only the new value is shown.
                        If v_DTPrev.Rows.Count = 0 Then
                            DR(sCol(2)) = If(stemp2(i) Like "MgtFee*" Or stemp2(i) Like "TrusteeFee*", -v_DTNew(0)(stemp2(i)), v_DTNew(0)(stemp2(i)))
                        ElseIf stemp2(i) Like "MgtFee*" Or stemp2(i) Like "TrusteeFee*" Then
                            DR(sCol(1)) = -v_DTPrev(0)(stemp3(i))
                            DR(sCol(2)) = -v_DTNew(0)(stemp2(i))
                            DR(sCol(3)) = -(v_DTNew(0)(stemp2(i)) - v_DTPrev(0)(stemp3(i)))
                        Else
                            DR(sCol(1)) = v_DTPrev(0)(stemp3(i))
                            DR(sCol(2)) = v_DTNew(0)(stemp2(i))
                            DR(sCol(3)) = v_DTNew(0)(stemp2(i)) - v_DTPrev(0)(stemp3(i))
                        End If
                        v_DT.Rows.Add(DR)
                    Next
                    gcAccrual.DataSource = v_DT

                Case "CHECK"
                    ' A single row captioned with Col_Check followed by " 1", showing the record's
                    ' Check1 value.
                    Dim stemp1() As String = {MYLanguage.Col_Check & " 1"}
                    Dim stemp2() As String = {"Check1"}
                    Dim sCol() As String = {"Items", "Values"}
                    Dim sColName() As String = {MYLanguage.Col_Item, MYLanguage.Str_Values}
                    Dim iCntMemA As Integer = stemp1.Length
                    Dim iCntCol As Integer = sCol.Length
                    Dim DR As DataRow

                    If v_DT.Columns.Count = 0 Then
                        Call AddNewColumn(sCol, sColName, iCntCol, v_DT, gvCheck, 2)
                    End If
                    v_DT.Rows.Clear()

                    For i As Integer = 0 To iCntMemA - 1
                        DR = v_DT.NewRow
                        DR(sCol(0)) = stemp1(i)
                        DR(sCol(1)) = v_DTNew(0)(stemp2(i))
                        v_DT.Rows.Add(DR)
                    Next
                    gcCheck.DataSource = v_DT

            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Adds to both the grid view and r_DT one column per index up to v_iCntC, with the same field
    ''' name, so the grid binds to the table by name. Column 0 stays text. The other columns become
    ''' Double with a numeric format: 4 decimals when v_iDec is 4, otherwise 2. Negatives are shown
    ''' in brackets, so -1234.5 displays as (1,234.50). Only the view named gvParam allows editing,
    ''' and sorting is turned off everywhere.
    ''' </summary>
    Private Sub AddNewColumn(ByVal v_ArrColumn As String(), ByVal v_ArrColName As String(),
                             ByVal v_iCntC As Integer, ByRef r_DT As DataTable,
                             ByVal v_View As DevExpress.XtraGrid.Views.Grid.GridView, Optional ByVal v_iDec As Integer = 2)
        Try
            For i As Integer = 0 To v_iCntC - 1
                Col = New DevExpress.XtraGrid.Columns.GridColumn()
                v_View.Columns.Add(Col)

                Col.Caption = v_ArrColName(i)
                Col.FieldName = v_ArrColumn(i)
                With Col.Name
                    If v_View.Name = "gvParam" Then
                        Col.OptionsColumn.AllowEdit = True
                    Else
                        Col.OptionsColumn.AllowEdit = False
                    End If
                    Col.Visible = True
                    Col.BestFit()
                    Col.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
                End With

                r_DT.Columns.Add(v_ArrColumn(i))
                If i <> 0 Then
                    ' DataType can only be changed while the table holds no rows, which is why the
                    ' columns are set up once on an empty table before any row is added.
                    r_DT.Columns(v_ArrColumn(i)).DataType = GetType(Double)

                    With Col.DisplayFormat
                        .FormatType = DevExpress.Utils.FormatType.Numeric
                        Select Case v_iDec
                            Case 4
                                .FormatString = "#,##0.0000;(#,##0.0000);0.0000"
                            Case Else
                                .FormatString = "#,##0.00;(#,##0.00);0.00"
                        End Select
                    End With
                End If
            Next
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Saves to the record keyed by the form's fund code and valuation date. The confirmation box
    ''' appears only when the service call returns without an exception.
    ''' </summary>
    Private Sub SaveParamToACTrn(ByVal v_sFieldName As String, ByVal v_dValue As Double, ByVal v_bFund As Boolean)
        Try
            FendarenServices.AssetClassPricingService.SaveParamToACTrn(suFundCode, dtValDate, v_sFieldName, v_dValue, v_bFund)
            MsgBox("Successful: Set " & v_sFieldName & " = " & v_dValue & " !", MsgBoxStyle.Information, "Done!")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Each pool's ActualValue is turned into a percentage of the current NAV, rounded to 2
    ''' decimals, stored in the new ActStrategy column and added as a point labelled with qFundCode
    ''' to the "Actual Strategy" chart series. For example, 250000 against a NAV of 1000000 gives
    ''' 25.00. When dNav is 0, every share is set to 0 and no chart points are added.
    ''' </summary>
    Private Sub GetUFundPoolDetails()
        Try
            DTPool = FendarenServices.AssetClassPricingService.ProcessInvPool(dtValDate, True, suFundCode, sPoolID, iPoolNo)

            Dim DTStrategy As New RS_AssetClassPricingService.DsProGenAc.BoAAAACFundStrategyDataTable
            Dim col As DataColumn = New DataColumn("ActStrategy", GetType(Double))
            DTPool.Columns.Add(col)
            Dim sSchemeCode As String
            Dim dActStrategy As Double
            For i As Integer = 0 To DTPool.Rows.Count - 1
                If dNav = 0 Then
                    DTPool(i)("ActStrategy") = 0
                Else
                    sSchemeCode = DTPool(i)("qFundCode")
                    dActStrategy = Math.Round(DTPool(i)("ActualValue") / dNav * 100, 2)

                    ChartControlStgy.Series("Actual Strategy").Points.Add(New SeriesPoint((sSchemeCode), New Double() {(dActStrategy)}))

                    DTPool(i)("ActStrategy") = dActStrategy
                End If
            Next
            ' Binding happens after ActStrategy is filled, so BestFitColumns sizes the columns to
            ' their final values.
            gcPoolDetails.DataSource = DTPool
            gvPoolDetails.BestFitColumns()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
