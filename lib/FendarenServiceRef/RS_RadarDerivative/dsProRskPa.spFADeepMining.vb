' Stand-in for the spFADeepMining table of the typed dataset dsProRskPa (RS_RadarDerivative service reference).
Namespace RS_RadarDerivative
    Partial Public Class dsProRskPa

        ''' <summary>
        ''' One-column table (Description, String) whose rows are spFADeepMiningRow, the type given
        ''' as the generic argument.
        ''' </summary>
        Public Class spFADeepMiningDataTable
            Inherits FendarenDataTable(Of spFADeepMiningRow)

            Public Sub New()
                MyBase.New("spFADeepMining", "Description", GetType(String))
            End Sub

            ''' <summary>
            ''' Casts the base NewRow result with CType, which throws if another row type comes
            ''' back; this method does not add the row to the table.
            ''' </summary>
            Public Function NewspFADeepMiningRow() As spFADeepMiningRow
                Return CType(NewRow(), spFADeepMiningRow)
            End Function
        End Class

        Public Class spFADeepMiningRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
