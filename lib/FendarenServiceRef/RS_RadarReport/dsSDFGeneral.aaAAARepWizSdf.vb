' Stand-in for the aaAAARepWizSdf table of the typed dataset dsSDFGeneral (RS_RadarReport service reference).
Namespace RS_RadarReport
    Partial Public Class dsSDFGeneral

        ''' <summary>
        ''' Typed table whose rows are aaAAARepWizSdfRow. The constructor declares every column up
        ''' front, and the row class below reads and writes those columns by the same literal names.
        ''' </summary>
        Public Class aaAAARepWizSdfDataTable
            Inherits FendarenDataTable(Of aaAAARepWizSdfRow)

            Public Sub New()
                ' Passes the table name, then name-and-type pairs for eleven columns. The last
                ' two, KeyInDate and KeyInBy, have no typed property on the row. Reach them by
                ' column name through the row's default indexer.
                MyBase.New("aaAAARepWizSdf", "ArrCaption", GetType(String), "ArrCtlType", GetType(String), "ArrDefValue", GetType(String), "ArrParamName", GetType(String), "RepDesc", GetType(String), "RptPath", GetType(String), "SubSearchInfo", GetType(String), "Visible", GetType(String), "qRepID", GetType(String), "KeyInDate", GetType(Date), "KeyInBy", GetType(String))
            End Sub

            ''' <summary>
            ''' Returns a row that has this table's schema but is not yet in Rows, so the caller
            ''' fills it and adds it. The CType relies on NewRow producing aaAAARepWizSdfRow
            ''' instances; a plain DataRow here would throw InvalidCastException.
            ''' </summary>
            Public Function NewaaAAARepWizSdfRow() As aaAAARepWizSdfRow
                Return CType(NewRow(), aaAAARepWizSdfRow)
            End Function
        End Class

        Public Class aaAAARepWizSdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend, so only code in this assembly can call it. The DataRowBuilder comes from the
            ''' table while it builds a new row, because callers cannot create one themselves.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Each property reads through GetValue(Of T) and writes through the default indexer,
            ''' using the same literal column name in both. That name must match the constructor's
            ''' spelling exactly, so renaming a column means changing the constructor, the getter
            ''' and the setter together.
            ''' </summary>
            Public Property ArrCaption As String
                Get
                    Return GetValue(Of String)("ArrCaption")
                End Get
                Set(ByVal value As String)
                    Me("ArrCaption") = value
                End Set
            End Property

            Public Property ArrCtlType As String
                Get
                    Return GetValue(Of String)("ArrCtlType")
                End Get
                Set(ByVal value As String)
                    Me("ArrCtlType") = value
                End Set
            End Property

            Public Property ArrDefValue As String
                Get
                    Return GetValue(Of String)("ArrDefValue")
                End Get
                Set(ByVal value As String)
                    Me("ArrDefValue") = value
                End Set
            End Property

            Public Property ArrParamName As String
                Get
                    Return GetValue(Of String)("ArrParamName")
                End Get
                Set(ByVal value As String)
                    Me("ArrParamName") = value
                End Set
            End Property

            Public Property RepDesc As String
                Get
                    Return GetValue(Of String)("RepDesc")
                End Get
                Set(ByVal value As String)
                    Me("RepDesc") = value
                End Set
            End Property

            Public Property RptPath As String
                Get
                    Return GetValue(Of String)("RptPath")
                End Get
                Set(ByVal value As String)
                    Me("RptPath") = value
                End Set
            End Property

            Public Property SubSearchInfo As String
                Get
                    Return GetValue(Of String)("SubSearchInfo")
                End Get
                Set(ByVal value As String)
                    Me("SubSearchInfo") = value
                End Set
            End Property

            ''' <summary>
            ''' Visible is declared as a String column, not a Boolean, so compare its text instead
            ''' of testing it as a flag.
            ''' </summary>
            Public Property Visible As String
                Get
                    Return GetValue(Of String)("Visible")
                End Get
                Set(ByVal value As String)
                    Me("Visible") = value
                End Set
            End Property

            Public Property qRepID As String
                Get
                    Return GetValue(Of String)("qRepID")
                End Get
                Set(ByVal value As String)
                    Me("qRepID") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
