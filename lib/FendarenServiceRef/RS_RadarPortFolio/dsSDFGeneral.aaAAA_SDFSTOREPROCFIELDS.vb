' Stand-in for the aaAAA_SDFSTOREPROCFIELDS table of the typed dataset dsSDFGeneral (RS_RadarPortFolio service reference).
Namespace RS_RadarPortFolio
    Partial Public Class dsSDFGeneral

        ''' <summary>
        ''' Typed table with a single String column, FieldName.
        ''' </summary>
        Public Class aaAAA_SDFSTOREPROCFIELDSDataTable
            Inherits FendarenDataTable(Of aaAAA_SDFSTOREPROCFIELDSRow)

            Public Sub New()
                ' The name/type pair creates the FieldName column.
                MyBase.New("aaAAA_SDFSTOREPROCFIELDS", "FieldName", GetType(String))
            End Sub

            Public Function NewaaAAA_SDFSTOREPROCFIELDSRow() As aaAAA_SDFSTOREPROCFIELDSRow
                Return CType(NewRow(), aaAAA_SDFSTOREPROCFIELDSRow)
            End Function
        End Class

        ''' <summary>
        ''' There is no typed property, so FieldName is read and written through the name indexer,
        ''' for example row("FieldName").
        ''' </summary>
        Public Class aaAAA_SDFSTOREPROCFIELDSRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
