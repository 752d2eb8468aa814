' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider (shows and clears error marks beside controls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.DXErrorProvider
    Public Class DXErrorProvider
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly m_errors As New ErrorProvider() With {.BlinkStyle = ErrorBlinkStyle.NeverBlink}
        Private ReadOnly m_texts As New Dictionary(Of Control, String)

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property ContainerControl As ContainerControl
            Get
                Return m_errors.ContainerControl
            End Get
            Set(value As ContainerControl)
                m_errors.ContainerControl = value
            End Set
        End Property

        Public Sub SetError(control As Control, errorText As String)
            SetError(control, errorText, ErrorType.Critical)
        End Sub

        Public Sub SetError(control As Control, errorText As String, errorType As ErrorType)
            If control Is Nothing Then Return
            If String.IsNullOrEmpty(errorText) Then
                m_texts.Remove(control)
            Else
                m_texts(control) = errorText
            End If
            ' The errorType argument is ignored, so every mark gets the standard WinForms error
            ' icon, unlike DevExpress, which picks the icon (warning, information, critical and so
            ' on) by ErrorType.
            m_errors.SetError(control, If(errorText, ""))
        End Sub

        Public Function GetError(control As Control) As String
            Dim t As String = Nothing
            If m_texts.TryGetValue(control, t) Then Return t
            Return ""
        End Function

        Public ReadOnly Property HasErrors As Boolean
            Get
                Return m_texts.Count > 0
            End Get
        End Property

        Public Sub ClearErrors()
            For Each c As Control In m_texts.Keys.ToList()
                m_errors.SetError(c, "")
            Next
            m_texts.Clear()
        End Sub

        Public Sub SetIconAlignment(control As Control, alignment As ErrorIconAlignment)
            m_errors.SetIconAlignment(control, alignment)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
