' Stand-in for the sp_BoHoldingCheck table of the typed dataset DsProGenBo (RS_SDFSODEOD service reference).
Namespace RS_SDFSODEOD
    Partial Public Class DsProGenBo

        ''' <summary>
        ''' Six Decimal cost and face-value columns plus Check and FundCode as String. None has a
        ''' typed property, so callers use the indexer with these exact names.
        ''' </summary>
        Public Class sp_BoHoldingCheckDataTable
            Inherits FendarenDataTable(Of sp_BoHoldingCheckRow)

            Public Sub New()
                ' The BF, Tran and Cur columns are declared as matching Decimal pairs of cost and
                ' unit face value.
                MyBase.New("sp_BoHoldingCheck", "BFCost", GetType(Decimal), "BFUnitFaceValue", GetType(Decimal), "Check", GetType(String), "CurCost", GetType(Decimal), "CurUnitFaceValue", GetType(Decimal), "FundCode", GetType(String), "TranCost", GetType(Decimal), "TranUnitFaceValue", GetType(Decimal))
            End Sub

            Public Function Newsp_BoHoldingCheckRow() As sp_BoHoldingCheckRow
                Return CType(NewRow(), sp_BoHoldingCheckRow)
            End Function
        End Class

        Public Class sp_BoHoldingCheckRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
