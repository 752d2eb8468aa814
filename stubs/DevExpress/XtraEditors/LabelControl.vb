' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.LabelControl (a Label that sizes itself to its text unless AutoSizeMode is None).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors
    Public Class LabelControl
        Inherits Label
        Implements ISupportInitialize

        Private m_autoSizeMode As LabelAutoSizeMode

        Public Sub New()
            AutoSize = True
        End Sub

        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel()
        Public ReadOnly Property ImageOptions As New LabelControlImageOptions()
        Public Property ImageAlignToText As ImageAlignToText
        Public Property LineVisible As Boolean
        Public Property LineOrientation As LabelLineOrientation
        Public Property LineLocation As LineLocation
        Public Property AllowHtmlString As Boolean
        Public Property ShowLineShadow As Boolean
        Public Property StyleController As Object
        Public Property ToolTip As String = ""
        Public Property ToolTipTitle As String = ""
        Public Property ToolTipIconType As DevExpress.Utils.ToolTipIconType
        Public Property SuperTip As DevExpress.Utils.SuperToolTip
        Public Property ShowToolTips As Boolean = True
        Public Property AllowHtmlTextInToolTip As DevExpress.Utils.DefaultBoolean

        Public Shadows Property BorderStyle As DevExpress.XtraEditors.Controls.BorderStyles

        Public Shadows Property AutoSizeMode As LabelAutoSizeMode
            Get
                Return m_autoSizeMode
            End Get
            Set(value As LabelAutoSizeMode)
                m_autoSizeMode = value
                ' Vertical turns AutoSize off here, so the label neither wraps its text nor grows
                ' in height, unlike the suite's Vertical mode, which keeps the width and fits the
                ' height to the wrapped text.
                AutoSize = (value = LabelAutoSizeMode.Default OrElse value = LabelAutoSizeMode.Horizontal)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
