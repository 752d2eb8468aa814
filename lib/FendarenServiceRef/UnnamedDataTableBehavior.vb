Imports System.ServiceModel.Channels
Imports System.ServiceModel.Description
Imports System.ServiceModel.Dispatcher

''' <summary>
''' A DataTable is written to a message with its schema, and a table with no TableName (a screen's
''' New DataTable filled by hand) cannot be written. Every client endpoint carries this behaviour
''' (FendarenServices.InitWebServiceAddress): when a request is made up, a DataTable argument with no
''' name is named after its parameter, and once the reply is read its own (empty) name is given back.
''' </summary>
Public Class UnnamedDataTableBehavior
    Implements IEndpointBehavior

    Public Sub AddBindingParameters(endpoint As ServiceEndpoint, bindingParameters As BindingParameterCollection) Implements IEndpointBehavior.AddBindingParameters
    End Sub

    Public Sub ApplyClientBehavior(endpoint As ServiceEndpoint, clientRuntime As ClientRuntime) Implements IEndpointBehavior.ApplyClientBehavior
        For Each operation As ClientOperation In clientRuntime.Operations
            Dim description As OperationDescription = endpoint.Contract.Operations.Find(operation.Name)
            Dim parameterNames As New List(Of String)
            If description IsNot Nothing AndAlso description.Messages.Count > 0 Then
                For Each part As MessagePartDescription In description.Messages(0).Body.Parts
                    parameterNames.Add(part.Name)
                Next
            End If
            If operation.Formatter IsNot Nothing Then operation.Formatter = New TableNamer(operation.Formatter, parameterNames)
        Next
    End Sub

    Public Sub ApplyDispatchBehavior(endpoint As ServiceEndpoint, endpointDispatcher As EndpointDispatcher) Implements IEndpointBehavior.ApplyDispatchBehavior
    End Sub

    Public Sub Validate(endpoint As ServiceEndpoint) Implements IEndpointBehavior.Validate
    End Sub

    Private Class TableNamer
        Implements IClientMessageFormatter

        Private ReadOnly m_Inner As IClientMessageFormatter
        Private ReadOnly m_ParameterNames As List(Of String)
        Private ReadOnly m_Named As New List(Of DataTable)

        Public Sub New(inner As IClientMessageFormatter, parameterNames As List(Of String))
            m_Inner = inner
            m_ParameterNames = parameterNames
        End Sub

        Public Function SerializeRequest(messageVersion As MessageVersion, parameters() As Object) As Message Implements IClientMessageFormatter.SerializeRequest
            If parameters IsNot Nothing Then
                For index As Integer = 0 To parameters.Length - 1
                    Dim dt As DataTable = TryCast(parameters(index), DataTable)
                    If dt Is Nothing OrElse dt.TableName <> "" Then Continue For
                    dt.TableName = If(index < m_ParameterNames.Count, m_ParameterNames(index), "Table" & index)
                    SyncLock m_Named
                        m_Named.Add(dt)
                    End SyncLock
                Next
            End If
            Return m_Inner.SerializeRequest(messageVersion, parameters)
        End Function

        Public Function DeserializeReply(message As Message, parameters() As Object) As Object Implements IClientMessageFormatter.DeserializeReply
            SyncLock m_Named
                For Each dt As DataTable In m_Named
                    dt.TableName = ""
                Next
                m_Named.Clear()
            End SyncLock
            Return m_Inner.DeserializeReply(message, parameters)
        End Function
    End Class

End Class
