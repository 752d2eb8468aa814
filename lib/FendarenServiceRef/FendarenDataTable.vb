Imports System.Reflection

''' <summary>
''' Base of the typed tables of the service references: the columns given to New (name, type,
''' name, type ...), the typed row class, Item/Count and the copy the DataTable makes of itself.
''' </summary>
Public MustInherit Class FendarenDataTable(Of TRow As DataRow)
    Inherits DataTable
    Implements IEnumerable(Of TRow)

    Protected Sub New(ByVal tableName As String, ByVal ParamArray columns() As Object)
        Me.TableName = tableName
        For i As Integer = 0 To columns.Length - 2 Step 2
            Me.Columns.Add(CStr(columns(i)), CType(columns(i + 1), Type))
        Next
    End Sub

    ''' <summary>Makes the named columns the primary key (FindBy... looks rows up by it).</summary>
    Protected Sub SetPrimaryKey(ByVal ParamArray names() As String)
        Me.PrimaryKey = names.Select(Function(n) Me.Columns(n)).ToArray()
    End Sub

    ''' <summary>Makes the named column an identity column, numbered by the server when saved.</summary>
    Protected Sub SetAutoIncrement(ByVal name As String)
        With Me.Columns(name)
            .AutoIncrement = True
            .AutoIncrementSeed = -1
            .AutoIncrementStep = -1
        End With
    End Sub

    Default Public ReadOnly Property Item(ByVal index As Integer) As TRow
        Get
            Return CType(Me.Rows(index), TRow)
        End Get
    End Property

    Public ReadOnly Property Count As Integer
        Get
            Return Me.Rows.Count
        End Get
    End Property

    Protected Function FindRow(ByVal ParamArray keys() As Object) As TRow
        Return CType(Me.Rows.Find(keys), TRow)
    End Function

    Public Function GetEnumerator() As IEnumerator(Of TRow) Implements IEnumerable(Of TRow).GetEnumerator
        Return Me.Rows.Cast(Of TRow)().GetEnumerator()
    End Function

    Private Function GetUntypedEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
        Return Me.Rows.GetEnumerator()
    End Function

    ''' <summary>The rows as typed rows (a typed table's AsEnumerable; the two extensions a DataTable that is also an IEnumerable(Of TRow) offers are otherwise ambiguous).</summary>
    Public Function AsEnumerable() As IEnumerable(Of TRow)
        Return Me
    End Function

    ''' <summary>
    ''' Reads the table as sent over a service call, keeping the columns the sender adds beyond
    ''' the typed ones (a look-up's fields) and each row's state.
    ''' </summary>
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Xml.XmlReader)
        Dim element As XElement = CType(XNode.ReadFrom(reader), XElement)
        Dim received As New DataTable()
        Try
            Using source As Xml.XmlReader = element.CreateReader()
                source.MoveToContent()
                CType(received, Xml.Serialization.IXmlSerializable).ReadXml(source)
            End Using
        Catch ex As InvalidOperationException
            ' A table sent without columns holds no rows.
            Return
        End Try
        For Each column As DataColumn In received.Columns
            If Not Me.Columns.Contains(column.ColumnName) Then Me.Columns.Add(column.ColumnName, column.DataType)
        Next
        Me.Merge(received, False, MissingSchemaAction.Ignore)
    End Sub

    Protected Overrides Function GetRowType() As Type
        Return GetType(TRow)
    End Function

    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return CType(Activator.CreateInstance(GetType(TRow), BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic, Nothing, New Object() {builder}, Nothing), DataRow)
    End Function

    Protected Overrides Function CreateInstance() As DataTable
        Return CType(Activator.CreateInstance(Me.GetType()), DataTable)
    End Function

End Class
