' Stand-in for the pFoUTFSwitchTrn table of the typed dataset DsProUTFFo (RS_RadarUTF service reference).
Namespace RS_RadarUTF
    Partial Public Class DsProUTFFo

        ''' <summary>
        ''' Table named pFoUTFSwitchTrn with twenty columns and a two-column primary key. It can
        ''' look up a row by that key and remove a row from its collection.
        ''' </summary>
        Public Class pFoUTFSwitchTrnDataTable
            Inherits FendarenDataTable(Of pFoUTFSwitchTrnRow)

            Public Sub New()
                MyBase.New("pFoUTFSwitchTrn", "qUTFOrderID", GetType(String), "qUTFTrnID", GetType(String), "Edit", GetType(String), "FullRedemption", GetType(String), "GrossProceed", GetType(Decimal), "NetProceed", GetType(Decimal), "SettleDate", GetType(DateTime), "StatusDesc", GetType(String), "SwitchFee", GetType(Decimal), "TradeDate", GetType(DateTime), "TranUnit", GetType(Decimal), "UpfrontCharge", GetType(Decimal), "UpfrontRate", GetType(Decimal), "Uploaded", GetType(String), "ValueDate", GetType(DateTime), "qAgentCode", GetType(String), "qFundCode", GetType(String), "qStockCode", GetType(String), "qTrnCode", GetType(String), "qUTFGroupID", GetType(String))
                ' The key order is qUTFTrnID then qUTFOrderID, the reverse of the order the two
                ' columns are declared in. FindByqUTFTrnIDqUTFOrderID passes its arguments in key
                ' order, so callers must give the transaction ID first.
                SetPrimaryKey("qUTFTrnID", "qUTFOrderID")
            End Sub

            Public Function NewpFoUTFSwitchTrnRow() As pFoUTFSwitchTrnRow
                ' The cast throws InvalidCastException unless NewRow returns a pFoUTFSwitchTrnRow.
                Return CType(NewRow(), pFoUTFSwitchTrnRow)
            End Function

            Public Function FindByqUTFTrnIDqUTFOrderID(ByVal qUTFTrnID As String, ByVal qUTFOrderID As String) As pFoUTFSwitchTrnRow
                ' Both values go to FindRow in the same order as the SetPrimaryKey call. Swapping
                ' the two arguments searches for a different key pair.
                Return FindRow(qUTFTrnID, qUTFOrderID)
            End Function

            Public Sub RemovepFoUTFSwitchTrnRow(ByVal row As pFoUTFSwitchTrnRow)
                ' Rows.Remove takes the row out of the collection at once. Unlike DataRow.Delete,
                ' it leaves no row in the Deleted state for later change processing.
                Rows.Remove(row)
            End Sub
        End Class

        ''' <summary>
        ''' Only the two key columns have typed properties. The other eighteen columns are reached
        ''' through the string indexer.
        ''' </summary>
        Public Class pFoUTFSwitchTrnRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' qUTFOrderID is part of the primary key together with qUTFTrnID. Changing it on a row
            ''' already in the table changes that row's key.
            ''' </summary>
            Public Property qUTFOrderID As String
                Get
                    Return GetValue(Of String)("qUTFOrderID")
                End Get
                Set(ByVal value As String)
                    Me("qUTFOrderID") = value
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
        End Class

    End Class
End Namespace
