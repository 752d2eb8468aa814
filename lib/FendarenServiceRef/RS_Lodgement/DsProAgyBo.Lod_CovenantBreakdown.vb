' Stand-in for the Lod_CovenantBreakdown table of the typed dataset DsProAgyBo (RS_Lodgement service reference).
Namespace RS_Lodgement
    Partial Public Class DsProAgyBo

        ''' <summary>
        ''' Table of Lod_CovenantBreakdownRow rows with seven columns. It has no Add method, so rows
        ''' are made with NewLod_CovenantBreakdownRow, filled and then added to Rows by the caller.
        ''' </summary>
        Public Class Lod_CovenantBreakdownDataTable
            Inherits FendarenDataTable(Of Lod_CovenantBreakdownRow)

            Public Sub New()
                ' Alternating name and type arguments follow the table name. Level is Int32, which
                ' is Visual Basic's Integer, matching the Level property.
                MyBase.New("Lod_CovenantBreakdown", "AgentCode", GetType(String), "Commission", GetType(Decimal), "CovenantCode", GetType(String), "EffectiveDate", GetType(DateTime), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "Level", GetType(Int32))
            End Sub

            Public Function NewLod_CovenantBreakdownRow() As Lod_CovenantBreakdownRow
                ' Returns a detached row with this table's schema. The CType throws
                ' InvalidCastException if NewRow produces another row type.
                Return CType(NewRow(), Lod_CovenantBreakdownRow)
            End Function
        End Class

        ''' <summary>
        ''' Each property reads its column with GetValue(Of T) and writes through the DataRow
        ''' indexer under the same name.
        ''' </summary>
        Public Class Lod_CovenantBreakdownRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend, and a DataRowBuilder only comes from a table creating a row, so rows are
            ''' never constructed directly.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property AgentCode As String
                Get
                    Return GetValue(Of String)("AgentCode")
                End Get
                Set(ByVal value As String)
                    Me("AgentCode") = value
                End Set
            End Property

            ''' <summary>
            ''' Commission is Decimal, so a value such as 0.15 stays exact instead of being rounded
            ''' as a Double would.
            ''' </summary>
            Public Property Commission As Decimal
                Get
                    Return GetValue(Of Decimal)("Commission")
                End Get
                Set(ByVal value As Decimal)
                    Me("Commission") = value
                End Set
            End Property

            Public Property CovenantCode As String
                Get
                    Return GetValue(Of String)("CovenantCode")
                End Get
                Set(ByVal value As String)
                    Me("CovenantCode") = value
                End Set
            End Property

            Public Property EffectiveDate As Date
                Get
                    Return GetValue(Of Date)("EffectiveDate")
                End Get
                Set(ByVal value As Date)
                    Me("EffectiveDate") = value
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
            ''' Level is a 32-bit Integer, so stored values range from -2,147,483,648 to
            ''' 2,147,483,647.
            ''' </summary>
            Public Property Level As Integer
                Get
                    Return GetValue(Of Integer)("Level")
                End Get
                Set(ByVal value As Integer)
                    Me("Level") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
