' Stand-in for the AML_CompositeRuleDetail table of the typed dataset dsSDFCompliance (RS_SDFCompliance service reference).
Namespace RS_SDFCompliance
    Partial Public Class dsSDFCompliance

        ''' <summary>
        ''' Typed table whose only column is CompositeRuleCode.
        ''' </summary>
        Public Class AML_CompositeRuleDetailDataTable
            Inherits FendarenDataTable(Of AML_CompositeRuleDetailRow)

            Public Sub New()
                ' One String column, named exactly as in AML_CompositeRule, with no key set; the
                ' row below exposes it as its single property.
                MyBase.New("AML_CompositeRuleDetail", "CompositeRuleCode", GetType(String))
            End Sub

            Public Function NewAML_CompositeRuleDetailRow() As AML_CompositeRuleDetailRow
                Return CType(NewRow(), AML_CompositeRuleDetailRow)
            End Function
        End Class

        Public Class AML_CompositeRuleDetailRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Reads and writes that one column by name; renaming it means changing both literals
            ''' and the constructor together.
            ''' </summary>
            Public Property CompositeRuleCode As String
                Get
                    Return GetValue(Of String)("CompositeRuleCode")
                End Get
                Set(ByVal value As String)
                    Me("CompositeRuleCode") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
