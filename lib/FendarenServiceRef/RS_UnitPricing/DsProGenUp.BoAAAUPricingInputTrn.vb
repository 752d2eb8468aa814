' Stand-in for the BoAAAUPricingInputTrn table of the typed dataset DsProGenUp (RS_UnitPricing service reference).
Namespace RS_UnitPricing
    Partial Public Class DsProGenUp

        ''' <summary>
        ''' Twenty columns, with qFundCode, qValDate and SettleDate passed as key columns. The row
        ''' class below wraps every column in a property of the matching type, so callers need not
        ''' index by column name.
        ''' </summary>
        Public Class BoAAAUPricingInputTrnDataTable
            Inherits FendarenDataTable(Of BoAAAUPricingInputTrnRow)

            Public Sub New()
                ' Column names, order and types here match BoAAAUPricingInputTrnLimit exactly.
                ' Editing one list without the other leaves the two tables out of step.
                MyBase.New("BoAAAUPricingInputTrn", "qFundCode", GetType(String), "qValDate", GetType(DateTime), "SettleDate", GetType(DateTime), "UnitsCreated", GetType(Decimal), "UnitsReInvest", GetType(Decimal), "UnitsRedeem", GetType(Decimal), "UnitsBonus", GetType(Decimal), "DollarCreated", GetType(Decimal), "DollarReinvest", GetType(Decimal), "DollarRedeem", GetType(Decimal), "DollarBonus", GetType(Decimal), "FlagUnitBonus", GetType(Boolean), "FlagUnitOnly", GetType(Boolean), "FlagRedeemUnitOnly", GetType(Boolean), "EqualCreditAmt", GetType(Decimal), "EqualCreditUnit", GetType(Decimal), "ContRedeemAmt", GetType(Decimal), "ContRedeemUnit", GetType(Decimal), "KeyInDate", GetType(DateTime), "KeyInBy", GetType(String))
                ' SettleDate is passed as a key column here but not in BoAAAUPricingInputTrnLimit,
                ' whose key list stops at qFundCode and qValDate. Once a primary key is in force,
                ' Rows.Add of a row repeating an existing key throws ConstraintException.
                SetPrimaryKey("qFundCode", "qValDate", "SettleDate")
            End Sub

            Public Function NewBoAAAUPricingInputTrnRow() As BoAAAUPricingInputTrnRow
                ' Returns a detached row with each column at its DefaultValue. Set the three key
                ' properties before AddBoAAAUPricingInputTrnRow, because a DataTable primary key
                ' column rejects DBNull when the row is added.
                Return CType(NewRow(), BoAAAUPricingInputTrnRow)
            End Function

            ''' <summary>
            ''' Rows.Add attaches the row and moves it from Detached to Added. A Nothing row throws
            ''' ArgumentNullException, and a row already in this or another table throws
            ''' ArgumentException.
            ''' </summary>
            Public Sub AddBoAAAUPricingInputTrnRow(ByVal row As BoAAAUPricingInputTrnRow)
                Rows.Add(row)
            End Sub
        End Class

        Public Class BoAAAUPricingInputTrnRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' The constructor is Friend, and DataRowBuilder has no public constructor, so
            ''' instances come from the table's NewRow.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Key column. The setter writes through the DataRow indexer, so on an attached row it
            ''' raises ColumnChanging and ColumnChanged and marks an Unchanged row Modified.
            ''' </summary>
            Public Property qFundCode As String
                Get
                    Return GetValue(Of String)("qFundCode")
                End Get
                Set(ByVal value As String)
                    Me("qFundCode") = value
                End Set
            End Property

            ''' <summary>
            ''' Date is VB's alias for System.DateTime, so this property agrees with the DateTime
            ''' column declared in the constructor.
            ''' </summary>
            Public Property qValDate As Date
                Get
                    Return GetValue(Of Date)("qValDate")
                End Get
                Set(ByVal value As Date)
                    Me("qValDate") = value
                End Set
            End Property

            ''' <summary>
            ''' Third key column. The Limit table stores it but leaves it out of its key.
            ''' </summary>
            Public Property SettleDate As Date
                Get
                    Return GetValue(Of Date)("SettleDate")
                End Get
                Set(ByVal value As Date)
                    Me("SettleDate") = value
                End Set
            End Property

            ''' <summary>
            ''' This and the other Units and Dollar properties are Decimal columns, so a value such
            ''' as 0.1 is held exactly rather than approximated.
            ''' </summary>
            Public Property UnitsCreated As Decimal
                Get
                    Return GetValue(Of Decimal)("UnitsCreated")
                End Get
                Set(ByVal value As Decimal)
                    Me("UnitsCreated") = value
                End Set
            End Property

            Public Property UnitsReInvest As Decimal
                Get
                    Return GetValue(Of Decimal)("UnitsReInvest")
                End Get
                Set(ByVal value As Decimal)
                    Me("UnitsReInvest") = value
                End Set
            End Property

            Public Property UnitsRedeem As Decimal
                Get
                    Return GetValue(Of Decimal)("UnitsRedeem")
                End Get
                Set(ByVal value As Decimal)
                    Me("UnitsRedeem") = value
                End Set
            End Property

            Public Property UnitsBonus As Decimal
                Get
                    Return GetValue(Of Decimal)("UnitsBonus")
                End Get
                Set(ByVal value As Decimal)
                    Me("UnitsBonus") = value
                End Set
            End Property

            Public Property DollarCreated As Decimal
                Get
                    Return GetValue(Of Decimal)("DollarCreated")
                End Get
                Set(ByVal value As Decimal)
                    Me("DollarCreated") = value
                End Set
            End Property

            Public Property DollarReinvest As Decimal
                Get
                    Return GetValue(Of Decimal)("DollarReinvest")
                End Get
                Set(ByVal value As Decimal)
                    Me("DollarReinvest") = value
                End Set
            End Property

            Public Property DollarRedeem As Decimal
                Get
                    Return GetValue(Of Decimal)("DollarRedeem")
                End Get
                Set(ByVal value As Decimal)
                    Me("DollarRedeem") = value
                End Set
            End Property

            Public Property DollarBonus As Decimal
                Get
                    Return GetValue(Of Decimal)("DollarBonus")
                End Get
                Set(ByVal value As Decimal)
                    Me("DollarBonus") = value
                End Set
            End Property

            ''' <summary>
            ''' FlagUnitBonus, FlagUnitOnly and FlagRedeemUnitOnly are independent Boolean columns.
            ''' Nothing in this row ties one flag to another or to the Units and Dollar amounts.
            ''' </summary>
            Public Property FlagUnitBonus As Boolean
                Get
                    Return GetValue(Of Boolean)("FlagUnitBonus")
                End Get
                Set(ByVal value As Boolean)
                    Me("FlagUnitBonus") = value
                End Set
            End Property

            Public Property FlagUnitOnly As Boolean
                Get
                    Return GetValue(Of Boolean)("FlagUnitOnly")
                End Get
                Set(ByVal value As Boolean)
                    Me("FlagUnitOnly") = value
                End Set
            End Property

            Public Property FlagRedeemUnitOnly As Boolean
                Get
                    Return GetValue(Of Boolean)("FlagRedeemUnitOnly")
                End Get
                Set(ByVal value As Boolean)
                    Me("FlagRedeemUnitOnly") = value
                End Set
            End Property

            ''' <summary>
            ''' EqualCreditAmt and EqualCreditUnit, like ContRedeemAmt and ContRedeemUnit below,
            ''' keep an amount and a unit count as separate Decimals. The row derives neither from
            ''' the other.
            ''' </summary>
            Public Property EqualCreditAmt As Decimal
                Get
                    Return GetValue(Of Decimal)("EqualCreditAmt")
                End Get
                Set(ByVal value As Decimal)
                    Me("EqualCreditAmt") = value
                End Set
            End Property

            Public Property EqualCreditUnit As Decimal
                Get
                    Return GetValue(Of Decimal)("EqualCreditUnit")
                End Get
                Set(ByVal value As Decimal)
                    Me("EqualCreditUnit") = value
                End Set
            End Property

            Public Property ContRedeemAmt As Decimal
                Get
                    Return GetValue(Of Decimal)("ContRedeemAmt")
                End Get
                Set(ByVal value As Decimal)
                    Me("ContRedeemAmt") = value
                End Set
            End Property

            Public Property ContRedeemUnit As Decimal
                Get
                    Return GetValue(Of Decimal)("ContRedeemUnit")
                End Get
                Set(ByVal value As Decimal)
                    Me("ContRedeemUnit") = value
                End Set
            End Property

            ''' <summary>
            ''' This row fills neither KeyInDate nor KeyInBy on its own. Each holds what the caller
            ''' assigns, or else the column's DefaultValue.
            ''' </summary>
            Public Property KeyInDate As Date
                Get
                    Return GetValue(Of Date)("KeyInDate")
                End Get
                Set(ByVal value As Date)
                    Me("KeyInDate") = value
                End Set
            End Property

            ''' <summary>
            ''' A String column like qFundCode. The setter does no trimming or length check of its
            ''' own.
            ''' </summary>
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
