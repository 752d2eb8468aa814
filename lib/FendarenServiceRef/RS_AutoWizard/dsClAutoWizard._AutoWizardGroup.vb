' Stand-in for the _AutoWizardGroup table of the typed dataset dsClAutoWizard (RS_AutoWizard service reference).
Namespace RS_AutoWizard
    Partial Public Class dsClAutoWizard

        ''' <summary>
        ''' Typed table with two String columns and one Int32 column, AWG_TwoColumn.
        ''' </summary>
        Public Class _AutoWizardGroupDataTable
            Inherits FendarenDataTable(Of _AutoWizardGroupRow)

            Public Sub New()
                MyBase.New("_AutoWizardGroup", "AWG_ID", GetType(String), "AWG_Title", GetType(String), "AWG_TwoColumn", GetType(Int32))
            End Sub

            ''' <summary>
            ''' Yields a detached row. The cast requires the base NewRow to build an
            ''' _AutoWizardGroupRow.
            ''' </summary>
            Public Function New_AutoWizardGroupRow() As _AutoWizardGroupRow
                Return CType(NewRow(), _AutoWizardGroupRow)
            End Function
        End Class

        Public Class _AutoWizardGroupRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property AWG_ID As String
                Get
                    Return GetValue(Of String)("AWG_ID")
                End Get
                Set(ByVal value As String)
                    Me("AWG_ID") = value
                End Set
            End Property

            Public Property AWG_Title As String
                Get
                    Return GetValue(Of String)("AWG_Title")
                End Get
                Set(ByVal value As String)
                    Me("AWG_Title") = value
                End Set
            End Property

            ''' <summary>
            ''' The property is declared as Integer to match the Int32 column, and GetValue is asked
            ''' for Integer, so get and set use the same type and the indexer needs no conversion.
            ''' </summary>
            Public Property AWG_TwoColumn As Integer
                Get
                    Return GetValue(Of Integer)("AWG_TwoColumn")
                End Get
                Set(ByVal value As Integer)
                    Me("AWG_TwoColumn") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
