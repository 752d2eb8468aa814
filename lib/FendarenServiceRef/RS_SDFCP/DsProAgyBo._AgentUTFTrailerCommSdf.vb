' Stand-in for the _AgentUTFTrailerCommSdf table of the typed dataset DsProAgyBo (RS_SDFCP service reference).
Namespace RS_SDFCP
    Partial Public Class DsProAgyBo

        ''' <summary>
        ''' Typed table of fifteen columns. Every column except Description has a same-named
        ''' property on _AgentUTFTrailerCommSdfRow.
        ''' </summary>
        Public Class _AgentUTFTrailerCommSdfDataTable
            Inherits FendarenDataTable(Of _AgentUTFTrailerCommSdfRow)

            Public Sub New()
                ' The table name comes first, then name and type pairs. Four columns come in plain
                ' and EPF_ forms with the same type each time: BaseFlag and EPF_BaseFlag are
                ' Int32, while ThTrailerRate, Threshold and TrailerRate and their EPF_ twins are
                ' Decimal. Here TrailerRate is Decimal, unlike the String column of the same name
                ' in _AgentTrailerCommSdf.
                MyBase.New("_AgentUTFTrailerCommSdf", "Description", GetType(String), "BaseFlag", GetType(Int32), "EPF_BaseFlag", GetType(Int32), "EPF_ThTrailerRate", GetType(Decimal), "EPF_Threshold", GetType(Decimal), "EPF_TrailerRate", GetType(Decimal), "EffectiveDate", GetType(DateTime), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "ThTrailerRate", GetType(Decimal), "Threshold", GetType(Decimal), "TrailerRate", GetType(Decimal), "qAgentComCategory", GetType(String), "qTrailerComType", GetType(String), "qUTFComCategory", GetType(String))
            End Sub

            ''' <summary>
            ''' Builds a detached row with this schema, and it becomes part of the table only once
            ''' added to Rows. CType fails with InvalidCastException if the base builds a different
            ''' row type.
            ''' </summary>
            Public Function New_AgentUTFTrailerCommSdfRow() As _AgentUTFTrailerCommSdfRow
                Return CType(NewRow(), _AgentUTFTrailerCommSdfRow)
            End Function
        End Class

        ''' <summary>
        ''' The properties map one to one onto the columns declared above. Description has no
        ''' property and is reached through the row's name indexer instead.
        ''' </summary>
        Public Class _AgentUTFTrailerCommSdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' This Friend constructor is fed by the table's DataRowBuilder, so callers create rows
            ''' through New_AgentUTFTrailerCommSdfRow.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property BaseFlag As Integer
                Get
                    Return GetValue(Of Integer)("BaseFlag")
                End Get
                Set(ByVal value As Integer)
                    Me("BaseFlag") = value
                End Set
            End Property

            ''' <summary>
            ''' EPF_BaseFlag is a column apart from BaseFlag. Writing one never changes the other,
            ''' so code that needs both set must set each.
            ''' </summary>
            Public Property EPF_BaseFlag As Integer
                Get
                    Return GetValue(Of Integer)("EPF_BaseFlag")
                End Get
                Set(ByVal value As Integer)
                    Me("EPF_BaseFlag") = value
                End Set
            End Property

            Public Property EPF_ThTrailerRate As Decimal
                Get
                    Return GetValue(Of Decimal)("EPF_ThTrailerRate")
                End Get
                Set(ByVal value As Decimal)
                    ' Assigning to an attached Unchanged row marks it Modified and raises the
                    ' table's column change events, as with every setter in this class.
                    Me("EPF_ThTrailerRate") = value
                End Set
            End Property

            Public Property EPF_Threshold As Decimal
                Get
                    Return GetValue(Of Decimal)("EPF_Threshold")
                End Get
                Set(ByVal value As Decimal)
                    Me("EPF_Threshold") = value
                End Set
            End Property

            Public Property EPF_TrailerRate As Decimal
                Get
                    Return GetValue(Of Decimal)("EPF_TrailerRate")
                End Get
                Set(ByVal value As Decimal)
                    Me("EPF_TrailerRate") = value
                End Set
            End Property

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

            Public Property ThTrailerRate As Decimal
                Get
                    Return GetValue(Of Decimal)("ThTrailerRate")
                End Get
                Set(ByVal value As Decimal)
                    Me("ThTrailerRate") = value
                End Set
            End Property

            Public Property Threshold As Decimal
                Get
                    Return GetValue(Of Decimal)("Threshold")
                End Get
                Set(ByVal value As Decimal)
                    Me("Threshold") = value
                End Set
            End Property

            ''' <summary>
            ''' TrailerRate is Decimal here, so rows of this table and of _AgentTrailerCommSdf
            ''' cannot share code that treats TrailerRate as one type.
            ''' </summary>
            Public Property TrailerRate As Decimal
                Get
                    Return GetValue(Of Decimal)("TrailerRate")
                End Get
                Set(ByVal value As Decimal)
                    Me("TrailerRate") = value
                End Set
            End Property

            Public Property qAgentComCategory As String
                Get
                    Return GetValue(Of String)("qAgentComCategory")
                End Get
                Set(ByVal value As String)
                    Me("qAgentComCategory") = value
                End Set
            End Property

            Public Property qTrailerComType As String
                Get
                    Return GetValue(Of String)("qTrailerComType")
                End Get
                Set(ByVal value As String)
                    Me("qTrailerComType") = value
                End Set
            End Property

            ''' <summary>
            ''' qUTFComCategory appears only in this table. qAgentComCategory and qTrailerComType
            ''' share name and String type with _AgentTrailerCommSdf.
            ''' </summary>
            Public Property qUTFComCategory As String
                Get
                    Return GetValue(Of String)("qUTFComCategory")
                End Get
                Set(ByVal value As String)
                    Me("qUTFComCategory") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
