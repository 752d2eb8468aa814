' Stand-in for the AccountingService client of the RS_Accounting service reference.
Imports System.ServiceModel
Imports System.ServiceModel.Channels

Namespace RS_Accounting

    Partial Public Class AccountingServiceClient
        Inherits ClientBase(Of IAccountingService)
        Implements IAccountingService

        ''' <summary>
        ''' Same binding-then-address constructor shape that InitWebServiceAddress creates clients
        ''' with.
        ''' </summary>
        Public Sub New(ByVal binding As Binding, ByVal remoteAddress As EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub

        ''' <summary>
        ''' Each operation below is a blocking call through Channel that hands back the service's
        ''' answer as it comes; faults and communication errors are thrown to the caller.
        ''' </summary>
        Public Sub AddNewGLChart(ByVal qGLCode As String, ByVal IsValuation As Boolean, ByVal Description As String) Implements IAccountingService.AddNewGLChart
            Channel.AddNewGLChart(qGLCode, IsValuation, Description)
        End Sub

        Public Sub ApproveByJournalID(ByVal JournalID As String) Implements IAccountingService.ApproveByJournalID
            Channel.ApproveByJournalID(JournalID)
        End Sub

        ''' <summary>
        ''' Returns a new table deserialized from the answer, not rows of any table the caller
        ''' already holds.
        ''' </summary>
        Public Function GetBoAAAManualJournalTrnByAccDate(ByVal AccDate As Date) As DsProGenBo.BoAAAManualJournalTrnDataTable Implements IAccountingService.GetBoAAAManualJournalTrnByAccDate
            Return Channel.GetBoAAAManualJournalTrnByAccDate(AccDate)
        End Function

        Public Function GetBoAAAManualJournalTrnByJournalID(ByVal JournalID As String) As DsProGenBo.BoAAAManualJournalTrnDataTable Implements IAccountingService.GetBoAAAManualJournalTrnByJournalID
            Return Channel.GetBoAAAManualJournalTrnByJournalID(JournalID)
        End Function

        ''' <summary>
        ''' The balance arrives as Double, while the journal rows' Amount column is Decimal.
        ''' </summary>
        Public Function GetFundBizDateBankBal(ByVal qFundCode As String, ByVal GLCode As String, ByVal Currency As String) As Double Implements IAccountingService.GetFundBizDateBankBal
            Return Channel.GetFundBizDateBankBal(qFundCode, GLCode, Currency)
        End Function

        Public Function LoadNAVDatabyFundCodeValueDate(ByVal qFundCode As String, ByVal ValueDate As Date) As DsProGenBo.BoAAANavTwrrHstDataTable Implements IAccountingService.LoadNAVDatabyFundCodeValueDate
            Return Channel.LoadNAVDatabyFundCodeValueDate(qFundCode, ValueDate)
        End Function

        ''' <summary>
        ''' The whole table is serialized and sent, with every row it holds at the time of the call.
        ''' </summary>
        Public Sub UpdateBoAAAManualJournalTrn(ByVal dt As DsProGenBo.BoAAAManualJournalTrnDataTable) Implements IAccountingService.UpdateBoAAAManualJournalTrn
            Channel.UpdateBoAAAManualJournalTrn(dt)
        End Sub

    End Class

End Namespace
