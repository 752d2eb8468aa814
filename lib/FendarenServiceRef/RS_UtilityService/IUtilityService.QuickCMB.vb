' Stand-in for the UtilityService service reference: its QuickCMB operation (the code tables of the client's look-ups) in the contract and the client.
Imports System.ServiceModel

Namespace RS_UtilityService

    Partial Public Interface IUtilityService
        ''' <summary>
        ''' The code table v_sTable names, for QuickCMBLoad: table "QuickCMB" holds its rows that
        ''' match the typed key and the criteria, table "QuickCMBColumn" (FieldName, Caption) the
        ''' fields its look-up shows.
        ''' </summary>
        <OperationContract()>
        Function QuickCMB(ByVal v_sTable As String, ByVal v_sKey As String, ByVal v_sCriteria As String, ByVal v_sCol As String) As DataSet
    End Interface

    Partial Public Class UtilityServiceClient

        Public Function QuickCMB(ByVal v_sTable As String, ByVal v_sKey As String, ByVal v_sCriteria As String, ByVal v_sCol As String) As DataSet Implements IUtilityService.QuickCMB
            Return Channel.QuickCMB(v_sTable, v_sKey, v_sCriteria, v_sCol)
        End Function

    End Class

End Namespace
