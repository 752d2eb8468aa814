' Stand-in for the _RadarAuditTrn table of the typed dataset DsProGenBo (RS_LimitEngine service reference).
Namespace RS_LimitEngine
    Partial Public Class DsProGenBo

        ''' <summary>
        ''' Declares two columns, ValueDate and qCompanyID, but the row class exposes a typed
        ''' property only for ValueDate.
        ''' </summary>
        Public Class _RadarAuditTrnDataTable
            Inherits FendarenDataTable(Of _RadarAuditTrnRow)

            Public Sub New()
                MyBase.New("_RadarAuditTrn", "ValueDate", GetType(DateTime), "qCompanyID", GetType(String))
            End Sub

            Public Function New_RadarAuditTrnRow() As _RadarAuditTrnRow
                ' The cast throws InvalidCastException if the base table builds any row type other
                ' than _RadarAuditTrnRow.
                Return CType(NewRow(), _RadarAuditTrnRow)
            End Function
        End Class

        Public Class _RadarAuditTrnRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Date over a column declared with GetType(DateTime); in VB the two are one type, so
            ''' no conversion happens.
            ''' </summary>
            Public Property ValueDate As Date
                Get
                    Return GetValue(Of Date)("ValueDate")
                End Get
                Set(ByVal value As Date)
                    Me("ValueDate") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
