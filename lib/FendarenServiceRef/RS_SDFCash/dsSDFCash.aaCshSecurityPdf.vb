' Stand-in for the aaCshSecurityPdf table of the typed dataset dsSDFCash (RS_SDFCash service reference).
Namespace RS_SDFCash
    Partial Public Class dsSDFCash

        ''' <summary>
        ''' Typed table of cash security settings, with two Decimal rate columns and two Int32
        ''' columns.
        ''' </summary>
        Public Class aaCshSecurityPdfDataTable
            Inherits FendarenDataTable(Of aaCshSecurityPdfRow)

            Public Sub New()
                ' The column order comes from this call, qCshType first. The properties below are
                ' declared in a different order, which does not matter because each one looks up
                ' its column by name.
                MyBase.New("aaCshSecurityPdf", "qCshType", GetType(String), "WithHoldingTax", GetType(Decimal), "UpfrontRate", GetType(Decimal), "ForeignBnk", GetType(Int32), "Basis", GetType(Int32))
            End Sub

            ''' <summary>
            ''' Casts the base table's new row to aaCshSecurityPdfRow. The caller adds it to the
            ''' table.
            ''' </summary>
            Public Function NewaaCshSecurityPdfRow() As aaCshSecurityPdfRow
                Return CType(NewRow(), aaCshSecurityPdfRow)
            End Function
        End Class

        ''' <summary>
        ''' Typed row: properties read via GetValue(Of T) and write via the indexer using the column
        ''' names above.
        ''' </summary>
        Public Class aaCshSecurityPdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend constructor, reached from outside through NewaaCshSecurityPdfRow.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Basis is an Int32 column; any integer is accepted on set.
            ''' </summary>
            Public Property Basis As Integer
                Get
                    Return GetValue(Of Integer)("Basis")
                End Get
                Set(ByVal value As Integer)
                    Me("Basis") = value
                End Set
            End Property

            ''' <summary>
            ''' ForeignBnk is an integer, not a Boolean, so the stored value is not limited to 0 and
            ''' 1.
            ''' </summary>
            Public Property ForeignBnk As Integer
                Get
                    Return GetValue(Of Integer)("ForeignBnk")
                End Get
                Set(ByVal value As Integer)
                    Me("ForeignBnk") = value
                End Set
            End Property

            Public Property UpfrontRate As Decimal
                Get
                    Return GetValue(Of Decimal)("UpfrontRate")
                End Get
                Set(ByVal value As Decimal)
                    Me("UpfrontRate") = value
                End Set
            End Property

            ''' <summary>
            ''' Decimal tax value stored exactly as set; whether it is a fraction or a percentage is
            ''' not shown here.
            ''' </summary>
            Public Property WithHoldingTax As Decimal
                Get
                    Return GetValue(Of Decimal)("WithHoldingTax")
                End Get
                Set(ByVal value As Decimal)
                    Me("WithHoldingTax") = value
                End Set
            End Property

            Public Property qCshType As String
                Get
                    Return GetValue(Of String)("qCshType")
                End Get
                Set(ByVal value As String)
                    Me("qCshType") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
