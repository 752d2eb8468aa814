' Stand-in for the _User_DashBoard table of the typed dataset dsClSecurity (RS_Setting service reference).
Namespace RS_Setting
    Partial Public Class dsClSecurity

        ''' <summary>
        ''' Holds six columns: U_ID, qItemID, DashBoard_Type and KeyInBy as String, SortingIndex as
        ''' Int32 and KeyInDate as DateTime. No primary key is set.
        ''' </summary>
        Public Class _User_DashBoardDataTable
            Inherits FendarenDataTable(Of _User_DashBoardRow)

            Public Sub New()
                ' Without a SetPrimaryKey call, the same U_ID and qItemID pair can be added more
                ' than once. Each property of _User_DashBoardRow must use one of the names
                ' registered here.
                MyBase.New("_User_DashBoard", "U_ID", GetType(String), "qItemID", GetType(String), "DashBoard_Type", GetType(String), "SortingIndex", GetType(Int32), "KeyInDate", GetType(DateTime), "KeyInBy", GetType(String))
            End Sub

            ''' <summary>
            ''' Returns a detached typed row for the caller to fill and add.
            ''' </summary>
            Public Function New_User_DashBoardRow() As _User_DashBoardRow
                Return CType(NewRow(), _User_DashBoardRow)
            End Function
        End Class

        Public Class _User_DashBoardRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property U_ID As String
                Get
                    Return GetValue(Of String)("U_ID")
                End Get
                Set(ByVal value As String)
                    Me("U_ID") = value
                End Set
            End Property

            Public Property qItemID As String
                Get
                    Return GetValue(Of String)("qItemID")
                End Get
                Set(ByVal value As String)
                    Me("qItemID") = value
                End Set
            End Property

            Public Property DashBoard_Type As String
                Get
                    Return GetValue(Of String)("DashBoard_Type")
                End Get
                Set(ByVal value As String)
                    Me("DashBoard_Type") = value
                End Set
            End Property

            ''' <summary>
            ''' Integer is the Int32 column type. Any value is accepted, and nothing here keeps the
            ''' indexes of one user's rows distinct or contiguous.
            ''' </summary>
            Public Property SortingIndex As Integer
                Get
                    Return GetValue(Of Integer)("SortingIndex")
                End Get
                Set(ByVal value As Integer)
                    Me("SortingIndex") = value
                End Set
            End Property

            ''' <summary>
            ''' Date matches the DateTime column type registered in the constructor.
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
            ''' KeyInBy is a free String column, not linked to _User.U_ID by this table.
            ''' </summary>
            Public Property KeyInBy As String
                Get
                    Return GetValue(Of String)("KeyInBy")
                End Get
                Set(ByVal value As String)
                    Me("KeyInBy") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
