' Stand-in for the FoCTMPositionTrn table of the typed dataset DsProGenFo (RS_MatchingEngine service reference).
Namespace RS_MatchingEngine
    Partial Public Class DsProGenFo

        ''' <summary>
        ''' This table is returned by GetFoCTMPositionTrnByCTMID,
        ''' GetFoCTMPositionTrnByBrokerBIC_TradeDate_All, GetFoCTMPositionTrnByBIC_Date_Cycle,
        ''' GetFoCTMPositionTrnByMatchedTrade_Cycle, GetFoCTMPositionTrnByNotMatch and
        ''' GetFoCTMPositionTrnByMatchTrade. UpdateFoCTMPositionTrn takes it back. All 33 columns
        ''' have a typed property on FoCTMPositionTrnRow.
        ''' </summary>
        Public Class FoCTMPositionTrnDataTable
            Inherits FendarenDataTable(Of FoCTMPositionTrnRow)

            Public Sub New()
                ' The column order is the order of these pairs. For example, Block_Quantity,
                ' Block_GrossProceed and Block_Commission follow qProductType and are not grouped
                ' with the allocation amounts. Cycle is Int32, Validated is Boolean, and
                ' TradeDate, SettleDate and ValidatedDate are DateTime. Each name must match its
                ' property's string exactly, or setting that property throws ArgumentException.
                MyBase.New("FoCTMPositionTrn", "qTrnCode", GetType(String), "qStockCode", GetType(String), "DealPrice", GetType(Decimal), "AllocationQuantity", GetType(Decimal), "AllocationCommission", GetType(Decimal), "ClearingFee", GetType(Decimal), "StampDuty", GetType(Decimal), "GST", GetType(Decimal), "OtherFee", GetType(Decimal), "AccInt", GetType(Decimal), "AllocationGrossProceed", GetType(Decimal), "AllocationNetProceed", GetType(Decimal), "SettCurrency", GetType(String), "TradeDate", GetType(DateTime), "SettleDate", GetType(DateTime), "qCTMID", GetType(String), "qBlockID", GetType(String), "qAllocationID", GetType(String), "BrokerBIC", GetType(String), "ClientBIC", GetType(String), "qProductType", GetType(String), "Block_Quantity", GetType(Decimal), "Block_GrossProceed", GetType(Decimal), "Block_Commission", GetType(Decimal), "qFundCode", GetType(String), "MatchStatus", GetType(String), "Source", GetType(String), "Remarks", GetType(String), "BrokerRefNo", GetType(String), "Cycle", GetType(Int32), "Validated", GetType(Boolean), "ValidatedDate", GetType(DateTime), "ValidatedBy", GetType(String))
            End Sub

            ''' <summary>
            ''' NewRow returns a detached row, which must be added to Rows before it is sent. The
            ''' cast throws InvalidCastException if the base table creates another row class.
            ''' </summary>
            Public Function NewFoCTMPositionTrnRow() As FoCTMPositionTrnRow
                Return CType(NewRow(), FoCTMPositionTrnRow)
            End Function
        End Class

        ''' <summary>
        ''' Every property uses one pattern: a getter typed through GetValue to the column's
        ''' declared type, and a setter through DataRow's string indexer.
        ''' </summary>
        Public Class FoCTMPositionTrnRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' The constructor is Friend, so rows are created through the table and not directly by
            ''' callers outside the assembly.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' No property computes one amount from another. AccInt and the other fee columns are
            ''' each read and stored on their own, so changing one does not change any proceeds
            ''' column.
            ''' </summary>
            Public Property AccInt As Decimal
                Get
                    Return GetValue(Of Decimal)("AccInt")
                End Get
                Set(ByVal value As Decimal)
                    Me("AccInt") = value
                End Set
            End Property

            Public Property AllocationCommission As Decimal
                Get
                    Return GetValue(Of Decimal)("AllocationCommission")
                End Get
                Set(ByVal value As Decimal)
                    Me("AllocationCommission") = value
                End Set
            End Property

            ''' <summary>
            ''' AllocationGrossProceed and AllocationNetProceed are separate Decimal columns.
            ''' Setting one leaves the other unchanged.
            ''' </summary>
            Public Property AllocationGrossProceed As Decimal
                Get
                    Return GetValue(Of Decimal)("AllocationGrossProceed")
                End Get
                Set(ByVal value As Decimal)
                    Me("AllocationGrossProceed") = value
                End Set
            End Property

            Public Property AllocationNetProceed As Decimal
                Get
                    Return GetValue(Of Decimal)("AllocationNetProceed")
                End Get
                Set(ByVal value As Decimal)
                    Me("AllocationNetProceed") = value
                End Set
            End Property

            ''' <summary>
            ''' The allocation figures sit in the Allocation columns and the block figures in the
            ''' Block_ columns. The two sets are not linked by any code in this row.
            ''' </summary>
            Public Property AllocationQuantity As Decimal
                Get
                    Return GetValue(Of Decimal)("AllocationQuantity")
                End Get
                Set(ByVal value As Decimal)
                    Me("AllocationQuantity") = value
                End Set
            End Property

            Public Property Block_Commission As Decimal
                Get
                    Return GetValue(Of Decimal)("Block_Commission")
                End Get
                Set(ByVal value As Decimal)
                    Me("Block_Commission") = value
                End Set
            End Property

            Public Property Block_GrossProceed As Decimal
                Get
                    Return GetValue(Of Decimal)("Block_GrossProceed")
                End Get
                Set(ByVal value As Decimal)
                    Me("Block_GrossProceed") = value
                End Set
            End Property

            ''' <summary>
            ''' The name keeps its underscore as in the column string. Renaming the property alone
            ''' is harmless, but changing the string breaks the column lookup.
            ''' </summary>
            Public Property Block_Quantity As Decimal
                Get
                    Return GetValue(Of Decimal)("Block_Quantity")
                End Get
                Set(ByVal value As Decimal)
                    Me("Block_Quantity") = value
                End Set
            End Property

            ''' <summary>
            ''' BrokerBIC is a filter argument of GetFoCTMPositionTrnByMatchTrade,
            ''' GetFoCTMPositionTrnByBrokerBIC_TradeDate_All and DeleteFoCTMPositionTrnByBrokerBIC.
            ''' </summary>
            Public Property BrokerBIC As String
                Get
                    Return GetValue(Of String)("BrokerBIC")
                End Get
                Set(ByVal value As String)
                    Me("BrokerBIC") = value
                End Set
            End Property

            Public Property BrokerRefNo As String
                Get
                    Return GetValue(Of String)("BrokerRefNo")
                End Get
                Set(ByVal value As String)
                    Me("BrokerRefNo") = value
                End Set
            End Property

            Public Property ClearingFee As Decimal
                Get
                    Return GetValue(Of Decimal)("ClearingFee")
                End Get
                Set(ByVal value As Decimal)
                    Me("ClearingFee") = value
                End Set
            End Property

            Public Property ClientBIC As String
                Get
                    Return GetValue(Of String)("ClientBIC")
                End Get
                Set(ByVal value As String)
                    Me("ClientBIC") = value
                End Set
            End Property

            ''' <summary>
            ''' Integer matches the Int32 column. Every cycle-filtered operation in the service
            ''' takes Cycle as Integer.
            ''' </summary>
            Public Property Cycle As Integer
                Get
                    Return GetValue(Of Integer)("Cycle")
                End Get
                Set(ByVal value As Integer)
                    Me("Cycle") = value
                End Set
            End Property

            Public Property DealPrice As Decimal
                Get
                    Return GetValue(Of Decimal)("DealPrice")
                End Get
                Set(ByVal value As Decimal)
                    Me("DealPrice") = value
                End Set
            End Property

            Public Property GST As Decimal
                Get
                    Return GetValue(Of Decimal)("GST")
                End Get
                Set(ByVal value As Decimal)
                    Me("GST") = value
                End Set
            End Property

            ''' <summary>
            ''' MatchStatus is free text in a String column. Nothing in this row restricts which
            ''' values it may hold.
            ''' </summary>
            Public Property MatchStatus As String
                Get
                    Return GetValue(Of String)("MatchStatus")
                End Get
                Set(ByVal value As String)
                    Me("MatchStatus") = value
                End Set
            End Property

            Public Property OtherFee As Decimal
                Get
                    Return GetValue(Of Decimal)("OtherFee")
                End Get
                Set(ByVal value As Decimal)
                    Me("OtherFee") = value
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

            Public Property SettCurrency As String
                Get
                    Return GetValue(Of String)("SettCurrency")
                End Get
                Set(ByVal value As String)
                    Me("SettCurrency") = value
                End Set
            End Property

            Public Property SettleDate As Date
                Get
                    Return GetValue(Of Date)("SettleDate")
                End Get
                Set(ByVal value As Date)
                    Me("SettleDate") = value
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

            Public Property StampDuty As Decimal
                Get
                    Return GetValue(Of Decimal)("StampDuty")
                End Get
                Set(ByVal value As Decimal)
                    Me("StampDuty") = value
                End Set
            End Property

            ''' <summary>
            ''' TradeDate appears with Cycle in GetFoCTMPositionTrnByMatchedTrade_Cycle and
            ''' DeleteFoCTMPositionTrnByUnMatched.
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
            ''' Validated, ValidatedBy and ValidatedDate are three separate columns. Setting
            ''' Validated does not fill in the date or the user.
            ''' </summary>
            Public Property Validated As Boolean
                Get
                    Return GetValue(Of Boolean)("Validated")
                End Get
                Set(ByVal value As Boolean)
                    Me("Validated") = value
                End Set
            End Property

            Public Property ValidatedBy As String
                Get
                    Return GetValue(Of String)("ValidatedBy")
                End Get
                Set(ByVal value As String)
                    Me("ValidatedBy") = value
                End Set
            End Property

            Public Property ValidatedDate As Date
                Get
                    Return GetValue(Of Date)("ValidatedDate")
                End Get
                Set(ByVal value As Date)
                    Me("ValidatedDate") = value
                End Set
            End Property

            Public Property qAllocationID As String
                Get
                    Return GetValue(Of String)("qAllocationID")
                End Get
                Set(ByVal value As String)
                    Me("qAllocationID") = value
                End Set
            End Property

            Public Property qBlockID As String
                Get
                    Return GetValue(Of String)("qBlockID")
                End Get
                Set(ByVal value As String)
                    Me("qBlockID") = value
                End Set
            End Property

            ''' <summary>
            ''' GetFoCTMPositionTrnByCTMID selects rows by qCTMID, and UpdateRefNumber takes a
            ''' qCTMID together with a RefCTMID.
            ''' </summary>
            Public Property qCTMID As String
                Get
                    Return GetValue(Of String)("qCTMID")
                End Get
                Set(ByVal value As String)
                    Me("qCTMID") = value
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

            Public Property qProductType As String
                Get
                    Return GetValue(Of String)("qProductType")
                End Get
                Set(ByVal value As String)
                    Me("qProductType") = value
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
            ''' qTrnCode is the first column in the constructor even though its property comes last
            ''' in alphabetical order. It is also one of the match arguments of
            ''' GetFoCTMPositionTrnByMatchTrade.
            ''' </summary>
            Public Property qTrnCode As String
                Get
                    Return GetValue(Of String)("qTrnCode")
                End Get
                Set(ByVal value As String)
                    Me("qTrnCode") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
