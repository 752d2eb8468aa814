' Stand-in for the aaAAAEnquirySdf table of the typed dataset dsSDFGeneral (RS_RadarPortFolio service reference).
Namespace RS_RadarPortFolio
    Partial Public Class dsSDFGeneral

        ''' <summary>
        ''' Typed table with two String columns, Source and SourceType, whose rows are
        ''' aaAAAEnquirySdfRow.
        ''' </summary>
        Public Class aaAAAEnquirySdfDataTable
            Inherits FendarenDataTable(Of aaAAAEnquirySdfRow)

            Public Sub New()
                ' After the table name, the arguments alternate between column name and column
                ' type. The names must match the string keys that the row properties pass to
                ' GetValue and to the indexer, or those accessors fail at run time.
                MyBase.New("aaAAAEnquirySdf", "Source", GetType(String), "SourceType", GetType(String))
            End Sub

            Public Function NewaaAAAEnquirySdfRow() As aaAAAEnquirySdfRow
                ' NewRow gives a detached row that is not in Rows until it is added. The CType
                ' throws InvalidCastException if the base table builds some other row type.
                Return CType(NewRow(), aaAAAEnquirySdfRow)
            End Function
        End Class

        Public Class aaAAAEnquirySdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' The constructor is Friend, so callers outside the assembly get rows only through the
            ''' table, which supplies the builder.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property Source As String
                Get
                    Return GetValue(Of String)("Source")
                End Get
                Set(ByVal value As String)
                    Me("Source") = value
                End Set
            End Property

            Public Property SourceType As String
                Get
                    Return GetValue(Of String)("SourceType")
                End Get
                Set(ByVal value As String)
                    Me("SourceType") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
