' Stand-in for the _RptWidgetUser table of the typed dataset dsSDFGeneral (RS_SDFGeneral service reference).
Namespace RS_SDFGeneral
    Partial Public Class dsSDFGeneral

        Public Class _RptWidgetUserDataTable
            Inherits FendarenDataTable(Of _RptWidgetUserRow)

            Public Sub New()
                ' One String column, Description; _RptWidgetUserRow has no typed property for it,
                ' so access is by name.
                MyBase.New("_RptWidgetUser", "Description", GetType(String))
            End Sub

            Public Function New_RptWidgetUserRow() As _RptWidgetUserRow
                ' Returns a detached row; it enters the table only through Rows.Add.
                Return CType(NewRow(), _RptWidgetUserRow)
            End Function
        End Class

        Public Class _RptWidgetUserRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
