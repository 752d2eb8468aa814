' Stand-in for the sp_UTFGetInterSwitchEditing table of the typed dataset DsProUTFFo (RS_RadarUTF service reference).
Namespace RS_RadarUTF
    Partial Public Class DsProUTFFo

        ''' <summary>
        ''' Table returned by GetUTFEditingByqTrnCode. All six of its columns are strings, and each
        ''' one has a typed property on the row class.
        ''' </summary>
        Public Class sp_UTFGetInterSwitchEditingDataTable
            Inherits FendarenDataTable(Of sp_UTFGetInterSwitchEditingRow)

            Public Sub New()
                ' Table name followed by six name and type pairs. Adding a column here does not
                ' add a property, so a new column is only reachable through the indexer until one
                ' is written.
                MyBase.New("sp_UTFGetInterSwitchEditing", "FundName", GetType(String), "qFundCode", GetType(String), "qStockCode", GetType(String), "qUTFTrnID", GetType(String), "StockName", GetType(String), "Switch", GetType(String))
            End Sub

            ''' <summary>
            ''' NewRow creates the row detached from Rows. CType throws InvalidCastException if the
            ''' row built is of another class.
            ''' </summary>
            Public Function Newsp_UTFGetInterSwitchEditingRow() As sp_UTFGetInterSwitchEditingRow
                Return CType(NewRow(), sp_UTFGetInterSwitchEditingRow)
            End Function
        End Class

        Public Class sp_UTFGetInterSwitchEditingRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Only the owning table can supply a DataRowBuilder, so callers get rows through the
            ''' table rather than with New.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' The column name appears both here and in the constructor. Renaming one without the
            ''' other makes the indexer throw ArgumentException on the next read or write.
            ''' </summary>
            Public Property FundName As String
                Get
                    Return GetValue(Of String)("FundName")
                End Get
                Set(ByVal value As String)
                    Me("FundName") = value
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

            Public Property qStockCode As String
                Get
                    Return GetValue(Of String)("qStockCode")
                End Get
                Set(ByVal value As String)
                    Me("qStockCode") = value
                End Set
            End Property

            Public Property qUTFTrnID As String
                Get
                    Return GetValue(Of String)("qUTFTrnID")
                End Get
                Set(ByVal value As String)
                    Me("qUTFTrnID") = value
                End Set
            End Property

            Public Property StockName As String
                Get
                    Return GetValue(Of String)("StockName")
                End Get
                Set(ByVal value As String)
                    Me("StockName") = value
                End Set
            End Property

            ''' <summary>
            ''' Switch is a keyword-like name but legal as a property name. The column is plain
            ''' String, like the five above.
            ''' </summary>
            Public Property Switch As String
                Get
                    Return GetValue(Of String)("Switch")
                End Get
                Set(ByVal value As String)
                    Me("Switch") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
