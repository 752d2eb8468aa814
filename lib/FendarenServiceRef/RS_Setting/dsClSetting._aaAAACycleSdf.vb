' Stand-in for the _aaAAACycleSdf table of the typed dataset dsClSetting (RS_Setting service reference).
Namespace RS_Setting
    Partial Public Class dsClSetting

        Public Class _aaAAACycleSdfDataTable
            Inherits FendarenDataTable(Of _aaAAACycleSdfRow)

            Public Sub New()
                ' The table has eight columns: an Int32 key, a String description, three DateTime
                ' columns, an Int32, a Boolean and a String. The Date properties below map
                ' straight onto the DateTime columns, because VB's Date is System.DateTime.
                MyBase.New("_aaAAACycleSdf", "qCycle", GetType(Int32), "Description", GetType(String), "BoBizDate", GetType(DateTime), "BoLstBizDate", GetType(DateTime), "BoLstLstBizDate", GetType(DateTime), "CurSeq", GetType(Int32), "EODLock", GetType(Boolean), "OptSeq", GetType(String))
                ' qCycle is passed as the key column, so rows are meant to be told apart by cycle
                ' number.
                SetPrimaryKey("qCycle")
            End Sub

            Public Function New_aaAAACycleSdfRow() As _aaAAACycleSdfRow
                ' This casts the base NewRow result and throws InvalidCastException if it is not
                ' an _aaAAACycleSdfRow.
                Return CType(NewRow(), _aaAAACycleSdfRow)
            End Function
        End Class

        Public Class _aaAAACycleSdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' The Friend constructor taking a DataRowBuilder keeps row creation with the table's
            ''' NewRow path.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property qCycle As Integer
                Get
                    Return GetValue(Of Integer)("qCycle")
                End Get
                Set(ByVal value As Integer)
                    Me("qCycle") = value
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
            ''' BoBizDate, BoLstBizDate and BoLstLstBizDate are three separate columns, and each
            ''' setter writes only its own one. Moving one date forward shifts neither of the
            ''' others, so a caller that advances them has to write all three itself.
            ''' </summary>
            Public Property BoBizDate As Date
                Get
                    Return GetValue(Of Date)("BoBizDate")
                End Get
                Set(ByVal value As Date)
                    Me("BoBizDate") = value
                End Set
            End Property

            Public Property BoLstBizDate As Date
                Get
                    Return GetValue(Of Date)("BoLstBizDate")
                End Get
                Set(ByVal value As Date)
                    Me("BoLstBizDate") = value
                End Set
            End Property

            Public Property BoLstLstBizDate As Date
                Get
                    Return GetValue(Of Date)("BoLstLstBizDate")
                End Get
                Set(ByVal value As Date)
                    Me("BoLstLstBizDate") = value
                End Set
            End Property

            ''' <summary>
            ''' CurSeq is an Int32 while OptSeq is a String. Comparing them needs an explicit
            ''' conversion, for example CInt("12") gives 12.
            ''' </summary>
            Public Property CurSeq As Integer
                Get
                    Return GetValue(Of Integer)("CurSeq")
                End Get
                Set(ByVal value As Integer)
                    Me("CurSeq") = value
                End Set
            End Property

            ''' <summary>
            ''' EODLock is the only Boolean column among the dsClSetting tables shown, where the
            ''' other flag-like fields, such as S_PutLineAfter, are numbers.
            ''' </summary>
            Public Property EODLock As Boolean
                Get
                    Return GetValue(Of Boolean)("EODLock")
                End Get
                Set(ByVal value As Boolean)
                    Me("EODLock") = value
                End Set
            End Property

            ''' <summary>
            ''' OptSeq is held as text, so callers must parse it before doing any arithmetic with
            ''' CurSeq.
            ''' </summary>
            Public Property OptSeq As String
                Get
                    Return GetValue(Of String)("OptSeq")
                End Get
                Set(ByVal value As String)
                    Me("OptSeq") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
