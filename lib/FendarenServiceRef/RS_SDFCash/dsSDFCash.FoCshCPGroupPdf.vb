' Stand-in for the FoCshCPGroupPdf table of the typed dataset dsSDFCash (RS_SDFCash service reference).
Namespace RS_SDFCash
    Partial Public Class dsSDFCash

        ''' <summary>
        ''' Typed table linking counterparty codes to cash counterparty groups. It has no primary
        ''' key, so a code may appear in several group rows.
        ''' </summary>
        Public Class FoCshCPGroupPdfDataTable
            Inherits FendarenDataTable(Of FoCshCPGroupPdfRow)

            Public Sub New()
                ' Name and type pairs follow the table name. The four names must match the
                ' property keys below exactly.
                MyBase.New("FoCshCPGroupPdf", "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "qCPCode", GetType(String), "qCshCPGroup", GetType(String))
            End Sub

            ''' <summary>
            ''' Casts the base table's new row to FoCshCPGroupPdfRow. The row is added to the table
            ''' by the caller, not here.
            ''' </summary>
            Public Function NewFoCshCPGroupPdfRow() As FoCshCPGroupPdfRow
                Return CType(NewRow(), FoCshCPGroupPdfRow)
            End Function
        End Class

        ''' <summary>
        ''' Typed row: each property reads via GetValue(Of T) and writes via the indexer by column
        ''' name.
        ''' </summary>
        Public Class FoCshCPGroupPdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend constructor; outside callers use NewFoCshCPGroupPdfRow.
            ''' </summary>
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

            Public Property qCPCode As String
                Get
                    Return GetValue(Of String)("qCPCode")
                End Get
                Set(ByVal value As String)
                    Me("qCPCode") = value
                End Set
            End Property

            ''' <summary>
            ''' The group code here is a String, compared as text against qCshCPGroup in
            ''' FoCshValidCPGroupPdf.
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
