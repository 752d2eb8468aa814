' Stand-in for the FoCshValidCPGroupPdf table of the typed dataset dsSDFCash (RS_SDFCash service reference).
Namespace RS_SDFCash
    Partial Public Class dsSDFCash

        ''' <summary>
        ''' Typed table of cash counterparty groups with descriptions. It declares no primary key,
        ''' so duplicate group codes are not blocked here.
        ''' </summary>
        Public Class FoCshValidCPGroupPdfDataTable
            Inherits FendarenDataTable(Of FoCshValidCPGroupPdfRow)

            Public Sub New()
                ' Column name and type pairs follow the table name. The property keys below must
                ' use the same spellings.
                MyBase.New("FoCshValidCPGroupPdf", "CshCPGroupDesc", GetType(String), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "qCshCPGroup", GetType(String))
            End Sub

            ''' <summary>
            ''' Casts the base table's new row to FoCshValidCPGroupPdfRow. The caller adds the row
            ''' to the table.
            ''' </summary>
            Public Function NewFoCshValidCPGroupPdfRow() As FoCshValidCPGroupPdfRow
                Return CType(NewRow(), FoCshValidCPGroupPdfRow)
            End Function
        End Class

        ''' <summary>
        ''' Typed row with one property per column, read via GetValue(Of T) and written via the
        ''' indexer.
        ''' </summary>
        Public Class FoCshValidCPGroupPdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend constructor, so external code creates rows through
            ''' NewFoCshValidCPGroupPdfRow.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property CshCPGroupDesc As String
                Get
                    Return GetValue(Of String)("CshCPGroupDesc")
                End Get
                Set(ByVal value As String)
                    Me("CshCPGroupDesc") = value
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
            ''' Group code as text; it is the same column name that FoCshCPGroupPdf uses for its
            ''' group.
            ''' </summary>
            Public Property qCshCPGroup As String
                Get
                    Return GetValue(Of String)("qCshCPGroup")
                End Get
                Set(ByVal value As String)
                    Me("qCshCPGroup") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
