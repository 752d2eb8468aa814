' Stand-in for the aaCshCounterPartyPdf table of the typed dataset dsSDFCash (RS_SDFCash service reference).
Namespace RS_SDFCash
    Partial Public Class dsSDFCash

        ''' <summary>
        ''' Typed table of cash counterparties, each with issuer, type and rating columns. No
        ''' primary key is declared here.
        ''' </summary>
        Public Class aaCshCounterPartyPdfDataTable
            Inherits FendarenDataTable(Of aaCshCounterPartyPdfRow)

            Public Sub New()
                ' Eight name and type pairs follow the table name. Rating is Int32 here, unlike
                ' the String Rating in aaAAAIssuerSdf, so values copied between them need
                ' conversion.
                MyBase.New("aaCshCounterPartyPdf", "BNMAcc", GetType(String), "CshCP", GetType(String), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "qCPCode", GetType(String), "qCshCPType", GetType(String), "qIssuerCode", GetType(String), "Rating", GetType(Int32))
            End Sub

            ''' <summary>
            ''' Casts the base table's new row to aaCshCounterPartyPdfRow. The row is not added to
            ''' the table by this method.
            ''' </summary>
            Public Function NewaaCshCounterPartyPdfRow() As aaCshCounterPartyPdfRow
                Return CType(NewRow(), aaCshCounterPartyPdfRow)
            End Function
        End Class

        ''' <summary>
        ''' Typed row whose properties each map one column by name through GetValue(Of T) and the
        ''' indexer.
        ''' </summary>
        Public Class aaCshCounterPartyPdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend constructor; callers outside the assembly use NewaaCshCounterPartyPdfRow.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property BNMAcc As String
                Get
                    Return GetValue(Of String)("BNMAcc")
                End Get
                Set(ByVal value As String)
                    Me("BNMAcc") = value
                End Set
            End Property

            Public Property CshCP As String
                Get
                    Return GetValue(Of String)("CshCP")
                End Get
                Set(ByVal value As String)
                    Me("CshCP") = value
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

            Public Property qCPCode As String
                Get
                    Return GetValue(Of String)("qCPCode")
                End Get
                Set(ByVal value As String)
                    Me("qCPCode") = value
                End Set
            End Property

            Public Property qCshCPType As String
                Get
                    Return GetValue(Of String)("qCshCPType")
                End Get
                Set(ByVal value As String)
                    Me("qCshCPType") = value
                End Set
            End Property

            ''' <summary>
            ''' Issuer code stored as text; this table does not check that it names a row in any
            ''' issuer table.
            ''' </summary>
            Public Property qIssuerCode As String
                Get
                    Return GetValue(Of String)("qIssuerCode")
                End Get
                Set(ByVal value As String)
                    Me("qIssuerCode") = value
                End Set
            End Property

            ''' <summary>
            ''' Integer rating; the setter stores any integer without a range check.
            ''' </summary>
            Public Property Rating As Integer
                Get
                    Return GetValue(Of Integer)("Rating")
                End Get
                Set(ByVal value As Integer)
                    Me("Rating") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
