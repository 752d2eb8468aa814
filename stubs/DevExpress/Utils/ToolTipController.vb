' Stand-in for the DevExpress WinForms suite: DevExpress.Utils.ToolTipController (settings kept, no tooltips drawn).
Imports System.ComponentModel

Namespace DevExpress.Utils
    ''' <summary>
    ''' GetActiveObjectInfo is never raised here, unlike DevExpress; ShowHint uses a WinForms
    ''' ToolTip on the active form and does nothing without one.
    ''' </summary>
    Public Class ToolTipController
        Inherits Component

        Private Shared s_Default As ToolTipController

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Shared ReadOnly Property DefaultController As ToolTipController
            Get
                If s_Default Is Nothing Then s_Default = New ToolTipController()
                Return s_Default
            End Get
        End Property

        Public Property AllowHtmlText As Boolean
        Public ReadOnly Property Appearance As New AppearanceObject()

        Private m_Hint As System.Windows.Forms.ToolTip

        ' A hint shows at the mouse pointer over the active form.
        Public Sub ShowHint(text As String)
            Dim f As System.Windows.Forms.Form = System.Windows.Forms.Form.ActiveForm
            If f Is Nothing Then Return
            If m_Hint Is Nothing Then m_Hint = New System.Windows.Forms.ToolTip()
            Dim pt As System.Drawing.Point = f.PointToClient(System.Windows.Forms.Cursor.Position)
            m_Hint.Show(text, f, pt.X + 12, pt.Y + 16, 5000)
        End Sub

        Public Sub HideHint()
            Dim f As System.Windows.Forms.Form = System.Windows.Forms.Form.ActiveForm
            If m_Hint IsNot Nothing AndAlso f IsNot Nothing Then m_Hint.Hide(f)
        End Sub

        Public Event GetActiveObjectInfo As ToolTipControllerGetActiveObjectInfoEventHandler
    End Class
End Namespace
