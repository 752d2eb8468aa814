' Stand-in for the sp_GetCommisionChargesRate table of the typed dataset DsProUTFFo (RS_RadarUTF service reference).
Namespace RS_RadarUTF
    Partial Public Class DsProUTFFo

        ''' <summary>
        ''' Table for the result of GetUTFCommisionChargesRate in IRadarUTFService, with each row
        ''' read through sp_GetCommisionChargesRateRow.
        ''' </summary>
        Public Class sp_GetCommisionChargesRateDataTable
            Inherits FendarenDataTable(Of sp_GetCommisionChargesRateRow)

            ''' <summary>
            ''' After the table name, each column is passed as a name followed by its type: 13
            ''' pairs, so 27 arguments in all. Only UpfrontRate has a typed property on the row, so
            ''' the other twelve columns are read and written through the row's name indexer.
            ''' </summary>
            Public Sub New()
                MyBase.New("sp_GetCommisionChargesRate", "UpfrontRate", GetType(Decimal), "sErrMsg", GetType(String), "UpfrontAmount", GetType(Decimal), "CpgUpfrontAmt", GetType(Decimal), "UpfrontTax", GetType(Decimal), "CpfUpfrontRate", GetType(Decimal), "CommAmount", GetType(Decimal), "CpgCommAmt", GetType(Decimal), "CommRate", GetType(Decimal), "CpgCommRate", GetType(Decimal), "ChargeCode", GetType(String), "RedeemFeeAmt", GetType(Decimal), "RedeemRate", GetType(Decimal))
            End Sub

            ''' <summary>
            ''' NewRow returns a detached row that is not in Rows until it is added. The CType
            ''' throws InvalidCastException if the table builds rows of some other class.
            ''' </summary>
            Public Function Newsp_GetCommisionChargesRateRow() As sp_GetCommisionChargesRateRow
                Return CType(NewRow(), sp_GetCommisionChargesRateRow)
            End Function
        End Class

        Public Class sp_GetCommisionChargesRateRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' DataRowBuilder has no public constructor, so rows of this class can only come from a
            ''' table. Friend also keeps the constructor inside this assembly.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property UpfrontRate As Decimal
                Get
                    Return GetValue(Of Decimal)("UpfrontRate")
                End Get
                Set(ByVal value As Decimal)
                    ' The DataRow indexer throws ArgumentException for an unknown column name, so
                    ' a rename must change this literal and the constructor's name together.
                    Me("UpfrontRate") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
