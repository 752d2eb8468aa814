Imports System.Reflection
Imports System.ServiceModel
Imports System.ServiceModel.Channels

''' <summary>
''' The shared client of each service reference, reached as FendarenServices.NAME (or NAME where
''' the file imports FendarenServiceRef). Each service adds its field in its own partial file
''' (FendarenServices.NAME.vb); InitWebServiceAddress points every such field at
''' BaseWebServiceAddress &amp; "NAME.svc", NAME being the field's name.
''' </summary>
Partial Public Module FendarenServices

    Public BaseWebServiceAddress As String = "http://localhost:8731/"

    Private s_UserName As String
    Private s_Password As String

    ''' <summary>The binding of every service: plain HTTP with large message limits, one connection a call,
    ''' each call made with no synchronization context (NoSyncContextBindingElement).</summary>
    Public Function CreateBinding() As Binding
        Dim binding As New BasicHttpBinding()
        binding.MaxReceivedMessageSize = Integer.MaxValue
        binding.MaxBufferSize = Integer.MaxValue
        binding.MaxBufferPoolSize = Integer.MaxValue
        binding.ReaderQuotas.MaxStringContentLength = Integer.MaxValue
        binding.ReaderQuotas.MaxArrayLength = Integer.MaxValue
        binding.ReaderQuotas.MaxBytesPerRead = Integer.MaxValue
        binding.ReaderQuotas.MaxDepth = 256
        binding.ReaderQuotas.MaxNameTableCharCount = Integer.MaxValue
        binding.SendTimeout = TimeSpan.FromMinutes(10)
        binding.ReceiveTimeout = TimeSpan.FromMinutes(10)
        ' Each call on a connection of its own: under Mono a request sent on a kept-alive connection
        ' is now and then never answered.
        Dim custom As New CustomBinding(binding)
        custom.Elements.Find(Of HttpTransportBindingElement)().KeepAliveEnabled = False
        custom.Elements.Insert(0, New NoSyncContextBindingElement)
        custom.SendTimeout = binding.SendTimeout
        custom.ReceiveTimeout = binding.ReceiveTimeout
        Return custom
    End Function

    ''' <summary>Creates each shared client anew on BaseWebServiceAddress.</summary>
    Public Sub InitWebServiceAddress()
        Dim baseAddress As String = BaseWebServiceAddress
        If Not baseAddress.EndsWith("/") Then baseAddress &= "/"
        For Each field As FieldInfo In GetType(FendarenServices).GetFields(BindingFlags.Public Or BindingFlags.Static)
            If Not IsClientType(field.FieldType) Then Continue For
            Dim oldClient As ICommunicationObject = TryCast(field.GetValue(Nothing), ICommunicationObject)
            If oldClient IsNot Nothing Then oldClient.Abort()
            Dim client As Object = Activator.CreateInstance(field.FieldType, CreateBinding(), New EndpointAddress(baseAddress & field.Name & ".svc"))
            CType(field.FieldType.GetProperty("Endpoint").GetValue(client, Nothing), Description.ServiceEndpoint).Behaviors.Add(New UnnamedDataTableBehavior)
            If s_UserName IsNot Nothing Then
                Dim credentials As Description.ClientCredentials = CType(field.FieldType.GetProperty("ClientCredentials").GetValue(client, Nothing), Description.ClientCredentials)
                credentials.UserName.UserName = s_UserName
                credentials.UserName.Password = s_Password
            End If
            field.SetValue(Nothing, client)
        Next
    End Sub

    ''' <summary>Signs every service in as this user (the clients are created anew with the credentials).</summary>
    Public Sub SetServicesUserPass(ByVal userName As String, ByVal password As String)
        s_UserName = userName
        s_Password = password
        InitWebServiceAddress()
    End Sub

    Private Function IsClientType(ByVal t As Type) As Boolean
        Do While t IsNot Nothing
            If t.IsGenericType AndAlso t.GetGenericTypeDefinition() Is GetType(ClientBase(Of )) Then Return True
            t = t.BaseType
        Loop
        Return False
    End Function

End Module
