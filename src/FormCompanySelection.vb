''' <summary>
''' Lets the user pick a virtual company from a lookup editor whose list is filled only on demand.
''' Pressing the ellipsis button or entering text not in the list both call LoadCMB to reload the
''' list and then open the popup. Errors go to the presentation exception policy, which decides
''' whether to rethrow.
''' </summary>
Public Class FormCompanySelection


    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Wired after InitializeComponent, because the control must already exist.
        AddHandler CmbVirtualCompany.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbVirtualCompany.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

    End Sub

    Private Sub LoadCMB(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Try
            ' Matching on the upper-cased name ignores case, and any other editor loads nothing.
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBVIRTUALCOMPANY"
                    ' The key is Nothing after an ellipsis press and the typed text after a new
                    ' value.
                    QuickCMBLoad("COMPANYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CmbControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Buttons of any other kind are ignored.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                Call LoadCMB(CType(sender, DevExpress.XtraEditors.LookUpEdit))
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CmbControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' Empty text leaves the list unchanged.
            If sender.Text = Nothing Then Exit Sub
            Call LoadCMB(sender, sender.text)
            sender.ShowPopup()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click

    End Sub
End Class
