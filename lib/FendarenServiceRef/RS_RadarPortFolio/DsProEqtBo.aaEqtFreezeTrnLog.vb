' Stand-in for the aaEqtFreezeTrnLog table of the typed dataset DsProEqtBo (RS_RadarPortFolio service reference).
Namespace RS_RadarPortFolio
    Partial Public Class DsProEqtBo

        ''' <summary>
        ''' Seven columns in all: besides FreezeUnit, KeyInBy, KeyinDate, qFundCode and qStockCode,
        ''' which aaEqtBonusFreezeUnitTrn also has, it adds ActionDate and FreezeType. It has no
        ''' qFreezeID, qMasterID or MaturityDate column.
        ''' </summary>
        Public Class aaEqtFreezeTrnLogDataTable
            Inherits FendarenDataTable(Of aaEqtFreezeTrnLogRow)

            Public Sub New()
                MyBase.New("aaEqtFreezeTrnLog", "ActionDate", GetType(DateTime), "FreezeType", GetType(String), "FreezeUnit", GetType(Decimal), "KeyInBy", GetType(String), "KeyinDate", GetType(DateTime), "qFundCode", GetType(String), "qStockCode", GetType(String))
            End Sub

            ''' <summary>
            ''' The cast throws InvalidCastException if NewRow produces any row type other than
            ''' aaEqtFreezeTrnLogRow.
            ''' </summary>
            Public Function NewaaEqtFreezeTrnLogRow() As aaEqtFreezeTrnLogRow
                Return CType(NewRow(), aaEqtFreezeTrnLogRow)
            End Function
        End Class

        Public Class aaEqtFreezeTrnLogRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend: only code in this assembly can construct the row, and other callers obtain
            ''' it from the table.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Assigning Nothing to this Date property writes 1/1/0001, since the value-type
            ''' parameter cannot carry Nothing.
            ''' </summary>
            Public Property ActionDate As Date
                Get
                    Return GetValue(Of Date)("ActionDate")
                End Get
                Set(ByVal value As Date)
                    Me("ActionDate") = value
                End Set
            End Property

            ''' <summary>
            ''' Free text; no list of allowed freeze types is checked before the value goes into the
            ''' row.
            ''' </summary>
            Public Property FreezeType As String
                Get
                    Return GetValue(Of String)("FreezeType")
                End Get
                Set(ByVal value As String)
                    Me("FreezeType") = value
                End Set
            End Property

            ''' <summary>
            ''' Decimal, so a fractional amount such as 0.1 is held exactly, which a Double column
            ''' would not do.
            ''' </summary>
            Public Property FreezeUnit As Decimal
                Get
                    Return GetValue(Of Decimal)("FreezeUnit")
                End Get
                Set(ByVal value As Decimal)
                    Me("FreezeUnit") = value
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
            ''' The column list and this property both spell KeyinDate with a lowercase "in", while
            ''' KeyInBy uses "In"; each indexer string must stay identical to its entry in the
            ''' constructor.
            ''' </summary>
            Public Property KeyinDate As Date
                Get
                    Return GetValue(Of Date)("KeyinDate")
                End Get
                Set(ByVal value As Date)
                    Me("KeyinDate") = value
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
        End Class

    End Class
End Namespace
