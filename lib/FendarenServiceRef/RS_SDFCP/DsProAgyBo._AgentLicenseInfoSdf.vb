' Stand-in for the _AgentLicenseInfoSdf table of the typed dataset DsProAgyBo (RS_SDFCP service reference).
Namespace RS_SDFCP
    Partial Public Class DsProAgyBo

        ''' <summary>
        ''' Holds nine license columns keyed on the pair qAgentCode and LicenseType. The constructor
        ''' declares the columns and then the key. New_AgentLicenseInfoSdfRow creates a typed row
        ''' without adding it, and FindByqAgentCodeLicenseType retrieves a row by both key parts.
        ''' Five of the columns are dates, and each is read and written through a Date property on
        ''' the row class.
        ''' </summary>
        Public Class _AgentLicenseInfoSdfDataTable
            Inherits FendarenDataTable(Of _AgentLicenseInfoSdfRow)

            Public Sub New()
                MyBase.New("_AgentLicenseInfoSdf", "EffectiveDate", GetType(DateTime), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "LicenseNo", GetType(String), "LicenseType", GetType(String), "qAgentCode", GetType(String), "RenewalDate", GetType(DateTime), "SuspendedDate", GetType(DateTime), "TerminationDate", GetType(DateTime))
                ' Two-part key with the agent code first, which is the order
                ' FindByqAgentCodeLicenseType passes its arguments in.
                SetPrimaryKey("qAgentCode", "LicenseType")
            End Sub

            Public Function New_AgentLicenseInfoSdfRow() As _AgentLicenseInfoSdfRow
                Return CType(NewRow(), _AgentLicenseInfoSdfRow)
            End Function

            ''' <summary>
            ''' Both arguments go to FindRow by position and both are String. A call site that swaps
            ''' qAgentCode and LicenseType still compiles, but it looks up the wrong pair.
            ''' </summary>
            Public Function FindByqAgentCodeLicenseType(ByVal qAgentCode As String, ByVal LicenseType As String) As _AgentLicenseInfoSdfRow
                Return FindRow(qAgentCode, LicenseType)
            End Function
        End Class

        Public Class _AgentLicenseInfoSdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend constructor, so code outside this assembly gets rows from
            ''' New_AgentLicenseInfoSdfRow rather than from New.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property EffectiveDate As Date
                Get
                    Return GetValue(Of Date)("EffectiveDate")
                End Get
                Set(ByVal value As Date)
                    Me("EffectiveDate") = value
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

            Public Property LicenseNo As String
                Get
                    Return GetValue(Of String)("LicenseNo")
                End Get
                Set(ByVal value As String)
                    Me("LicenseNo") = value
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

            ''' <summary>
            ''' RenewalDate, SuspendedDate and TerminationDate are typed Date, a value type, so none
            ''' of these properties can return Nothing as a Date. How an empty cell is treated is
            ''' decided inside GetValue.
            ''' </summary>
            Public Property RenewalDate As Date
                Get
                    Return GetValue(Of Date)("RenewalDate")
                End Get
                Set(ByVal value As Date)
                    Me("RenewalDate") = value
                End Set
            End Property

            Public Property SuspendedDate As Date
                Get
                    Return GetValue(Of Date)("SuspendedDate")
                End Get
                Set(ByVal value As Date)
                    Me("SuspendedDate") = value
                End Set
            End Property

            Public Property TerminationDate As Date
                Get
                    Return GetValue(Of Date)("TerminationDate")
                End Get
                Set(ByVal value As Date)
                    Me("TerminationDate") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
