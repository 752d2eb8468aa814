' Dialog for editing a holiday description. The caller sets Description before showing the form;
' Load copies it into the text box and sets the localized title. OK writes the edited text back to
' Description, but only after validation passes.
Imports FendarenMultilingual
Public Class FormHolidayInfo
    Public Description As String


    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Try
            ' If validation fails, the form stays open and Description keeps its earlier value.
            If dvpHolidayDesc.Validate Then
                Description = Me.TxtDescription.Text


                Me.Close()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    Private Sub FormHolidayInfo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.TxtDescription.Text = Description
            LblTitle.Text = MYLanguage.Str_HolidayDescription
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
