' Stand-in for the aaServiceView table of the typed dataset DsProGenBo (RS_Transaction service reference).
Namespace RS_Transaction
    Partial Public Class DsProGenBo

        ''' <summary>
        ''' Holds service-view records in six columns. Each aaServiceViewRow property reads and
        ''' writes one of those columns by its name.
        ''' </summary>
        Public Class aaServiceViewDataTable
            Inherits FendarenDataTable(Of aaServiceViewRow)

            Public Sub New()
                ' The first argument names the table and the rest alternate column name and column
                ' type, so this order fixes column order. ServiceDate is declared DateTime, which
                ' is the same type as the Date used by its row property.
                MyBase.New("aaServiceView", "ActionRequired", GetType(String), "Caller", GetType(String), "qFundCode", GetType(String), "Remarks", GetType(String), "ServiceDate", GetType(DateTime), "Type", GetType(String))
            End Sub

            ''' <summary>
            ''' NewRow only builds a detached row that joins the table once passed to Rows.Add.
            ''' CType throws InvalidCastException if the base table builds a row of another type.
            ''' </summary>
            Public Function NewaaServiceViewRow() As aaServiceViewRow
                Return CType(NewRow(), aaServiceViewRow)
            End Function
        End Class

        Public Class aaServiceViewRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend plus a DataRowBuilder argument means rows come from the table's row factory,
            ''' not from New in outside code.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Each property's string key must equal the column name given in the table
            ''' constructor; a mismatch makes the indexer throw ArgumentException at run time.
            ''' </summary>
            Public Property ActionRequired As String
                Get
                    Return GetValue(Of String)("ActionRequired")
                End Get
                Set(ByVal value As String)
                    Me("ActionRequired") = value
                End Set
            End Property

            Public Property Caller As String
                Get
                    Return GetValue(Of String)("Caller")
                End Get
                Set(ByVal value As String)
                    Me("Caller") = value
                End Set
            End Property

            Public Property qFundCode As String
                Get
                    Return GetValue(Of String)("qFundCode")
                End Get
                Set(ByVal value As String)
                    Me("qFundCode") = value
                End Set
            End Property

            Public Property Remarks As String
                Get
                    Return GetValue(Of String)("Remarks")
                End Get
                Set(ByVal value As String)
                    Me("Remarks") = value
                End Set
            End Property

            Public Property ServiceDate As Date
                Get
                    Return GetValue(Of Date)("ServiceDate")
                End Get
                Set(ByVal value As Date)
                    Me("ServiceDate") = value
                End Set
            End Property

            Public Property Type As String
                Get
                    Return GetValue(Of String)("Type")
                End Get
                Set(ByVal value As String)
                    Me("Type") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
