' Stand-in for the Lod_TranUpload table of the typed dataset DsProAgyBo (RS_Lodgement service reference).
Namespace RS_Lodgement
    Partial Public Class DsProAgyBo

        Public Class Lod_TranUploadDataTable
            Inherits FendarenDataTable(Of Lod_TranUploadRow)

            Public Sub New()
                MyBase.New("Lod_TranUpload")
            End Sub

            Public Function NewLod_TranUploadRow() As Lod_TranUploadRow
                Return CType(NewRow(), Lod_TranUploadRow)
            End Function

            Public Sub AddLod_TranUploadRow(ByVal row As Lod_TranUploadRow)
                Rows.Add(row)
            End Sub
        End Class

        Public Class Lod_TranUploadRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
