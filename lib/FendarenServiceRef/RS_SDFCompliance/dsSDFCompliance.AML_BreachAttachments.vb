' Stand-in for the AML_BreachAttachments table of the typed dataset dsSDFCompliance (RS_SDFCompliance service reference).
Namespace RS_SDFCompliance
    Partial Public Class dsSDFCompliance

        Public Class AML_BreachAttachmentsDataTable
            Inherits FendarenDataTable(Of AML_BreachAttachmentsRow)

            Public Sub New()
                MyBase.New("AML_BreachAttachments", "qActionId", GetType(Int32))
            End Sub

            Public Function NewAML_BreachAttachmentsRow() As AML_BreachAttachmentsRow
                Return CType(NewRow(), AML_BreachAttachmentsRow)
            End Function
        End Class

        Public Class AML_BreachAttachmentsRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property qActionId As Integer
                Get
                    Return GetValue(Of Integer)("qActionId")
                End Get
                Set(ByVal value As Integer)
                    Me("qActionId") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
