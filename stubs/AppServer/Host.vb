' Stand-in for the application server's host: every service on BasicHttpBinding at http://localhost:PORT/NAME.svc.
Imports System.IO
Imports System.ServiceModel
Imports System.ServiceModel.Description

''' <summary>
''' Starts and stops the services: each class of AppServer.Services that implements a service
''' contract is hosted at http://localhost:PORT/NAME.svc, NAME being the class's name.
''' </summary>
Public Class Host

    Private Shared ReadOnly s_Hosts As New List(Of ServiceHost)

    ''' <summary>Loads the store from dataDir (by default the Data folder beside AppServer) and opens every service on the port.</summary>
    Public Shared Sub Start(ByVal port As Integer, Optional ByVal dataDir As String = Nothing)
        [Stop]()
        If String.IsNullOrEmpty(dataDir) Then dataDir = Path.Combine(Path.GetDirectoryName(GetType(Host).Assembly.Location), "Data")
        Store.Load(dataDir)
        ' Each open service keeps a pool thread waiting for its next request: the pool starts with room for
        ' all of them and for the requests themselves, or the first call waits while it slowly grows.
        Dim workers, ports, maxWorkers, maxPorts As Integer
        Threading.ThreadPool.GetMinThreads(workers, ports)
        Threading.ThreadPool.GetMaxThreads(maxWorkers, maxPorts)
        Threading.ThreadPool.SetMinThreads(Math.Max(workers, Math.Min(256, maxWorkers)), Math.Max(ports, Math.Min(256, maxPorts)))
        For Each serviceType As Type In GetType(Host).Assembly.GetTypes()
            If Not serviceType.IsClass OrElse serviceType.Namespace <> "AppServer.Services" Then Continue For
            Dim contract As Type = serviceType.GetInterfaces().FirstOrDefault(Function(i) i.GetCustomAttributes(GetType(ServiceContractAttribute), False).Length > 0)
            If contract Is Nothing Then Continue For
            Dim address As New Uri("http://localhost:" & port & "/" & serviceType.Name & ".svc")
            Dim serviceHost As New ServiceHost(serviceType, address)
            serviceHost.AddServiceEndpoint(contract, FendarenServiceRef.FendarenServices.CreateBinding(), "")
            Dim debug As ServiceDebugBehavior = serviceHost.Description.Behaviors.Find(Of ServiceDebugBehavior)()
            debug.IncludeExceptionDetailInFaults = True
            debug.HttpHelpPageEnabled = False
            serviceHost.Open()
            s_Hosts.Add(serviceHost)
        Next
    End Sub

    ''' <summary>Closes every service opened by Start.</summary>
    Public Shared Sub [Stop]()
        For Each serviceHost As ServiceHost In s_Hosts
            Try
                serviceHost.Close()
            Catch ex As Exception
                serviceHost.Abort()
            End Try
        Next
        s_Hosts.Clear()
    End Sub

    ''' <summary>The names of the services open now.</summary>
    Public Shared ReadOnly Property ServiceNames As String()
        Get
            Return s_Hosts.Select(Function(h) h.Description.Name).ToArray()
        End Get
    End Property

End Class
