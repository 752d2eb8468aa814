' Stand-in for the BoAAANavTwrrHst table of the typed dataset DsProGenBo (RS_Accounting service reference).
Namespace RS_Accounting
    Partial Public Class DsProGenBo

        ''' <summary>
        ''' Typed table whose rows expose qFundCode, ValueDate and NAV;
        ''' IAccountingService.LoadNAVDatabyFundCodeValueDate returns this type.
        ''' </summary>
        Public Class BoAAANavTwrrHstDataTable
            Inherits FendarenDataTable(Of BoAAANavTwrrHstRow)

            Public Sub New()
                ' Arguments are the table name, then name and type pairs: 7 arguments for 3
                ' columns. Each row property indexes by one of these names, so a rename must be
                ' made in both places. No SetPrimaryKey call follows.
                MyBase.New("BoAAANavTwrrHst", "qFundCode", GetType(String), "ValueDate", GetType(DateTime), "NAV", GetType(Decimal))
            End Sub

            Public Function NewBoAAANavTwrrHstRow() As BoAAANavTwrrHstRow
                ' CType throws InvalidCastException unless NewRow builds a BoAAANavTwrrHstRow.
                Return CType(NewRow(), BoAAANavTwrrHstRow)
            End Function
        End Class

        Public Class BoAAANavTwrrHstRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend, so callers outside this assembly get rows from NewBoAAANavTwrrHstRow.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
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

            Public Property ValueDate As Date
                Get
                    Return GetValue(Of Date)("ValueDate")
                End Get
                Set(ByVal value As Date)
                    Me("ValueDate") = value
                End Set
            End Property

            Public Property NAV As Decimal
                Get
                    Return GetValue(Of Decimal)("NAV")
                End Get
                Set(ByVal value As Decimal)
                    Me("NAV") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
