' Stand-in for the aaAAAFundGrpAssignSdf table of the typed dataset dsSDFTran (RS_SDFTran service reference).
Namespace RS_SDFTran
    Partial Public Class dsSDFTran

        ''' <summary>
        ''' Four-column table whose row exposes all four columns, two String, one DateTime and one
        ''' more String.
        ''' </summary>
        Public Class aaAAAFundGrpAssignSdfDataTable
            Inherits FendarenDataTable(Of aaAAAFundGrpAssignSdfRow)

            Public Sub New()
                ' KeyInDate is declared DateTime, the same type as the VB Date used by its
                ' property, so no conversion sits between them.
                MyBase.New("aaAAAFundGrpAssignSdf", "qFundGrpCode", GetType(String), "qFundCode", GetType(String), "KeyInDate", GetType(DateTime), "KeyInBy", GetType(String))
            End Sub

            Public Function NewaaAAAFundGrpAssignSdfRow() As aaAAAFundGrpAssignSdfRow
                ' Narrows the base NewRow result to aaAAAFundGrpAssignSdfRow; a row of another
                ' type throws InvalidCastException.
                Return CType(NewRow(), aaAAAFundGrpAssignSdfRow)
            End Function
        End Class

        Public Class aaAAAFundGrpAssignSdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Rows are created by the table through a DataRowBuilder.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Free-form String; this class does not fill it in automatically, so the caller
            ''' supplies it.
            ''' </summary>
            Public Property KeyInBy As String
                Get
                    Return GetValue(Of String)("KeyInBy")
                End Get
                Set(ByVal value As String)
                    Me("KeyInBy") = value
                End Set
            End Property

            ''' <summary>
            ''' Date is a value type: assigning Nothing gives Date.MinValue, which the setter then
            ''' stores as a real date rather than an empty cell.
            ''' </summary>
            Public Property KeyInDate As Date
                Get
                    Return GetValue(Of Date)("KeyInDate")
                End Get
                Set(ByVal value As Date)
                    Me("KeyInDate") = value
                End Set
            End Property

            ''' <summary>
            ''' Together with qFundGrpCode this links a fund code to a group code, but nothing here
            ''' checks that either code exists in another table.
            ''' </summary>
            Public Property qFundCode As String
                Get
                    Return GetValue(Of String)("qFundCode")
                End Get
                Set(ByVal value As String)
                    Me("qFundCode") = value
                End Set
            End Property

            ''' <summary>
            ''' String, so a code such as "07" keeps its leading zero.
            ''' </summary>
            Public Property qFundGrpCode As String
                Get
                    Return GetValue(Of String)("qFundGrpCode")
                End Get
                Set(ByVal value As String)
                    Me("qFundGrpCode") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
