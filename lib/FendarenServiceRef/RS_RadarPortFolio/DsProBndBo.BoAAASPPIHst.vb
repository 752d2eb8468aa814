' Stand-in for the BoAAASPPIHst table of the typed dataset DsProBndBo (RS_RadarPortFolio service reference).
Namespace RS_RadarPortFolio
    Partial Public Class DsProBndBo

        Public Class BoAAASPPIHstDataTable
            Inherits FendarenDataTable(Of BoAAASPPIHstRow)

            Public Sub New()
                ' The table declares a single String column. Its name must match the string that
                ' SPPITestResult below uses for both reading and writing.
                MyBase.New("BoAAASPPIHst", "SPPITestResult", GetType(String))
            End Sub

            Public Function NewBoAAASPPIHstRow() As BoAAASPPIHstRow
                Return CType(NewRow(), BoAAASPPIHstRow)
            End Function
        End Class

        Public Class BoAAASPPIHstRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' The getter goes through GetValue(Of String) and the setter through the row's string
            ''' indexer, both by the column name.
            ''' </summary>
            Public Property SPPITestResult As String
                Get
                    Return GetValue(Of String)("SPPITestResult")
                End Get
                Set(ByVal value As String)
                    Me("SPPITestResult") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
