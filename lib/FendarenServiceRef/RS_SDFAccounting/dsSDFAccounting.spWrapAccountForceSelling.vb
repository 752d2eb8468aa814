' Stand-in for the spWrapAccountForceSelling table of the typed dataset dsSDFAccounting (RS_SDFAccounting service reference).
Namespace RS_SDFAccounting
    Partial Public Class dsSDFAccounting

        ''' <summary>
        ''' Typed table pairing a fund code with an integer SuccessFlag, both exposed as properties
        ''' on spWrapAccountForceSellingRow.
        ''' </summary>
        Public Class spWrapAccountForceSellingDataTable
            Inherits FendarenDataTable(Of spWrapAccountForceSellingRow)

            Public Sub New()
                ' SuccessFlag is Int32, the same type as the Integer property below, so values
                ' need no conversion between them.
                MyBase.New("spWrapAccountForceSelling", "qFundCode", GetType(String), "SuccessFlag", GetType(Int32))
            End Sub

            Public Function NewspWrapAccountForceSellingRow() As spWrapAccountForceSellingRow
                ' The cast assumes NewRow builds this row class; otherwise CType throws
                ' InvalidCastException.
                Return CType(NewRow(), spWrapAccountForceSellingRow)
            End Function
        End Class

        Public Class spWrapAccountForceSellingRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend: rows come from NewspWrapAccountForceSellingRow.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property qFundCode As String
                Get
                    ' The literal must match the constructor's column name exactly, or the
                    ' property fails at run time.
                    Return GetValue(Of String)("qFundCode")
                End Get
                Set(ByVal value As String)
                    Me("qFundCode") = value
                End Set
            End Property

            Public Property SuccessFlag As Integer
                Get
                    ' Reads through GetValue(Of Integer), matching the Int32 column; the column
                    ' name is the only link between property and schema.
                    Return GetValue(Of Integer)("SuccessFlag")
                End Get
                Set(ByVal value As Integer)
                    Me("SuccessFlag") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
