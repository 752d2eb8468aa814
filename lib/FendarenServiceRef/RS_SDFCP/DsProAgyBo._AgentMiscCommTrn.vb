' Stand-in for the _AgentMiscCommTrn table of the typed dataset DsProAgyBo (RS_SDFCP service reference).
Namespace RS_SDFCP
    Partial Public Class DsProAgyBo

        ''' <summary>
        ''' Defines a thirteen-column transaction table and its typed row, with two ways to add a
        ''' row. One is to build a row with New_AgentMiscCommTrnRow, fill it and pass it to the
        ''' one-argument Add. The other is the thirteen-argument Add overload, which creates, fills,
        ''' adds and returns the row in one call. No primary key is declared, so TrnID is an
        ''' ordinary String column here. Both paths end in Rows.Add.
        ''' </summary>
        Public Class _AgentMiscCommTrnDataTable
            Inherits FendarenDataTable(Of _AgentMiscCommTrnRow)

            Public Sub New()
                ' Unlike the other tables in this dataset, these columns are not in alphabetical
                ' order. The multi-argument Add overload depends on exactly this order, so
                ' inserting or moving a pair here means reordering its ItemArray too.
                MyBase.New("_AgentMiscCommTrn", "TrnID", GetType(String), "Source", GetType(String), "Contract", GetType(String), "TrnDate", GetType(DateTime), "qAgentCode", GetType(String), "AgentAttribute", GetType(String), "Description", GetType(String), "CommAmt", GetType(Decimal), "MCommAmt", GetType(Decimal), "Currency", GetType(String), "Status", GetType(Int32), "KeyInDate", GetType(DateTime), "KeyInBy", GetType(String))
            End Sub

            Public Function New_AgentMiscCommTrnRow() As _AgentMiscCommTrnRow
                Return CType(NewRow(), _AgentMiscCommTrnRow)
            End Function

            ''' <summary>
            ''' Adds a row the caller has already filled; the overload below does the same in a
            ''' single call.
            ''' </summary>
            Public Sub Add_AgentMiscCommTrnRow(ByVal row As _AgentMiscCommTrnRow)
                Rows.Add(row)
            End Sub

            ''' <summary>
            ''' Parameters follow the constructor's column order one for one. Status is Integer to
            ''' match the Int32 column.
            ''' </summary>
            Public Function Add_AgentMiscCommTrnRow(ByVal TrnID As String, ByVal Source As String, ByVal Contract As String, ByVal TrnDate As Date, ByVal qAgentCode As String, ByVal AgentAttribute As String, ByVal Description As String, ByVal CommAmt As Decimal, ByVal MCommAmt As Decimal, ByVal Currency As String, ByVal Status As Integer, ByVal KeyInDate As Date, ByVal KeyInBy As String) As _AgentMiscCommTrnRow
                Dim row As _AgentMiscCommTrnRow = New_AgentMiscCommTrnRow()
                ' ItemArray assigns values by position, so element k lands in column k. With the
                ' constructor's order, CommAmt at index 7 goes to the CommAmt column and MCommAmt
                ' at index 8 goes to MCommAmt. Swapping two parameters of the same type would
                ' still compile but store each value in the other's column.
                row.ItemArray = New Object() {TrnID, Source, Contract, TrnDate, qAgentCode, AgentAttribute, Description, CommAmt, MCommAmt, Currency, Status, KeyInDate, KeyInBy}
                ' Values are set before the row is added, so the table receives a complete row. If
                ' Rows.Add throws, the Return is never reached.
                Rows.Add(row)
                Return row
            End Function
        End Class

        ''' <summary>
        ''' Typed row for the transaction table. Its thirteen properties follow the constructor's
        ''' column order rather than alphabetical order.
        ''' </summary>
        Public Class _AgentMiscCommTrnRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property TrnID As String
                Get
                    Return GetValue(Of String)("TrnID")
                End Get
                Set(ByVal value As String)
                    Me("TrnID") = value
                End Set
            End Property

            Public Property Source As String
                Get
                    Return GetValue(Of String)("Source")
                End Get
                Set(ByVal value As String)
                    Me("Source") = value
                End Set
            End Property

            Public Property Contract As String
                Get
                    Return GetValue(Of String)("Contract")
                End Get
                Set(ByVal value As String)
                    Me("Contract") = value
                End Set
            End Property

            Public Property TrnDate As Date
                Get
                    Return GetValue(Of Date)("TrnDate")
                End Get
                Set(ByVal value As Date)
                    Me("TrnDate") = value
                End Set
            End Property

            Public Property qAgentCode As String
                Get
                    Return GetValue(Of String)("qAgentCode")
                End Get
                Set(ByVal value As String)
                    Me("qAgentCode") = value
                End Set
            End Property

            Public Property AgentAttribute As String
                Get
                    Return GetValue(Of String)("AgentAttribute")
                End Get
                Set(ByVal value As String)
                    Me("AgentAttribute") = value
                End Set
            End Property

            Public Property Description As String
                Get
                    Return GetValue(Of String)("Description")
                End Get
                Set(ByVal value As String)
                    Me("Description") = value
                End Set
            End Property

            ''' <summary>
            ''' CommAmt and MCommAmt are Decimal, matching their columns, so amounts stay exact.
            ''' Currency is a separate String column, and nothing in this class links an amount to
            ''' its currency.
            ''' </summary>
            Public Property CommAmt As Decimal
                Get
                    Return GetValue(Of Decimal)("CommAmt")
                End Get
                Set(ByVal value As Decimal)
                    Me("CommAmt") = value
                End Set
            End Property

            Public Property MCommAmt As Decimal
                Get
                    Return GetValue(Of Decimal)("MCommAmt")
                End Get
                Set(ByVal value As Decimal)
                    Me("MCommAmt") = value
                End Set
            End Property

            Public Property Currency As String
                Get
                    Return GetValue(Of String)("Currency")
                End Get
                Set(ByVal value As String)
                    Me("Currency") = value
                End Set
            End Property

            ''' <summary>
            ''' Integer is System.Int32 in Visual Basic, matching the type declared for the Status
            ''' column.
            ''' </summary>
            Public Property Status As Integer
                Get
                    Return GetValue(Of Integer)("Status")
                End Get
                Set(ByVal value As Integer)
                    Me("Status") = value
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

            Public Property KeyInBy As String
                Get
                    Return GetValue(Of String)("KeyInBy")
                End Get
                Set(ByVal value As String)
                    Me("KeyInBy") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
