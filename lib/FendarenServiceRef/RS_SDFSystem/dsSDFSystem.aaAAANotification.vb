' Stand-in for the aaAAANotification table of the typed dataset dsSDFSystem (RS_SDFSystem service reference).
Namespace RS_SDFSystem
    Partial Public Class dsSDFSystem

        Public Class aaAAANotificationDataTable
            Inherits FendarenDataTable(Of aaAAANotificationRow)

            Public Sub New()
                ' Four columns: KeyInBy, Message and Title as String and KeyInDate as DateTime,
                ' matching the typed properties below.
                MyBase.New("aaAAANotification", "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "Message", GetType(String), "Title", GetType(String))
            End Sub

            Public Function NewaaAAANotificationRow() As aaAAANotificationRow
                ' The row comes back detached; a table passed to UpdateaaAAANotification carries
                ' only rows already added to its Rows.
                Return CType(NewRow(), aaAAANotificationRow)
            End Function
        End Class

        Public Class aaAAANotificationRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend, so outside this assembly rows come only from NewaaAAANotificationRow.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property KeyInBy As String
                Get
                    Return GetValue(Of String)("KeyInBy")
                End Get
                Set(ByVal value As String)
                    ' Writes through the DataRow indexer, which validates the value against the
                    ' column type and marks an Unchanged row Modified.
                    Me("KeyInBy") = value
                End Set
            End Property

            Public Property KeyInDate As Date
                Get
                    ' Date is the VB name for DateTime, so the getter's type matches the KeyInDate
                    ' column declared above.
                    Return GetValue(Of Date)("KeyInDate")
                End Get
                Set(ByVal value As Date)
                    Me("KeyInDate") = value
                End Set
            End Property

            Public Property Message As String
                Get
                    Return GetValue(Of String)("Message")
                End Get
                Set(ByVal value As String)
                    Me("Message") = value
                End Set
            End Property

            Public Property Title As String
                Get
                    Return GetValue(Of String)("Title")
                End Get
                Set(ByVal value As String)
                    Me("Title") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
