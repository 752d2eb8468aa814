' Stand-in for the BoAAAPositionMstHst table of the typed dataset DsProGenBo (RS_RadarCash service reference).
Namespace RS_RadarCash
    Partial Public Class DsProGenBo

        ''' <summary>
        ''' Typed table returned by IRadarCashService.GetCshProposeDealMatureToday.
        ''' </summary>
        Public Class BoAAAPositionMstHstDataTable
            Inherits FendarenDataTable(Of BoAAAPositionMstHstRow)

            Public Sub New()
                ' The table name comes first, then name and type pairs for three String columns:
                ' Description, qFundCode and qMasterID.
                MyBase.New("BoAAAPositionMstHst", "Description", GetType(String), "qFundCode", GetType(String), "qMasterID", GetType(String))
            End Sub

            Public Function NewBoAAAPositionMstHstRow() As BoAAAPositionMstHstRow
                Return CType(NewRow(), BoAAAPositionMstHstRow)
            End Function
        End Class

        ''' <summary>
        ''' Declares no typed properties, so callers read those three columns through the row's name
        ''' indexer.
        ''' </summary>
        Public Class BoAAAPositionMstHstRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
