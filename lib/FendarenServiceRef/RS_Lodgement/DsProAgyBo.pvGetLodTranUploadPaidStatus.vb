' Stand-in for the pvGetLodTranUploadPaidStatus table of the typed dataset DsProAgyBo (RS_Lodgement service reference).
Namespace RS_Lodgement
    Partial Public Class DsProAgyBo

        ''' <summary>
        ''' Typed table returned by Lod_TranUpload_Get. Its constructor passes only the table name,
        ''' so no columns are declared here.
        ''' </summary>
        Public Class pvGetLodTranUploadPaidStatusDataTable
            Inherits FendarenDataTable(Of pvGetLodTranUploadPaidStatusRow)

            Public Sub New()
                MyBase.New("pvGetLodTranUploadPaidStatus")
            End Sub

            Public Function NewpvGetLodTranUploadPaidStatusRow() As pvGetLodTranUploadPaidStatusRow
                Return CType(NewRow(), pvGetLodTranUploadPaidStatusRow)
            End Function
        End Class

        ''' <summary>
        ''' This row class has no typed properties, so values are read by column name through the
        ''' base row members.
        ''' </summary>
        Public Class pvGetLodTranUploadPaidStatusRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
