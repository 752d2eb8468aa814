' Stand-in for the FoAAATradingLostTrn table of the typed dataset DsProRskMo (RS_Transaction service reference).
Namespace RS_Transaction
    Partial Public Class DsProRskMo

        ''' <summary>
        ''' Typed table of trading-loss records: qTradeLossID, event link, loss type, deduction
        ''' method, dealer text, and entry and approval fields. It offers two ways to add rows.
        ''' </summary>
        Public Class FoAAATradingLostTrnDataTable
            Inherits FendarenDataTable(Of FoAAATradingLostTrnRow)

            Public Sub New()
                MyBase.New("FoAAATradingLostTrn", "qTradeLossID", GetType(String), "qEventTrxID", GetType(String), "TypeOfLoss", GetType(String), "MethodOfDeduction", GetType(String), "DealerDesc", GetType(String), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "ApprovalBy", GetType(String), "ApprovalRemarks", GetType(String), "ApprovalDateTime", GetType(DateTime))
                ' Runs after MyBase.New, so the qTradeLossID column defined in that call already
                ' exists when it is named here.
                SetPrimaryKey("qTradeLossID")
            End Sub

            ''' <summary>
            ''' Returns a detached row; fill it through the typed properties, then pass it to
            ''' AddFoAAATradingLostTrnRow to place it in Rows.
            ''' </summary>
            Public Function NewFoAAATradingLostTrnRow() As FoAAATradingLostTrnRow
                Return CType(NewRow(), FoAAATradingLostTrnRow)
            End Function

            ''' <summary>
            ''' Rows.Add throws ArgumentException if the row already belongs to this or another
            ''' table, and ConstraintException if it breaks a constraint the table holds.
            ''' </summary>
            Public Sub AddFoAAATradingLostTrnRow(ByVal row As FoAAATradingLostTrnRow)
                Rows.Add(row)
            End Sub

            ''' <summary>
            ''' Builds, fills and adds a row in one call and returns it. KeyInDate and
            ''' ApprovalDateTime are Date value types, so this overload always stores a date in
            ''' both. A row that must leave either as DBNull has to be built with
            ''' NewFoAAATradingLostTrnRow and added through the other overload.
            ''' </summary>
            Public Function AddFoAAATradingLostTrnRow(ByVal qTradeLossID As String, ByVal qEventTrxID As String, ByVal TypeOfLoss As String, ByVal MethodOfDeduction As String, ByVal DealerDesc As String, ByVal KeyInBy As String, ByVal KeyInDate As Date, ByVal ApprovalBy As String, ByVal ApprovalRemarks As String, ByVal ApprovalDateTime As Date) As FoAAATradingLostTrnRow
                Dim row As FoAAATradingLostTrnRow = NewFoAAATradingLostTrnRow()
                ' ItemArray assigns by position, so this array must follow the constructor's
                ' column order exactly: qTradeLossID first, ApprovalDateTime tenth. A Nothing
                ' string entry counts as no value and leaves that column at its default.
                row.ItemArray = New Object() {qTradeLossID, qEventTrxID, TypeOfLoss, MethodOfDeduction, DealerDesc, KeyInBy, KeyInDate, ApprovalBy, ApprovalRemarks, ApprovalDateTime}
                ' Adding comes after filling, so constraint checks see the complete row; if Add
                ' throws, the row stays detached and is never returned.
                Rows.Add(row)
                Return row
            End Function
        End Class

        ''' <summary>
        ''' Typed row with one property per column; each reads through GetValue by column name and
        ''' writes through the DataRow indexer.
        ''' </summary>
        Public Class FoAAATradingLostTrnRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property qTradeLossID As String
                Get
                    Return GetValue(Of String)("qTradeLossID")
                End Get
                Set(ByVal value As String)
                    Me("qTradeLossID") = value
                End Set
            End Property

            Public Property qEventTrxID As String
                Get
                    Return GetValue(Of String)("qEventTrxID")
                End Get
                Set(ByVal value As String)
                    Me("qEventTrxID") = value
                End Set
            End Property

            Public Property TypeOfLoss As String
                Get
                    Return GetValue(Of String)("TypeOfLoss")
                End Get
                Set(ByVal value As String)
                    Me("TypeOfLoss") = value
                End Set
            End Property

            Public Property MethodOfDeduction As String
                Get
                    Return GetValue(Of String)("MethodOfDeduction")
                End Get
                Set(ByVal value As String)
                    Me("MethodOfDeduction") = value
                End Set
            End Property

            Public Property DealerDesc As String
                Get
                    Return GetValue(Of String)("DealerDesc")
                End Get
                Set(ByVal value As String)
                    Me("DealerDesc") = value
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

            Public Property KeyInDate As Date
                Get
                    Return GetValue(Of Date)("KeyInDate")
                End Get
                Set(ByVal value As Date)
                    Me("KeyInDate") = value
                End Set
            End Property

            Public Property ApprovalBy As String
                Get
                    Return GetValue(Of String)("ApprovalBy")
                End Get
                Set(ByVal value As String)
                    Me("ApprovalBy") = value
                End Set
            End Property

            Public Property ApprovalRemarks As String
                Get
                    Return GetValue(Of String)("ApprovalRemarks")
                End Get
                Set(ByVal value As String)
                    Me("ApprovalRemarks") = value
                End Set
            End Property

            Public Property ApprovalDateTime As Date
                Get
                    Return GetValue(Of Date)("ApprovalDateTime")
                End Get
                Set(ByVal value As Date)
                    Me("ApprovalDateTime") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
