' Stand-in for the paaAAARepWizSDFSelectUngroupReportID table of the typed dataset dsSDFGeneral (RS_RadarReport service reference).
Namespace RS_RadarReport
    Partial Public Class dsSDFGeneral

        ''' <summary>
        ''' Typed table for paaAAARepWizSDFSelectUngroupReportIDRow rows.
        ''' </summary>
        Public Class paaAAARepWizSDFSelectUngroupReportIDDataTable
            Inherits FendarenDataTable(Of paaAAARepWizSDFSelectUngroupReportIDRow)

            Public Sub New()
                ' Passes only the table name, so this constructor declares no columns. Any column
                ' must exist on the table before rows can hold values in it.
                MyBase.New("paaAAARepWizSDFSelectUngroupReportID")
            End Sub

            Public Function NewpaaAAARepWizSDFSelectUngroupReportIDRow() As paaAAARepWizSDFSelectUngroupReportIDRow
                Return CType(NewRow(), paaAAARepWizSDFSelectUngroupReportIDRow)
            End Function
        End Class

        ''' <summary>
        ''' Adds no typed properties, so any data reaches this row only through the default indexer.
        ''' </summary>
        Public Class paaAAARepWizSDFSelectUngroupReportIDRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
