' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.Alerter.AlertControl, which shows each alert in an AlertForm.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.Alerter
    ''' <summary>
    ''' Show ignores owner and hotTrackedText; AllowHotTrack and AutoHeight are stored but never
    ''' read.
    ''' </summary>
    Public Class AlertControl
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property AllowHotTrack As Boolean = True
        Public Property AutoHeight As Boolean

        Public Event FormLoad As AlertFormLoadEventHandler
        Public Event BeforeFormShow As AlertFormEventHandler

        Public Sub Show(owner As Form, caption As String, text As String)
            Show(owner, caption, text, "", Nothing)
        End Sub

        Public Sub Show(owner As Form, caption As String, text As String, hotTrackedText As String, image As Image)
            Dim f As New AlertForm(caption, text, image)
            RaiseEvent FormLoad(Me, New AlertFormLoadEventArgs(f))
            RaiseEvent BeforeFormShow(Me, New AlertFormEventArgs(f))
            f.Show()
        End Sub
    End Class
End Namespace
