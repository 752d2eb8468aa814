' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.Views.Grid.GridView (rows and columns shown in the grid's DataGridView).
Imports System.Windows.Forms
Imports System.Xml.Linq
Imports DevExpress.XtraGrid.Columns

Namespace DevExpress.XtraGrid.Views.Grid
    Public Class GridView
        Inherits DevExpress.XtraGrid.Views.Base.ColumnView

        Public Sub New()
        End Sub

        Public Sub New(grid As DevExpress.XtraGrid.GridControl)
            Me.GridControl = grid
        End Sub

        Public ReadOnly Property OptionsView As New GridOptionsView()
        Public ReadOnly Property OptionsBehavior As New GridOptionsBehavior()
        Public ReadOnly Property OptionsSelection As New GridOptionsSelection()
        Public ReadOnly Property OptionsCustomization As New GridOptionsCustomization()
        Public ReadOnly Property OptionsNavigation As New GridOptionsNavigation()
        Public ReadOnly Property OptionsMenu As New GridOptionsMenu()
        Public ReadOnly Property OptionsPrint As New GridOptionsPrint()
        Public ReadOnly Property OptionsFind As New GridOptionsFind()
        Public ReadOnly Property OptionsFilter As New GridOptionsFilter()
        Public ReadOnly Property OptionsDetail As New GridOptionsDetail()
        Public ReadOnly Property OptionsLayout As New GridOptionsLayout()
        Public ReadOnly Property OptionsEditForm As New GridOptionsEditForm()
        Public ReadOnly Property Appearance As New GridViewAppearances()
        Public ReadOnly Property AppearancePrint As New GridViewPrintAppearances()

        Protected Friend Overrides Function ShowFooter() As Boolean
            Return OptionsView.ShowFooter
        End Function

        Protected Friend Overrides Function IsMultiSelect() As Boolean
            Return OptionsSelection.MultiSelect
        End Function

        Protected Friend Overrides Function IsCheckBoxSelect() As Boolean
            Return OptionsSelection.MultiSelect AndAlso OptionsSelection.MultiSelectMode = GridMultiSelectMode.CheckBoxRowSelect
        End Function

        Protected Friend Overrides Function IsEditable(column As GridColumn) As Boolean
            Return OptionsBehavior.Editable AndAlso Not OptionsBehavior.ReadOnly AndAlso MyBase.IsEditable(column)
        End Function

        Protected Friend Overrides Function AllowSort(column As GridColumn) As Boolean
            Return OptionsCustomization.AllowSort AndAlso MyBase.AllowSort(column)
        End Function

        Protected Friend Overrides Sub ApplyViewOptions(g As DataGridView)
            g.MultiSelect = IsMultiSelect() AndAlso Not IsCheckBoxSelect()
            g.RowHeadersVisible = OptionsView.ShowIndicator
            If IndicatorWidth > 0 Then g.RowHeadersWidth = Math.Max(IndicatorWidth, 4)
            ' Fixed (frozen) columns can't be filled under Mono's DataGridView: the columns keep their widths then.
            g.AutoSizeColumnsMode = If(OptionsView.ColumnAutoWidth AndAlso Not g.Columns.Cast(Of DataGridViewColumn).Any(Function(dc) dc.Frozen), DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
            If RowHeight > 0 Then g.RowTemplate.Height = RowHeight
            If Appearance.EvenRow.BackColor <> System.Drawing.Color.Empty AndAlso OptionsView.EnableAppearanceEvenRow Then
                g.AlternatingRowsDefaultCellStyle.BackColor = Appearance.EvenRow.BackColor
            End If
            If Appearance.FocusedRow.BackColor <> System.Drawing.Color.Empty Then g.DefaultCellStyle.SelectionBackColor = Appearance.FocusedRow.BackColor
            If Appearance.FocusedRow.ForeColor <> System.Drawing.Color.Empty Then g.DefaultCellStyle.SelectionForeColor = Appearance.FocusedRow.ForeColor
            If Appearance.Row.BackColor <> System.Drawing.Color.Empty Then g.DefaultCellStyle.BackColor = Appearance.Row.BackColor
            If Appearance.Row.ForeColor <> System.Drawing.Color.Empty Then g.DefaultCellStyle.ForeColor = Appearance.Row.ForeColor
        End Sub

        Public Sub ApplyColumnsFilter()
            RefreshData()
        End Sub

        ''' <summary>
        ''' Empty here; DevExpress holds back selection updates and SelectionChanged events until
        ''' EndSelection.
        ''' </summary>
        Public Sub BeginSelection()
        End Sub

        Public Sub EndSelection()
        End Sub

        ''' <summary>
        ''' Does nothing here; DevExpress defers re-sorting until EndSort, while this stub only
        ''' refreshes the data at EndSort.
        ''' </summary>
        Public Sub BeginSort()
        End Sub

        Public Sub EndSort()
            RefreshData()
        End Sub

        ''' <summary>
        ''' Empty in this stub, unlike DevExpress, which expands the master row's detail.
        ''' </summary>
        Public Sub ExpandMasterRow(rowHandle As Integer)
        End Sub

        Public ReadOnly Property FilterPanelText As String
            Get
                Return ActiveFilterString
            End Get
        End Property

        ''' <summary>
        ''' defaultColumn is ignored, and the editor opens just as EditFilter opens it.
        ''' </summary>
        Public Sub ShowFilterEditor(defaultColumn As GridColumn)
            EditFilter()
        End Sub

        Public Sub UpdateSummary()
            UpdateFooter()
        End Sub

        Public Sub UpdateTotalSummary()
            UpdateFooter()
        End Sub

        ''' <summary>
        ''' DevExpress returns the cells actually selected; this pairs each selected row with the
        ''' focused column, so rows 2 and 5 give (2, focused) and (5, focused) even in cell
        ''' selection mode.
        ''' </summary>
        Public Function GetSelectedCells() As DevExpress.XtraGrid.Views.Base.GridCell()
            Return GetSelectedRows().Select(Function(h) New DevExpress.XtraGrid.Views.Base.GridCell(h, FocusedColumn)).ToArray()
        End Function

        ''' Writes the columns' order, widths and sorting and the filter as XML.
        Public Sub SaveLayoutToStream(stream As IO.Stream)
            ' Keeps only the filter and each column's field name, visible index, width and sort
            ' order, in a small format of its own rather than DevExpress's layout XML.
            Dim root As New XElement("Layout", New XAttribute("Filter", ActiveFilterString))
            For Each c In Columns
                root.Add(New XElement("Column", New XAttribute("FieldName", c.FieldName), New XAttribute("VisibleIndex", c.VisibleIndex), New XAttribute("Width", c.Width), New XAttribute("SortOrder", CInt(c.SortOrder))))
            Next
            root.Save(stream)
        End Sub

        Public Sub RestoreLayoutFromStream(stream As IO.Stream)
            Dim root As XElement
            Try
                root = XElement.Load(stream)
            Catch ex As Xml.XmlException
                Return
            End Try
            For Each e In root.Elements("Column")
                Dim c As GridColumn = Columns.ColumnByFieldName(CStr(e.Attribute("FieldName")))
                If c Is Nothing Then Continue For
                c.Width = CInt(e.Attribute("Width"))
                c.SortOrderRaw = CType(CInt(e.Attribute("SortOrder")), DevExpress.Data.ColumnSortOrder)
                c.VisibleIndex = CInt(e.Attribute("VisibleIndex"))
            Next
            ActiveFilterString = CStr(root.Attribute("Filter"))
        End Sub

        ''' Fits the shown columns to their contents; where they fill the grid's width, they share it in proportion to their contents.
        Public Sub BestFitColumns()
            If GridControl Is Nothing OrElse GridControl.MainView IsNot Me Then Return
            Dim fill As Boolean = GridControl.Grid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            Try
                If fill Then GridControl.Grid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
                GridControl.Grid.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.DisplayedCells)
                ' a cell's buttons are part of what it shows
                For Each dc As DataGridViewColumn In GridControl.Grid.Columns
                    If TypeOf dc.Tag IsNot GridColumn Then Continue For
                    dc.Width = Math.Max(dc.Width, ButtonsWidth(DirectCast(dc.Tag, GridColumn).ColumnEdit))
                    dc.FillWeight = dc.Width / 10.0F
                Next
            Catch ex As InvalidOperationException
            End Try
            If fill Then
                GridControl.Grid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
                ' Mono's DataGridView fills its width again only when it lays itself out, not when the mode is set back
                GridControl.Grid.PerformLayout()
            End If
        End Sub

        ''' <summary>
        ''' applyAutoHeight is ignored.
        ''' </summary>
        Public Sub BestFitColumns(applyAutoHeight As Boolean)
            BestFitColumns()
        End Sub

        ''' <summary>
        ''' Empty here, unlike DevExpress, which expands every group row.
        ''' </summary>
        Public Sub ExpandAllGroups()
        End Sub

        Public Property BorderStyle As DevExpress.XtraEditors.Controls.BorderStyles
        Public Property ColumnPanelRowHeight As Integer
        Public Property CustomizationFormBounds As System.Drawing.Rectangle
        Public Property DetailHeight As Integer = 350
        Public Property DetailTabHeaderLocation As DevExpress.XtraTab.TabHeaderLocation
        Public Property DetailVerticalIndent As Integer
        Public Property FindFilterText As String = ""
        Public Property FixedLineWidth As Integer
        Public Property FocusRectStyle As DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle
        Public Property GroupCount As Integer = 0
        Public Property GroupFormat As String = ""
        Public Property GroupRowHeight As Integer
        Public Property HorzScrollVisibility As DevExpress.XtraGrid.Views.Base.ScrollVisibility
        Public Property IndicatorWidth As Integer = -1
        Public Property LevelIndent As Integer
        Public Property NewItemRowText As String = ""
        Public Property PreviewIndent As Integer
        Public Property RowHeight As Integer = -1
        Public Property SynchronizeClones As Boolean = True
        Public Property VertScrollVisibility As DevExpress.XtraGrid.Views.Base.ScrollVisibility
    End Class
End Namespace
