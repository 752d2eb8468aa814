' Stand-in for the GeneralLookUp table of the typed dataset dsSDFGeneral (RS_UtilityService service reference).
Namespace RS_UtilityService
    Partial Public Class dsSDFGeneral

        ''' <summary>
        ''' GetLookUpData returns this type, named GeneralLookUp. dsCALSAVOGeneral nests a table of
        ''' the same name, which is a different type and cannot be used in its place.
        ''' </summary>
        Public Class GeneralLookUpDataTable
            Inherits FendarenDataTable(Of GeneralLookUpRow)

            Public Sub New()
                MyBase.New("GeneralLookUp")
            End Sub

            Public Function NewGeneralLookUpRow() As GeneralLookUpRow
                Return CType(NewRow(), GeneralLookUpRow)
            End Function
        End Class

        Public Class GeneralLookUpRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
