' Stand-in for the _EmailNotification table of the typed dataset dsSDFGeneral (RS_SDFGeneral service reference).
Namespace RS_SDFGeneral
    Partial Public Class dsSDFGeneral

        Public Class _EmailNotificationDataTable
            Inherits FendarenDataTable(Of _EmailNotificationRow)

            Public Sub New()
                ' Six columns are declared, but _EmailNotificationRow defines no typed properties,
                ' so EmailSubject, MsgId and the rest are read and written only through the row's
                ' indexer by name.
                MyBase.New("_EmailNotification", "EmailSubject", GetType(String), "EmailTo", GetType(String), "LastKeyInDate", GetType(DateTime), "MsgId", GetType(String), "StatusReason", GetType(String), "qFundCode", GetType(String))
            End Sub

            Public Function New_EmailNotificationRow() As _EmailNotificationRow
                ' The cast throws InvalidCastException if NewRow does not produce an
                ' _EmailNotificationRow.
                Return CType(NewRow(), _EmailNotificationRow)
            End Function
        End Class

        Public Class _EmailNotificationRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
