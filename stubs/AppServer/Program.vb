' Stand-in for the application server: a console program hosting every service (see Host).
Imports System.Configuration
Imports System.Threading

Module Program

    ''' <summary>AppServer [PORT [DATADIR]]: PORT defaults to the Port setting of App.config.</summary>
    Sub Main(ByVal args As String())
        Dim port As Integer = CInt(If(args.Length > 0, args(0), If(ConfigurationManager.AppSettings("Port"), "8731")))
        Dim dataDir As String = If(args.Length > 1, args(1), Nothing)
        Host.Start(port, dataDir)
        Console.WriteLine("AppServer stand-in listening on http://localhost:" & port & "/ (" & Host.ServiceNames.Length & " services)")
        Thread.Sleep(Timeout.Infinite)
    End Sub

End Module
