' Stand-in for the aaAAAAmlaRelatedParties table of the typed dataset dsSDFTran (RS_SDFTran service reference).
Namespace RS_SDFTran
    Partial Public Class dsSDFTran

        ''' <summary>
        ''' Table of three String columns. Its base is parameterised with
        ''' aaAAAAmlaRelatedPartiesRow, the same type that NewaaAAAAmlaRelatedPartiesRow casts to.
        ''' </summary>
        Public Class aaAAAAmlaRelatedPartiesDataTable
            Inherits FendarenDataTable(Of aaAAAAmlaRelatedPartiesRow)

            Public Sub New()
                ' The first argument is the table name; the rest alternate column name and column
                ' type. Each name here must be spelled exactly as the row properties pass it to
                ' GetValue and to the indexer.
                MyBase.New("aaAAAAmlaRelatedParties", "Principal", GetType(String), "RpType", GetType(String), "Fullname", GetType(String))
            End Sub

            Public Function NewaaAAAAmlaRelatedPartiesRow() As aaAAAAmlaRelatedPartiesRow
                ' Narrows the base table's NewRow result; the cast throws InvalidCastException if
                ' that row is not an aaAAAAmlaRelatedPartiesRow.
                Return CType(NewRow(), aaAAAAmlaRelatedPartiesRow)
            End Function
        End Class

        Public Class aaAAAAmlaRelatedPartiesRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' This constructor is Friend, and a DataRowBuilder cannot be created outside
            ''' System.Data, so rows of this type come from a table rather than from New in caller
            ''' code.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Each property reads with GetValue(Of String) and writes through the row's string
            ''' indexer under the same column name.
            ''' </summary>
            Public Property Principal As String
                Get
                    Return GetValue(Of String)("Principal")
                End Get
                Set(ByVal value As String)
                    Me("Principal") = value
                End Set
            End Property

            Public Property RpType As String
                Get
                    Return GetValue(Of String)("RpType")
                End Get
                Set(ByVal value As String)
                    Me("RpType") = value
                End Set
            End Property

            Public Property Fullname As String
                Get
                    Return GetValue(Of String)("Fullname")
                End Get
                Set(ByVal value As String)
                    Me("Fullname") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
