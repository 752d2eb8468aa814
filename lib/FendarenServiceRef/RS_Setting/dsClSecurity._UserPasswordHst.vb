' Stand-in for the _UserPasswordHst table of the typed dataset dsClSecurity (RS_Setting service reference).
Namespace RS_Setting
    Partial Public Class dsClSecurity

        ''' <summary>
        ''' Holds three columns: U_ID, Password and KeyInDate. No key is set, so one U_ID can have
        ''' many rows, and nothing here prevents identical rows.
        ''' </summary>
        Public Class _UserPasswordHstDataTable
            Inherits FendarenDataTable(Of _UserPasswordHstRow)

            Public Sub New()
                MyBase.New("_UserPasswordHst", "U_ID", GetType(String), "Password", GetType(String), "KeyInDate", GetType(DateTime))
            End Sub

            ''' <summary>
            ''' Returns a detached typed row that the caller fills and adds to the table.
            ''' </summary>
            Public Function New_UserPasswordHstRow() As _UserPasswordHstRow
                Return CType(NewRow(), _UserPasswordHstRow)
            End Function
        End Class

        Public Class _UserPasswordHstRow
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

            ''' <summary>
            ''' Same name and type as the Password column of _User. Values pass through unchanged by
            ''' this class.
            ''' </summary>
            Public Property Password As String
                Get
                    Return GetValue(Of String)("Password")
                End Get
                Set(ByVal value As String)
                    Me("Password") = value
                End Set
            End Property

            ''' <summary>
            ''' Date is DateTime, matching the column type. It is the only column here that can
            ''' order a user's rows.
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
