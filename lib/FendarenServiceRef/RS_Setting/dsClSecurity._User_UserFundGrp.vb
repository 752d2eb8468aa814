' Stand-in for the _User_UserFundGrp table of the typed dataset dsClSecurity (RS_Setting service reference).
Namespace RS_Setting
    Partial Public Class dsClSecurity

        ''' <summary>
        ''' Holds U_ID and qFundGrpCode, both String, as one row per pairing.
        ''' </summary>
        Public Class _User_UserFundGrpDataTable
            Inherits FendarenDataTable(Of _User_UserFundGrpRow)

            Public Sub New()
                MyBase.New("_User_UserFundGrp", "U_ID", GetType(String), "qFundGrpCode", GetType(String))
                ' The key is the pair, so one user can have several fund group codes and one code
                ' can serve several users. Each pair can be held only once.
                SetPrimaryKey("U_ID", "qFundGrpCode")
            End Sub

            ''' <summary>
            ''' Returns a detached typed row for the caller to fill and add.
            ''' </summary>
            Public Function New_User_UserFundGrpRow() As _User_UserFundGrpRow
                Return CType(NewRow(), _User_UserFundGrpRow)
            End Function
        End Class

        Public Class _User_UserFundGrpRow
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
            ''' A plain String column. No table holding the codes appears in this dataset.
            ''' </summary>
            Public Property qFundGrpCode As String
                Get
                    Return GetValue(Of String)("qFundGrpCode")
                End Get
                Set(ByVal value As String)
                    Me("qFundGrpCode") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
