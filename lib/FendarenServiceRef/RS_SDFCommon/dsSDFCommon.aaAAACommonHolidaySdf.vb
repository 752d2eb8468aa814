' Stand-in for the aaAAACommonHolidaySdf table of the typed dataset dsSDFCommon (RS_SDFCommon service reference).
Namespace RS_SDFCommon
    Partial Public Class dsSDFCommon

        ''' <summary>
        ''' Two-column table returned by GetCommonHoliday and GetCommonHolidayByHol.
        ''' </summary>
        Public Class aaAAACommonHolidaySdfDataTable
            Inherits FendarenDataTable(Of aaAAACommonHolidaySdfRow)

            Public Sub New()
                ' ComHolidayDate is declared as String, not DateTime, so the table does no date
                ' conversion or checking. Sorting or comparing it compares text: "10" orders
                ' before "9".
                MyBase.New("aaAAACommonHolidaySdf", "ComHolidayDate", GetType(String), "ComHolidayDesc", GetType(String))
            End Sub

            Public Function NewaaAAACommonHolidaySdfRow() As aaAAACommonHolidaySdfRow
                ' The cast holds only while NewRow returns aaAAACommonHolidaySdfRow objects.
                Return CType(NewRow(), aaAAACommonHolidaySdfRow)
            End Function
        End Class

        Public Class aaAAACommonHolidaySdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend, so rows come from the table's factory method.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property ComHolidayDate As String
                Get
                    Return GetValue(Of String)("ComHolidayDate")
                End Get
                Set(ByVal value As String)
                    Me("ComHolidayDate") = value
                End Set
            End Property

            Public Property ComHolidayDesc As String
                Get
                    Return GetValue(Of String)("ComHolidayDesc")
                End Get
                Set(ByVal value As String)
                    Me("ComHolidayDesc") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
