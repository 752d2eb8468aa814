' Stand-in for the Lod_Main table of the typed dataset DsProAgyBo (RS_Lodgement service reference).
Namespace RS_Lodgement
    Partial Public Class DsProAgyBo

        ''' <summary>
        ''' Typed table of lodgement records with thirteen columns. Lod_Main_Get returns it and
        ''' Lod_Main_Insert takes it, so rows built on the client travel to the service in this
        ''' shape.
        ''' </summary>
        Public Class Lod_MainDataTable
            Inherits FendarenDataTable(Of Lod_MainRow)

            Public Sub New()
                ' Properties find columns by name. The order of these pairs therefore matters only
                ' for index-based access such as row(0), which here would be AccPolicyNo.
                MyBase.New("Lod_Main", "AccPolicyNo", GetType(String), "AgentCode", GetType(String), "ClientCode", GetType(String), "CovenantCode", GetType(String), "EffectiveDate", GetType(DateTime), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "PremiumMode", GetType(String), "ProductCode", GetType(String), "RenewalCase", GetType(String), "Status", GetType(String), "SubProduct", GetType(String), "qFundCode", GetType(String))
            End Sub

            Public Function NewLod_MainRow() As Lod_MainRow
                ' Set the needed columns before calling AddLod_MainRow. Once added, the row's
                ' RowState is Added until AcceptChanges is called on the row or the table.
                Return CType(NewRow(), Lod_MainRow)
            End Function

            ''' <summary>
            ''' Thin wrapper over Rows.Add. DataRowCollection throws ArgumentException for a row
            ''' that already belongs to this or another table, so each row from NewLod_MainRow can
            ''' be added only once.
            ''' </summary>
            Public Sub AddLod_MainRow(ByVal row As Lod_MainRow)
                Rows.Add(row)
            End Sub
        End Class

        Public Class Lod_MainRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Reached only through the table's row factory, never called directly by other code.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' AccPolicyNo and ProductCode are also parameters of Lod_Main_Delete, next to its row
            ''' argument.
            ''' </summary>
            Public Property AccPolicyNo As String
                Get
                    Return GetValue(Of String)("AccPolicyNo")
                End Get
                Set(ByVal value As String)
                    Me("AccPolicyNo") = value
                End Set
            End Property

            Public Property AgentCode As String
                Get
                    Return GetValue(Of String)("AgentCode")
                End Get
                Set(ByVal value As String)
                    Me("AgentCode") = value
                End Set
            End Property

            Public Property ClientCode As String
                Get
                    Return GetValue(Of String)("ClientCode")
                End Get
                Set(ByVal value As String)
                    Me("ClientCode") = value
                End Set
            End Property

            Public Property CovenantCode As String
                Get
                    Return GetValue(Of String)("CovenantCode")
                End Get
                Set(ByVal value As String)
                    Me("CovenantCode") = value
                End Set
            End Property

            ''' <summary>
            ''' EffectiveDate and KeyInDate are full DateTime values. Any time of day set here is
            ''' kept and sent with the row.
            ''' </summary>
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

            ''' <summary>
            ''' PremiumMode, RenewalCase and Status are free strings. The table enforces no set of
            ''' allowed values, so whatever the caller writes is sent as it is.
            ''' </summary>
            Public Property PremiumMode As String
                Get
                    Return GetValue(Of String)("PremiumMode")
                End Get
                Set(ByVal value As String)
                    Me("PremiumMode") = value
                End Set
            End Property

            Public Property ProductCode As String
                Get
                    Return GetValue(Of String)("ProductCode")
                End Get
                Set(ByVal value As String)
                    Me("ProductCode") = value
                End Set
            End Property

            Public Property RenewalCase As String
                Get
                    Return GetValue(Of String)("RenewalCase")
                End Get
                Set(ByVal value As String)
                    Me("RenewalCase") = value
                End Set
            End Property

            Public Property Status As String
                Get
                    Return GetValue(Of String)("Status")
                End Get
                Set(ByVal value As String)
                    Me("Status") = value
                End Set
            End Property

            Public Property SubProduct As String
                Get
                    Return GetValue(Of String)("SubProduct")
                End Get
                Set(ByVal value As String)
                    Me("SubProduct") = value
                End Set
            End Property

            ''' <summary>
            ''' This column name starts with a lowercase q and must be written exactly so here and
            ''' in the constructor. The property finds its column only through this string.
            ''' </summary>
            Public Property qFundCode As String
                Get
                    Return GetValue(Of String)("qFundCode")
                End Get
                Set(ByVal value As String)
                    Me("qFundCode") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
