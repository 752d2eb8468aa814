' Stand-in for the _AutoWizardOption table of the typed dataset dsClAutoWizard (RS_AutoWizard service reference).
Namespace RS_AutoWizard
    Partial Public Class dsClAutoWizard

        ''' <summary>
        ''' The base constructor receives only the table name and no column pairs, so no columns are
        ''' declared for this table here.
        ''' </summary>
        Public Class _AutoWizardOptionDataTable
            Inherits FendarenDataTable(Of _AutoWizardOptionRow)

            Public Sub New()
                MyBase.New("_AutoWizardOption")
            End Sub

            Public Function New_AutoWizardOptionRow() As _AutoWizardOptionRow
                Return CType(NewRow(), _AutoWizardOptionRow)
            End Function
        End Class

        ''' <summary>
        ''' This row class declares no typed properties, so any column the table carries must be
        ''' read through the row indexer.
        ''' </summary>
        Public Class _AutoWizardOptionRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
