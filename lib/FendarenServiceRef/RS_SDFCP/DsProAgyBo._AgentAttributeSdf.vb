' Stand-in for the _AgentAttributeSdf table of the typed dataset DsProAgyBo (RS_SDFCP service reference).
Namespace RS_SDFCP
    Partial Public Class DsProAgyBo

        Public Class _AgentAttributeSdfDataTable
            Inherits FendarenDataTable(Of _AgentAttributeSdfRow)

            Public Sub New()
                ' Every column here is a String except KeyInDate, SortOrder included. No key is
                ' declared, so the table offers no Find helper.
                MyBase.New("_AgentAttributeSdf", "AgentAttribute", GetType(String), "AgentAttributeCode", GetType(String), "Description", GetType(String), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "SortOrder", GetType(String))
            End Sub

            Public Function New_AgentAttributeSdfRow() As _AgentAttributeSdfRow
                Return CType(NewRow(), _AgentAttributeSdfRow)
            End Function
        End Class

        Public Class _AgentAttributeSdfRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' AgentAttribute and AgentAttributeCode are separate text columns. No relation to the
            ''' _AgentAttributeCodeSdf table is declared in this code.
            ''' </summary>
            Public Property AgentAttribute As String
                Get
                    Return GetValue(Of String)("AgentAttribute")
                End Get
                Set(ByVal value As String)
                    Me("AgentAttribute") = value
                End Set
            End Property

            Public Property AgentAttributeCode As String
                Get
                    Return GetValue(Of String)("AgentAttributeCode")
                End Get
                Set(ByVal value As String)
                    Me("AgentAttributeCode") = value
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
            ''' The DateTime column and the VB Date property are the same type, so values pass
            ''' through without conversion.
            ''' </summary>
            Public Property KeyInDate As Date
                Get
                    Return GetValue(Of Date)("KeyInDate")
                End Get
                Set(ByVal value As Date)
                    Me("KeyInDate") = value
                End Set
            End Property

            ''' <summary>
            ''' SortOrder is text, so any ordering by it compares strings. As text "10" comes before
            ''' "9", though as numbers the order is the other way.
            ''' </summary>
            Public Property SortOrder As String
                Get
                    Return GetValue(Of String)("SortOrder")
                End Get
                Set(ByVal value As String)
                    Me("SortOrder") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
