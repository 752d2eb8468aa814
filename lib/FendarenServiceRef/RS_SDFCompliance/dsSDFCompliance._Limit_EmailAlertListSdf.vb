' Stand-in for the _Limit_EmailAlertListSdf table of the typed dataset dsSDFCompliance (RS_SDFCompliance service reference).
Namespace RS_SDFCompliance
    Partial Public Class dsSDFCompliance

        ''' <summary>
        ''' Typed table of e-mail alert entries, with no key set in its constructor.
        ''' </summary>
        Public Class _Limit_EmailAlertListSdfDataTable
            Inherits FendarenDataTable(Of _Limit_EmailAlertListSdfRow)

            Public Sub New()
                ' Six columns as name/type pairs: Email first and AlertType last, all String
                ' except KeyInDate, which is DateTime.
                MyBase.New("_Limit_EmailAlertListSdf", "Email", GetType(String), "Recipient", GetType(String), "Department", GetType(String), "KeyInDate", GetType(DateTime), "KeyInBy", GetType(String), "AlertType", GetType(String))
            End Sub

            Public Function New_Limit_EmailAlertListSdfRow() As _Limit_EmailAlertListSdfRow
                Return CType(NewRow(), _Limit_EmailAlertListSdfRow)
            End Function
        End Class

        ''' <summary>
        ''' Each property maps to one column by name through GetValue(Of T) and the row indexer; the
        ''' class keeps no other state.
        ''' </summary>
        Public Class _Limit_EmailAlertListSdfRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' AlertType is a free String column, so the row accepts any text here.
            ''' </summary>
            Public Property AlertType As String
                Get
                    Return GetValue(Of String)("AlertType")
                End Get
                Set(ByVal value As String)
                    Me("AlertType") = value
                End Set
            End Property

            Public Property Department As String
                Get
                    Return GetValue(Of String)("Department")
                End Get
                Set(ByVal value As String)
                    Me("Department") = value
                End Set
            End Property

            ''' <summary>
            ''' Email is stored as given; the setter does no format check, so any string, including
            ''' an empty one, reaches the column.
            ''' </summary>
            Public Property Email As String
                Get
                    Return GetValue(Of String)("Email")
                End Get
                Set(ByVal value As String)
                    Me("Email") = value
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
            ''' Recipient and Department are plain String columns stored alongside Email, and the
            ''' row enforces no link between them.
            ''' </summary>
            Public Property Recipient As String
                Get
                    Return GetValue(Of String)("Recipient")
                End Get
                Set(ByVal value As String)
                    Me("Recipient") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
