' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Controls.EditorButton (a button of a button editor).
Namespace DevExpress.XtraEditors.Controls
    Public Class EditorButton
        Public Sub New()
            Me.New(ButtonPredefines.Ellipsis)
        End Sub
        Public Sub New(kind As ButtonPredefines)
            Me.Kind = kind
        End Sub
        Public Sub New(imageOptions As EditorButtonImageOptions, kind As ButtonPredefines, superTip As DevExpress.Utils.SuperToolTip)
        Me.Kind = kind
        m_imageOptions = imageOptions
        Me.SuperTip = superTip
    End Sub
    ''' <summary>
    ''' Of the trailing arguments, this stub keeps only EditorButtonImageOptions, an Image and a
    ''' SuperToolTip. Any other value passed here, such as a KeyShortcut, tool tip text, an
    ''' ImageLocation or a tag, is dropped, whereas the DevExpress constructors that take those
    ''' arguments apply them to the button.
    ''' </summary>
    Public Sub New(kind As ButtonPredefines, caption As String, width As Integer, enabled As Boolean, visible As Boolean, isLeft As Boolean, ParamArray rest() As Object)
            Me.Kind = kind
            Me.Caption = caption
            Me.Width = width
            Me.Enabled = enabled
            Me.Visible = visible
            Me.IsLeft = isLeft
            For Each o As Object In rest
                If TypeOf o Is EditorButtonImageOptions Then m_imageOptions = DirectCast(o, EditorButtonImageOptions)
                If TypeOf o Is System.Drawing.Image Then ImageOptions.Image = DirectCast(o, System.Drawing.Image)
                If TypeOf o Is DevExpress.Utils.SuperToolTip Then SuperTip = DirectCast(o, DevExpress.Utils.SuperToolTip)
            Next
        End Sub
        Private m_imageOptions As EditorButtonImageOptions
        Public Property Kind As ButtonPredefines
        Public Property Caption As String = ""
        Public Property Width As Integer = -1
        Public Property Enabled As Boolean = True
        Public Property Visible As Boolean = True
        Public Property IsLeft As Boolean
        Public Property Tag As Object
        Public Property ToolTip As String = ""
        Public Property SuperTip As DevExpress.Utils.SuperToolTip
        Public Property Shortcut As DevExpress.Utils.KeyShortcut
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property ImageOptions As EditorButtonImageOptions
            Get
                If m_imageOptions Is Nothing Then m_imageOptions = New EditorButtonImageOptions()
                Return m_imageOptions
            End Get
        End Property
        Public Property Image As System.Drawing.Image
            Get
                Return ImageOptions.Image
            End Get
            Set(value As System.Drawing.Image)
                ImageOptions.Image = value
            End Set
        End Property
        Public Property ImageLocation As DevExpress.XtraEditors.ImageLocation
            Get
                Return ImageOptions.Location
            End Get
            Set(value As DevExpress.XtraEditors.ImageLocation)
                ImageOptions.Location = value
            End Set
        End Property
        ' Index in the owning collection (-1 when not in one).
        Public ReadOnly Property Index As Integer
            Get
                If Collection Is Nothing Then Return -1
                Return Collection.IndexOf(Me)
            End Get
        End Property
        Friend Property Collection As EditorButtonCollection
    End Class
End Namespace
