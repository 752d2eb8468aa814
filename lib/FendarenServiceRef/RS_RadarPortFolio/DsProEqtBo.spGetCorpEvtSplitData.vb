' Stand-in for the spGetCorpEvtSplitData table of the typed dataset DsProEqtBo (RS_RadarPortFolio service reference).
Namespace RS_RadarPortFolio
    Partial Public Class DsProEqtBo

        ''' <summary>
        ''' Table with 27 columns (15 Decimal, 9 String, 3 DateTime). The row class below has a
        ''' typed property for 26 of them, and ContractNote, last in the list, is reached only
        ''' through the indexer by name.
        ''' </summary>
        Public Class spGetCorpEvtSplitDataDataTable
            Inherits FendarenDataTable(Of spGetCorpEvtSplitDataRow)

            Public Sub New()
                ' Each column name is followed directly by its type. The row properties look
                ' columns up by these exact strings, so a rename must be made in both places.
                MyBase.New("spGetCorpEvtSplitData", "AccDate", GetType(DateTime), "CostFC", GetType(Decimal), "CostSC", GetType(Decimal), "EventID", GetType(String), "ExchgRateSF", GetType(String), "FCIncPur", GetType(Decimal), "FCOthCharges", GetType(Decimal), "FCTaxAmt", GetType(Decimal), "FCTaxDiv", GetType(Decimal), "FCTEDiv", GetType(Decimal), "PayDate", GetType(DateTime), "qCPCode", GetType(String), "qFundCode", GetType(String), "qStockCode", GetType(String), "Remarks", GetType(String), "SCGrossProceed", GetType(Decimal), "SCIncPur", GetType(Decimal), "SCNetProceed", GetType(Decimal), "SCOthCharges", GetType(Decimal), "SCTaxAmt", GetType(Decimal), "SCTaxDiv", GetType(Decimal), "SCTEDiv", GetType(Decimal), "SplitType", GetType(String), "StockName", GetType(String), "TradeDate", GetType(DateTime), "UFV", GetType(Decimal), "ContractNote", GetType(String))
            End Sub

            ''' <summary>
            ''' CType throws InvalidCastException if NewRow returns a row that is not a
            ''' spGetCorpEvtSplitDataRow, so the cast works only while this table's row creation
            ''' yields that type.
            ''' </summary>
            Public Function NewspGetCorpEvtSplitDataRow() As spGetCorpEvtSplitDataRow
                Return CType(NewRow(), spGetCorpEvtSplitDataRow)
            End Function
        End Class

        Public Class spGetCorpEvtSplitDataRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend limits direct construction to this assembly; elsewhere rows come from the
            ''' table, e.g. NewspGetCorpEvtSplitDataRow.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' AccDate, PayDate and TradeDate are the three DateTime columns. Their setters take a
            ''' Date, so Nothing becomes 1/1/0001, and nothing here checks how the three dates
            ''' relate.
            ''' </summary>
            Public Property AccDate As Date
                Get
                    Return GetValue(Of Date)("AccDate")
                End Get
                Set(ByVal value As Date)
                    Me("AccDate") = value
                End Set
            End Property

            ''' <summary>
            ''' CostFC and CostSC are written independently: neither setter reads or updates the
            ''' other column, so changing one leaves the other as it was.
            ''' </summary>
            Public Property CostFC As Decimal
                Get
                    Return GetValue(Of Decimal)("CostFC")
                End Get
                Set(ByVal value As Decimal)
                    Me("CostFC") = value
                End Set
            End Property

            Public Property CostSC As Decimal
                Get
                    Return GetValue(Of Decimal)("CostSC")
                End Get
                Set(ByVal value As Decimal)
                    Me("CostSC") = value
                End Set
            End Property

            ''' <summary>
            ''' EventID is a String column written verbatim, with no format or existence check.
            ''' </summary>
            Public Property EventID As String
                Get
                    Return GetValue(Of String)("EventID")
                End Get
                Set(ByVal value As String)
                    Me("EventID") = value
                End Set
            End Property

            ''' <summary>
            ''' ExchgRateSF is held as a String, not a number, so arithmetic with the Decimal
            ''' amounts needs a parse first. Decimal.Parse("1.25") gives 1.25 under a culture whose
            ''' decimal separator is a period, and the current culture applies unless one is passed.
            ''' </summary>
            Public Property ExchgRateSF As String
                Get
                    Return GetValue(Of String)("ExchgRateSF")
                End Get
                Set(ByVal value As String)
                    Me("ExchgRateSF") = value
                End Set
            End Property

            ''' <summary>
            ''' FCIncPur, FCOthCharges, FCTaxAmt, FCTaxDiv and FCTEDiv each have an SC counterpart
            ''' with the same suffix. Each of these ten Decimal setters writes only its own column,
            ''' so no pair is kept in step automatically.
            ''' </summary>
            Public Property FCIncPur As Decimal
                Get
                    Return GetValue(Of Decimal)("FCIncPur")
                End Get
                Set(ByVal value As Decimal)
                    Me("FCIncPur") = value
                End Set
            End Property

            Public Property FCOthCharges As Decimal
                Get
                    Return GetValue(Of Decimal)("FCOthCharges")
                End Get
                Set(ByVal value As Decimal)
                    Me("FCOthCharges") = value
                End Set
            End Property

            ''' <summary>
            ''' Assigning Nothing to any of these Decimal properties writes 0 rather than leaving
            ''' the cell empty, because the setter parameter is a value type.
            ''' </summary>
            Public Property FCTaxAmt As Decimal
                Get
                    Return GetValue(Of Decimal)("FCTaxAmt")
                End Get
                Set(ByVal value As Decimal)
                    Me("FCTaxAmt") = value
                End Set
            End Property

            Public Property FCTaxDiv As Decimal
                Get
                    Return GetValue(Of Decimal)("FCTaxDiv")
                End Get
                Set(ByVal value As Decimal)
                    Me("FCTaxDiv") = value
                End Set
            End Property

            Public Property FCTEDiv As Decimal
                Get
                    Return GetValue(Of Decimal)("FCTEDiv")
                End Get
                Set(ByVal value As Decimal)
                    Me("FCTEDiv") = value
                End Set
            End Property

            Public Property PayDate As Date
                Get
                    Return GetValue(Of Date)("PayDate")
                End Get
                Set(ByVal value As Date)
                    Me("PayDate") = value
                End Set
            End Property

            ''' <summary>
            ''' qCPCode, qFundCode and qStockCode are String columns stored exactly as given, with
            ''' no trimming or case change.
            ''' </summary>
            Public Property qCPCode As String
                Get
                    Return GetValue(Of String)("qCPCode")
                End Get
                Set(ByVal value As String)
                    Me("qCPCode") = value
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

            ''' <summary>
            ''' Remarks is free text; its length is not checked here.
            ''' </summary>
            Public Property Remarks As String
                Get
                    Return GetValue(Of String)("Remarks")
                End Get
                Set(ByVal value As String)
                    Me("Remarks") = value
                End Set
            End Property

            ''' <summary>
            ''' SCGrossProceed and SCNetProceed are separate stored values, and no property derives
            ''' the net from the gross less SCOthCharges or SCTaxAmt. A row with a gross of 100 and
            ''' charges of 5 still holds whatever net the caller wrote.
            ''' </summary>
            Public Property SCGrossProceed As Decimal
                Get
                    Return GetValue(Of Decimal)("SCGrossProceed")
                End Get
                Set(ByVal value As Decimal)
                    Me("SCGrossProceed") = value
                End Set
            End Property

            Public Property SCIncPur As Decimal
                Get
                    Return GetValue(Of Decimal)("SCIncPur")
                End Get
                Set(ByVal value As Decimal)
                    Me("SCIncPur") = value
                End Set
            End Property

            Public Property SCNetProceed As Decimal
                Get
                    Return GetValue(Of Decimal)("SCNetProceed")
                End Get
                Set(ByVal value As Decimal)
                    Me("SCNetProceed") = value
                End Set
            End Property

            Public Property SCOthCharges As Decimal
                Get
                    Return GetValue(Of Decimal)("SCOthCharges")
                End Get
                Set(ByVal value As Decimal)
                    Me("SCOthCharges") = value
                End Set
            End Property

            Public Property SCTaxAmt As Decimal
                Get
                    Return GetValue(Of Decimal)("SCTaxAmt")
                End Get
                Set(ByVal value As Decimal)
                    Me("SCTaxAmt") = value
                End Set
            End Property

            Public Property SCTaxDiv As Decimal
                Get
                    Return GetValue(Of Decimal)("SCTaxDiv")
                End Get
                Set(ByVal value As Decimal)
                    Me("SCTaxDiv") = value
                End Set
            End Property

            Public Property SCTEDiv As Decimal
                Get
                    Return GetValue(Of Decimal)("SCTEDiv")
                End Get
                Set(ByVal value As Decimal)
                    Me("SCTEDiv") = value
                End Set
            End Property

            ''' <summary>
            ''' SplitType is a String with no list of allowed values checked before it is written.
            ''' </summary>
            Public Property SplitType As String
                Get
                    Return GetValue(Of String)("SplitType")
                End Get
                Set(ByVal value As String)
                    Me("SplitType") = value
                End Set
            End Property

            ''' <summary>
            ''' StockName is stored as given and is not looked up from qStockCode.
            ''' </summary>
            Public Property StockName As String
                Get
                    Return GetValue(Of String)("StockName")
                End Get
                Set(ByVal value As String)
                    Me("StockName") = value
                End Set
            End Property

            ''' <summary>
            ''' TradeDate, like AccDate and PayDate, is DateTime in the column list and Date here,
            ''' which are the same type in VB, so no conversion happens on read or write.
            ''' </summary>
            Public Property TradeDate As Date
                Get
                    Return GetValue(Of Date)("TradeDate")
                End Get
                Set(ByVal value As Date)
                    Me("TradeDate") = value
                End Set
            End Property

            ''' <summary>
            ''' UFV is a Decimal column, so a value such as 0.01 stays exact, and sums over many
            ''' rows do not drift the way Double sums can.
            ''' </summary>
            Public Property UFV As Decimal
                Get
                    Return GetValue(Of Decimal)("UFV")
                End Get
                Set(ByVal value As Decimal)
                    Me("UFV") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
