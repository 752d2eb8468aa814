' Stand-in for the Lod_Covenants table of the typed dataset DsProAgyBo (RS_Lodgement service reference).
Namespace RS_Lodgement
    Partial Public Class DsProAgyBo

        ''' <summary>
        ''' Typed table for covenant records. It is the return type of Lod_Covenants_GetByFilter and
        ''' the argument of Lod_Covenants_Update. Apart from its constructor it adds only a row
        ''' factory. Rows enter the table when the caller passes them to Rows.Add.
        ''' </summary>
        Public Class Lod_CovenantsDataTable
            Inherits FendarenDataTable(Of Lod_CovenantsRow)

            Public Sub New()
                ' The base constructor receives the table name followed by alternating column-name
                ' and type pairs, nine columns here. Each property of Lod_CovenantsRow reads and
                ' writes by one of these names. Renaming a column here without renaming the string
                ' in its property, or the reverse, compiles but fails at run time.
                MyBase.New("Lod_Covenants", "CovenantCode", GetType(String), "Branch", GetType(String), "ContractId", GetType(String), "CovBusinessCode", GetType(String), "CovenantEffectiveFrom", GetType(DateTime), "CovenantSignedDate", GetType(DateTime), "Deleted", GetType(Boolean), "LastKeyInBy", GetType(String), "LastKeyInDate", GetType(DateTime))
            End Sub

            Public Function NewLod_CovenantsRow() As Lod_CovenantsRow
                ' NewRow builds a row with this table's columns but leaves it detached, so it is
                ' not part of Rows until added. The cast relies on the generic base producing
                ' Lod_CovenantsRow instances and throws InvalidCastException if it does not.
                Return CType(NewRow(), Lod_CovenantsRow)
            End Function
        End Class

        ''' <summary>
        ''' One read-write property per column. Each property goes through the base row by column
        ''' name, so its type must match the type declared for that column in the table constructor.
        ''' </summary>
        Public Class Lod_CovenantsRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend keeps construction inside this assembly. Rows are obtained through
            ''' NewLod_CovenantsRow, which reaches this constructor with the DataRowBuilder that
            ''' System.Data supplies when a table creates a row.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property CovenantCode As String
                Get
                    Return GetValue(Of String)("CovenantCode")
                End Get
                Set(ByVal value As String)
                    Me("CovenantCode") = value
                End Set
            End Property

            Public Property Branch As String
                Get
                    Return GetValue(Of String)("Branch")
                End Get
                Set(ByVal value As String)
                    Me("Branch") = value
                End Set
            End Property

            Public Property ContractId As String
                Get
                    Return GetValue(Of String)("ContractId")
                End Get
                Set(ByVal value As String)
                    Me("ContractId") = value
                End Set
            End Property

            Public Property CovBusinessCode As String
                Get
                    Return GetValue(Of String)("CovBusinessCode")
                End Get
                Set(ByVal value As String)
                    Me("CovBusinessCode") = value
                End Set
            End Property

            ''' <summary>
            ''' Date in Visual Basic is System.DateTime, the type declared for this column. The
            ''' getter's type argument and the column type are therefore the same.
            ''' </summary>
            Public Property CovenantEffectiveFrom As Date
                Get
                    Return GetValue(Of Date)("CovenantEffectiveFrom")
                End Get
                Set(ByVal value As Date)
                    Me("CovenantEffectiveFrom") = value
                End Set
            End Property

            Public Property CovenantSignedDate As Date
                Get
                    Return GetValue(Of Date)("CovenantSignedDate")
                End Get
                Set(ByVal value As Date)
                    Me("CovenantSignedDate") = value
                End Set
            End Property

            ''' <summary>
            ''' Deleted is an ordinary Boolean column. Nothing in this class filters rows by it, so
            ''' readers of the table see every row whatever its value.
            ''' </summary>
            Public Property Deleted As Boolean
                Get
                    Return GetValue(Of Boolean)("Deleted")
                End Get
                Set(ByVal value As Boolean)
                    Me("Deleted") = value
                End Set
            End Property

            Public Property LastKeyInBy As String
                Get
                    Return GetValue(Of String)("LastKeyInBy")
                End Get
                Set(ByVal value As String)
                    Me("LastKeyInBy") = value
                End Set
            End Property

            Public Property LastKeyInDate As Date
                Get
                    Return GetValue(Of Date)("LastKeyInDate")
                End Get
                Set(ByVal value As Date)
                    Me("LastKeyInDate") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
