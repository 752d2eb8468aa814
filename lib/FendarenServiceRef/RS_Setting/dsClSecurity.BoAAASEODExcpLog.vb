' Stand-in for the BoAAASEODExcpLog table of the typed dataset dsClSecurity (RS_Setting service reference).
Namespace RS_Setting
    Partial Public Class dsClSecurity

        ''' <summary>
        ''' Holds four columns: qSODEODCode, ExcpType and ExcpMsg as String and KeyInDate as
        ''' DateTime. Its constructor passes the table name and then name/type pairs to
        ''' FendarenDataTable. It sets no primary key, unlike eight of the other tables in this
        ''' dataset.
        ''' </summary>
        Public Class BoAAASEODExcpLogDataTable
            Inherits FendarenDataTable(Of BoAAASEODExcpLogRow)

            Public Sub New()
                MyBase.New("BoAAASEODExcpLog", "qSODEODCode", GetType(String), "ExcpType", GetType(String), "ExcpMsg", GetType(String), "KeyInDate", GetType(DateTime))
            End Sub

            ''' <summary>
            ''' Casts whatever NewRow returns to the typed row. If a row of another class ever came
            ''' back, CType would throw InvalidCastException rather than return Nothing. The row is
            ''' not added to the table by this call.
            ''' </summary>
            Public Function NewBoAAASEODExcpLogRow() As BoAAASEODExcpLogRow
                Return CType(NewRow(), BoAAASEODExcpLogRow)
            End Function
        End Class

        Public Class BoAAASEODExcpLogRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' DataRowBuilder is only handed out by the table, and this constructor is Friend, so
            ''' callers get rows from NewBoAAASEODExcpLogRow, not New.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property qSODEODCode As String
                Get
                    Return GetValue(Of String)("qSODEODCode")
                End Get
                Set(ByVal value As String)
                    Me("qSODEODCode") = value
                End Set
            End Property

            Public Property ExcpType As String
                Get
                    Return GetValue(Of String)("ExcpType")
                End Get
                Set(ByVal value As String)
                    Me("ExcpType") = value
                End Set
            End Property

            Public Property ExcpMsg As String
                Get
                    Return GetValue(Of String)("ExcpMsg")
                End Get
                Set(ByVal value As String)
                    Me("ExcpMsg") = value
                End Set
            End Property

            ''' <summary>
            ''' Date is Visual Basic's name for DateTime, so this property matches the KeyInDate
            ''' column type registered in the constructor.
            ''' </summary>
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
