' Stand-in for the pBoAAAUPricingTrnSelectMultiClassUP table of the typed dataset DsProGenUp (RS_UnitPricing service reference).
Namespace RS_UnitPricing
    Partial Public Class DsProGenUp

        ''' <summary>
        ''' Returned by GetMultiClassUnitPricingTrn. Its rows hold only code, date and CloseFlag, so
        ''' prices must come from other calls.
        ''' </summary>
        Public Class pBoAAAUPricingTrnSelectMultiClassUPDataTable
            Inherits FendarenDataTable(Of pBoAAAUPricingTrnSelectMultiClassUPRow)

            Public Sub New()
                ' Table name first, then three name and type pairs; property keys below repeat
                ' these names.
                MyBase.New("pBoAAAUPricingTrnSelectMultiClassUP", "qFundCode", GetType(String), "qValDate", GetType(DateTime), "CloseFlag", GetType(String))
            End Sub

            Public Function NewpBoAAAUPricingTrnSelectMultiClassUPRow() As pBoAAAUPricingTrnSelectMultiClassUPRow
                ' Detached new row; it joins the table only once it is added to Rows.
                Return CType(NewRow(), pBoAAAUPricingTrnSelectMultiClassUPRow)
            End Function
        End Class

        Public Class pBoAAAUPricingTrnSelectMultiClassUPRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                ' Built by the table's NewRow through DataRowBuilder, which cannot be created
                ' elsewhere.
                MyBase.New(builder)
            End Sub

            Public Property qFundCode As String
                Get
                    Return GetValue(Of String)("qFundCode")
                End Get
                Set(ByVal value As String)
                    Me("qFundCode") = value
                End Set
            End Property

            Public Property qValDate As Date
                Get
                    Return GetValue(Of Date)("qValDate")
                End Get
                Set(ByVal value As Date)
                    Me("qValDate") = value
                End Set
            End Property

            Public Property CloseFlag As String
                Get
                    ' The literal key must match the constructor's "CloseFlag" exactly, or the
                    ' indexer throws ArgumentException.
                    Return GetValue(Of String)("CloseFlag")
                End Get
                Set(ByVal value As String)
                    Me("CloseFlag") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
