' Stand-in for the aaAAAAmlaTaxPayerSdf table of the typed dataset dsSDFTran (RS_SDFTran service reference).
Namespace RS_SDFTran
    Partial Public Class dsSDFTran

        ''' <summary>
        ''' The table declares seven String columns, but this row class offers typed properties only
        ''' for Principal and ControlPerson.
        ''' </summary>
        Public Class aaAAAAmlaTaxPayerSdfDataTable
            Inherits FendarenDataTable(Of aaAAAAmlaTaxPayerSdfRow)

            Public Sub New()
                ' TIN, Reason, ReasonDetails, qFundCode and qCountryID are declared here with no
                ' matching property in this row declaration, so reaching them from a row means
                ' using the column name.
                MyBase.New("aaAAAAmlaTaxPayerSdf", "qFundCode", GetType(String), "Principal", GetType(String), "ControlPerson", GetType(String), "qCountryID", GetType(String), "TIN", GetType(String), "Reason", GetType(String), "ReasonDetails", GetType(String))
            End Sub

            Public Function NewaaAAAAmlaTaxPayerSdfRow() As aaAAAAmlaTaxPayerSdfRow
                ' Narrows the base NewRow result to aaAAAAmlaTaxPayerSdfRow; any other row type
                ' throws InvalidCastException.
                Return CType(NewRow(), aaAAAAmlaTaxPayerSdfRow)
            End Function
        End Class

        Public Class aaAAAAmlaTaxPayerSdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Rows come from the table via a DataRowBuilder, not from direct construction by
            ''' callers.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property Principal As String
                Get
                    Return GetValue(Of String)("Principal")
                End Get
                Set(ByVal value As String)
                    Me("Principal") = value
                End Set
            End Property

            Public Property ControlPerson As String
                Get
                    Return GetValue(Of String)("ControlPerson")
                End Get
                Set(ByVal value As String)
                    Me("ControlPerson") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
