' Stand-in for the application server's LimitEngineService: answers from the in-memory store.
Imports FendarenServiceRef.RS_LimitEngine

Namespace Services

    Partial Public Class LimitEngineService
        Implements ILimitEngineService

        Public Function GetFoTempWorkingTrnByUser(ByVal KeyInBy As String) As DsProRskMo.FoTempWorkingTrnDataTable Implements ILimitEngineService.GetFoTempWorkingTrnByUser
            Return Rows(New DsProRskMo.FoTempWorkingTrnDataTable, "KeyInBy", KeyInBy)
        End Function

        Public Sub UpdateFoTempWorkingTrn(ByVal dt As DsProRskMo.FoTempWorkingTrnDataTable) Implements ILimitEngineService.UpdateFoTempWorkingTrn
            Save(dt)
        End Sub

    End Class

End Namespace
