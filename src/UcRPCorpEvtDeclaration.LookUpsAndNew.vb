' Gives the exchange and currency lookup boxes shared behaviour. Their lists load only on demand:
' the dropdown button loads and opens the list, typed text reloads it filtered by that text, the
' delete button clears the value, and spinning is blocked. LoadCMB picks the list source from the
' control's name. Each handler sends its errors to the presentation exception policy, which
' decides whether to rethrow.
Partial Public Class UcRPCorpEvtDeclaration
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private bLiveMode As Boolean = False
    Private iByGrossProceed As Integer = 0
    Private bSaveRefreshGrid As Boolean = True
    Private sEnableHandlingFee As String = "FALSE"
    Private Sub CmbControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' The list is fetched each time the dropdown opens, not once when the control is
            ' built.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then
                Call LoadCMB(sender)
                sender.ShowPopup()
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete Then
                ' Clearing sets an empty string, not Nothing.
                sender.EditValue = ""
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub CmbControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' In VB, empty text compares equal to Nothing, so only non-empty typed text triggers a
            ' reload.
            If sender.Text <> Nothing Then
                Call LoadCMB(sender, sender.text)
                sender.showpopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub CmbControl_Spin(sender As Object, e As DevExpress.XtraEditors.Controls.SpinEventArgs)
        Try
            ' Marking the spin handled stops the editor stepping through list values.
            e.Handled = True
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub LoadCMB(v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional v_sKey As String = Nothing)
        Try
            ' An unmatched name loads nothing, so renaming either control silently stops its list
            ' loading.
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBCURR"
                    ' The key is Nothing on a button press and the typed text on a new value.
                    QuickCMBLoad("CURRENCYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBEXCHANGE"
                    QuickCMBLoad("EXCHANGESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Public Sub New()
        InitializeComponent()
        Call ApplyUIText()
        ' Handlers are attached after InitializeComponent, since the controls exist only from
        ' then.
        AddHandler CmbExchange.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbExchange.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbExchange.Spin, AddressOf CmbControl_Spin
        AddHandler CmbCurr.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbCurr.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbCurr.Spin, AddressOf CmbControl_Spin
    End Sub
End Class
