' Stand-in for the _Limit_DelegationHst table of the typed dataset DsProRskMo (RS_SDFCompliance service reference).
Namespace RS_SDFCompliance
    Partial Public Class DsProRskMo

        ''' <summary>
        ''' Twelve columns, and every one has a typed property below. The properties are listed
        ''' alphabetically rather than in constructor order, which does not matter because each
        ''' lookup is by name.
        ''' </summary>
        Public Class _Limit_DelegationHstDataTable
            Inherits FendarenDataTable(Of _Limit_DelegationHstRow)

            Public Sub New()
                ' The leading underscore is part of both the table-name string and the class name.
                ' The service contract uses this type in Get_Limit_DelegationHstByID,
                ' Update_Limit_DelegationHst, Get_Limit_DelegationHstByExistRecordCheck and
                ' Get_Limit_DelegationHstByDELUser.
                MyBase.New("_Limit_DelegationHst", "ToUser", GetType(String), "StartDate", GetType(DateTime), "EndDate", GetType(DateTime), "ComplianceAssetClass", GetType(String), "qCompanyID", GetType(String), "DelegationAmt", GetType(Decimal), "KeyInDate", GetType(DateTime), "KeyInBy", GetType(String), "qDELID", GetType(String), "TypeOfLimit", GetType(String), "FromUser", GetType(String), "ReversalFlag", GetType(Boolean))
            End Sub

            Public Function New_Limit_DelegationHstRow() As _Limit_DelegationHstRow
                ' Gives a detached row built from this table's columns. The caller must add it to
                ' Rows before the table carries it.
                Return CType(NewRow(), _Limit_DelegationHstRow)
            End Function
        End Class

        Public Class _Limit_DelegationHstRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Rows cannot be created with New from outside this assembly; they come from the
            ''' table, which passes in the DataRowBuilder.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property ComplianceAssetClass As String
                Get
                    Return GetValue(Of String)("ComplianceAssetClass")
                End Get
                Set(ByVal value As String)
                    Me("ComplianceAssetClass") = value
                End Set
            End Property

            ''' <summary>
            ''' DelegationAmt is Decimal. The narrower _Limit_DelegationHst_User table carries the
            ''' same column name and type, together with qCompanyID.
            ''' </summary>
            Public Property DelegationAmt As Decimal
                Get
                    Return GetValue(Of Decimal)("DelegationAmt")
                End Get
                Set(ByVal value As Decimal)
                    Me("DelegationAmt") = value
                End Set
            End Property

            ''' <summary>
            ''' StartDate and EndDate are two separate DateTime values, and the setters accept any
            ''' pair, including an EndDate earlier than the StartDate.
            ''' </summary>
            Public Property EndDate As Date
                Get
                    Return GetValue(Of Date)("EndDate")
                End Get
                Set(ByVal value As Date)
                    Me("EndDate") = value
                End Set
            End Property

            Public Property FromUser As String
                Get
                    Return GetValue(Of String)("FromUser")
                End Get
                Set(ByVal value As String)
                    Me("FromUser") = value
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
            ''' This ReversalFlag column belongs to this table only. FoAAAApprovalTrn has a column
            ''' of the same name, but no link between the two exists in these types.
            ''' </summary>
            Public Property ReversalFlag As Boolean
                Get
                    Return GetValue(Of Boolean)("ReversalFlag")
                End Get
                Set(ByVal value As Boolean)
                    Me("ReversalFlag") = value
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

            Public Property ToUser As String
                Get
                    Return GetValue(Of String)("ToUser")
                End Get
                Set(ByVal value As String)
                    Me("ToUser") = value
                End Set
            End Property

            ''' <summary>
            ''' TypeOfLimit is a String column, and the setter stores whatever text it is given,
            ''' with no check against a fixed list.
            ''' </summary>
            Public Property TypeOfLimit As String
                Get
                    Return GetValue(Of String)("TypeOfLimit")
                End Get
                Set(ByVal value As String)
                    Me("TypeOfLimit") = value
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

            ''' <summary>
            ''' qDELID is the String that Get_Limit_DelegationHstByID takes as its argument, under
            ''' the same name.
            ''' </summary>
            Public Property qDELID As String
                Get
                    Return GetValue(Of String)("qDELID")
                End Get
                Set(ByVal value As String)
                    Me("qDELID") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
