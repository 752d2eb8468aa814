' Stand-in for the AML_AttributeSdf table of the typed dataset dsSDFCompliance (RS_SDFCompliance service reference).
Namespace RS_SDFCompliance
    Partial Public Class dsSDFCompliance

        ''' <summary>
        ''' The table name is followed by five name/type pairs. Only KeyInDate is a DateTime; the
        ''' rest are Strings. The accessors below depend on these exact column names.
        ''' </summary>
        Public Class AML_AttributeSdfDataTable
            Inherits FendarenDataTable(Of AML_AttributeSdfRow)

            Public Sub New()
                MyBase.New("AML_AttributeSdf", "qAttributeCode", GetType(String), "Attribute", GetType(String), "Description", GetType(String), "KeyInDate", GetType(DateTime), "KeyInBy", GetType(String))
            End Sub

            ''' <summary>
            ''' The new row has this table's schema but is not attached to it; add it to Rows before
            ''' sending the table through UpdateAMLAttributeSdf.
            ''' </summary>
            Public Function NewAML_AttributeSdfRow() As AML_AttributeSdfRow
                Return CType(NewRow(), AML_AttributeSdfRow)
            End Function
        End Class

        Public Class AML_AttributeSdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Rows can only be built by a table, since DataRowBuilder cannot be created directly.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property Attribute As String
                Get
                    Return GetValue(Of String)("Attribute")
                End Get
                Set(ByVal value As String)
                    Me("Attribute") = value
                End Set
            End Property

            Public Property Description As String
                Get
                    Return GetValue(Of String)("Description")
                End Get
                Set(ByVal value As String)
                    Me("Description") = value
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

            ''' <summary>
            ''' Both the getter and the setter use the literal column name, so a misspelled name
            ''' compiles and only fails at run time, when the row is accessed.
            ''' </summary>
            Public Property qAttributeCode As String
                Get
                    Return GetValue(Of String)("qAttributeCode")
                End Get
                Set(ByVal value As String)
                    Me("qAttributeCode") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
