' Stand-in for the _Limit_DelegationHst_User table of the typed dataset DsProRskMo (RS_SDFCompliance service reference).
Namespace RS_SDFCompliance
    Partial Public Class DsProRskMo

        ''' <summary>
        ''' Holds two columns found in _Limit_DelegationHstDataTable, with the same names and types:
        ''' qCompanyID (String) and DelegationAmt (Decimal).
        ''' Get_Limit_DelegationHstByRecUserCAClassDate in the service contract returns this type.
        ''' </summary>
        Public Class _Limit_DelegationHst_UserDataTable
            Inherits FendarenDataTable(Of _Limit_DelegationHst_UserRow)

            Public Sub New()
                MyBase.New("_Limit_DelegationHst_User", "qCompanyID", GetType(String), "DelegationAmt", GetType(Decimal))
            End Sub

            Public Function New_Limit_DelegationHst_UserRow() As _Limit_DelegationHst_UserRow
                Return CType(NewRow(), _Limit_DelegationHst_UserRow)
            End Function
        End Class

        Public Class _Limit_DelegationHst_UserRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Because names and types match, a DelegationAmt read from a _Limit_DelegationHstRow
            ''' can be assigned here with no conversion; for example, 5000.00D stays 5000.00D.
            ''' </summary>
            Public Property DelegationAmt As Decimal
                Get
                    Return GetValue(Of Decimal)("DelegationAmt")
                End Get
                Set(ByVal value As Decimal)
                    Me("DelegationAmt") = value
                End Set
            End Property

            Public Property qCompanyID As String
                Get
                    Return GetValue(Of String)("qCompanyID")
                End Get
                Set(ByVal value As String)
                    Me("qCompanyID") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
