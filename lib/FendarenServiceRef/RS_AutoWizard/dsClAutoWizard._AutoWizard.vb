' Stand-in for the _AutoWizard table of the typed dataset dsClAutoWizard (RS_AutoWizard service reference).
Namespace RS_AutoWizard
    Partial Public Class dsClAutoWizard

        ''' <summary>
        ''' Typed table for _AutoWizard. The base constructor call below gets the table name
        ''' followed by column-name and type pairs, here five String columns.
        ''' </summary>
        Public Class _AutoWizardDataTable
            Inherits FendarenDataTable(Of _AutoWizardRow)

            Public Sub New()
                MyBase.New("_AutoWizard", "AW_ID", GetType(String), "AW_PrimaryKey", GetType(String), "AW_SearchField", GetType(String), "AW_TableName", GetType(String), "AW_Title", GetType(String))
            End Sub

            ''' <summary>
            ''' NewRow builds a detached row with this table's columns, and the row is not in Rows
            ''' until the caller adds it. The CType succeeds only if the base table's NewRow yields
            ''' an _AutoWizardRow; otherwise it throws InvalidCastException.
            ''' </summary>
            Public Function New_AutoWizardRow() As _AutoWizardRow
                Return CType(NewRow(), _AutoWizardRow)
            End Function
        End Class

        Public Class _AutoWizardRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' The Friend constructor means rows are made by the table through a DataRowBuilder,
            ''' and code outside this assembly cannot construct them.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Each property reads through GetValue(Of String) with the literal column name and
            ''' writes through the DataRow indexer. That literal must name a column declared in the
            ''' table constructor, or the indexer throws ArgumentException.
            ''' </summary>
            Public Property AW_ID As String
                Get
                    Return GetValue(Of String)("AW_ID")
                End Get
                Set(ByVal value As String)
                    Me("AW_ID") = value
                End Set
            End Property

            Public Property AW_PrimaryKey As String
                Get
                    Return GetValue(Of String)("AW_PrimaryKey")
                End Get
                Set(ByVal value As String)
                    Me("AW_PrimaryKey") = value
                End Set
            End Property

            Public Property AW_SearchField As String
                Get
                    Return GetValue(Of String)("AW_SearchField")
                End Get
                Set(ByVal value As String)
                    Me("AW_SearchField") = value
                End Set
            End Property

            Public Property AW_TableName As String
                Get
                    Return GetValue(Of String)("AW_TableName")
                End Get
                Set(ByVal value As String)
                    Me("AW_TableName") = value
                End Set
            End Property

            Public Property AW_Title As String
                Get
                    Return GetValue(Of String)("AW_Title")
                End Get
                Set(ByVal value As String)
                    Me("AW_Title") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
