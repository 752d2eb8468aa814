' Stand-in for the application server's LOGIFYService: answers from the in-memory store.
Imports FendarenServiceRef.LOGIFY

Namespace Services

    Partial Public Class LOGIFYService
        Implements ILOGIFYService

        Public Sub UpdateEventTrn(ByVal linqLogifyProxy As DsMain.EventTrnDataTable) Implements ILOGIFYService.UpdateEventTrn
            Save(linqLogifyProxy)
        End Sub

    End Class

End Namespace
