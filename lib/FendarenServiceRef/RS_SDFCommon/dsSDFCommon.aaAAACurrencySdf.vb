' Stand-in for the aaAAACurrencySdf table of the typed dataset dsSDFCommon (RS_SDFCommon service reference).
Namespace RS_SDFCommon
    Partial Public Class dsSDFCommon

        ''' <summary>
        ''' Three-column String table returned by GetCurrency.
        ''' </summary>
        Public Class aaAAACurrencySdfDataTable
            Inherits FendarenDataTable(Of aaAAACurrencySdfRow)

            Public Sub New()
                ' All three columns are String. qCountryID has the same name and type as in the
                ' company and security tables, so rows can be matched to those tables by plain
                ' string comparison.
                MyBase.New("aaAAACurrencySdf", "qCurrencyCode", GetType(String), "CurrencyName", GetType(String), "qCountryID", GetType(String))
            End Sub

            Public Function NewaaAAACurrencySdfRow() As aaAAACurrencySdfRow
                ' The cast holds only while NewRow returns aaAAACurrencySdfRow objects; otherwise
                ' it throws InvalidCastException.
                Return CType(NewRow(), aaAAACurrencySdfRow)
            End Function
        End Class

        Public Class aaAAACurrencySdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend, so rows come from NewaaAAACurrencySdfRow or the table rather than from
            ''' outside the assembly.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property qCurrencyCode As String
                Get
                    ' Reads the column named by the same literal the constructor declares, so the
                    ' two strings must stay identical.
                    Return GetValue(Of String)("qCurrencyCode")
                End Get
                Set(ByVal value As String)
                    Me("qCurrencyCode") = value
                End Set
            End Property

            Public Property CurrencyName As String
                Get
                    Return GetValue(Of String)("CurrencyName")
                End Get
                Set(ByVal value As String)
                    Me("CurrencyName") = value
                End Set
            End Property

            Public Property qCountryID As String
                Get
                    Return GetValue(Of String)("qCountryID")
                End Get
                Set(ByVal value As String)
                    Me("qCountryID") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
