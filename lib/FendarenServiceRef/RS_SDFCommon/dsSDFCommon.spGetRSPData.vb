' Stand-in for the spGetRSPData table of the typed dataset dsSDFCommon (RS_SDFCommon service reference).
Namespace RS_SDFCommon
    Partial Public Class dsSDFCommon

        Public Class spGetRSPDataDataTable
            Inherits FendarenDataTable(Of spGetRSPDataRow)

            Public Sub New()
                ' A single String column named Description.
                MyBase.New("spGetRSPData", "Description", GetType(String))
            End Sub

            Public Function NewspGetRSPDataRow() As spGetRSPDataRow
                Return CType(NewRow(), spGetRSPDataRow)
            End Function
        End Class

        Public Class spGetRSPDataRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' With no typed Description property, callers use row("Description"), which returns
            ''' Object and needs a cast to String.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
