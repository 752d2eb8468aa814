' Fills and drives the lookup combos on a corporate-event editing control. Pressing a combo's
' dropdown button or typing new text both go through LoadCMB, which picks a data source by the
' control's name and loads the list before the popup opens. The delete button clears the value
' instead. Each handler passes exceptions to the "PresentationPolicy" exception policy and
' rethrows only when that policy returns True.
Imports DevExpress.XtraEditors.Controls
Imports Fendaren_CommonLib
Imports ObreRo.ModCore
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository

Partial Public Class UcUTFCorporateEvt
    Inherits DevExpress.XtraEditors.XtraUserControl

    Dim bLiveMode As Boolean = False
    Dim iByGrossProceed As Integer = 0
    Dim bSaveRefreshGrid As Boolean = True

    Private Sub CmbControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Dim objCmb As DevExpress.XtraEditors.LookUpEdit

        Try
            ' Only the Combo and Delete buttons act; any other button kind is ignored.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then

                objCmb = CType(sender, DevExpress.XtraEditors.LookUpEdit)
                Call LoadCMB(objCmb)

                ' The list is loaded first, so the popup opens on fresh data.
                sender.ShowPopup()

            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete Then
                sender.EditValue = ""
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CmbControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            Dim objCmb As DevExpress.XtraEditors.LookUpEdit

            ' If the typed text is empty, the list is left as it is.
            If sender.Text <> Nothing Then

                objCmb = CType(sender, DevExpress.XtraEditors.LookUpEdit)
                ' The typed text is passed as the key, so the load narrows to it.
                Call LoadCMB(objCmb, sender.text)
                sender.showpopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CmbControl_Spin(sender As Object, e As DevExpress.XtraEditors.Controls.SpinEventArgs)
        Try
            ' Marking the spin as handled stops the wheel and arrow keys from stepping through
            ' values.
            e.Handled = True
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub LoadCMB(v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional v_sKey As String = Nothing)
        Try

            'Code to populate the combo

            Select Case UCase(v_ObjCmb.Name)
                ' Names are upper-cased before matching, so "cmbCurr" selects currency too; any
                ' other name loads nothing.
                Case "CMBCURR"
                    Call ModClientUtility.QuickCMBLoad("CURRENCYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBEXCHANGE"
                    Call ModClientUtility.QuickCMBLoad("EXCHANGESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Public Sub New()
        InitializeComponent()
        ' This runs after InitializeComponent, once the designer has created the controls.
        ApplyUIText()
    End Sub
End Class
