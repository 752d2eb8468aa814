' Shows a maximized form whose embedded browser opens a web report viewer. The constructor starts
' an unawaited routine that reads two company settings, gets an access token for the current user
' from the authentication server, and then posts the caller's bytes to the viewer URL with that
' token in a bearer authorization header.
Imports System.Net
Imports System.Net.Http
Imports Newtonsoft.Json.Linq

Public Class FormRRCrystalReportWebViewer
    Sub New(sRptID As String, PostData As Byte())

        ' This call is required by the designer.
        InitializeComponent()

        Me.WindowState = FormWindowState.Maximized
        ' Because this Async Sub is not awaited, the constructor returns once the token request
        ' starts, and navigation follows later.
        NavigateToDxWeb(sRptID, PostData)


        ' Add any initialization after the InitializeComponent() call.
    End Sub
    Private Async Sub NavigateToDxWeb(sRptID As String, postData As Byte())
        Dim sWebUrlAuthenticationServer As String = FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting("WebUrlAuthenticationServer")
        ' The report ID is appended to this setting with no separator added.
        Dim sWebUrlCrystalReportWebViewer As String = FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting("WebUrlCrystalReportWebViewer")

        Dim content As New StringContent("grant_type=password&client_id=CLIENT_ID_PLACEHOLDER&client_secret=CLIENT_SECRET_PLACEHOLDER&username=" & FendarenServiceRef.SecurityManager.CurrentUser.U_ID & "&password=PASSWORD_PLACEHOLDER", System.Text.Encoding.UTF8, "application/x-www-form-urlencoded")
        Dim accessToken As String = ""
        Try
            Using client = New HttpClient()
                Dim response = Await client.PostAsync(sWebUrlAuthenticationServer, content)
                Dim stringContent = response.Content.ReadAsStringAsync().Result
                Dim data As JObject = JObject.Parse(stringContent)
                ' If any step fails, the empty Catch leaves accessToken empty, so the browser
                ' still navigates, sending a Bearer header with no token.
                accessToken = data("access_token").ToString()
            End Using
        Catch ex As Exception
        End Try

        ' Define the headers for the POST request
        Dim headers As String = "authorization: Bearer " & accessToken

        ' Perform the POST navigation
        WebBrowser1.Navigate(New Uri(sWebUrlCrystalReportWebViewer & sRptID), "", postData, headers)
    End Sub
End Class
