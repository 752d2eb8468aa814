' Stand-in for the BoAAAGLAssetFinGrpSdf table of the typed dataset dsSDFAccounting (RS_SDFAccounting service reference).
Namespace RS_SDFAccounting
    Partial Public Class dsSDFAccounting

        ''' <summary>
        ''' Typed table returned by both GL asset lookups and accepted by UpdateGLAssetFinGrpSdf. It
        ''' has four String columns and one DateTime column.
        ''' </summary>
        Public Class BoAAAGLAssetFinGrpSdfDataTable
            Inherits FendarenDataTable(Of BoAAAGLAssetFinGrpSdfRow)

            Public Sub New()
                ' Alternating name and type pairs after the table name. KeyInDate is the only
                ' DateTime column.
                MyBase.New("BoAAAGLAssetFinGrpSdf", "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "qAssetAccType", GetType(String), "qGLCode", GetType(String), "qRptGrp3ID", GetType(String))
            End Sub

            Public Function NewBoAAAGLAssetFinGrpSdfRow() As BoAAAGLAssetFinGrpSdfRow
                ' The cast relies on NewRow building this row type. The returned row is not yet in
                ' the table.
                Return CType(NewRow(), BoAAAGLAssetFinGrpSdfRow)
            End Function
        End Class

        Public Class BoAAAGLAssetFinGrpSdfRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' The five properties map one to one onto the five constructor columns, reading
            ''' through GetValue and writing through the indexer.
            ''' </summary>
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

            Public Property qAssetAccType As String
                Get
                    Return GetValue(Of String)("qAssetAccType")
                End Get
                Set(ByVal value As String)
                    Me("qAssetAccType") = value
                End Set
            End Property

            Public Property qGLCode As String
                Get
                    Return GetValue(Of String)("qGLCode")
                End Get
                Set(ByVal value As String)
                    Me("qGLCode") = value
                End Set
            End Property

            ''' <summary>
            ''' The name qRptGrp3ID must match the constructor's spelling. If either copy changes
            ''' alone, this property throws ArgumentException at run time.
            ''' </summary>
            Public Property qRptGrp3ID As String
                Get
                    Return GetValue(Of String)("qRptGrp3ID")
                End Get
                Set(ByVal value As String)
                    Me("qRptGrp3ID") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
