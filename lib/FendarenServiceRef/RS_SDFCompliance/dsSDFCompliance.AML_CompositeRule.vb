' Stand-in for the AML_CompositeRule table of the typed dataset dsSDFCompliance (RS_SDFCompliance service reference).
Namespace RS_SDFCompliance
    Partial Public Class dsSDFCompliance

        ''' <summary>
        ''' Typed table for composite rules; no key is set in its constructor and no lookup method
        ''' is offered.
        ''' </summary>
        Public Class AML_CompositeRuleDataTable
            Inherits FendarenDataTable(Of AML_CompositeRuleRow)

            Public Sub New()
                ' Six columns as name/type pairs: CompositeRuleCode first, IsActive the only
                ' Boolean, KeyInDate the only DateTime, and the rest String.
                MyBase.New("AML_CompositeRule", "CompositeRuleCode", GetType(String), "Description", GetType(String), "IsActive", GetType(Boolean), "CompositeRuleName", GetType(String), "KeyInDate", GetType(DateTime), "KeyInBy", GetType(String))
            End Sub

            Public Function NewAML_CompositeRuleRow() As AML_CompositeRuleRow
                Return CType(NewRow(), AML_CompositeRuleRow)
            End Function
        End Class

        ''' <summary>
        ''' Thin typed accessors over the row's columns; the class holds no fields of its own.
        ''' </summary>
        Public Class AML_CompositeRuleRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' CompositeRuleCode is also the sole column of the AML_CompositeRuleDetail table;
            ''' neither table declares a relation, so any matching of the two is done by comparing
            ''' values.
            ''' </summary>
            Public Property CompositeRuleCode As String
                Get
                    Return GetValue(Of String)("CompositeRuleCode")
                End Get
                Set(ByVal value As String)
                    Me("CompositeRuleCode") = value
                End Set
            End Property

            Public Property CompositeRuleName As String
                Get
                    Return GetValue(Of String)("CompositeRuleName")
                End Get
                Set(ByVal value As String)
                    Me("CompositeRuleName") = value
                End Set
            End Property

            Public Property Description As String
                Get
                    Return GetValue(Of String)("Description")
                End Get
                Set(ByVal value As String)
                    Me("Description") = value
                End Set
            End Property

            ''' <summary>
            ''' IsActive is a Boolean column and the getter asks GetValue for Boolean, so the column
            ''' type and this property type must change together.
            ''' </summary>
            Public Property IsActive As Boolean
                Get
                    Return GetValue(Of Boolean)("IsActive")
                End Get
                Set(ByVal value As Boolean)
                    Me("IsActive") = value
                End Set
            End Property

            Public Property KeyInBy As String
                Get
                    Return GetValue(Of String)("KeyInBy")
                End Get
                Set(ByVal value As String)
                    Me("KeyInBy") = value
                End Set
            End Property

            Public Property KeyInDate As Date
                Get
                    Return GetValue(Of Date)("KeyInDate")
                End Get
                Set(ByVal value As Date)
                    Me("KeyInDate") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
