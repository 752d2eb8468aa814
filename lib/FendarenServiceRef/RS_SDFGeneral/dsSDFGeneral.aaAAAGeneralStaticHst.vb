' Stand-in for the aaAAAGeneralStaticHst table of the typed dataset dsSDFGeneral (RS_SDFGeneral service reference).
Namespace RS_SDFGeneral
    Partial Public Class dsSDFGeneral

        Public Class aaAAAGeneralStaticHstDataTable
            Inherits FendarenDataTable(Of aaAAAGeneralStaticHstRow)

            Public Sub New()
                ' Seven columns; Value here is Decimal, while the _Budget table has a Value column
                ' of type String, so values do not move between the two without conversion.
                MyBase.New("aaAAAGeneralStaticHst", "EffectiveDate", GetType(DateTime), "FieldName", GetType(String), "IDCode", GetType(String), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "TableName", GetType(String), "Value", GetType(Decimal))
            End Sub

            Public Function NewaaAAAGeneralStaticHstRow() As aaAAAGeneralStaticHstRow
                ' The cast throws InvalidCastException if NewRow does not produce an
                ' aaAAAGeneralStaticHstRow.
                Return CType(NewRow(), aaAAAGeneralStaticHstRow)
            End Function

            Public Sub AddaaAAAGeneralStaticHstRow(ByVal row As aaAAAGeneralStaticHstRow)
                ' Adds a row made by NewaaAAAGeneralStaticHstRow; DataRowCollection.Add throws if
                ' the row already belongs to a table or is Nothing.
                Rows.Add(row)
            End Sub
        End Class

        Public Class aaAAAGeneralStaticHstRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property EffectiveDate As Date
                Get
                    ' EffectiveDate and KeyInDate are separate DateTime columns, each with its own
                    ' property; setting one leaves the other unchanged.
                    Return GetValue(Of Date)("EffectiveDate")
                End Get
                Set(ByVal value As Date)
                    Me("EffectiveDate") = value
                End Set
            End Property

            Public Property FieldName As String
                Get
                    Return GetValue(Of String)("FieldName")
                End Get
                Set(ByVal value As String)
                    Me("FieldName") = value
                End Set
            End Property

            Public Property IDCode As String
                Get
                    Return GetValue(Of String)("IDCode")
                End Get
                Set(ByVal value As String)
                    Me("IDCode") = value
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

            Public Property TableName As String
                Get
                    Return GetValue(Of String)("TableName")
                End Get
                Set(ByVal value As String)
                    Me("TableName") = value
                End Set
            End Property

            Public Property Value As Decimal
                Get
                    ' Decimal keeps exact base-10 values, so 0.1 stored here reads back as 0.1,
                    ' unlike the Double Price column of FoAAAQuotationTrn.
                    Return GetValue(Of Decimal)("Value")
                End Get
                Set(ByVal value As Decimal)
                    ' VB names are case-insensitive, so value here is the setter's parameter,
                    ' which hides the property Value within this setter.
                    Me("Value") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
