' Stand-in for the DevExpress WinForms suite: DevExpress.Utils.PeekFormButton (a button of a flyout panel's button panel).
Namespace DevExpress.Utils
    ''' <summary>
    ''' The long constructor drops style, tooltips, group index, caption and image flags, image
    ''' index and side, which the DevExpress button keeps.
    ''' </summary>
    Public Class PeekFormButton
        Implements DevExpress.XtraEditors.ButtonPanel.IBaseButton

        Public Sub New(caption As String, isChecked As Boolean, imageOptions As Object)
            Me.New(caption, isChecked, imageOptions, True, Nothing)
        End Sub

        Public Sub New(caption As String, isChecked As Boolean, imageOptions As Object, visible As Boolean, tag As Object)
            Me.Caption = caption
            Me.Checked = isChecked
            Me.ImageOptions = imageOptions
            Me.Visible = visible
            Me.Tag = tag
        End Sub

        Public Sub New(caption As String, isChecked As Boolean, imageOptions As Object, style As DevExpress.XtraBars.Docking2010.ButtonStyle, toolTip As String, groupIndex As Integer, enabled As Boolean, superTip As SuperToolTip, visible As Boolean, useCaption As Boolean, useImage As Boolean, tag As Object, imageIndex As Integer, isLeft As Boolean)
            Me.New(caption, isChecked, imageOptions, visible, tag)
            Me.Enabled = enabled
        End Sub

        Public Property Caption As String
        Public Property Checked As Boolean
        Public Property Visible As Boolean = True
        Public Property Enabled As Boolean = True
        Public Property Tag As Object
        Public Property ImageOptions As Object
    End Class
End Namespace
