' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase (a look-up's data source, value and display members, and the answers read from them).
Imports System.ComponentModel
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemLookUpEditBase
        Inherits RepositoryItemPopupBase

        Private m_dataSource As Object
        Private m_valueMember As String = ""
        Private m_displayMember As String = ""

        Public Property DataSource As Object
            Get
                Return m_dataSource
            End Get
            Set(value As Object)
                m_dataSource = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property ValueMember As String
            Get
                Return m_valueMember
            End Get
            Set(value As String)
                m_valueMember = If(value, "")
                OnPropertiesChanged()
            End Set
        End Property

        Public Property DisplayMember As String
            Get
                Return m_displayMember
            End Get
            Set(value As String)
                m_displayMember = If(value, "")
                OnPropertiesChanged()
            End Set
        End Property

        Public Property AcceptEditorTextAsNewValue As DevExpress.Utils.DefaultBoolean
        Public Property SearchMode As SearchMode
        Public Property PopupWidth As Integer
        Public Property DropDownRows As Integer = 7
        Public Property BestFitMode As BestFitMode
        Public Property ShowFooter As Boolean = True
        Public Property ShowHeader As Boolean = True
        Public Property HighlightedItemStyle As Integer
        Public Property CaseSensitiveSearch As Boolean
        Public Property ThrowExceptionOnInvalidLookUpEditValueType As Boolean
        Public Property AllowNullInput As DevExpress.Utils.DefaultBoolean
        Public Property PopupWidthMode As Integer

        Public Event ProcessNewValue As ProcessNewValueEventHandler
        Public Event ListChanged As EventHandler

        Friend Sub RaiseProcessNewValue(sender As Object, e As ProcessNewValueEventArgs)
            RaiseEvent ProcessNewValue(sender, e)
        End Sub

        ' The rows of the data source (DataRowView for a table), or an empty list.
        Public Function GetRows() As IList
            If m_dataSource Is Nothing Then Return New ArrayList()
            Try
                Dim l As IList = TryCast(ListBindingHelper.GetList(m_dataSource), IList)
                If l IsNot Nothing Then Return l
                Dim en As IEnumerable = TryCast(m_dataSource, IEnumerable)
                If en IsNot Nothing AndAlso Not TypeOf m_dataSource Is String Then Return New ArrayList(en.Cast(Of Object)().ToList())
            Catch ex As Exception
            End Try
            Return New ArrayList()
        End Function

        ' The value of one field of a data source row ("" gives the row itself).
        Public Shared Function GetFieldValue(row As Object, fieldName As String) As Object
            If row Is Nothing OrElse String.IsNullOrEmpty(fieldName) Then Return row
            Dim drv As DataRowView = TryCast(row, DataRowView)
            If drv IsNot Nothing Then
                If drv.Row.Table.Columns.Contains(fieldName) Then Return drv(fieldName)
                Return Nothing
            End If
            Dim dr As DataRow = TryCast(row, DataRow)
            If dr IsNot Nothing Then
                If dr.Table.Columns.Contains(fieldName) Then Return dr(fieldName)
                Return Nothing
            End If
            Dim pd As PropertyDescriptor = TypeDescriptor.GetProperties(row).Find(fieldName, True)
            If pd IsNot Nothing Then Return pd.GetValue(row)
            Return Nothing
        End Function

        ' Key values compare by value, whatever numeric type each side holds.
        Public Shared Function ValuesEqual(a As Object, b As Object) As Boolean
            Dim aNull As Boolean = a Is Nothing OrElse IsDBNull(a)
            Dim bNull As Boolean = b Is Nothing OrElse IsDBNull(b)
            If aNull OrElse bNull Then Return aNull AndAlso bNull
            If Object.Equals(a, b) Then Return True
            If IsNumericValue(a) AndAlso IsNumericValue(b) Then Return Convert.ToDecimal(a) = Convert.ToDecimal(b)
            If IsNumericValue(a) OrElse IsNumericValue(b) Then
                Dim da, db As Decimal
                If Decimal.TryParse(a.ToString(), da) AndAlso Decimal.TryParse(b.ToString(), db) Then Return da = db
                Return False
            End If
            Return String.Equals(a.ToString(), b.ToString())
        End Function

        Private Shared Function IsNumericValue(v As Object) As Boolean
            Return TypeOf v Is Integer OrElse TypeOf v Is Long OrElse TypeOf v Is Short OrElse TypeOf v Is Decimal OrElse
                TypeOf v Is Double OrElse TypeOf v Is Single OrElse TypeOf v Is Byte OrElse TypeOf v Is UInteger OrElse TypeOf v Is ULong
        End Function

        ''' <summary>
        ''' Read-only here and always the ValueMember, while in DevExpress KeyMember is a separate
        ''' property that can be set to name the key fields.
        ''' </summary>
        Public ReadOnly Property KeyMember As String
            Get
                Return m_valueMember
            End Get
        End Property

        Friend ReadOnly Property ShownMember As String
            Get
                If Not String.IsNullOrEmpty(m_displayMember) Then Return m_displayMember
                Return m_valueMember
            End Get
        End Property

        Public Function GetKeyValue(row As Object) As Object
            Return GetFieldValue(row, m_valueMember)
        End Function

        Public Function GetRowDisplayText(row As Object) As String
            Dim v As Object = GetFieldValue(row, ShownMember)
            If v Is Nothing OrElse IsDBNull(v) Then Return ""
            Return v.ToString()
        End Function

        Public Function GetIndexByKeyValue(keyValue As Object) As Integer
            Dim rows As IList = GetRows()
            For i As Integer = 0 To rows.Count - 1
                If ValuesEqual(GetKeyValue(rows(i)), keyValue) Then Return i
            Next
            Return -1
        End Function

        Public Function GetDataSourceRowByKeyValue(keyValue As Object) As Object
            Dim i As Integer = GetIndexByKeyValue(keyValue)
            If i < 0 Then Return Nothing
            Return GetRows()(i)
        End Function

        Public Function GetDataSourceRowByDisplayValue(displayValue As Object) As Object
            Dim rows As IList = GetRows()
            For Each r As Object In rows
                If ValuesEqual(GetFieldValue(r, ShownMember), displayValue) Then Return r
            Next
            Return Nothing
        End Function

        Public Function GetDisplayValueByKeyValue(keyValue As Object) As Object
            Dim r As Object = GetDataSourceRowByKeyValue(keyValue)
            If r Is Nothing Then Return Nothing
            Return GetFieldValue(r, ShownMember)
        End Function

        Public Function GetKeyValueByDisplayText(displayText As String) As Object
            Dim r As Object = GetDataSourceRowByDisplayValue(displayText)
            If r Is Nothing Then Return Nothing
            Return GetKeyValue(r)
        End Function

        Public Function GetKeyValueByDisplayValue(displayValue As Object) As Object
            Return GetKeyValueByDisplayText(If(displayValue Is Nothing, Nothing, displayValue.ToString()))
        End Function

        Public Function GetDataSourceValue(fieldName As String, rowIndex As Integer) As Object
            Dim rows As IList = GetRows()
            If rowIndex < 0 OrElse rowIndex >= rows.Count Then Return Nothing
            Return GetFieldValue(rows(rowIndex), fieldName)
        End Function

        Public Function GetDataSourceValue(column As LookUpColumnInfo, rowIndex As Integer) As Object
            Return GetDataSourceValue(column.FieldName, rowIndex)
        End Function

        Public Overrides Function GetDisplayText(format As DevExpress.Utils.FormatInfo, editValue As Object) As String
            ' A null or DBNull value gives "" in this stub, while DevExpress shows the NullText,
            ' which for a look-up defaults to "[EditValue is null]".
            If editValue Is Nothing OrElse IsDBNull(editValue) Then Return ""
            Dim r As Object = GetDataSourceRowByKeyValue(editValue)
            If r Is Nothing Then Return ""
            Return GetRowDisplayText(r)
        End Function

        Public Overrides Sub Assign(item As RepositoryItem)
            MyBase.Assign(item)
            Dim l As RepositoryItemLookUpEditBase = TryCast(item, RepositoryItemLookUpEditBase)
            If l Is Nothing Then Return
            m_dataSource = l.DataSource
            m_valueMember = l.ValueMember
            m_displayMember = l.DisplayMember
        End Sub
    End Class
End Namespace
