' Stand-in for the spGetAgentAssetClassByAgent table of the typed dataset DsProAgyBo (RS_SDFCP service reference).
Namespace RS_SDFCP
    Partial Public Class DsProAgyBo

        ''' <summary>
        ''' Five-column table. Only VetoFlag has a typed property on the row class.
        ''' </summary>
        Public Class spGetAgentAssetClassByAgentDataTable
            Inherits FendarenDataTable(Of spGetAgentAssetClassByAgentRow)

            Public Sub New()
                ' BaseRate is a Double column, not Decimal as the rate columns are in the other
                ' tables here, so comparing it with those or copying it into them needs a
                ' conversion.
                MyBase.New("spGetAgentAssetClassByAgent", "qCommAssetClass", GetType(String), "CommAssetClassDesc", GetType(String), "VetoFlag", GetType(Int32), "EffectiveDate", GetType(DateTime), "BaseRate", GetType(Double))
            End Sub

            Public Function NewspGetAgentAssetClassByAgentRow() As spGetAgentAssetClassByAgentRow
                Return CType(NewRow(), spGetAgentAssetClassByAgentRow)
            End Function
        End Class

        Public Class spGetAgentAssetClassByAgentRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' This Integer property sits over the Int32 VetoFlag column. The other four columns go
            ''' through the name indexer.
            ''' </summary>
            Public Property VetoFlag As Integer
                Get
                    Return GetValue(Of Integer)("VetoFlag")
                End Get
                Set(ByVal value As Integer)
                    Me("VetoFlag") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
