' Shows the blackout list path from the settings table and, on Run, passes that path to an import
' service call that closes the form on success or shows the returned error number and message.
' Exceptions go to the presentation policy, which decides whether to rethrow.
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports FendarenMultilingual
Imports FendarenServiceRef.FendarenServices
Public Class FormBlackOutUpload

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Initialize()

    End Sub

    Private Sub Initialize()
        Try
            LblFundCode.Text = UtilityService.GetDesc("S_Value", "_Setting", "S_Name", "BlackOutListPath", "")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRun_Click(sender As Object, e As EventArgs) Handles BtnRun.Click
        Try
            Dim ErrNo As String, ErrMsg As String
            ' The path is reread from settings rather than taken from the label, so the value
            ' current at click time is used.
            If SDFSODEODService.ImportMIDENOBlackOutVeto(0, UtilityService.GetDesc("S_Value", "_Setting", "S_Name", "BlackOutListPath", ""), 0, ErrNo, ErrMsg, "1-1-3000") = True Then
                MsgBox("Uploading Done!", MsgBoxStyle.Information, "Uploading Success")
                Me.Close()
            Else
                MsgBox(ErrNo & " " & ErrMsg, MsgBoxStyle.Exclamation, "Error in Uploading")
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

End Class
