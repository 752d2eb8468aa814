' Stand-in for the BoLonSecAgentCalsavo table of the typed dataset DSProLonBo (RS_RadarLoan service reference).
Namespace RS_RadarLoan
    Partial Public Class DSProLonBo

        Public Class BoLonSecAgentCalsavoDataTable
            Inherits FendarenDataTable(Of BoLonSecAgentCalsavoRow)

            Public Sub New()
                MyBase.New("BoLonSecAgentCalsavo", "Address", GetType(String), "ContactNumber", GetType(String), "ContactPerson", GetType(String), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "qSecAgentCode", GetType(String), "SecAgentName", GetType(String))
            End Sub

            Public Function NewBoLonSecAgentCalsavoRow() As BoLonSecAgentCalsavoRow
                Return CType(NewRow(), BoLonSecAgentCalsavoRow)
            End Function
        End Class

        Public Class BoLonSecAgentCalsavoRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property Address As String
                Get
                    Return GetValue(Of String)("Address")
                End Get
                Set(ByVal value As String)
                    Me("Address") = value
                End Set
            End Property

            Public Property ContactNumber As String
                Get
                    Return GetValue(Of String)("ContactNumber")
                End Get
                Set(ByVal value As String)
                    Me("ContactNumber") = value
                End Set
            End Property

            Public Property ContactPerson As String
                Get
                    Return GetValue(Of String)("ContactPerson")
                End Get
                Set(ByVal value As String)
                    Me("ContactPerson") = value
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

            Public Property qSecAgentCode As String
                Get
                    Return GetValue(Of String)("qSecAgentCode")
                End Get
                Set(ByVal value As String)
                    Me("qSecAgentCode") = value
                End Set
            End Property

            Public Property SecAgentName As String
                Get
                    Return GetValue(Of String)("SecAgentName")
                End Get
                Set(ByVal value As String)
                    Me("SecAgentName") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
