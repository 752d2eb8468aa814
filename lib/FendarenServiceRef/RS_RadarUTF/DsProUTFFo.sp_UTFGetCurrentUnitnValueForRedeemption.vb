' Stand-in for the sp_UTFGetCurrentUnitnValueForRedeemption table of the typed dataset DsProUTFFo (RS_RadarUTF service reference).
Namespace RS_RadarUTF
    Partial Public Class DsProUTFFo

        ''' <summary>
        ''' Table returned by GetCurrentUnitsValueforRedemption, holding two Decimal columns.
        ''' </summary>
        Public Class sp_UTFGetCurrentUnitnValueForRedeemptionDataTable
            Inherits FendarenDataTable(Of sp_UTFGetCurrentUnitnValueForRedeemptionRow)

            Public Sub New()
                ' Table name, then two pairs: TotalUnits and TotalValues, both Decimal.
                MyBase.New("sp_UTFGetCurrentUnitnValueForRedeemption", "TotalUnits", GetType(Decimal), "TotalValues", GetType(Decimal))
            End Sub

            ''' <summary>
            ''' The new row stays detached until added to Rows. The cast fails if the table builds
            ''' rows of another class.
            ''' </summary>
            Public Function Newsp_UTFGetCurrentUnitnValueForRedeemptionRow() As sp_UTFGetCurrentUnitnValueForRedeemptionRow
                Return CType(NewRow(), sp_UTFGetCurrentUnitnValueForRedeemptionRow)
            End Function
        End Class

        Public Class sp_UTFGetCurrentUnitnValueForRedeemptionRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Reads and writes the TotalUnits column. The literal must match the name in the
            ''' constructor, or the indexer throws ArgumentException.
            ''' </summary>
            Public Property TotalUnits As Decimal
                Get
                    Return GetValue(Of Decimal)("TotalUnits")
                End Get
                Set(ByVal value As Decimal)
                    Me("TotalUnits") = value
                End Set
            End Property

            Public Property TotalValues As Decimal
                Get
                    Return GetValue(Of Decimal)("TotalValues")
                End Get
                Set(ByVal value As Decimal)
                    Me("TotalValues") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
