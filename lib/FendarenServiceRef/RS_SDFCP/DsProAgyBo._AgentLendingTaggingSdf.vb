' Stand-in for the _AgentLendingTaggingSdf table of the typed dataset DsProAgyBo (RS_SDFCP service reference).
Namespace RS_SDFCP
    Partial Public Class DsProAgyBo

        ''' <summary>
        ''' Holds seven columns keyed on qAgentCode, qLicenseAgent, qComAssetClass and LicenseType
        ''' together. The constructor declares the columns first and then the key.
        ''' New_AgentLendingTaggingSdfRow produces a typed row without adding it, and the FindBy
        ''' method looks a row up by all four key values at once. SharingRate is the only numeric
        ''' column, typed Double; the rest are strings and dates.
        ''' </summary>
        Public Class _AgentLendingTaggingSdfDataTable
            Inherits FendarenDataTable(Of _AgentLendingTaggingSdfRow)

            Public Sub New()
                MyBase.New("_AgentLendingTaggingSdf", "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "LicenseType", GetType(String), "qAgentCode", GetType(String), "qComAssetClass", GetType(String), "qLicenseAgent", GetType(String), "SharingRate", GetType(Double))
                ' This runs after MyBase.New, so the four named columns are already declared. The
                ' key order here differs from the column order, and it is the key order that the
                ' FindBy method below passes its values in.
                SetPrimaryKey("qAgentCode", "qLicenseAgent", "qComAssetClass", "LicenseType")
            End Sub

            Public Function New_AgentLendingTaggingSdfRow() As _AgentLendingTaggingSdfRow
                Return CType(NewRow(), _AgentLendingTaggingSdfRow)
            End Function

            ''' <summary>
            ''' Forwards the four values to FindRow by position, in the same order as SetPrimaryKey.
            ''' If either list is reordered, the other must follow, or values will be matched
            ''' against the wrong columns.
            ''' </summary>
            Public Function FindByqAgentCodeqLicenseAgentqComAssetClassLicenseType(ByVal qAgentCode As String, ByVal qLicenseAgent As String, ByVal qComAssetClass As String, ByVal LicenseType As String) As _AgentLendingTaggingSdfRow
                Return FindRow(qAgentCode, qLicenseAgent, qComAssetClass, LicenseType)
            End Function
        End Class

        Public Class _AgentLendingTaggingSdfRow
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

            Public Property LicenseType As String
                Get
                    Return GetValue(Of String)("LicenseType")
                End Get
                Set(ByVal value As String)
                    Me("LicenseType") = value
                End Set
            End Property

            Public Property qAgentCode As String
                Get
                    Return GetValue(Of String)("qAgentCode")
                End Get
                Set(ByVal value As String)
                    Me("qAgentCode") = value
                End Set
            End Property

            Public Property qComAssetClass As String
                Get
                    Return GetValue(Of String)("qComAssetClass")
                End Get
                Set(ByVal value As String)
                    Me("qComAssetClass") = value
                End Set
            End Property

            Public Property qLicenseAgent As String
                Get
                    Return GetValue(Of String)("qLicenseAgent")
                End Get
                Set(ByVal value As String)
                    Me("qLicenseAgent") = value
                End Set
            End Property

            ''' <summary>
            ''' Double, unlike the Decimal rate columns elsewhere in this dataset, so values held
            ''' here are binary floating point and may not keep decimal fractions exactly.
            ''' </summary>
            Public Property SharingRate As Double
                Get
                    Return GetValue(Of Double)("SharingRate")
                End Get
                Set(ByVal value As Double)
                    Me("SharingRate") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
