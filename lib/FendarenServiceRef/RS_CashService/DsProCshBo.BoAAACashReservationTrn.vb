' Stand-in for the BoAAACashReservationTrn table of the typed dataset DsProCshBo (RS_CashService service reference).
Namespace RS_CashService
    Partial Public Class DsProCshBo

        Public Class BoAAACashReservationTrnDataTable
            Inherits FendarenDataTable(Of BoAAACashReservationTrnRow)

            Public Sub New()
                ' The arguments after the table name alternate column name and column type, giving
                ' nine columns. Each name must match, character for character, the string that a
                ' row property below passes to GetValue and to the indexer, for example
                ' "qReserveID".
                MyBase.New("BoAAACashReservationTrn", "Amount", GetType(Decimal), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "qCurrencyCode", GetType(String), "qFundCode", GetType(String), "qReserveID", GetType(String), "Remarks", GetType(String), "ReserveDate", GetType(DateTime), "ReserveDateTill", GetType(DateTime))
            End Sub

            ''' <summary>
            ''' Returns a row built from this table's nine columns but not yet in Rows. The CType
            ''' succeeds only when the base table's NewRow yields a BoAAACashReservationTrnRow. Fill
            ''' the row, then pass it to AddBoAAACashReservationTrnRow.
            ''' </summary>
            Public Function NewBoAAACashReservationTrnRow() As BoAAACashReservationTrnRow
                Return CType(NewRow(), BoAAACashReservationTrnRow)
            End Function

            ''' <summary>
            ''' Attaches a row from NewBoAAACashReservationTrnRow. Rows.Add rejects a row that is
            ''' already in this table or that belongs to another table, so call this once per row.
            ''' </summary>
            Public Sub AddBoAAACashReservationTrnRow(ByVal row As BoAAACashReservationTrnRow)
                Rows.Add(row)
            End Sub
        End Class

        Public Class BoAAACashReservationTrnRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' The constructor is Friend, and DataRowBuilder has no public constructor, so rows
            ''' come from the table's NewRow rather than from callers using New.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' The column and the property are both Decimal, so a value such as 0.1D + 0.2D is
            ''' stored and read back as exactly 0.3.
            ''' </summary>
            Public Property Amount As Decimal
                Get
                    Return GetValue(Of Decimal)("Amount")
                End Get
                Set(ByVal value As Decimal)
                    Me("Amount") = value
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

            Public Property qCurrencyCode As String
                Get
                    Return GetValue(Of String)("qCurrencyCode")
                End Get
                Set(ByVal value As String)
                    Me("qCurrencyCode") = value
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

            Public Property qReserveID As String
                Get
                    Return GetValue(Of String)("qReserveID")
                End Get
                Set(ByVal value As String)
                    Me("qReserveID") = value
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

            Public Property ReserveDate As Date
                Get
                    Return GetValue(Of Date)("ReserveDate")
                End Get
                Set(ByVal value As Date)
                    Me("ReserveDate") = value
                End Set
            End Property

            ''' <summary>
            ''' ReserveDateTill is written independently of ReserveDate. The setter does not compare
            ''' the two, so any ordering between them is left to the caller.
            ''' </summary>
            Public Property ReserveDateTill As Date
                Get
                    Return GetValue(Of Date)("ReserveDateTill")
                End Get
                Set(ByVal value As Date)
                    Me("ReserveDateTill") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
