' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.PanelControl (a Panel; BorderStyle takes the suite's border styles).
Imports System.ComponentModel
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors
    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize

        Private m_borderStyle As BorderStyles

        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel()
        Public Property ContentImage As System.Drawing.Image
        Public Property ContentImageAlignment As System.Drawing.ContentAlignment
        Public Property AllowTouchScroll As Boolean
        Public Property FireScrollEventOnMouseWheel As Boolean
        Public Property ShowCaption As Boolean = True

        Public Shadows Property BorderStyle As BorderStyles
            Get
                Return m_borderStyle
            End Get
            Set(value As BorderStyles)
                m_borderStyle = value
                ' Every style other than NoBorder draws the same single-line border here, while
                ' the suite draws each of its styles, such as Simple, Style3D and Office2003,
                ' differently.
                MyBase.BorderStyle = If(value = BorderStyles.NoBorder, System.Windows.Forms.BorderStyle.None, System.Windows.Forms.BorderStyle.FixedSingle)
            End Set
        End Property

        Public Sub New()
            BorderStyle = BorderStyles.Default
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
