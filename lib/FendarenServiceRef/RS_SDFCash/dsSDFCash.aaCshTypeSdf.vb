' Stand-in for the aaCshTypeSdf table of the typed dataset dsSDFCash (RS_SDFCash service reference).
Namespace RS_SDFCash
    Partial Public Class dsSDFCash

        ''' <summary>
        ''' Typed table with two String columns, qCshType and CshTypeDesc; code obtains its rows
        ''' through NewaaCshTypeSdfRow rather than by constructing them.
        ''' </summary>
        Public Class aaCshTypeSdfDataTable
            Inherits FendarenDataTable(Of aaCshTypeSdfRow)

            Public Sub New()
                ' After the table name, the arguments alternate column name and column type. Each
                ' name here must match exactly the string that the row properties pass to GetValue
                ' and to the indexer, so renaming only one side breaks that property at run time.
                MyBase.New("aaCshTypeSdf", "qCshType", GetType(String), "CshTypeDesc", GetType(String))
            End Sub

            Public Function NewaaCshTypeSdfRow() As aaCshTypeSdfRow
                ' CType succeeds only when NewRow returns an aaCshTypeSdfRow; otherwise it throws
                ' InvalidCastException.
                Return CType(NewRow(), aaCshTypeSdfRow)
            End Function
        End Class

        Public Class aaCshTypeSdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend, so code outside this assembly gets rows from the table's factory method
            ''' instead of this constructor.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property qCshType As String
                Get
                    Return GetValue(Of String)("qCshType")
                End Get
                Set(ByVal value As String)
                    Me("qCshType") = value
                End Set
            End Property

            Public Property CshTypeDesc As String
                Get
                    Return GetValue(Of String)("CshTypeDesc")
                End Get
                Set(ByVal value As String)
                    Me("CshTypeDesc") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
