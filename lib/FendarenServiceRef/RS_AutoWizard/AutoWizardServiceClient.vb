' Stand-in for the AutoWizardService client of the RS_AutoWizard service reference.
Imports System.ServiceModel
Imports System.ServiceModel.Channels

Namespace RS_AutoWizard

    Partial Public Class AutoWizardServiceClient
        Inherits ClientBase(Of IAutoWizardService)
        Implements IAutoWizardService

        ''' <summary>
        ''' The binding and address come from the caller and go straight to ClientBase, so no named
        ''' endpoint from configuration is used. The channel is built from them when Channel is
        ''' first used.
        ''' </summary>
        Public Sub New(ByVal binding As Binding, ByVal remoteAddress As EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub

        ''' <summary>
        ''' Each method forwards its arguments unchanged to the proxy channel and returns the
        ''' service's result. A call on a client that is not yet opened opens it implicitly. A
        ''' client whose channel has faulted must be replaced by a new one.
        ''' </summary>
        Public Function GetAutoWizardByID(ByVal v_sAutoWizardID As String) As dsClAutoWizard._AutoWizardDataTable Implements IAutoWizardService.GetAutoWizardByID
            Return Channel.GetAutoWizardByID(v_sAutoWizardID)
        End Function

        Public Function GetFieldByAutoWizardID(ByVal v_sAutoWizardID As String) As dsClAutoWizard._AutoWizardFieldDataTable Implements IAutoWizardService.GetFieldByAutoWizardID
            Return Channel.GetFieldByAutoWizardID(v_sAutoWizardID)
        End Function

        Public Function GetGroups(ByVal aw_id As String) As dsClAutoWizard._AutoWizardGroupDataTable Implements IAutoWizardService.GetGroups
            Return Channel.GetGroups(aw_id)
        End Function

        Public Function GetOptionByFieldID(ByVal awf_id As Integer) As dsClAutoWizard._AutoWizardOptionDataTable Implements IAutoWizardService.GetOptionByFieldID
            Return Channel.GetOptionByFieldID(awf_id)
        End Function

        Public Function GetAutoWizardTree() As dsClAutoWizard._AutoWizardTreeDataTable Implements IAutoWizardService.GetAutoWizardTree
            Return Channel.GetAutoWizardTree()
        End Function

    End Class

End Namespace
