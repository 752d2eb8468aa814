' Stand-in for the _UserRestrictedPassword table of the typed dataset dsClSecurity (RS_Setting service reference).
Namespace RS_Setting
    Partial Public Class dsClSecurity

        ''' <summary>
        ''' Holds a String qRestrictedPassword keyed on itself, plus KeyInBy and the DateTime
        ''' KeyInDate.
        ''' </summary>
        Public Class _UserRestrictedPasswordDataTable
            Inherits FendarenDataTable(Of _UserRestrictedPasswordRow)

            Public Sub New()
                MyBase.New("_UserRestrictedPassword", "qRestrictedPassword", GetType(String), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime))
                ' The value itself is the key, so the same string can't be held twice in this
                ' table.
                SetPrimaryKey("qRestrictedPassword")
            End Sub

            Public Function New_UserRestrictedPasswordRow() As _UserRestrictedPasswordRow
                Return CType(NewRow(), _UserRestrictedPasswordRow)
            End Function
        End Class

        Public Class _UserRestrictedPasswordRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Key column. Since it is a String column, two values that differ only in case are
            ''' treated according to the table's CaseSensitive setting, which defaults to false.
            ''' </summary>
            Public Property qRestrictedPassword As String
                Get
                    Return GetValue(Of String)("qRestrictedPassword")
                End Get
                Set(ByVal value As String)
                    Me("qRestrictedPassword") = value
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
            ''' Date matches the DateTime type given for KeyInDate in the constructor.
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
