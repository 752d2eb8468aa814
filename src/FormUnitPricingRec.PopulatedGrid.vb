' Builds a side-by-side comparison grid for one pricing group, current valuation date against the
' previous one. Field definitions for the group come from the service, and each definition becomes
' one row whose values are read from the first row of the today and yesterday data tables. Rows go
' into a fresh DataTable, which is bound to the grid before any column-level formatting is
' applied. FEE adds an editable tax flag and override, CF adds a hidden field-name column, and
' UNITS uses four decimals and skips SetSumCol.
Imports System.Drawing.Design
Imports DevExpress.Utils
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraCharts.Native.WizardNavigationButtons
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraPrinting.BarCode.Native
Imports DevExpress.XtraPrinting.Native.WebClientUIControl
Imports DevExpress.XtraSpreadsheet.API.Native.Implementation
Imports Newtonsoft.Json
Imports FendarenServiceRef
Imports FendarenMessageBox = FendarenCommonLib.FendarenMessageBox

Partial Public Class FormUnitPricingRec
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Only row 0 of each data table is read, so each table must hold at least one row. The
    ''' current-date column is named by the string form of v_dtValDate. The same implicit conversion
    ''' is used whenever that column is indexed, so the key always matches.
    ''' </summary>
    Private Sub PopulatedGrid(ByRef v_pGridControl As GridControl, ByRef v_pBandedGridView As BandedGridView, ByVal v_sPricingGroup As String, ByVal v_sBandDesc As String, ByVal v_dtValDate As Date, ByVal v_dtLstValDate As Date, ByVal v_DTTodayUPData As DataTable, ByVal v_DTYesterdayData As DataTable)
        Dim DTUpricingFields As New DataTable
        Dim DTUnitPricingData As New DataTable


        ' Each definition row supplies UPricingColName, UPricingFieldName and
        ' UPricingGSTFieldName. FEE rows also supply OverwriteField and GSTFlagField, and each of
        ' these names a column in the data tables.
        DTUpricingFields = FendarenServices.SDFTranService.GetBoAAAUPricingFieldByGroupID(v_sPricingGroup)

        ' Clearing the view's columns and bands lets the same grid be rebuilt on each call without
        ' leftover columns from an earlier group.
        v_pBandedGridView.Columns.Clear()
        v_pBandedGridView.Bands.Clear()
        DTUnitPricingData.Clear()
        DTUnitPricingData.Columns.Clear()


        ' A single band is created, and it is the one fixed to the left through Bands(0).
        v_pBandedGridView.Bands.AddBand(v_sBandDesc) 'show the band in the grid


        ' Columns are added in this order, and the numeric indexes used for formatting after
        ' binding follow it. For groups other than FEE, indexes 1 to 3 are the previous, current
        ' and Difference columns.
        AddNewColumn("Items", DTUnitPricingData, "STRING", False)

        If v_sPricingGroup = "FEE" Then
            AddNewColumn("GSTFlag", DTUnitPricingData, "BOOLEAN", False)
        End If
        AddNewColumn("Prev " & v_dtLstValDate, DTUnitPricingData, "DOUBLE", False)

        AddNewColumn(v_dtValDate, DTUnitPricingData, "DOUBLE", False)
        AddNewColumn("Difference", DTUnitPricingData, "DOUBLE", False)

        If v_sPricingGroup = "FEE" Then
            AddNewColumn("Overwrite", DTUnitPricingData, "DOUBLE", False)
        End If

        ' added 20240226
        If v_sPricingGroup = "CF" Then
            AddNewColumn("UPFieldName", DTUnitPricingData, "STRING", False)
        End If

        v_pBandedGridView.Bands(0).Fixed = FixedStyle.Left

        v_pBandedGridView.OptionsView.ColumnAutoWidth = True

        ' One grid row is built per field definition, in the order the service returns them.
        For iRowCount = 0 To DTUpricingFields.Rows.Count - 1
            Dim dtDataRow = DTUnitPricingData.NewRow()

            dtDataRow("Items") = DTUpricingFields(iRowCount)("UPricingColName")
            If v_sPricingGroup = "CF" Then
                dtDataRow("UPFieldName") = DTUpricingFields(iRowCount)("UPricingFieldName")
            End If

            ' An empty GST field name means the row shows one field's value. Otherwise the base
            ' and GST values are added. For example, a base of 100 plus GST of 10 today, against
            ' 90 plus 9 yesterday, gives 110 and 99, and Difference works out as (100 − 90) + 10 −
            ' 9 = 11.
            If DTUpricingFields(iRowCount)("UPricingGSTFieldName") = "" Then

                'ADDED 20240814
                If v_sPricingGroup = "UNITS" And DTUpricingFields(iRowCount)("UPricingFieldName") = "TotalDollar" Then

                    dtDataRow("Prev " & v_dtLstValDate) = v_DTYesterdayData(0)("DollarCreated") + v_DTYesterdayData(0)("DollarRedeem") + v_DTYesterdayData(0)("DollarReInvest") + v_DTYesterdayData(0)("DollarBonus") + v_DTYesterdayData(0)("EqualCreditAmt") + v_DTYesterdayData(0)("ContRedeemAmt")

                    'ADDED 20240814
                    dtDataRow(v_dtValDate) = v_DTTodayUPData(0)("DollarCreated") + v_DTTodayUPData(0)("DollarRedeem") + v_DTTodayUPData(0)("DollarReInvest") + v_DTTodayUPData(0)("DollarBonus") + v_DTTodayUPData(0)("EqualCreditAmt") + v_DTTodayUPData(0)("ContRedeemAmt")

                    ' Difference is taken from the two cells just stored, so it always matches the
                    ' displayed totals.
                    dtDataRow("Difference") = CDbl(dtDataRow(v_dtValDate)) - CDbl(dtDataRow("Prev " & v_dtLstValDate))
                Else
                    ' The definition's field name is used directly as the column name in both
                    ' days' tables.
                    dtDataRow("Prev " & v_dtLstValDate) = v_DTYesterdayData(0)(DTUpricingFields(iRowCount)("UPricingFieldName"))
                    dtDataRow(v_dtValDate) = v_DTTodayUPData(0)(DTUpricingFields(iRowCount)("UPricingFieldName"))
                    dtDataRow("Difference") = CDbl(v_DTTodayUPData(0)(DTUpricingFields(iRowCount)("UPricingFieldName"))) - CDbl(v_DTYesterdayData(0)(DTUpricingFields(iRowCount)("UPricingFieldName")))
                End If
            Else
                Dim dTempvalue As String = DTUpricingFields(iRowCount)("UPricingFieldName")
                dtDataRow("Prev " & v_dtLstValDate) = v_DTYesterdayData(0)(DTUpricingFields(iRowCount)("UPricingFieldName")) + v_DTYesterdayData(0)(DTUpricingFields(iRowCount)("UPricingGSTFieldName"))
                dtDataRow(v_dtValDate) = v_DTTodayUPData(0)(DTUpricingFields(iRowCount)("UPricingFieldName")) + v_DTTodayUPData(0)(DTUpricingFields(iRowCount)("UPricingGSTFieldName"))
                dtDataRow("Difference") = ((CDbl(v_DTTodayUPData(0)(DTUpricingFields(iRowCount)("UPricingFieldName"))) - CDbl(v_DTYesterdayData(0)(DTUpricingFields(iRowCount)("UPricingFieldName")))) + CDbl(v_DTTodayUPData(0)(DTUpricingFields(iRowCount)("UPricingGSTFieldName")))) - CDbl(v_DTYesterdayData(0)(DTUpricingFields(iRowCount)("UPricingGSTFieldName")))
            End If

            If v_sPricingGroup = "FEE" Then
                ' When no override field is configured, Overwrite starts at 0.
                If DTUpricingFields(iRowCount)("OverwriteField") = "" Then
                    dtDataRow("Overwrite") = 0
                Else
                    dtDataRow("Overwrite") = CDbl(v_DTTodayUPData(0)(DTUpricingFields(iRowCount)("OverwriteField")))
                End If

                'ADDED 20240213
                If DTUpricingFields(iRowCount)("GSTFlagField") = "" Then
                    ' When no flag field is configured, the tax flag defaults to False.
                    dtDataRow("GSTFlag") = False
                Else
                    dtDataRow("GSTFlag") = CBool(v_DTTodayUPData(0)(DTUpricingFields(iRowCount)("GSTFlagField")))
                End If
            End If

            DTUnitPricingData.Rows.Add(dtDataRow)
        Next


        ' Binding creates the view's columns from the DataTable, so the column lookups below only
        ' work after this line.
        v_pGridControl.DataSource = DTUnitPricingData

        ' added 20240226
        ' hide UPFieldName
        If v_sPricingGroup = "CF" Then
            ' UPFieldName stays in the data so each CF row keeps its source field name, but users
            ' never see it.
            v_pBandedGridView.Columns("UPFieldName").Visible = False
        End If

        ' Items is grey and pinned left, so row labels stay visible when scrolling.
        v_pBandedGridView.Columns("Items").AppearanceCell.BackColor = Color.LightGray
        v_pBandedGridView.Columns("Items").Fixed = FixedStyle.Left

        v_pBandedGridView.Columns(1).DisplayFormat.FormatType = FormatType.Numeric
        v_pBandedGridView.Columns(2).DisplayFormat.FormatType = FormatType.Numeric
        v_pBandedGridView.Columns(3).DisplayFormat.FormatType = FormatType.Numeric

        If v_sPricingGroup = "UNITS" Then
            ' The three-part format prints positives, negatives in parentheses, then zero. For
            ' example, −1234.5 displays as (1,234.5000) here and as (1,234.50) in other groups.
            v_pBandedGridView.Columns(1).DisplayFormat.FormatString = "#,##0.0000;(#,##0.0000);0.0000"
            v_pBandedGridView.Columns(2).DisplayFormat.FormatString = "#,##0.0000;(#,##0.0000);0.0000"
            v_pBandedGridView.Columns(3).DisplayFormat.FormatString = "#,##0.0000;(#,##0.0000);0.0000"
        Else
            v_pBandedGridView.Columns(1).DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
            v_pBandedGridView.Columns(2).DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
            v_pBandedGridView.Columns(3).DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        End If

        ' Labels and computed values are read-only, so grid edits cannot change the compared
        ' figures.
        v_pBandedGridView.Columns("Items").OptionsColumn.AllowEdit = False
        v_pBandedGridView.Columns("Prev " & v_dtLstValDate).OptionsColumn.AllowEdit = False
        v_pBandedGridView.Columns(v_dtValDate).OptionsColumn.AllowEdit = False
        v_pBandedGridView.Columns("Difference").OptionsColumn.AllowEdit = False

        ' Column widths are fitted before the FEE-only settings below are applied.
        v_pBandedGridView.BestFitColumns()

        If v_sPricingGroup = "FEE" Then
            v_pBandedGridView.Columns(4).DisplayFormat.FormatType = FormatType.Numeric
        End If

        If v_sPricingGroup = "FEE" Then
            v_pBandedGridView.Columns(4).DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        End If

        If v_sPricingGroup = "FEE" Then
            ' Among this method's columns, only Overwrite and the tax flag are made editable, and
            ' only in FEE grids.
            v_pBandedGridView.Columns("Overwrite").OptionsColumn.AllowEdit = True
        End If

        If v_sPricingGroup = "FEE" Then
            v_pBandedGridView.Columns("GSTFlag").OptionsColumn.AllowEdit = True
        End If

        'tax flag
        If v_sPricingGroup = "FEE" Then
            v_pBandedGridView.Columns("GSTFlag").Caption = "Tax Flag"
        End If

        ' UNITS grids skip SetSumCol, so their previous, current and Difference columns get no
        ' SetSumCol treatment.
        If v_sPricingGroup <> "UNITS" Then
            SetSumCol(v_pBandedGridView, "Prev " & v_dtLstValDate)
            SetSumCol(v_pBandedGridView, v_dtValDate)
            SetSumCol(v_pBandedGridView, "Difference")
        End If



    End Sub


End Class
