' Stand-in for the AML_ClientStatusList table of the typed dataset dsSDFCompliance (RS_SDFCompliance service reference).
Namespace RS_SDFCompliance
    Partial Public Class dsSDFCompliance

        ''' <summary>
        ''' Typed table for client status entries; its constructor sets no key, so no lookup by key
        ''' is offered here.
        ''' </summary>
        Public Class AML_ClientStatusListDataTable
            Inherits FendarenDataTable(Of AML_ClientStatusListRow)

            Public Sub New()
                ' Eight columns as name/type pairs: StartDate, EndDate and KeyInDate are DateTime,
                ' the other five are String, and qFundCode is declared last.
                MyBase.New("AML_ClientStatusList", "StatusType", GetType(String), "SourceType", GetType(String), "Reason", GetType(String), "StartDate", GetType(DateTime), "EndDate", GetType(DateTime), "KeyInDate", GetType(DateTime), "KeyInBy", GetType(String), "qFundCode", GetType(String))
            End Sub

            Public Function NewAML_ClientStatusListRow() As AML_ClientStatusListRow
                Return CType(NewRow(), AML_ClientStatusListRow)
            End Function
        End Class

        ''' <summary>
        ''' Each property reads with GetValue(Of T) and writes through the row indexer under the
        ''' column's name; the properties are listed in name order, which has no effect on column
        ''' order.
        ''' </summary>
        Public Class AML_ClientStatusListRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' EndDate and StartDate are independent columns; nothing here checks that EndDate
            ''' falls on or after StartDate, so a start later than the end is stored unchanged.
            ''' </summary>
            Public Property EndDate As Date
                Get
                    Return GetValue(Of Date)("EndDate")
                End Get
                Set(ByVal value As Date)
                    Me("EndDate") = value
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

            Public Property Reason As String
                Get
                    Return GetValue(Of String)("Reason")
                End Get
                Set(ByVal value As String)
                    Me("Reason") = value
                End Set
            End Property

            ''' <summary>
            ''' SourceType is a free String column; the row does not restrict it to any set of
            ''' values.
            ''' </summary>
            Public Property SourceType As String
                Get
                    Return GetValue(Of String)("SourceType")
                End Get
                Set(ByVal value As String)
                    Me("SourceType") = value
                End Set
            End Property

            Public Property StartDate As Date
                Get
                    Return GetValue(Of Date)("StartDate")
                End Get
                Set(ByVal value As Date)
                    Me("StartDate") = value
                End Set
            End Property

            ''' <summary>
            ''' StatusType is the first column in the constructor list, though it comes late among
            ''' these properties.
            ''' </summary>
            Public Property StatusType As String
                Get
                    Return GetValue(Of String)("StatusType")
                End Get
                Set(ByVal value As String)
                    Me("StatusType") = value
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
        End Class

    End Class
End Namespace
