' Stand-in for the DevExpress WinForms suite: DevExpress.XtraPivotGrid.PivotGridControl.
Imports System.Windows.Forms
Imports System.ComponentModel

Namespace DevExpress.XtraPivotGrid
    ''' <summary>
    ''' Shows PivotData's flat result in a read-only DataGridView, not the field-header pivot layout
    ''' that DevExpress draws. RefreshData rebuilds that result whenever the data source, a field or
    ''' the field list changes. BeginUpdate/EndUpdate and BeginInit/EndInit only postpone the
    ''' rebuild until the count returns to zero.
    ''' </summary>
    Public Class PivotGridControl
        Inherits System.Windows.Forms.UserControl
        Implements DevExpress.XtraPrinting.IBasePrintable
        Implements System.ComponentModel.ISupportInitialize

        Private ReadOnly m_Grid As New DataGridView()
        Private m_DataSource As Object
        Private m_UpdateCount As Integer
        Private m_Result As New DataTable()
        Private m_RowKeys As New List(Of Object())

        Public Sub New()
            m_Fields = New PivotGridFieldCollection(Me)
            m_Grid.Dock = DockStyle.Fill
            m_Grid.ReadOnly = True
            m_Grid.AllowUserToAddRows = False
            m_Grid.AllowUserToDeleteRows = False
            m_Grid.RowHeadersVisible = False
            Controls.Add(m_Grid)
            AddHandler m_Grid.CellDoubleClick, AddressOf Grid_CellDoubleClick
            AddHandler m_Grid.DataBindingComplete, AddressOf Grid_DataBindingComplete
        End Sub

        Private ReadOnly m_Fields As PivotGridFieldCollection

        Public ReadOnly Property Fields As PivotGridFieldCollection
            Get
                Return m_Fields
            End Get
        End Property

        Public ReadOnly Property Groups As New PivotGridGroupCollection()
        Public ReadOnly Property FormatConditions As New PivotGridFormatConditionCollection()
        Public ReadOnly Property FormatRules As New PivotGridFormatRuleCollection()
        Public ReadOnly Property Appearance As New PivotGridAppearances()
        Public ReadOnly Property AppearancePrint As New PivotGridAppearances()
        Public ReadOnly Property OptionsView As New PivotGridOptionsView()
        Public ReadOnly Property OptionsBehavior As New PivotGridOptionsBehavior()
        Public ReadOnly Property OptionsCustomization As New PivotGridOptionsCustomization()
        Public ReadOnly Property OptionsData As New PivotGridOptionsData()
        Public ReadOnly Property OptionsDataField As New PivotGridOptionsDataField()
        Public ReadOnly Property OptionsLayout As New PivotGridOptionsLayout()
        Public ReadOnly Property OptionsPrint As New PivotGridOptionsPrint()

        Public Event CellDoubleClick As PivotCellEventHandler

        Public Property DataSource As Object
            Get
                Return m_DataSource
            End Get
            Set(value As Object)
                m_DataSource = value
                RefreshData()
            End Set
        End Property

        Public Sub BeginUpdate()
            m_UpdateCount += 1
        End Sub

        Public Sub EndUpdate()
            m_UpdateCount = Math.Max(0, m_UpdateCount - 1)
            RefreshData()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            BeginUpdate()
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            EndUpdate()
        End Sub

        ''' <summary>Adds a field for each column of the data source that has none.</summary>
        Public Sub RetrieveFields()
            Dim props As PropertyDescriptorCollection = PivotData.PropertiesOf(m_DataSource)
            If props Is Nothing Then Return
            BeginUpdate()
            For Each p As PropertyDescriptor In props
                If m_Fields(p.Name) Is Nothing Then m_Fields.Add(New PivotGridField(p.Name, PivotArea.FilterArea) With {.Visible = False})
            Next
            EndUpdate()
        End Sub

        ''' <summary>Adds a field for each column of the data source that has none, in the area given.</summary>
        Public Sub RetrieveFields(area As PivotArea, visible As Boolean)
            Dim props As PropertyDescriptorCollection = PivotData.PropertiesOf(m_DataSource)
            If props Is Nothing Then Return
            BeginUpdate()
            Dim i As Integer = 0
            For Each p As PropertyDescriptor In props
                If m_Fields(p.Name) Is Nothing Then m_Fields.Add(New PivotGridField(p.Name, area) With {.Caption = p.Name, .Visible = visible, .AreaIndex = i})
                i += 1
            Next
            EndUpdate()
        End Sub

        ''' <summary>Retrieves the fields at once, then calls the handler.</summary>
        Public Sub RetrieveFieldsAsync(area As PivotArea, visible As Boolean, completed As AsyncCompletedHandler)
            ' Runs synchronously and calls the handler on the caller's thread before returning,
            ' whereas DevExpress retrieves the fields in the background.
            RetrieveFields(area, visible)
            If completed IsNot Nothing Then completed(Me)
        End Sub

        ''' <summary>
        ''' The field argument is ignored and every grid column is resized; DevExpress fits only the
        ''' given field.
        ''' </summary>
        Public Sub BestFit(field As PivotGridField)
            m_Grid.AutoResizeColumns()
        End Sub

        ''' <summary>Sums the data fields of every record over the row and column fields' values, and shows the result.</summary>
        Public Sub RefreshData()
            If m_UpdateCount > 0 Then Return
            Dim r = PivotData.Compute(Me)
            m_Result = r.Item1
            m_RowKeys = r.Item2
            m_Grid.DataSource = m_Result
        End Sub

        ''' <summary>Shows each data column in its field's cell format.</summary>
        Private Sub Grid_DataBindingComplete(sender As Object, e As DataGridViewBindingCompleteEventArgs)
            For Each c As DataColumn In m_Result.Columns
                Dim f As PivotGridField = TryCast(c.ExtendedProperties("Field"), PivotGridField)
                ' A composite format ("{0:n}") gives the grid the format inside it ("n").
                Dim composite As System.Text.RegularExpressions.Match = System.Text.RegularExpressions.Regex.Match(If(f IsNot Nothing, f.CellFormat.FormatString, ""), "^\{0:([^}]*)\}$")
                If f IsNot Nothing AndAlso m_Grid.Columns.Contains(c.ColumnName) Then m_Grid.Columns(c.ColumnName).DefaultCellStyle.Format = If(composite.Success, composite.Groups(1).Value, f.CellFormat.FormatString)
            Next
        End Sub

        ''' <summary>The value of a row field at a row, or of a column field at a column of the data cells.</summary>
        Public Function GetFieldValue(field As PivotGridField, index As Integer) As Object
            Dim rowFields = PivotData.FieldsIn(Me, PivotArea.RowArea)
            Dim i As Integer = rowFields.IndexOf(field)
            If i >= 0 AndAlso index >= 0 AndAlso index < m_RowKeys.Count Then Return m_RowKeys(index)(i)
            i = PivotData.FieldsIn(Me, PivotArea.ColumnArea).IndexOf(field)
            If i < 0 OrElse index < 0 OrElse rowFields.Count + index >= m_Result.Columns.Count Then Return Nothing
            Dim values As Object() = TryCast(m_Result.Columns(rowFields.Count + index).ExtendedProperties("Values"), Object())
            Return If(values Is Nothing OrElse i >= values.Length, Nothing, values(i))
        End Function

        Public Function GetCellValue(columnIndex As Integer, rowIndex As Integer) As Object
            Dim first As Integer = PivotData.FieldsIn(Me, PivotArea.RowArea).Count
            If rowIndex < 0 OrElse rowIndex >= m_Result.Rows.Count OrElse first + columnIndex >= m_Result.Columns.Count Then Return Nothing
            Return m_Result.Rows(rowIndex)(first + columnIndex)
        End Function

        Private Sub Grid_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs)
            If e.RowIndex < 0 Then Return
            Dim first As Integer = PivotData.FieldsIn(Me, PivotArea.RowArea).Count
            RaiseEvent CellDoubleClick(Me, New PivotCellEventArgs(Me, e.ColumnIndex - first, e.RowIndex, m_Grid.Rows(e.RowIndex).Cells(e.ColumnIndex).Value))
        End Sub

        Public Sub BestFit()
            m_Grid.AutoResizeColumns()
        End Sub

        ''' <summary>
        ''' Resizes every column, not only those of the row area as DevExpress does.
        ''' </summary>
        Public Sub BestFitRowArea()
            m_Grid.AutoResizeColumns()
        End Sub

        Public Sub ExportToXls(fileName As String)
            DevExpress.XtraPrinting.PrintOutput.WriteSheet(fileName, DevExpress.XtraPrinting.PrintOutput.RowsOf(m_Result), DevExpress.Spreadsheet.DocumentFormat.Xls)
        End Sub

        Public Sub ExportToXlsx(fileName As String)
            DevExpress.XtraPrinting.PrintOutput.WriteSheet(fileName, DevExpress.XtraPrinting.PrintOutput.RowsOf(m_Result), DevExpress.Spreadsheet.DocumentFormat.Xlsx)
        End Sub

        Public Sub ExportToPdf(fileName As String)
            DevExpress.XtraPrinting.PrintOutput.WritePdf(fileName, DevExpress.XtraPrinting.PrintOutput.RowsOf(m_Result), OptionsPrint.PageSettings.Landscape)
        End Sub

        Public Sub ShowPrintPreview()
            DevExpress.XtraPrinting.PrintOutput.Preview(DevExpress.XtraPrinting.PrintOutput.RowsOf(m_Result), False)
        End Sub

        ''' <summary>Keeps the fields' area, order and visibility.</summary>
        Public Sub SaveLayoutToStream(stream As IO.Stream)
            ' Writes one tab-separated line per field (name, area, index, visibility, caption)
            ' instead of the XML layout DevExpress saves, so layouts from either one cannot be
            ' read by the other.
            Dim w As New IO.StreamWriter(stream)
            For Each f As PivotGridField In m_Fields
                w.WriteLine(String.Join(ControlChars.Tab, f.FieldName, CInt(f.Area).ToString(), f.AreaIndex.ToString(), f.Visible.ToString(), f.Caption))
            Next
            w.Flush()
        End Sub

        Public Sub RestoreLayoutFromStream(stream As IO.Stream)
            Dim rd As New IO.StreamReader(stream)
            BeginUpdate()
            While Not rd.EndOfStream
                Dim p() As String = rd.ReadLine().Split(ControlChars.Tab)
                If p.Length < 5 Then Continue While
                Dim f As PivotGridField = m_Fields(p(0))
                If f Is Nothing Then
                    f = New PivotGridField(p(0), PivotArea.FilterArea)
                    m_Fields.Add(f)
                End If
                f.Area = CType(CInt(p(1)), PivotArea)
                f.AreaIndex = CInt(p(2))
                f.Visible = CBool(p(3))
                f.Caption = p(4)
            End While
            EndUpdate()
        End Sub
    End Class
End Namespace
