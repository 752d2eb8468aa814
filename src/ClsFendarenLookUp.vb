''' <summary>
''' Wires lookup edit controls so their dropdown data is loaded on demand: Init subscribes each
''' control's button-press and new-value events, and the handlers send loading to the late-bound
''' owner (or to this instance's own LoadCmb when owner is itself), then open the popup. Because
''' owner is an Object, it must be set before any event fires and must expose LoadCMB and, for the
''' plus button, ComboAdd. Errors go to the "PresentationPolicy" handler, which decides whether to
''' rethrow.
''' </summary>
Public Class ClsFendarenLookUp
    Friend owner As Object
    ''' <summary>
    ''' A Nothing array is ignored; each control in it gets both handlers, so calling Init twice on
    ''' the same control makes each event run twice.
    ''' </summary>
    Friend Sub Init(ByVal v_Ctrl() As FendarenControls.FendarenLookUpEdit)
        If Not IsNothing(v_Ctrl) Then
            For Each ctrl In v_Ctrl
                AddHandler ctrl.ButtonPressed, AddressOf ComboBox_ButtonPressed
                AddHandler ctrl.ProcessNewValue, AddressOf ComboBox_ProcessNewValue
            Next
        End If
    End Sub
    Friend Sub ComboBox_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then
                ' The combo button reloads the list before showing the popup, so the dropdown
                ' always opens on fresh data.
                If owner Is Me Then
                    LoadCmb(sender)
                Else
                    owner.LoadCMB(sender)
                End If
                sender.ShowPopup()
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Plus Then
                Try
                    ' Errors from ComboAdd are passed to the presentation policy handler here.
                    owner.ComboAdd(sender, e)

                Catch ex As Exception
                    If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw

                End Try
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Friend Sub ComboBox_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' Only non-empty typed text triggers a reload filtered by that text; when owner is
            ' this instance, the late-bound call lands on LoadCmb here.
            If sender.Text <> Nothing Then
                owner.LoadCMB(sender, sender.Text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Public Sub LoadCmb(ByVal v_Obj As FendarenControls.FendarenLookUpEdit, Optional ByVal ov_sKey As String = Nothing)
        Dim sParam As String = v_Obj.Tag
        Dim sUntype As String = Nothing
        ' A Tag such as "A*B" is split into sParam "A" and sUntype "B"; a Tag without "*" is
        ' passed whole with sUntype left Nothing.
        If sParam.IndexOf("*") > -1 Then
            sParam = Split(v_Obj.Tag, "*")(0)
            sUntype = Split(v_Obj.Tag, "*")(1)
        End If

        QuickCMBLoad(sParam, v_Obj, ov_sKey, sUntype, Nothing, Nothing, Nothing, 0, 0)
    End Sub

End Class
