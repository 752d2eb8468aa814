' Stand-in for the FoCshBufferSettingSdf table of the typed dataset DsProCshFo (RS_RadarCash service reference).
Namespace RS_RadarCash
    Partial Public Class DsProCshFo

        Public Class FoCshBufferSettingSdfDataTable
            Inherits FendarenDataTable(Of FoCshBufferSettingSdfRow)

            Public Sub New()
                ' Five columns. Both buffer values are strings, KeyInDate is DateTime, and
                ' qFundCode and KeyInBy are strings.
                MyBase.New("FoCshBufferSettingSdf", "qFundCode", GetType(String), "BufferAbsolute", GetType(String), "BufferPercentage", GetType(String), "KeyInDate", GetType(DateTime), "KeyInBy", GetType(String))
            End Sub

            Public Function NewFoCshBufferSettingSdfRow() As FoCshBufferSettingSdfRow
                Return CType(NewRow(), FoCshBufferSettingSdfRow)
            End Function
        End Class

        ''' <summary>
        ''' Only BufferAbsolute and BufferPercentage have typed properties. qFundCode, KeyInDate and
        ''' KeyInBy are reached through the DataRow indexer by name.
        ''' </summary>
        Public Class FoCshBufferSettingSdfRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property BufferAbsolute As String
                Get
                    ' The value comes back as text, so a caller that applies the buffer as a
                    ' number has to parse it.
                    Return GetValue(Of String)("BufferAbsolute")
                End Get
                Set(ByVal value As String)
                    Me("BufferAbsolute") = value
                End Set
            End Property

            Public Property BufferPercentage As String
                Get
                    Return GetValue(Of String)("BufferPercentage")
                End Get
                Set(ByVal value As String)
                    ' BufferPercentage is also text, so any percentage arithmetic depends on how
                    ' the caller parses it.
                    Me("BufferPercentage") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
