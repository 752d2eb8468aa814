' Stand-in for the AML_BreachAction table of the typed dataset dsSDFCompliance (RS_SDFCompliance service reference).
Namespace RS_SDFCompliance
    Partial Public Class dsSDFCompliance

        ''' <summary>
        ''' Typed table for breach-action rows; the constructor sets no primary key and the class
        ''' offers no Find method, so this table has no keyed lookup.
        ''' </summary>
        Public Class AML_BreachActionDataTable
            Inherits FendarenDataTable(Of AML_BreachActionRow)

            Public Sub New()
                ' After the table name, arguments come as name/type pairs, one per column. That
                ' gives 18 columns, with qActionID (Int32) first and qBreachCode last. Column
                ' position follows this list, not the order of the row properties. Each name
                ' string here must match the literal used by the matching row property. The
                ' properties find their column by name at run time, so a renamed column fails only
                ' when its property is first used.
                MyBase.New("AML_BreachAction", "qActionID", GetType(Int32), "BreachSerialCode", GetType(String), "ResolutionNumber", GetType(String), "qFundCode", GetType(String), "qStockCode", GetType(String), "ResolutionStartDate", GetType(DateTime), "BreachScore", GetType(Decimal), "ResolutionCloseDate", GetType(DateTime), "ActionTaken", GetType(String), "Note", GetType(String), "DocumentPath", GetType(String), "ArchiveFlag", GetType(Boolean), "ArchiveDate", GetType(DateTime), "KeyInDate", GetType(DateTime), "KeyInBy", GetType(String), "CustomerID", GetType(String), "ClientName", GetType(String), "qBreachCode", GetType(String))
            End Sub

            ''' <summary>
            ''' Creates a row with this table's column layout and casts it to the typed row; the
            ''' CType succeeds only if NewRow builds an AML_BreachActionRow, and otherwise throws
            ''' InvalidCastException.
            ''' </summary>
            Public Function NewAML_BreachActionRow() As AML_BreachActionRow
                Return CType(NewRow(), AML_BreachActionRow)
            End Function
        End Class

        ''' <summary>
        ''' Every property below is a thin accessor: the getter reads with GetValue(Of T) and the
        ''' setter writes through the row's string indexer. The class declares no fields, so all
        ''' data lives in the row's column values.
        ''' </summary>
        Public Class AML_BreachActionRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend keeps other assemblies from building rows directly; they get rows through
            ''' NewAML_BreachActionRow, which supplies the DataRowBuilder.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Getter and setter share the literal "ActionTaken"; it must equal the column name in
            ''' the table constructor, and a mismatch shows up only when this property runs.
            ''' </summary>
            Public Property ActionTaken As String
                Get
                    Return GetValue(Of String)("ActionTaken")
                End Get
                Set(ByVal value As String)
                    Me("ActionTaken") = value
                End Set
            End Property

            Public Property ArchiveDate As Date
                Get
                    Return GetValue(Of Date)("ArchiveDate")
                End Get
                Set(ByVal value As Date)
                    Me("ArchiveDate") = value
                End Set
            End Property

            Public Property ArchiveFlag As Boolean
                Get
                    Return GetValue(Of Boolean)("ArchiveFlag")
                End Get
                Set(ByVal value As Boolean)
                    Me("ArchiveFlag") = value
                End Set
            End Property

            ''' <summary>
            ''' Decimal here matches the Decimal column type; if one changed without the other,
            ''' GetValue(Of Decimal) would be asked for a type the column does not hold.
            ''' </summary>
            Public Property BreachScore As Decimal
                Get
                    Return GetValue(Of Decimal)("BreachScore")
                End Get
                Set(ByVal value As Decimal)
                    Me("BreachScore") = value
                End Set
            End Property

            Public Property BreachSerialCode As String
                Get
                    Return GetValue(Of String)("BreachSerialCode")
                End Get
                Set(ByVal value As String)
                    Me("BreachSerialCode") = value
                End Set
            End Property

            Public Property ClientName As String
                Get
                    Return GetValue(Of String)("ClientName")
                End Get
                Set(ByVal value As String)
                    Me("ClientName") = value
                End Set
            End Property

            Public Property CustomerID As String
                Get
                    Return GetValue(Of String)("CustomerID")
                End Get
                Set(ByVal value As String)
                    Me("CustomerID") = value
                End Set
            End Property

            Public Property DocumentPath As String
                Get
                    Return GetValue(Of String)("DocumentPath")
                End Get
                Set(ByVal value As String)
                    Me("DocumentPath") = value
                End Set
            End Property

            Public Property KeyInBy As String
                Get
                    Return GetValue(Of String)("KeyInBy")
                End Get
                Set(ByVal value As String)
                    Me("KeyInBy") = value
                End Set
            End Property

            Public Property KeyInDate As Date
                Get
                    Return GetValue(Of Date)("KeyInDate")
                End Get
                Set(ByVal value As Date)
                    Me("KeyInDate") = value
                End Set
            End Property

            Public Property Note As String
                Get
                    Return GetValue(Of String)("Note")
                End Get
                Set(ByVal value As String)
                    Me("Note") = value
                End Set
            End Property

            ''' <summary>
            ''' Start and close dates are separate columns and neither setter compares them, so a
            ''' close date earlier than the start date is stored as given.
            ''' </summary>
            Public Property ResolutionCloseDate As Date
                Get
                    Return GetValue(Of Date)("ResolutionCloseDate")
                End Get
                Set(ByVal value As Date)
                    Me("ResolutionCloseDate") = value
                End Set
            End Property

            Public Property ResolutionNumber As String
                Get
                    Return GetValue(Of String)("ResolutionNumber")
                End Get
                Set(ByVal value As String)
                    Me("ResolutionNumber") = value
                End Set
            End Property

            Public Property ResolutionStartDate As Date
                Get
                    Return GetValue(Of Date)("ResolutionStartDate")
                End Get
                Set(ByVal value As Date)
                    Me("ResolutionStartDate") = value
                End Set
            End Property

            ''' <summary>
            ''' Integer is VB's name for Int32, the type declared for qActionID, so the generic read
            ''' and the stored type agree.
            ''' </summary>
            Public Property qActionID As Integer
                Get
                    Return GetValue(Of Integer)("qActionID")
                End Get
                Set(ByVal value As Integer)
                    Me("qActionID") = value
                End Set
            End Property

            Public Property qBreachCode As String
                Get
                    Return GetValue(Of String)("qBreachCode")
                End Get
                Set(ByVal value As String)
                    Me("qBreachCode") = value
                End Set
            End Property

            Public Property qFundCode As String
                Get
                    Return GetValue(Of String)("qFundCode")
                End Get
                Set(ByVal value As String)
                    Me("qFundCode") = value
                End Set
            End Property

            Public Property qStockCode As String
                Get
                    Return GetValue(Of String)("qStockCode")
                End Get
                Set(ByVal value As String)
                    Me("qStockCode") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
