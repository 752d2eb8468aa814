' Stand-in for the aaUTFAttributeCodeSdf table of the typed dataset DsProUTFFo (RS_RadarUTF service reference).
Namespace RS_RadarUTF
    Partial Public Class DsProUTFFo

        ''' <summary>
        ''' Holds aaUTFAttributeCodeSdf rows, which have only a String Description column. The row
        ''' class from the generic base is aaUTFAttributeCodeSdfRow.
        ''' </summary>
        Public Class aaUTFAttributeCodeSdfDataTable
            Inherits FendarenDataTable(Of aaUTFAttributeCodeSdfRow)

            Public Sub New()
                MyBase.New("aaUTFAttributeCodeSdf", "Description", GetType(String))
            End Sub

            Public Function NewaaUTFAttributeCodeSdfRow() As aaUTFAttributeCodeSdfRow
                Return CType(NewRow(), aaUTFAttributeCodeSdfRow)
            End Function
        End Class

        Public Class aaUTFAttributeCodeSdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Because the constructor is Friend, only code in this assembly can build a row. The
            ''' owning table supplies the DataRowBuilder when it creates one.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
