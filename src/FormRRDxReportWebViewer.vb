' Shows a maximized form whose browser control opens a report page after getting an access token.
' The constructor starts NavigateToDxWeb without awaiting it, so the token request runs while the
' form appears. A password grant is posted to the authentication server setting, and the
' access_token from the JSON reply is sent as an authorization Bearer header. The report ID is
' appended to the viewer URL setting.
Imports Newtonsoft.Json.Linq
Imports FendarenServiceRef
Imports System.Net.Http
Imports System.Text

Public Class FormRRDxReportWebViewer
    Private Async Sub NavigateToDxWeb(sRptID As String)

        Dim sUrl = FendarenServices.UtilityService.GetCompanySetting("WebUrlAuthenticationServer")
        Dim sHttpUrl = FendarenServices.UtilityService.GetCompanySetting("WebUrlDxReportWebViewer")

        Dim values = New StringContent("grant_type=password&client_id=<client-id>&client_secret=<client-secret>&username=" + SecurityManager.CurrentUser.U_ID + "&password=<password>", Encoding.UTF8, "application/x-www-form-urlencoded")
        Dim token = ""
        Dim tokenWithAuthorization As String
        Try
            Using client = New HttpClient()
                Dim response = (Await client.PostAsync(sUrl, values))
                Dim intResponse = response.Content.ReadAsStringAsync.Result
                token = JObject.Parse(intResponse).Item("access_token").ToString
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            ' Any failure in the request or the parse shows its message and leaves the browser
            ' unnavigated.
            Exit Sub
        End Try

        tokenWithAuthorization = "authorization: Bearer " + token

        WebBrowser1.Navigate(New Uri(sHttpUrl + sRptID), "", Nothing, tokenWithAuthorization)

    End Sub

    Public Sub New(sRptID As String)
        InitializeComponent()
        WindowState = FormWindowState.Maximized
        NavigateToDxWeb(sRptID)
    End Sub

End Class
