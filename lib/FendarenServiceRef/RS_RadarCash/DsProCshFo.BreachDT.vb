' Stand-in for the BreachDT table of the typed dataset DsProCshFo (RS_RadarCash service reference).
Namespace RS_RadarCash
    Partial Public Class DsProCshFo

        ''' <summary>
        ''' Ten-column table whose row class exposes all ten columns as typed properties: three
        ''' Boolean flags, five strings, one Int32 and one Decimal.
        ''' </summary>
        Public Class BreachDTDataTable
            Inherits FendarenDataTable(Of BreachDTRow)

            Public Sub New()
                ' Table name followed by ten name/type pairs, 21 arguments in all. Approved,
                ' Breach and Updated are Boolean, AvailableLimit is Int32, Total is Decimal, and
                ' the remaining five are strings.
                MyBase.New("BreachDT", "Approved", GetType(Boolean), "AvailableLimit", GetType(Int32), "Breach", GetType(Boolean), "LimitType", GetType(String), "Notes", GetType(String), "qEventTrxID", GetType(String), "qFundCode", GetType(String), "qStockCode", GetType(String), "Total", GetType(Decimal), "Updated", GetType(Boolean))
            End Sub

            ''' <summary>
            ''' The row is detached until added to Rows. The cast holds only if the base table
            ''' creates BreachDTRow instances.
            ''' </summary>
            Public Function NewBreachDTRow() As BreachDTRow
                Return CType(NewRow(), BreachDTRow)
            End Function
        End Class

        Public Class BreachDTRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Rows reach callers only through NewBreachDTRow or through filling the table, since
            ''' DataRowBuilder comes from the table.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property Approved As Boolean
                Get
                    ' Approved, Breach and Updated are separate Boolean columns. Nothing in this
                    ' class ties one to another, so any agreement between them is kept by the code
                    ' that sets them.
                    Return GetValue(Of Boolean)("Approved")
                End Get
                Set(ByVal value As Boolean)
                    Me("Approved") = value
                End Set
            End Property

            Public Property AvailableLimit As Integer
                Get
                    ' AvailableLimit is a whole number while Total is Decimal. In Visual Basic,
                    ' comparing the two widens the Integer to Decimal, so a limit of 100 against a
                    ' total of 100.5 compares as 100 < 100.5.
                    Return GetValue(Of Integer)("AvailableLimit")
                End Get
                Set(ByVal value As Integer)
                    Me("AvailableLimit") = value
                End Set
            End Property

            Public Property Breach As Boolean
                Get
                    Return GetValue(Of Boolean)("Breach")
                End Get
                Set(ByVal value As Boolean)
                    Me("Breach") = value
                End Set
            End Property

            Public Property LimitType As String
                Get
                    ' LimitType is free text here; the column does not restrict it to any set of
                    ' values.
                    Return GetValue(Of String)("LimitType")
                End Get
                Set(ByVal value As String)
                    Me("LimitType") = value
                End Set
            End Property

            Public Property Notes As String
                Get
                    Return GetValue(Of String)("Notes")
                End Get
                Set(ByVal value As String)
                    Me("Notes") = value
                End Set
            End Property

            Public Property qEventTrxID As String
                Get
                    ' qEventTrxID, qFundCode and qStockCode are plain string columns. No key or
                    ' uniqueness is declared on them in this constructor.
                    Return GetValue(Of String)("qEventTrxID")
                End Get
                Set(ByVal value As String)
                    Me("qEventTrxID") = value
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

            Public Property Total As Decimal
                Get
                    Return GetValue(Of Decimal)("Total")
                End Get
                Set(ByVal value As Decimal)
                    Me("Total") = value
                End Set
            End Property

            Public Property Updated As Boolean
                Get
                    Return GetValue(Of Boolean)("Updated")
                End Get
                Set(ByVal value As Boolean)
                    ' A write to a row already in the table changes its RowState to Modified, as
                    ' with every setter here.
                    Me("Updated") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
