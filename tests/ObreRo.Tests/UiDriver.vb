Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection

' Drives the program's windows as a user would: finds controls by name, shows a form modally while
' a step runs on it, and answers the message boxes the code shows (recording what they said).
Public Module UiDriver

    Public ReadOnly Messages As New List(Of String)

    Private m_ServerPort As Integer

    ''' <summary>Starts the application server stand-in once, on a free port, and returns its address.</summary>
    Public Function ServerAddress() As String
        If m_ServerPort = 0 Then
            Dim listener As New TcpListener(IPAddress.Loopback, 0)
            listener.Start()
            m_ServerPort = CType(listener.LocalEndpoint, IPEndPoint).Port
            listener.Stop()
            AppServer.Host.Start(m_ServerPort, IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Data"))
        End If
        Return "http://localhost:" & m_ServerPort & "/"
    End Function

    Public Function Find(Of T As Control)(ByVal root As Control, ByVal name As String) As T
        For Each child As Control In root.Controls
            If String.Equals(child.Name, name, StringComparison.OrdinalIgnoreCase) AndAlso TypeOf child Is T Then Return CType(child, T)
            Dim found As T = Find(Of T)(child, name)
            If found IsNot Nothing Then Return found
        Next
        Return Nothing
    End Function

    ''' <summary>Shows the form modally, runs the step once it is up, and returns when it closes
    ''' (the step or the code closes it; a form still open after the step is closed).</summary>
    Public Sub RunModal(ByVal form As Form, ByVal stepOnForm As Action)
        Messages.Clear()
        Dim answer As New Timer With {.Interval = 100}
        AddHandler answer.Tick, Sub() AnswerMessageBoxes()
        AddHandler form.Shown, Sub()
                                   answer.Start()
                                   form.BeginInvoke(New Action(Sub()
                                                                   stepOnForm()
                                                                   If form.Visible Then form.BeginInvoke(New Action(AddressOf form.Close))
                                                               End Sub))
                               End Sub
        form.ShowDialog()
        answer.Stop()
    End Sub

    ''' <summary>Presses a button as the user would.</summary>
    Public Sub Press(ByVal root As Control, ByVal name As String)
        Find(Of Button)(root, name).PerformClick()
    End Sub

    Private Sub AnswerMessageBoxes()
        For Each open As Form In Application.OpenForms.Cast(Of Form).ToArray()
            If open.GetType().Name.Contains("MessageBox") Then
                Dim textField As FieldInfo = open.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Messages.Add(If(textField IsNot Nothing, CStr(textField.GetValue(open)), open.Text))
                open.Close()
            End If
        Next
    End Sub
End Module
