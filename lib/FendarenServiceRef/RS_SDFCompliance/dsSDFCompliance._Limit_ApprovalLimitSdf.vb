' Stand-in for the _Limit_ApprovalLimitSdf table of the typed dataset dsSDFCompliance (RS_SDFCompliance service reference).
Namespace RS_SDFCompliance
    Partial Public Class dsSDFCompliance

        ''' <summary>
        ''' Typed table of approval limit rows; no key is set in its constructor and no lookup
        ''' method is offered.
        ''' </summary>
        Public Class _Limit_ApprovalLimitSdfDataTable
            Inherits FendarenDataTable(Of _Limit_ApprovalLimitSdfRow)

            Public Sub New()
                ' Seven columns as name/type pairs: ApprovalLimit is Decimal, ActiveFlag is
                ' Boolean, KeyInDate is DateTime, and four String columns end with qCompanyID.
                MyBase.New("_Limit_ApprovalLimitSdf", "ApprovalLimit", GetType(Decimal), "ActiveFlag", GetType(Boolean), "KeyInDate", GetType(DateTime), "KeyInBy", GetType(String), "qUserID", GetType(String), "ComplianceAssetClass", GetType(String), "qCompanyID", GetType(String))
            End Sub

            Public Function New_Limit_ApprovalLimitSdfRow() As _Limit_ApprovalLimitSdfRow
                Return CType(NewRow(), _Limit_ApprovalLimitSdfRow)
            End Function
        End Class

        ''' <summary>
        ''' Thin accessors over the row's columns via GetValue(Of T) and the row indexer; the class
        ''' stores nothing itself.
        ''' </summary>
        Public Class _Limit_ApprovalLimitSdfRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' ActiveFlag is a plain Boolean; nothing in the row ties it to ApprovalLimit, so a row
            ''' with the flag off still returns its stored limit.
            ''' </summary>
            Public Property ActiveFlag As Boolean
                Get
                    Return GetValue(Of Boolean)("ActiveFlag")
                End Get
                Set(ByVal value As Boolean)
                    Me("ActiveFlag") = value
                End Set
            End Property

            ''' <summary>
            ''' Decimal keeps base-10 amounts exact, so a value such as 2500000.75 reads back
            ''' unchanged; the property type must stay Decimal to match the column and GetValue(Of
            ''' Decimal).
            ''' </summary>
            Public Property ApprovalLimit As Decimal
                Get
                    Return GetValue(Of Decimal)("ApprovalLimit")
                End Get
                Set(ByVal value As Decimal)
                    Me("ApprovalLimit") = value
                End Set
            End Property

            ''' <summary>
            ''' ComplianceAssetClass is a free String; the row puts no limit on its values.
            ''' </summary>
            Public Property ComplianceAssetClass As String
                Get
                    Return GetValue(Of String)("ComplianceAssetClass")
                End Get
                Set(ByVal value As String)
                    Me("ComplianceAssetClass") = value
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

            Public Property qCompanyID As String
                Get
                    Return GetValue(Of String)("qCompanyID")
                End Get
                Set(ByVal value As String)
                    Me("qCompanyID") = value
                End Set
            End Property

            ''' <summary>
            ''' qUserID and qCompanyID are separate String columns; neither setter checks for empty
            ''' values.
            ''' </summary>
            Public Property qUserID As String
                Get
                    Return GetValue(Of String)("qUserID")
                End Get
                Set(ByVal value As String)
                    Me("qUserID") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
