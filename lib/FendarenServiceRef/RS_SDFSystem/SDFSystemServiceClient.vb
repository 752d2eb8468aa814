' Stand-in for the SDFSystemService client of the RS_SDFSystem service reference.
Imports System.ServiceModel
Imports System.ServiceModel.Channels

Namespace RS_SDFSystem

    Partial Public Class SDFSystemServiceClient
        Inherits ClientBase(Of ISDFSystemService)
        Implements ISDFSystemService

        ''' <summary>
        ''' The endpoint comes from the given Binding and EndpointAddress, so this path needs no
        ''' configuration-file endpoint; close or abort the client when done to release its channel.
        ''' </summary>
        Public Sub New(ByVal binding As Binding, ByVal remoteAddress As EndpointAddress)
            ' ClientBase opens the channel on the first call made through Channel, not here.
            MyBase.New(binding, remoteAddress)
        End Sub

        ''' <summary>
        ''' Each method in this class passes its arguments straight to Channel, which serializes
        ''' them, sends the request and blocks until the reply or a fault arrives.
        ''' </summary>
        Public Sub AddBoAAARollPendingList(ByVal RollIndex As Integer, ByVal FundCode As String, ByVal StockCode As String, ByVal StartDate As Date, ByVal TriggerFrom As String, ByVal RollType As String) Implements ISDFSystemService.AddBoAAARollPendingList
            ' A communication error leaves the client Faulted; it must then be aborted and a new
            ' client created, because a faulted ClientBase cannot be reused.
            Channel.AddBoAAARollPendingList(RollIndex, FundCode, StockCode, StartDate, TriggerFrom, RollType)
        End Sub

        Public Sub AddFundCharge(ByVal FundCode As String, ByVal ChargeCode As String) Implements ISDFSystemService.AddFundCharge
            ' A FaultException thrown by the service surfaces here as an exception on the caller's
            ' thread.
            Channel.AddFundCharge(FundCode, ChargeCode)
        End Sub

        Public Sub DBEventLog(ByVal EventType As String, ByVal MachineName As String, ByVal Message As String, ByVal MethodName As String, ByVal ErrorText As String, ByVal TypeName As String) Implements ISDFSystemService.DBEventLog
            ' The six String arguments go in contract order; swapping two still compiles and sends
            ' the values under the wrong parameter names.
            Channel.DBEventLog(EventType, MachineName, Message, MethodName, ErrorText, TypeName)
        End Sub

        Public Sub DeleteBoAAARollPendingListByKeyStartDate(ByVal RollIndex As Integer, ByVal FundCode As String, ByVal StockCode As String, ByVal StartDate As Date, ByVal ByFundGroup As Boolean) Implements ISDFSystemService.DeleteBoAAARollPendingListByKeyStartDate
            ' Adds the ByFundGroup flag to the four key values that AddBoAAARollPendingList also
            ' takes.
            Channel.DeleteBoAAARollPendingListByKeyStartDate(RollIndex, FundCode, StockCode, StartDate, ByFundGroup)
        End Sub

        Public Sub DelFundCharge(ByVal FundCode As String, ByVal ChargeCode As String) Implements ISDFSystemService.DelFundCharge
            Channel.DelFundCharge(FundCode, ChargeCode)
        End Sub

        Public Function GetaaAAANotification_FunctionRolePdf() As dsSDFSystem.aaAAANotification_FunctionRolePdfDataTable Implements ISDFSystemService.GetaaAAANotification_FunctionRolePdf
            ' Each returned table is a fresh instance deserialized from the reply, never shared
            ' with an earlier result.
            Return Channel.GetaaAAANotification_FunctionRolePdf()
        End Function

        Public Function GetaaAAANotification_FunctionRolePdfByFunctionRole(ByVal FunctionValue As String, ByVal Role As String) As dsSDFSystem.aaAAANotification_FunctionRolePdfDataTable Implements ISDFSystemService.GetaaAAANotification_FunctionRolePdfByFunctionRole
            Return Channel.GetaaAAANotification_FunctionRolePdfByFunctionRole(FunctionValue, Role)
        End Function

        Public Function GetBoAAADiminutionPctTrnByDate(ByVal DtDate As Date) As dsSDFSystem.BoAAADiminutionPctTrnDataTable Implements ISDFSystemService.GetBoAAADiminutionPctTrnByDate
            ' The Date argument keeps its DateTime Kind, which changes how it is written into the
            ' message.
            Return Channel.GetBoAAADiminutionPctTrnByDate(DtDate)
        End Function

        Public Function GetBoAAADiminutionPctTrnByDateStock(ByVal DateValue As Date, ByVal Agency As String, ByVal Stage As Integer, ByVal Secured As Integer, ByVal iranking As Double) As dsSDFSystem.BoAAADiminutionPctTrnDataTable Implements ISDFSystemService.GetBoAAADiminutionPctTrnByDateStock
            ' Stage and Secured go out as Integer and iranking as Double, whatever the String
            ' columns of the returned table hold.
            Return Channel.GetBoAAADiminutionPctTrnByDateStock(DateValue, Agency, Stage, Secured, iranking)
        End Function

        Public Function GetBoAAARollPendingListCount() As Integer Implements ISDFSystemService.GetBoAAARollPendingListCount
            ' Only an Integer comes back, so no rows cross the wire.
            Return Channel.GetBoAAARollPendingListCount()
        End Function

        Public Function GetBoAAARollPendingListView() As dsSDFSystem.BoAAARollPendingListViewDataTable Implements ISDFSystemService.GetBoAAARollPendingListView
            Return Channel.GetBoAAARollPendingListView()
        End Function

        Public Function GetChargeByFundCode(ByVal FundCode As String) As dsSDFSystem.BoAAAChargesChartDataTable Implements ISDFSystemService.GetChargeByFundCode
            Return Channel.GetChargeByFundCode(FundCode)
        End Function

        Public Function GetChargesCode() As dsSDFSystem.BoAAAChargesCodeDataTable Implements ISDFSystemService.GetChargesCode
            Return Channel.GetChargesCode()
        End Function

        Public Function GetCorpTransactionLookup(ByVal TranCode As String, ByVal Top As String) As dsSDFSystem.paaAAATransactionSdfCorpLookUpDataTable Implements ISDFSystemService.GetCorpTransactionLookup
            ' Top is forwarded as given; nothing here checks or parses it.
            Return Channel.GetCorpTransactionLookup(TranCode, Top)
        End Function

        Public Function GetNotificationByU_ID(ByVal U_ID As String) As dsSDFSystem.aaAAANotificationDataTable Implements ISDFSystemService.GetNotificationByU_ID
            Return Channel.GetNotificationByU_ID(U_ID)
        End Function

        Public Function GetProductTypeLookUp(ByVal ProductType As String, ByVal Top As String) As dsSDFSystem.paaAAAProductTypeSdfLookUpDataTable Implements ISDFSystemService.GetProductTypeLookUp
            Return Channel.GetProductTypeLookUp(ProductType, Top)
        End Function

        Public Function GetTranCodeByProductType(ByVal ProductType As String) As dsSDFSystem.aaAAATransactionSdfDataTable Implements ISDFSystemService.GetTranCodeByProductType
            Return Channel.GetTranCodeByProductType(ProductType)
        End Function

        Public Function GetTransactionCodeDetail(ByVal ProductType As String, ByVal TranCode As String) As DataTable Implements ISDFSystemService.GetTransactionCodeDetail
            ' The untyped DataTable must be read by column name at run time.
            Return Channel.GetTransactionCodeDetail(ProductType, TranCode)
        End Function

        Public Sub UpdateaaAAANotification(ByVal dtNotification As dsSDFSystem.aaAAANotificationDataTable) Implements ISDFSystemService.UpdateaaAAANotification
            ' The table is serialized into the request, so changes the service makes to its copy
            ' never reach the caller's instance.
            Channel.UpdateaaAAANotification(dtNotification)
        End Sub

        Public Sub UpdateaaAAANotification_FunctionRolePdf(ByVal myresutl As dsSDFSystem.aaAAANotification_FunctionRolePdfDataTable) Implements ISDFSystemService.UpdateaaAAANotification_FunctionRolePdf
            Channel.UpdateaaAAANotification_FunctionRolePdf(myresutl)
        End Sub

        Public Sub UpdateBoAAADiminutionPctTrn(ByVal dt As dsSDFSystem.BoAAADiminutionPctTrnDataTable) Implements ISDFSystemService.UpdateBoAAADiminutionPctTrn
            ' For these Sub operations, a normal return without an exception is the only sign of
            ' success.
            Channel.UpdateBoAAADiminutionPctTrn(dt)
        End Sub

    End Class

End Namespace
