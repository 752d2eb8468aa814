' Stand-in for the aaUTFAttributeSdf table of the typed dataset DsProUTFFo (RS_RadarUTF service reference).
Namespace RS_RadarUTF
    Partial Public Class DsProUTFFo

        Public Class aaUTFAttributeSdfDataTable
            Inherits FendarenDataTable(Of aaUTFAttributeSdfRow)

            Public Sub New()
                ' After the table name come five name/type pairs, one per column. Each property of
                ' aaUTFAttributeSdfRow is keyed by the exact name string given here, so renaming a
                ' column means changing both places.
                MyBase.New("aaUTFAttributeSdf", "Attribute", GetType(String), "AttributeCode", GetType(String), "Description", GetType(String), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime))
            End Sub

            ''' <summary>
            ''' CType throws InvalidCastException if NewRow returns a row of another class. The row
            ''' stays detached until the caller adds it.
            ''' </summary>
            Public Function NewaaUTFAttributeSdfRow() As aaUTFAttributeSdfRow
                Return CType(NewRow(), aaUTFAttributeSdfRow)
            End Function
        End Class

        Public Class aaUTFAttributeSdfRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Each property here reads through the base GetValue(Of T) and writes through the
            ''' DataRow default indexer, keyed by name. A misspelt name still compiles and only
            ''' fails when the property is used.
            ''' </summary>
            Public Property Attribute As String
                Get
                    Return GetValue(Of String)("Attribute")
                End Get
                Set(ByVal value As String)
                    Me("Attribute") = value
                End Set
            End Property

            Public Property AttributeCode As String
                Get
                    Return GetValue(Of String)("AttributeCode")
                End Get
                Set(ByVal value As String)
                    Me("AttributeCode") = value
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

            ''' <summary>
            ''' The column was declared as DateTime, which is the same type as VB Date, so values
            ''' round-trip without conversion.
            ''' </summary>
            Public Property KeyInDate As Date
                Get
                    Return GetValue(Of Date)("KeyInDate")
                End Get
                Set(ByVal value As Date)
                    Me("KeyInDate") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
