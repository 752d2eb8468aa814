' Stand-in for the _Limit_FundGrpAssignSdf table of the typed dataset dsSDFCompliance (RS_SDFCompliance service reference).
Namespace RS_SDFCompliance
    Partial Public Class dsSDFCompliance

        ''' <summary>
        ''' Typed table linking qFundCode and qFundGrpCode values; its constructor sets no key.
        ''' </summary>
        Public Class _Limit_FundGrpAssignSdfDataTable
            Inherits FendarenDataTable(Of _Limit_FundGrpAssignSdfRow)

            Public Sub New()
                ' Four columns as name/type pairs: qFundCode, qFundGrpCode, KeyInDate (DateTime)
                ' and KeyInBy.
                MyBase.New("_Limit_FundGrpAssignSdf", "qFundCode", GetType(String), "qFundGrpCode", GetType(String), "KeyInDate", GetType(DateTime), "KeyInBy", GetType(String))
            End Sub

            Public Function New_Limit_FundGrpAssignSdfRow() As _Limit_FundGrpAssignSdfRow
                Return CType(NewRow(), _Limit_FundGrpAssignSdfRow)
            End Function
        End Class

        ''' <summary>
        ''' Accessors read with GetValue(Of T) and write through the row indexer, using the column
        ''' names from the constructor.
        ''' </summary>
        Public Class _Limit_FundGrpAssignSdfRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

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
            ''' qFundCode uses the same literal as the fund column in the breach-action and client
            ''' status tables.
            ''' </summary>
            Public Property qFundCode As String
                Get
                    Return GetValue(Of String)("qFundCode")
                End Get
                Set(ByVal value As String)
                    Me("qFundCode") = value
                End Set
            End Property

            ''' <summary>
            ''' qFundGrpCode is also a column of the _Limit_FundGrpLimitType table; no relation is
            ''' declared, so matching the two is done by comparing values.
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
