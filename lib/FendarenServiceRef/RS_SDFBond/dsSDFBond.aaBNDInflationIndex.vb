' Stand-in for the aaBNDInflationIndex table of the typed dataset dsSDFBond (RS_SDFBond service reference).
Namespace RS_SDFBond
    Partial Public Class dsSDFBond

        ''' <summary>
        ''' Typed table of rows keyed by HistoryDate and qIndexCode. Rows are created with
        ''' NewaaBNDInflationIndexRow and found with FindByHistoryDateqIndexCode.
        ''' </summary>
        Public Class aaBNDInflationIndexDataTable
            Inherits FendarenDataTable(Of aaBNDInflationIndexRow)

            Public Sub New()
                ' The table name comes first, then name and type pairs. IndexValue, KeyInBy and
                ' KeyInDate have no typed row property, so they are used through the indexer, as
                ' row("IndexValue").
                MyBase.New("aaBNDInflationIndex", "HistoryDate", GetType(DateTime), "qIndexCode", GetType(String), "IndexValue", GetType(Decimal), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime))
                ' The key order, date then code, must match the argument order that
                ' FindByHistoryDateqIndexCode gives FindRow.
                SetPrimaryKey("HistoryDate", "qIndexCode")
            End Sub

            Public Function NewaaBNDInflationIndexRow() As aaBNDInflationIndexRow
                ' Returns a detached row, which joins the table only through Rows.Add, since this
                ' table has no add helper.
                Return CType(NewRow(), aaBNDInflationIndexRow)
            End Function

            Public Function FindByHistoryDateqIndexCode(ByVal HistoryDate As Date, ByVal qIndexCode As String) As aaBNDInflationIndexRow
                Return FindRow(HistoryDate, qIndexCode)
            End Function
        End Class

        Public Class aaBNDInflationIndexRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property HistoryDate As Date
                Get
                    Return GetValue(Of Date)("HistoryDate")
                End Get
                Set(ByVal value As Date)
                    Me("HistoryDate") = value
                End Set
            End Property

            Public Property qIndexCode As String
                Get
                    ' Key part; it has the same name and String type as qIndexCode in
                    ' viewaaBNDSecuritySDF.
                    Return GetValue(Of String)("qIndexCode")
                End Get
                Set(ByVal value As String)
                    Me("qIndexCode") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
