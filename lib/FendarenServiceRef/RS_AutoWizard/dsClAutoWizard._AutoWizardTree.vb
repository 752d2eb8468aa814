' Stand-in for the _AutoWizardTree table of the typed dataset dsClAutoWizard (RS_AutoWizard service reference).
Namespace RS_AutoWizard
    Partial Public Class dsClAutoWizard

        ''' <summary>
        ''' Six columns: AWT_ID, AWT_AWT_ID and AWT_Icon are Int32, and the other three are String.
        ''' AWT_AWT_ID shares AWT_ID's type, so it can hold any AWT_ID value.
        ''' </summary>
        Public Class _AutoWizardTreeDataTable
            Inherits FendarenDataTable(Of _AutoWizardTreeRow)

            Public Sub New()
                MyBase.New("_AutoWizardTree", "AWT_ID", GetType(Int32), "AWT_AWT_ID", GetType(Int32), "AWT_Title", GetType(String), "AWT_Icon", GetType(Int32), "AWT_AW_ID", GetType(String), "AWT_ToolTip", GetType(String))
            End Sub

            Public Function New_AutoWizardTreeRow() As _AutoWizardTreeRow
                Return CType(NewRow(), _AutoWizardTreeRow)
            End Function
        End Class

        ''' <summary>
        ''' No typed properties are declared, so the six columns are read and written by name
        ''' through the DataRow indexer.
        ''' </summary>
        Public Class _AutoWizardTreeRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
