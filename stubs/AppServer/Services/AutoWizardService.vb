' Stand-in for the application server's AutoWizardService: answers from the in-memory store.
Imports FendarenServiceRef.RS_AutoWizard

Namespace Services

    Partial Public Class AutoWizardService
        Implements IAutoWizardService

        Public Function GetAutoWizardByID(ByVal v_sAutoWizardID As String) As dsClAutoWizard._AutoWizardDataTable Implements IAutoWizardService.GetAutoWizardByID
            Return Rows(New dsClAutoWizard._AutoWizardDataTable, "AW_ID", v_sAutoWizardID)
        End Function

        Public Function GetFieldByAutoWizardID(ByVal v_sAutoWizardID As String) As dsClAutoWizard._AutoWizardFieldDataTable Implements IAutoWizardService.GetFieldByAutoWizardID
            ' The wizard's fields with every column the store keeps for them (group, kind, look-up, access flags).
            Return ListRows(New dsClAutoWizard._AutoWizardFieldDataTable, "AWF_AW_ID", v_sAutoWizardID)
        End Function

        Public Function GetGroups(ByVal aw_id As String) As dsClAutoWizard._AutoWizardGroupDataTable Implements IAutoWizardService.GetGroups
            Return Rows(New dsClAutoWizard._AutoWizardGroupDataTable, "AWG_AW_ID", aw_id)
        End Function

        Public Function GetOptionByFieldID(ByVal awf_id As Integer) As dsClAutoWizard._AutoWizardOptionDataTable Implements IAutoWizardService.GetOptionByFieldID
            ' The choices (title, value) of that look-up field.
            Return ListRows(New dsClAutoWizard._AutoWizardOptionDataTable, "AWO_AWF_ID", awf_id)
        End Function

        Public Function GetAutoWizardTree() As dsClAutoWizard._AutoWizardTreeDataTable Implements IAutoWizardService.GetAutoWizardTree
            Return Rows(New dsClAutoWizard._AutoWizardTreeDataTable)
        End Function

    End Class

End Namespace
