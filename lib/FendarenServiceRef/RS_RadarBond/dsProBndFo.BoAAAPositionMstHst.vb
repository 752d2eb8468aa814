' Stand-in for the BoAAAPositionMstHst table of the typed dataset dsProBndFo (RS_RadarBond service reference).
Namespace RS_RadarBond
    Partial Public Class dsProBndFo

        Public Class BoAAAPositionMstHstDataTable
            Inherits FendarenDataTable(Of BoAAAPositionMstHstRow)

            Public Sub New()
                ' After the table name come pairs of column name and type, which gives this table
                ' one String column named Description.
                MyBase.New("BoAAAPositionMstHst", "Description", GetType(String))
            End Sub

            Public Function NewBoAAAPositionMstHstRow() As BoAAAPositionMstHstRow
                ' The cast works only because the base table builds rows of its type argument.
                Return CType(NewRow(), BoAAAPositionMstHstRow)
            End Function
        End Class

        Public Class BoAAAPositionMstHstRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
