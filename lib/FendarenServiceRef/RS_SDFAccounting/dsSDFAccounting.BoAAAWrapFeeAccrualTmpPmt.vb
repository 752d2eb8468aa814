' Stand-in for the BoAAAWrapFeeAccrualTmpPmt table of the typed dataset dsSDFAccounting (RS_SDFAccounting service reference).
Namespace RS_SDFAccounting
    Partial Public Class dsSDFAccounting

        Public Class BoAAAWrapFeeAccrualTmpPmtDataTable
            Inherits FendarenDataTable(Of BoAAAWrapFeeAccrualTmpPmtRow)

            Public Sub New()
                ' Arguments after the table name come in name/type pairs. The two DateTime columns
                ' back the Date properties below, since Date is VB's name for DateTime.
                MyBase.New("BoAAAWrapFeeAccrualTmpPmt", "EOMDate", GetType(DateTime), "qFundCode", GetType(String), "WrapFeePayDate", GetType(DateTime))
            End Sub

            Public Function NewBoAAAWrapFeeAccrualTmpPmtRow() As BoAAAWrapFeeAccrualTmpPmtRow
                ' The cast assumes NewRow builds this row class; if it builds another, CType
                ' throws InvalidCastException.
                Return CType(NewRow(), BoAAAWrapFeeAccrualTmpPmtRow)
            End Function
        End Class

        Public Class BoAAAWrapFeeAccrualTmpPmtRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Outside this assembly, rows can only be obtained through
            ''' NewBoAAAWrapFeeAccrualTmpPmtRow.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property EOMDate As Date
                Get
                    ' The literal must match the constructor's column name exactly; a misspelling
                    ' compiles and only fails when the property is used.
                    Return GetValue(Of Date)("EOMDate")
                End Get
                Set(ByVal value As Date)
                    Me("EOMDate") = value
                End Set
            End Property

            Public Property qFundCode As String
                Get
                    Return GetValue(Of String)("qFundCode")
                End Get
                Set(ByVal value As String)
                    Me("qFundCode") = value
                End Set
            End Property

            Public Property WrapFeePayDate As Date
                Get
                    ' WrapFeePayDate is a column separate from EOMDate, so setting one leaves the
                    ' other unchanged.
                    Return GetValue(Of Date)("WrapFeePayDate")
                End Get
                Set(ByVal value As Date)
                    Me("WrapFeePayDate") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
