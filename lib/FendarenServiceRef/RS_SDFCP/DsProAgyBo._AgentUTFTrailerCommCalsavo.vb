' Stand-in for the _AgentUTFTrailerCommCalsavo table of the typed dataset DsProAgyBo (RS_SDFCP service reference).
Namespace RS_SDFCP
    Partial Public Class DsProAgyBo

        Public Class _AgentUTFTrailerCommCalsavoDataTable
            Inherits FendarenDataTable(Of _AgentUTFTrailerCommCalsavoRow)

            Public Sub New()
                MyBase.New("_AgentUTFTrailerCommCalsavo", "BaseFlag", GetType(Int32), "EffectiveDate", GetType(DateTime), "EPF_BaseFlag", GetType(Int32), "EPF_Threshold", GetType(String), "EPF_ThTrailerRate", GetType(Decimal), "EPF_TrailerRate", GetType(Decimal), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "qAgentComCategory", GetType(String), "qTrailerComType", GetType(String), "qUTFComCategory", GetType(String), "Threshold", GetType(String), "ThTrailerRate", GetType(Decimal), "TrailerRate", GetType(Decimal))
            End Sub

            Public Function New_AgentUTFTrailerCommCalsavoRow() As _AgentUTFTrailerCommCalsavoRow
                Return CType(NewRow(), _AgentUTFTrailerCommCalsavoRow)
            End Function
        End Class

        Public Class _AgentUTFTrailerCommCalsavoRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property BaseFlag As Integer
                Get
                    Return GetValue(Of Integer)("BaseFlag")
                End Get
                Set(ByVal value As Integer)
                    Me("BaseFlag") = value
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

            Public Property EPF_BaseFlag As Integer
                Get
                    Return GetValue(Of Integer)("EPF_BaseFlag")
                End Get
                Set(ByVal value As Integer)
                    Me("EPF_BaseFlag") = value
                End Set
            End Property

            Public Property EPF_Threshold As String
                Get
                    Return GetValue(Of String)("EPF_Threshold")
                End Get
                Set(ByVal value As String)
                    Me("EPF_Threshold") = value
                End Set
            End Property

            Public Property EPF_ThTrailerRate As Decimal
                Get
                    Return GetValue(Of Decimal)("EPF_ThTrailerRate")
                End Get
                Set(ByVal value As Decimal)
                    Me("EPF_ThTrailerRate") = value
                End Set
            End Property

            Public Property EPF_TrailerRate As Decimal
                Get
                    Return GetValue(Of Decimal)("EPF_TrailerRate")
                End Get
                Set(ByVal value As Decimal)
                    Me("EPF_TrailerRate") = value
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

            Public Property qAgentComCategory As String
                Get
                    Return GetValue(Of String)("qAgentComCategory")
                End Get
                Set(ByVal value As String)
                    Me("qAgentComCategory") = value
                End Set
            End Property

            Public Property qTrailerComType As String
                Get
                    Return GetValue(Of String)("qTrailerComType")
                End Get
                Set(ByVal value As String)
                    Me("qTrailerComType") = value
                End Set
            End Property

            Public Property qUTFComCategory As String
                Get
                    Return GetValue(Of String)("qUTFComCategory")
                End Get
                Set(ByVal value As String)
                    Me("qUTFComCategory") = value
                End Set
            End Property

            Public Property Threshold As String
                Get
                    Return GetValue(Of String)("Threshold")
                End Get
                Set(ByVal value As String)
                    Me("Threshold") = value
                End Set
            End Property

            Public Property ThTrailerRate As Decimal
                Get
                    Return GetValue(Of Decimal)("ThTrailerRate")
                End Get
                Set(ByVal value As Decimal)
                    Me("ThTrailerRate") = value
                End Set
            End Property

            Public Property TrailerRate As Decimal
                Get
                    Return GetValue(Of Decimal)("TrailerRate")
                End Get
                Set(ByVal value As Decimal)
                    Me("TrailerRate") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
