''' <summary>
''' Shows a status text, progress value and optional cancel button, routing updates from other
''' threads onto the UI thread and showing or hiding itself by value, while cancelling hides it and
''' calls FormMainInstance.SetEnableValue(True).
''' </summary>
Public Class FormWaiting
    Delegate Sub SetUpdateProgressBar(ByVal str As String, ByVal Value As Double, ByVal Cancelable As Boolean)

    Public Sub UpdateProgressBar(ByVal str As String, ByVal Value As Double, ByVal Cancelable As Boolean)
        If Me.InvokeRequired Then
            ' Re-enters this same method on the UI thread; Invoke blocks the calling thread until
            ' the update has run.
            Me.Invoke(New SetUpdateProgressBar(AddressOf UpdateProgressBar), New Object() {str, Value, Cancelable})
        Else
            Try
                BtnCancelSett.Visible = Cancelable
                ProgressB.EditValue = Value
                LblStatus.Text = str

                ' Value -1 hides the form, 50 shows it if hidden, and exactly 0 or 100 and above
                ' keep the current visibility.
                If Value < 0 Then
                    Me.Visible = False
                Else
                    If Value > 0 And Value < 100 Then
                        If Me.Visible = False Then
                            Me.Visible = True
                        End If
                    End If
                End If

            Catch ex As Exception
            End Try
        End If
    End Sub
    Private Sub BtnCancelSett_Click(sender As Object, e As EventArgs) Handles BtnCancelSett.Click
        Try
            Me.Visible = False
            FormMainInstance.SetEnableValue(True)

        Catch ex As Exception
            ' The original exception is rethrown only when the policy returns True.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
