' Stand-in for the Enquiry table of the typed dataset dsSDFGeneral (RS_UtilityService service reference).
Namespace RS_UtilityService
    Partial Public Class dsSDFGeneral

        Public Class EnquiryDataTable
            Inherits FendarenDataTable(Of EnquiryRow)

            Public Sub New()
                MyBase.New("Enquiry")
            End Sub

            ''' <summary>
            ''' NewRow builds the row through the base table, and the cast throws
            ''' InvalidCastException unless that row is an EnquiryRow. The row stays detached until
            ''' it is added to Rows.
            ''' </summary>
            Public Function NewEnquiryRow() As EnquiryRow
                Return CType(NewRow(), EnquiryRow)
            End Function
        End Class

        Public Class EnquiryRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
