' Stand-in for the aaAAAAmlaTaggingSdf table of the typed dataset dsSDFTran (RS_SDFTran service reference).
Namespace RS_SDFTran
    Partial Public Class dsSDFTran

        ''' <summary>
        ''' Seven-column table mixing String and Int32; Rank and BeneficialFlag are the two Int32
        ''' columns.
        ''' </summary>
        Public Class aaAAAAmlaTaggingSdfDataTable
            Inherits FendarenDataTable(Of aaAAAAmlaTaggingSdfRow)

            Public Sub New()
                ' Name and type pairs follow the table name. The row class below has a property
                ' for each of these seven columns, listed in sorted order rather than in this
                ' order.
                MyBase.New("aaAAAAmlaTaggingSdf", "qFundCode", GetType(String), "Principal", GetType(String), "ControlPerson", GetType(String), "Rank", GetType(Int32), "BeneficialFlag", GetType(Int32), "Relationship", GetType(String), "qPrincipals", GetType(String))
            End Sub

            Public Function NewaaAAAAmlaTaggingSdfRow() As aaAAAAmlaTaggingSdfRow
                ' Same cast pattern as the other tables: the base NewRow result is narrowed to
                ' aaAAAAmlaTaggingSdfRow, and a row of another type throws InvalidCastException.
                Return CType(NewRow(), aaAAAAmlaTaggingSdfRow)
            End Function
        End Class

        Public Class aaAAAAmlaTaggingSdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Rows are built only through a DataRowBuilder handed over by the table machinery.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Integer matches the Int32 declared for BeneficialFlag. If the column type changes,
            ''' the GetValue(Of Integer) call and the setter's parameter type must change with it.
            ''' Nothing here limits the value to 0 or 1.
            ''' </summary>
            Public Property BeneficialFlag As Integer
                Get
                    Return GetValue(Of Integer)("BeneficialFlag")
                End Get
                Set(ByVal value As Integer)
                    Me("BeneficialFlag") = value
                End Set
            End Property

            ''' <summary>
            ''' String, passed unchanged to the indexer; no trimming or validation happens in this
            ''' class.
            ''' </summary>
            Public Property ControlPerson As String
                Get
                    Return GetValue(Of String)("ControlPerson")
                End Get
                Set(ByVal value As String)
                    Me("ControlPerson") = value
                End Set
            End Property

            Public Property Principal As String
                Get
                    Return GetValue(Of String)("Principal")
                End Get
                Set(ByVal value As String)
                    Me("Principal") = value
                End Set
            End Property

            ''' <summary>
            ''' Rank is the other Int32 column and follows the same Integer round trip as
            ''' BeneficialFlag; a negative or zero rank is stored as given.
            ''' </summary>
            Public Property Rank As Integer
                Get
                    Return GetValue(Of Integer)("Rank")
                End Get
                Set(ByVal value As Integer)
                    Me("Rank") = value
                End Set
            End Property

            Public Property Relationship As String
                Get
                    Return GetValue(Of String)("Relationship")
                End Get
                Set(ByVal value As String)
                    Me("Relationship") = value
                End Set
            End Property

            ''' <summary>
            ''' qFundCode and qPrincipals keep their lowercase q prefix in both the property name
            ''' and the column string.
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
            ''' Plural name, single String value: any grouping inside the text is left to callers.
            ''' </summary>
            Public Property qPrincipals As String
                Get
                    Return GetValue(Of String)("qPrincipals")
                End Get
                Set(ByVal value As String)
                    Me("qPrincipals") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
