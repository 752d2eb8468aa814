' Stand-in for the FoAAAUploadMapSdf table of the typed dataset DsProGenFo (RS_MatchingEngine service reference).
Namespace RS_MatchingEngine
    Partial Public Class DsProGenFo

        ''' <summary>
        ''' GetMapDataBySourceID returns this eight-column table, and UpdateUploadMap takes it as
        ''' its argument. Each column has its own typed property on FoAAAUploadMapSdfRow.
        ''' </summary>
        Public Class FoAAAUploadMapSdfDataTable
            Inherits FendarenDataTable(Of FoAAAUploadMapSdfRow)

            Public Sub New()
                ' Only KeyInDate is DateTime; the other seven columns are String. Column order
                ' follows these name/type pairs, not the alphabetical order of the properties.
                MyBase.New("FoAAAUploadMapSdf", "ExcelColName", GetType(String), "qFieldName", GetType(String), "qSourceID", GetType(String), "MapTable", GetType(String), "ExtKey", GetType(String), "LocalKey", GetType(String), "KeyInDate", GetType(DateTime), "KeyInBy", GetType(String))
            End Sub

            ''' <summary>
            ''' NewRow returns a row that is not yet in Rows, so the caller must add it for the row
            ''' to travel with the table. The cast fails with InvalidCastException if the base table
            ''' produces another row class.
            ''' </summary>
            Public Function NewFoAAAUploadMapSdfRow() As FoAAAUploadMapSdfRow
                Return CType(NewRow(), FoAAAUploadMapSdfRow)
            End Function
        End Class

        ''' <summary>
        ''' Each of the eight properties reads through GetValue with the type declared for its
        ''' column and writes through the row's string indexer.
        ''' </summary>
        Public Class FoAAAUploadMapSdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' The constructor is Friend, so rows come from the table and are not built directly by
            ''' callers outside the assembly.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property ExcelColName As String
                Get
                    Return GetValue(Of String)("ExcelColName")
                End Get
                Set(ByVal value As String)
                    Me("ExcelColName") = value
                End Set
            End Property

            Public Property ExtKey As String
                Get
                    Return GetValue(Of String)("ExtKey")
                End Get
                Set(ByVal value As String)
                    Me("ExtKey") = value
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

            ''' <summary>
            ''' This is the table's only non-String property, matching the DateTime column
            ''' KeyInDate.
            ''' </summary>
            Public Property KeyInDate As Date
                Get
                    Return GetValue(Of Date)("KeyInDate")
                End Get
                Set(ByVal value As Date)
                    Me("KeyInDate") = value
                End Set
            End Property

            Public Property LocalKey As String
                Get
                    Return GetValue(Of String)("LocalKey")
                End Get
                Set(ByVal value As String)
                    Me("LocalKey") = value
                End Set
            End Property

            Public Property MapTable As String
                Get
                    Return GetValue(Of String)("MapTable")
                End Get
                Set(ByVal value As String)
                    Me("MapTable") = value
                End Set
            End Property

            ''' <summary>
            ''' The property name is kept with its leading lowercase q, exactly as in the column
            ''' string it reads and writes.
            ''' </summary>
            Public Property qFieldName As String
                Get
                    Return GetValue(Of String)("qFieldName")
                End Get
                Set(ByVal value As String)
                    Me("qFieldName") = value
                End Set
            End Property

            ''' <summary>
            ''' GetMapDataBySourceID takes a String of the same name. FoAAAUploadSourceIDSdf also
            ''' has a column called qSourceID.
            ''' </summary>
            Public Property qSourceID As String
                Get
                    Return GetValue(Of String)("qSourceID")
                End Get
                Set(ByVal value As String)
                    Me("qSourceID") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
