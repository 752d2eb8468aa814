' Stand-in for the BoLonCollateralMst table of the typed dataset DSProLonBo (RS_RadarLoan service reference).
Namespace RS_RadarLoan
    Partial Public Class DSProLonBo

        ''' <summary>
        ''' Typed table for BoLonCollateralMst with six columns. It is built the same way as the
        ''' other tables of DSProLonBo.
        ''' </summary>
        Public Class BoLonCollateralMstDataTable
            Inherits FendarenDataTable(Of BoLonCollateralMstRow)

            Public Sub New()
                ' Of the six columns, only qLoanAccCode also appears in BoLonApplicationSdf, with
                ' the same String type.
                MyBase.New("BoLonCollateralMst", "LastValueDate", GetType(DateTime), "qAssetClass", GetType(String), "qLoanAccCode", GetType(String), "Remarks", GetType(String), "SecurityRatio", GetType(Decimal), "Value", GetType(Decimal))
            End Sub

            Public Function NewBoLonCollateralMstRow() As BoLonCollateralMstRow
                ' The cast throws InvalidCastException if NewRow does not give a
                ' BoLonCollateralMstRow. The row is returned without being added.
                Return CType(NewRow(), BoLonCollateralMstRow)
            End Function
        End Class

        Public Class BoLonCollateralMstRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                ' Friend keeps row creation inside this assembly.
                MyBase.New(builder)
            End Sub

            Public Property LastValueDate As Date
                Get
                    Return GetValue(Of Date)("LastValueDate")
                End Get
                Set(ByVal value As Date)
                    Me("LastValueDate") = value
                End Set
            End Property

            Public Property qAssetClass As String
                Get
                    Return GetValue(Of String)("qAssetClass")
                End Get
                Set(ByVal value As String)
                    Me("qAssetClass") = value
                End Set
            End Property

            Public Property qLoanAccCode As String
                Get
                    Return GetValue(Of String)("qLoanAccCode")
                End Get
                Set(ByVal value As String)
                    Me("qLoanAccCode") = value
                End Set
            End Property

            Public Property Remarks As String
                Get
                    Return GetValue(Of String)("Remarks")
                End Get
                Set(ByVal value As String)
                    Me("Remarks") = value
                End Set
            End Property

            Public Property SecurityRatio As Decimal
                Get
                    ' No range check here, so any Decimal, including a negative or zero
                    ' SecurityRatio, is stored as given.
                    Return GetValue(Of Decimal)("SecurityRatio")
                End Get
                Set(ByVal value As Decimal)
                    Me("SecurityRatio") = value
                End Set
            End Property

            ''' <summary>
            ''' VB identifiers ignore case, so inside this setter value means the setter parameter,
            ''' which hides the Value property. Me("Value") uses the column name string and does not
            ''' call the property again.
            ''' </summary>
            Public Property Value As Decimal
                Get
                    Return GetValue(Of Decimal)("Value")
                End Get
                Set(ByVal value As Decimal)
                    Me("Value") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
