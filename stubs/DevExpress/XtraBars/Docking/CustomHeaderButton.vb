' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.Docking.CustomHeaderButton (a button in a dock panel's header).
Imports DevExpress.XtraBars.Docking2010

Namespace DevExpress.XtraBars.Docking
    Public Class CustomHeaderButton
        Implements IButton

        Private ReadOnly m_Properties As New CustomHeaderButtonProperties()

        Public Sub New(caption As String, isChecked As Boolean, imageOptions As CustomHeaderButtonImageOptions)
            m_Properties.Caption = caption
            m_Properties.Checked = isChecked
            Me.ImageOptions = imageOptions
        End Sub

        ''' <summary>
        ''' groupIndex, superTip, useCaption, useImage, appearance and imageIndex are dropped in
        ''' this stub, while DevExpress keeps them on the button.
        ''' </summary>
        Public Sub New(caption As String, isChecked As Boolean, imageOptions As CustomHeaderButtonImageOptions, style As ButtonStyle, toolTip As String, groupIndex As Integer, enabled As Boolean, superTip As DevExpress.Utils.SuperToolTip, visible As Boolean, useCaption As Boolean, useImage As Boolean, appearance As DevExpress.Utils.SerializableAppearanceObject, tag As Object, imageIndex As Integer)
            Me.New(caption, isChecked, imageOptions)
            m_Properties.Style = style
            m_Properties.ToolTip = toolTip
            m_Properties.Enabled = enabled
            m_Properties.Visible = visible
            m_Properties.Tag = tag
        End Sub

        Public ReadOnly Property Properties As IButtonProperties Implements IButton.Properties
            Get
                Return m_Properties
            End Get
        End Property

        Public Property ImageOptions As CustomHeaderButtonImageOptions

        Public ReadOnly Property Caption As String
            Get
                Return m_Properties.Caption
            End Get
        End Property
    End Class
End Namespace
