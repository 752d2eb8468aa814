' Stand-in for the BoEqtEvtDeclareTrn table of the typed dataset DsProEqtBo (RS_Transaction service reference).
Namespace RS_Transaction
    Partial Public Class DsProEqtBo

        ''' <summary>
        ''' Typed table for BoEqtEvtDeclareTrn. NewBoEqtEvtDeclareTrnRow hands out rows whose
        ''' properties map one to one onto the columns declared in the constructor.
        ''' </summary>
        Public Class BoEqtEvtDeclareTrnDataTable
            Inherits FendarenDataTable(Of BoEqtEvtDeclareTrnRow)

            Public Sub New()
                ' The constructor declares thirty-six columns, listed alphabetically ignoring
                ' case. That order also fixes their ordinal positions, so code that reads items by
                ' index depends on it. No SetPrimaryKey call follows, so the table does not hold
                ' qEvtDeclareID unique.
                MyBase.New("BoEqtEvtDeclareTrn", "CloseCycle", GetType(Int32), "CustodianCode", GetType(String), "CustodianFeeCC", GetType(Int32), "DeclareDate", GetType(DateTime), "DivRate", GetType(Double), "ErrDesc", GetType(String), "ExecuteDate", GetType(DateTime), "ExercisePrice", GetType(Double), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "MaturityDate", GetType(DateTime), "NewBonusUnit", GetType(Double), "NewTotalUnit", GetType(Double), "OldUnit1", GetType(Double), "OldUnit2", GetType(Double), "OthDivFeeRate", GetType(Double), "qEvtDeclareID", GetType(String), "qProductType", GetType(String), "qStockCode", GetType(String), "qTranMethod", GetType(Int32), "qTrnCode", GetType(String), "Ratio", GetType(Decimal), "RatioType", GetType(Int32), "ReinvestmentPrice", GetType(Double), "Remarks", GetType(String), "RightsCode", GetType(String), "RightsDesc", GetType(String), "RightsName", GetType(String), "RoundDecPoint", GetType(Int32), "RoundOption", GetType(Int32), "SettleCurr", GetType(String), "SettleDate", GetType(DateTime), "TaxRate", GetType(Double), "TBasis", GetType(Int32), "TEDivRate", GetType(Double), "Uploaded", GetType(String))
            End Sub

            Public Function NewBoEqtEvtDeclareTrnRow() As BoEqtEvtDeclareTrnRow
                ' This throws InvalidCastException if the base NewRow returns anything other than
                ' a BoEqtEvtDeclareTrnRow.
                Return CType(NewRow(), BoEqtEvtDeclareTrnRow)
            End Function
        End Class

        Public Class BoEqtEvtDeclareTrnRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' The Friend constructor and DataRowBuilder parameter mean rows are obtained from the
            ''' table, not built with New elsewhere.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Every property in this class follows one pattern: Get calls GetValue(Of T) with the
            ''' column name, and Set writes through the row's default indexer. The property type
            ''' matches the column type given in the constructor, so no conversion happens on the
            ''' way in. CloseCycle is an Int32, like qCycle in _aaAAACycleSdf.
            ''' </summary>
            Public Property CloseCycle As Integer
                Get
                    Return GetValue(Of Integer)("CloseCycle")
                End Get
                Set(ByVal value As Integer)
                    Me("CloseCycle") = value
                End Set
            End Property

            Public Property CustodianCode As String
                Get
                    Return GetValue(Of String)("CustodianCode")
                End Get
                Set(ByVal value As String)
                    Me("CustodianCode") = value
                End Set
            End Property

            ''' <summary>
            ''' CustodianFeeCC is an Int32 column even though the name sits next to string codes
            ''' such as CustodianCode.
            ''' </summary>
            Public Property CustodianFeeCC As Integer
                Get
                    Return GetValue(Of Integer)("CustodianFeeCC")
                End Get
                Set(ByVal value As Integer)
                    Me("CustodianFeeCC") = value
                End Set
            End Property

            ''' <summary>
            ''' DeclareDate, ExecuteDate, KeyInDate, MaturityDate and SettleDate are all DateTime
            ''' columns, exposed as VB Date, which is the same type.
            ''' </summary>
            Public Property DeclareDate As Date
                Get
                    Return GetValue(Of Date)("DeclareDate")
                End Get
                Set(ByVal value As Date)
                    Me("DeclareDate") = value
                End Set
            End Property

            ''' <summary>
            ''' DivRate is a Double, so rates are held in binary floating point. For example, adding
            ''' 0.1 three times gives 0.30000000000000004 rather than exactly 0.3, and comparisons
            ''' should allow for that.
            ''' </summary>
            Public Property DivRate As Double
                Get
                    Return GetValue(Of Double)("DivRate")
                End Get
                Set(ByVal value As Double)
                    Me("DivRate") = value
                End Set
            End Property

            ''' <summary>
            ''' ErrDesc is a free-text String column. Nothing here limits its length or content.
            ''' </summary>
            Public Property ErrDesc As String
                Get
                    Return GetValue(Of String)("ErrDesc")
                End Get
                Set(ByVal value As String)
                    Me("ErrDesc") = value
                End Set
            End Property

            Public Property ExecuteDate As Date
                Get
                    Return GetValue(Of Date)("ExecuteDate")
                End Get
                Set(ByVal value As Date)
                    Me("ExecuteDate") = value
                End Set
            End Property

            ''' <summary>
            ''' ExercisePrice is a Double, like ReinvestmentPrice. Any arithmetic with the Decimal
            ''' Ratio column comes out as Double.
            ''' </summary>
            Public Property ExercisePrice As Double
                Get
                    Return GetValue(Of Double)("ExercisePrice")
                End Get
                Set(ByVal value As Double)
                    Me("ExercisePrice") = value
                End Set
            End Property

            ''' <summary>
            ''' KeyInBy and KeyInDate have the same names and types as the columns in
            ''' BoAAAPositionTrn, so code copying between the two can pass values straight across.
            ''' </summary>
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

            Public Property MaturityDate As Date
                Get
                    Return GetValue(Of Date)("MaturityDate")
                End Get
                Set(ByVal value As Date)
                    Me("MaturityDate") = value
                End Set
            End Property

            ''' <summary>
            ''' NewBonusUnit, NewTotalUnit, OldUnit1 and OldUnit2 are Doubles. Unit counts held this
            ''' way can carry binary rounding error after arithmetic.
            ''' </summary>
            Public Property NewBonusUnit As Double
                Get
                    Return GetValue(Of Double)("NewBonusUnit")
                End Get
                Set(ByVal value As Double)
                    Me("NewBonusUnit") = value
                End Set
            End Property

            Public Property NewTotalUnit As Double
                Get
                    Return GetValue(Of Double)("NewTotalUnit")
                End Get
                Set(ByVal value As Double)
                    Me("NewTotalUnit") = value
                End Set
            End Property

            Public Property OldUnit1 As Double
                Get
                    Return GetValue(Of Double)("OldUnit1")
                End Get
                Set(ByVal value As Double)
                    Me("OldUnit1") = value
                End Set
            End Property

            Public Property OldUnit2 As Double
                Get
                    Return GetValue(Of Double)("OldUnit2")
                End Get
                Set(ByVal value As Double)
                    Me("OldUnit2") = value
                End Set
            End Property

            Public Property OthDivFeeRate As Double
                Get
                    Return GetValue(Of Double)("OthDivFeeRate")
                End Get
                Set(ByVal value As Double)
                    Me("OthDivFeeRate") = value
                End Set
            End Property

            ''' <summary>
            ''' qEvtDeclareID is a String column, and the same name and type appear in
            ''' pBoEqtEvtDeclareTrnLookUp, so values compare directly across the two tables.
            ''' </summary>
            Public Property qEvtDeclareID As String
                Get
                    Return GetValue(Of String)("qEvtDeclareID")
                End Get
                Set(ByVal value As String)
                    Me("qEvtDeclareID") = value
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

            ''' <summary>
            ''' qStockCode has the same name and String type as in the lookup table and the
            ''' BoAAAPositionTrn table.
            ''' </summary>
            Public Property qStockCode As String
                Get
                    Return GetValue(Of String)("qStockCode")
                End Get
                Set(ByVal value As String)
                    Me("qStockCode") = value
                End Set
            End Property

            ''' <summary>
            ''' qTranMethod is an Int32 column. Nothing in this class limits which numbers it
            ''' accepts.
            ''' </summary>
            Public Property qTranMethod As Integer
                Get
                    Return GetValue(Of Integer)("qTranMethod")
                End Get
                Set(ByVal value As Integer)
                    Me("qTranMethod") = value
                End Set
            End Property

            Public Property qTrnCode As String
                Get
                    Return GetValue(Of String)("qTrnCode")
                End Get
                Set(ByVal value As String)
                    Me("qTrnCode") = value
                End Set
            End Property

            ''' <summary>
            ''' Ratio is the only Decimal column in this table. Mixing it with the Double columns
            ''' widens it to Double: OldUnit1 = 10 times Ratio = 0.5D gives the Double 5. Storing a
            ''' result back here needs CDec under Option Strict On.
            ''' </summary>
            Public Property Ratio As Decimal
                Get
                    Return GetValue(Of Decimal)("Ratio")
                End Get
                Set(ByVal value As Decimal)
                    Me("Ratio") = value
                End Set
            End Property

            ''' <summary>
            ''' RatioType, RoundDecPoint, RoundOption, TBasis and CustodianFeeCC are all Int32
            ''' columns. None of them is tied to an enum in this code, so any Integer is accepted.
            ''' </summary>
            Public Property RatioType As Integer
                Get
                    Return GetValue(Of Integer)("RatioType")
                End Get
                Set(ByVal value As Integer)
                    Me("RatioType") = value
                End Set
            End Property

            Public Property ReinvestmentPrice As Double
                Get
                    Return GetValue(Of Double)("ReinvestmentPrice")
                End Get
                Set(ByVal value As Double)
                    Me("ReinvestmentPrice") = value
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

            Public Property RightsCode As String
                Get
                    Return GetValue(Of String)("RightsCode")
                End Get
                Set(ByVal value As String)
                    Me("RightsCode") = value
                End Set
            End Property

            Public Property RightsDesc As String
                Get
                    Return GetValue(Of String)("RightsDesc")
                End Get
                Set(ByVal value As String)
                    Me("RightsDesc") = value
                End Set
            End Property

            Public Property RightsName As String
                Get
                    Return GetValue(Of String)("RightsName")
                End Get
                Set(ByVal value As String)
                    Me("RightsName") = value
                End Set
            End Property

            ''' <summary>
            ''' RoundDecPoint is a plain Int32. Nothing here keeps it within the 0 to 15 digits that
            ''' Math.Round accepts for a Double.
            ''' </summary>
            Public Property RoundDecPoint As Integer
                Get
                    Return GetValue(Of Integer)("RoundDecPoint")
                End Get
                Set(ByVal value As Integer)
                    Me("RoundDecPoint") = value
                End Set
            End Property

            Public Property RoundOption As Integer
                Get
                    Return GetValue(Of Integer)("RoundOption")
                End Get
                Set(ByVal value As Integer)
                    Me("RoundOption") = value
                End Set
            End Property

            ''' <summary>
            ''' SettleCurr is stored as free text. Nothing here checks it against a list of codes.
            ''' </summary>
            Public Property SettleCurr As String
                Get
                    Return GetValue(Of String)("SettleCurr")
                End Get
                Set(ByVal value As String)
                    Me("SettleCurr") = value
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

            ''' <summary>
            ''' TaxRate, TEDivRate and OthDivFeeRate are Doubles, like DivRate, with the same
            ''' floating-point rounding behaviour.
            ''' </summary>
            Public Property TaxRate As Double
                Get
                    Return GetValue(Of Double)("TaxRate")
                End Get
                Set(ByVal value As Double)
                    Me("TaxRate") = value
                End Set
            End Property

            Public Property TBasis As Integer
                Get
                    Return GetValue(Of Integer)("TBasis")
                End Get
                Set(ByVal value As Integer)
                    Me("TBasis") = value
                End Set
            End Property

            Public Property TEDivRate As Double
                Get
                    Return GetValue(Of Double)("TEDivRate")
                End Get
                Set(ByVal value As Double)
                    Me("TEDivRate") = value
                End Set
            End Property

            ''' <summary>
            ''' Uploaded is a String column, not a Boolean, so checks on it compare text and depend
            ''' on the exact characters stored.
            ''' </summary>
            Public Property Uploaded As String
                Get
                    Return GetValue(Of String)("Uploaded")
                End Get
                Set(ByVal value As String)
                    Me("Uploaded") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
