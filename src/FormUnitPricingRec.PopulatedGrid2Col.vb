' Builds a banded grid that shows one day's unit-pricing figures for a pricing group, with one row
' per field defined for that group, and supplies hover tooltips for the item names.
' PopulatedGrid2Col fetches the group's field definitions and resets the view. It then builds a
' DataTable through AddNewColumn, fills each row from the first row of the day data, binds the
' table and styles the columns. Styling looks columns up both by name and by position 1 and 2, so
' it depends on the table's column order: Items, Value, then Overwrite for TAX. The tooltip
' handler acts only on Items cells and looks up help text for the hovered item name.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports System.Security.Permissions
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.Utils
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraWizard
Imports System.Deployment.Application
Imports FendarenCommonLib
Imports FendarenCommonLib.Classes
Imports ObreRo.FormPortFolioAnalytics
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports FendarenControls
Imports FendarenControls.Controls
Imports FendarenServiceRef
Imports DevExpress.XtraVerticalGrid.Rows
Imports DevExpress.XtraVerticalGrid.Events
Imports DevExpress.Export
Imports DevExpress.XtraPrinting

Partial Public Class FormUnitPricingRec
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Only row 0 of v_DTTodayUPData is read; each definition row names the field to take from it.
    ''' bString decides whether the Value column is typed String or Double.
    ''' </summary>
    Private Sub PopulatedGrid2Col(ByRef v_pGridControl As DevExpress.XtraGrid.GridControl, ByRef v_pBandedGridView As BandedGridView,
                    ByVal v_sPricingGroup As String,
                    ByVal v_sBandDesc As String,
                    ByVal v_DTTodayUPData As DataTable,
                    bString As Boolean)

        Dim DTTmpUPDefData As New DataTable
        Dim DTUPFinalData As New DataTable

        ' extract the data.
        DTTmpUPDefData = FendarenServices.SDFTranService.GetBoAAAUPricingFieldByGroupID(v_sPricingGroup)


        ' Clearing bands, columns and the table first keeps repeated calls on the same view from
        ' stacking bands or columns.
        v_pBandedGridView.Columns.Clear()
        v_pBandedGridView.Bands.Clear()

        DTUPFinalData.Clear()
        DTUPFinalData.Columns.Clear()

        'Group name
        v_pBandedGridView.Bands.AddBand(v_sBandDesc)

        'colunms
        AddNewColumn("Items", DTUPFinalData, "STRING")
        If bString Then
            AddNewColumn("Value", DTUPFinalData, "STRING")
        Else
            AddNewColumn("Value", DTUPFinalData, "DOUBLE")
        End If

        ' Only the TAX group gets a third column, and it is the only one created editable.
        If v_sPricingGroup = "TAX" Then
            AddNewColumn("Overwrite", DTUPFinalData, "STRING", True)
        End If
        ' dPrcBF carries over between loop passes, so a percentage price change uses it only if
        ' the "Val Price BF" row comes earlier in the definitions; otherwise it is still 0 and the
        ' change shows as 0%.
        Dim dPrcBF As Double = 0
        Dim dPrcChg As Double = 0


        v_pBandedGridView.Bands(0).Fixed = FixedStyle.Left
        v_pBandedGridView.OptionsView.ColumnAutoWidth = True

        For i As Integer = 0 To DTTmpUPDefData.Rows.Count - 1
            Dim DRow As DataRow = DTUPFinalData.NewRow
            DRow("Items") = DTTmpUPDefData(i)!UPricingColName

            Select Case DRow("Items")
                Case "Val Price BF"
                    dPrcBF = v_DTTodayUPData(0).Item(DTTmpUPDefData(i)!UPricingFieldName)
                    DRow("Value") = v_DTTodayUPData(0).Item(DTTmpUPDefData(i)!UPricingFieldName)
                Case "pc Sec Return"
                    ' FormatPercent multiplies by 100 to four decimals, so 0.0123 becomes text
                    ' such as 1.2300%.
                    DRow("Value") = FormatPercent(v_DTTodayUPData(0).Item(DTTmpUPDefData(i)!UPricingFieldName), 4)
                Case "pc Bench Return"
                    DRow("Value") = FormatPercent(v_DTTodayUPData(0).Item(DTTmpUPDefData(i)!UPricingFieldName), 4)
                Case "pc Price Change"
                    dPrcChg = v_DTTodayUPData(0).Item(DTTmpUPDefData(i)!UPricingFieldName)
                    If dPrcBF <> 0 Then
                        ' Price change is relative to the brought-forward price: a change of 0.05
                        ' on 2.50 gives 0.02, shown as 2.0000%.
                        DRow("Value") = FormatPercent(dPrcChg / dPrcBF, 4)
                    Else
                        DRow("Value") = FormatPercent(0, 4)
                    End If
                Case Else
                    DRow("Value") = v_DTTodayUPData(0).Item(DTTmpUPDefData(i)!UPricingFieldName)
            End Select

            If v_sPricingGroup = "TAX" Then

                ' Add all the overwriteable field.
                If DTTmpUPDefData(i)!OverwriteField = "" Then

                    Dim UPricingColName = DTTmpUPDefData(i)!UPricingColName

                    ' For specific fields. Remove '-'
                    If UPricingColName = "Taxable Income Today" Then
                        DRow("Overwrite") = 0
                    ElseIf UPricingColName = "Tax Defered Today" Then
                        DRow("Overwrite") = 0
                    Else
                        DRow("Overwrite") = "-"
                    End If

                Else
                    If DTTmpUPDefData(i)!OverwriteField = "" Then
                        DRow("Overwrite") = 0
                    Else
                        ' Otherwise the overwrite value is read from the day data under the field
                        ' name given in the definition and converted with CDbl.
                        DRow("Overwrite") = CDbl(v_DTTodayUPData(0).Item(DTTmpUPDefData(i)!OverwriteField))
                    End If
                End If

            End If
            DTUPFinalData.Rows.Add(DRow)
        Next

        v_pGridControl.DataSource = DTUPFinalData

        ' The Items column is grey, pinned left and read-only, so it works as a row label while
        ' Value scrolls.
        v_pBandedGridView.Columns("Items").AppearanceCell.BackColor = Color.LightGray

        v_pBandedGridView.Columns("Items").Fixed = FixedStyle.Left
        v_pBandedGridView.Columns("Items").OptionsColumn.AllowEdit = False


        ' For TAX, Value is also locked, which leaves Overwrite as the only editable column.
        If v_sPricingGroup = "TAX" Then
            v_pBandedGridView.Columns("Value").OptionsColumn.AllowEdit = False
        End If

        If Not bString Then
            ' Index 1 is Value. Negatives show in brackets, so -1234.5 appears as (1,234.50).
            v_pBandedGridView.Columns(1).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            v_pBandedGridView.Columns(1).DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        End If

        If v_sPricingGroup = "TAX" Then
            ' Index 2 is the Overwrite column, which exists only for TAX.
            v_pBandedGridView.Columns(2).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            v_pBandedGridView.Columns(2).DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        End If
    End Sub

    ''' <summary>
    ''' Adds a column named v_sColName to r_DataTable. The type keyword is matched
    ''' case-insensitively, and unknown keywords fall back to String. On an exception,
    ''' ExceptionPolicy with "PresentationPolicy" decides whether it is rethrown.
    ''' </summary>
    Private Sub AddNewColumn(ByVal v_sColName As String, ByRef r_DataTable As DataTable, ByVal v_sDataType As String, Optional ByVal v_bAllowEdit As Boolean = False)
        Try
            C = New BandedGridColumn()
            C.Caption = v_sColName
            C.Visible = True
            C.BestFit()
            C.FieldName = v_sColName
            C.OptionsColumn.AllowEdit = v_bAllowEdit
            ' Columns.Add with only a name creates the column first, then its DataType is set.
            ' This works here because the table has no rows yet.
            r_DataTable.Columns.Add(v_sColName)

            Select Case v_sDataType.ToUpper
                Case "DOUBLE"
                    r_DataTable.Columns(v_sColName).DataType = GetType(System.Double)
                Case "STRING"
                    r_DataTable.Columns(v_sColName).DataType = GetType(System.String)
                Case "BOOLEAN"
                    r_DataTable.Columns(v_sColName).DataType = GetType(System.Boolean)
                Case Else
                    r_DataTable.Columns(v_sColName).DataType = GetType(System.String)
            End Select
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Shows a super tooltip for cells in the Items column of any grid that uses this controller.
    ''' Its title is the cell's hint text and its body is help text for that item.
    ''' </summary>
    Private Sub ToolTipController1_GetActiveObjectInfo(ByVal sender As Object, ByVal e As DevExpress.Utils.ToolTipControllerGetActiveObjectInfoEventArgs) Handles ToolTipController1.GetActiveObjectInfo
        Dim info As DevExpress.Utils.ToolTipControlInfo = Nothing
        Dim superTip1 As New DevExpress.Utils.SuperToolTip()
        Dim titleItem1 As New DevExpress.Utils.ToolTipTitleItem()
        Dim separatorItem2 As New DevExpress.Utils.ToolTipSeparatorItem()
        Dim toolTipItemComment As New DevExpress.Utils.ToolTipItem()
        Dim sTextValue As String = ""

        Try

            ' Continues only when the hovered control's ToString text equals this exact type name.
            If e.SelectedControl.ToString <> "DevExpress.XtraGrid.GridControl" Then Return
            Dim grid As GridView = TryCast(CType(e.SelectedControl, GridControl).GetViewAt(e.ControlMousePosition), GridView)
            If grid Is Nothing Then Return
            Dim hitInfo As GridHitInfo = grid.CalcHitInfo(e.ControlMousePosition)


            If hitInfo.InRowCell Then
                If hitInfo.Column.FieldName = "Items" Then
                    info = New DevExpress.Utils.ToolTipControlInfo(New CellToolTipInfo(hitInfo.RowHandle, hitInfo.Column, "cell"), GetCellHintText(grid, hitInfo.RowHandle, hitInfo.Column))
                    titleItem1.Text = info.Text
                    toolTipItemComment.Image = My.Resources.Fendaren_UP_P

                    sTextValue = info.Text

                    ' Text is cut at the first asterisk before lookup, so "Val Price BF*" is
                    ' looked up as "Val Price BF".
                    If InStr(1, sTextValue, "*", CompareMethod.Text) > 0 Then
                        sTextValue = Microsoft.VisualBasic.Left(sTextValue, InStr(1, sTextValue, "*", CompareMethod.Text) - 1)
                    End If

                    toolTipItemComment.Text = GetUPToolTips(sTextValue)

                    ' Add the title and the comment item to the SuperToolTip object.
                    superTip1.Items.Add(titleItem1)
                    superTip1.Items.Add(toolTipItemComment)

                    info.SuperTip = superTip1
                End If


            End If
        Finally
            ' The Finally block always assigns info. On early returns or non-Items cells it stays
            ' Nothing, so no tooltip appears.
            e.Info = info
        End Try
    End Sub
End Class
