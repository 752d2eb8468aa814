' Stand-in for the aaAAAVATRateSdf table of the typed dataset DsProGenGST (RS_RadarPortFolio service reference).
Namespace RS_RadarPortFolio
    Partial Public Class DsProGenGST

        ''' <summary>
        ''' Typed table of seven columns defined only by the constructor pairs; every row property
        ''' must use the identical column name.
        ''' </summary>
        Public Class aaAAAVATRateSdfDataTable
            Inherits FendarenDataTable(Of aaAAAVATRateSdfRow)

            Public Sub New()
                ' Country, GSTNo and KeyInBy are String, EffectiveDate and KeyInDate are DateTime,
                ' and GSTRate and WithholdingTax are Decimal, matching the types the row
                ' properties read and write.
                MyBase.New("aaAAAVATRateSdf", "Country", GetType(String), "EffectiveDate", GetType(DateTime), "GSTNo", GetType(String), "GSTRate", GetType(Decimal), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "WithholdingTax", GetType(Decimal))
            End Sub

            ''' <summary>
            ''' Same cast pattern: a row that is not an aaAAAVATRateSdfRow throws
            ''' InvalidCastException, and the new row stays detached until added to Rows.
            ''' </summary>
            Public Function NewaaAAAVATRateSdfRow() As aaAAAVATRateSdfRow
                Return CType(NewRow(), aaAAAVATRateSdfRow)
            End Function
        End Class

        Public Class aaAAAVATRateSdfRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property Country As String
                Get
                    Return GetValue(Of String)("Country")
                End Get
                Set(ByVal value As String)
                    Me("Country") = value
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

            ''' <summary>
            ''' GSTNo is also a column of the GST client table, but no relation between the two
            ''' tables is declared here, so nothing links or checks matching values.
            ''' </summary>
            Public Property GSTNo As String
                Get
                    Return GetValue(Of String)("GSTNo")
                End Get
                Set(ByVal value As String)
                    Me("GSTNo") = value
                End Set
            End Property

            ''' <summary>
            ''' Decimal keeps the rate in base ten with no binary floating-point rounding, so a rate
            ''' such as 0.06 reads back exactly as stored.
            ''' </summary>
            Public Property GSTRate As Decimal
                Get
                    Return GetValue(Of Decimal)("GSTRate")
                End Get
                Set(ByVal value As Decimal)
                    Me("GSTRate") = value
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
            ''' WithholdingTax is also Decimal, so it combines with GSTRate in arithmetic without
            ''' conversion.
            ''' </summary>
            Public Property WithholdingTax As Decimal
                Get
                    Return GetValue(Of Decimal)("WithholdingTax")
                End Get
                Set(ByVal value As Decimal)
                    Me("WithholdingTax") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
