' Stand-in for the FoIntBloombergAIMTrn table of the typed dataset DsProGenFo (RS_Common service reference).
Namespace RS_Common
    Partial Public Class DsProGenFo

        ''' <summary>
        ''' Table returned by GetFoIntBloombergAIMTrnByDate. Only the table name reaches the base
        ''' constructor, so no columns are declared here, and the row class has no typed properties.
        ''' </summary>
        Public Class FoIntBloombergAIMTrnDataTable
            Inherits FendarenDataTable(Of FoIntBloombergAIMTrnRow)

            Public Sub New()
                MyBase.New("FoIntBloombergAIMTrn")
            End Sub

            Public Function NewFoIntBloombergAIMTrnRow() As FoIntBloombergAIMTrnRow
                ' CType throws InvalidCastException unless the base table builds
                ' FoIntBloombergAIMTrnRow instances.
                Return CType(NewRow(), FoIntBloombergAIMTrnRow)
            End Function
        End Class

        Public Class FoIntBloombergAIMTrnRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
