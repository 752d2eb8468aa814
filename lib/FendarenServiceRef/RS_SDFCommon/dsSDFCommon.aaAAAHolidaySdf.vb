' Stand-in for the aaAAAHolidaySdf table of the typed dataset dsSDFCommon (RS_SDFCommon service reference).
Namespace RS_SDFCommon
    Partial Public Class dsSDFCommon

        Public Class aaAAAHolidaySdfDataTable
            Inherits FendarenDataTable(Of aaAAAHolidaySdfRow)

            Public Sub New()
                ' The constructor passes the table name, then each column name followed by its
                ' type: HolidayDate, HolidayDesc, KeyInBy, KeyInDate. GetType(DateTime) here and
                ' the Date properties below name the same type, since Date is the Visual Basic
                ' keyword for System.DateTime.
                MyBase.New("aaAAAHolidaySdf", "HolidayDate", GetType(DateTime), "HolidayDesc", GetType(String), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime))
            End Sub

            Public Function NewaaAAAHolidaySdfRow() As aaAAAHolidaySdfRow
                ' DataTable.NewRow returns a detached row, so the result is not in Rows until the
                ' caller adds it. The cast throws InvalidCastException if NewRow built a different
                ' row type.
                Return CType(NewRow(), aaAAAHolidaySdfRow)
            End Function
        End Class

        Public Class aaAAAHolidaySdfRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property HolidayDate As Date
                Get
                    ' Each accessor reads with GetValue and writes through the indexer, both keyed
                    ' by the same name literal. A name not in the table makes the DataRow indexer
                    ' throw ArgumentException.
                    Return GetValue(Of Date)("HolidayDate")
                End Get
                Set(ByVal value As Date)
                    Me("HolidayDate") = value
                End Set
            End Property

            Public Property HolidayDesc As String
                Get
                    Return GetValue(Of String)("HolidayDesc")
                End Get
                Set(ByVal value As String)
                    Me("HolidayDesc") = value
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
        End Class

    End Class
End Namespace
