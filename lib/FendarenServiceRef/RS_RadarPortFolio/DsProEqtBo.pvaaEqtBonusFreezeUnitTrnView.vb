' Stand-in for the pvaaEqtBonusFreezeUnitTrnView table of the typed dataset DsProEqtBo (RS_RadarPortFolio service reference).
Namespace RS_RadarPortFolio
    Partial Public Class DsProEqtBo

        ''' <summary>
        ''' Seven columns, given to the base constructor as name/type pairs: Freeze, GridColumn8,
        ''' qFundCode, qMasterID and qStockCode as String, UnitFaceValue as Decimal and FreezeDate
        ''' as DateTime.
        ''' </summary>
        Public Class pvaaEqtBonusFreezeUnitTrnViewDataTable
            Inherits FendarenDataTable(Of pvaaEqtBonusFreezeUnitTrnViewRow)

            Public Sub New()
                MyBase.New("pvaaEqtBonusFreezeUnitTrnView", "Freeze", GetType(String), "FreezeDate", GetType(DateTime), "GridColumn8", GetType(String), "UnitFaceValue", GetType(Decimal), "qFundCode", GetType(String), "qMasterID", GetType(String), "qStockCode", GetType(String))
            End Sub

            Public Function NewpvaaEqtBonusFreezeUnitTrnViewRow() As pvaaEqtBonusFreezeUnitTrnViewRow
                Return CType(NewRow(), pvaaEqtBonusFreezeUnitTrnViewRow)
            End Function
        End Class

        ''' <summary>
        ''' Declares no typed properties, so every column, GridColumn8 included, is reached by name
        ''' through the inherited indexer, e.g. row("UnitFaceValue").
        ''' </summary>
        Public Class pvaaEqtBonusFreezeUnitTrnViewRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
