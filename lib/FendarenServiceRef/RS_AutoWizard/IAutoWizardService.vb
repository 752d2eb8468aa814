' Stand-in for the AutoWizardService service contract of the RS_AutoWizard service reference.
Imports System.ServiceModel

Namespace RS_AutoWizard

    <ServiceContract()>
    Partial Public Interface IAutoWizardService
        ''' <summary>
        ''' Each operation is request-reply and returns a typed table from dsClAutoWizard.
        ''' GetOptionByFieldID is keyed by an Integer, while the other operations that take an
        ''' argument take a string identifier.
        ''' </summary>
        <OperationContract()>
        Function GetAutoWizardByID(ByVal v_sAutoWizardID As String) As dsClAutoWizard._AutoWizardDataTable
        <OperationContract()>
        Function GetFieldByAutoWizardID(ByVal v_sAutoWizardID As String) As dsClAutoWizard._AutoWizardFieldDataTable
        <OperationContract()>
        Function GetGroups(ByVal aw_id As String) As dsClAutoWizard._AutoWizardGroupDataTable
        <OperationContract()>
        Function GetOptionByFieldID(ByVal awf_id As Integer) As dsClAutoWizard._AutoWizardOptionDataTable
        <OperationContract()>
        Function GetAutoWizardTree() As dsClAutoWizard._AutoWizardTreeDataTable
    End Interface

End Namespace
