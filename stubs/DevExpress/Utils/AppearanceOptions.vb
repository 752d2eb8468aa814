' Stand-in for the DevExpress WinForms suite: DevExpress.Utils.AppearanceOptions (which appearance values apply).
Namespace DevExpress.Utils
    Public Class AppearanceOptions
        Public Property UseBackColor As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseFont As Boolean
        Public Property UseTextOptions As Boolean
        Public Property UseBorderColor As Boolean
        Public Property UseImage As Boolean
        Public Property UseImageAlign As Boolean
        Public Property UseImageList As Boolean
        Public Property UseImageIndex As Boolean
        Public Property HighPriority As Boolean

        Public Sub Assign(source As AppearanceOptions)
            If source Is Nothing Then Return
            UseBackColor = source.UseBackColor
            UseForeColor = source.UseForeColor
            UseFont = source.UseFont
            UseTextOptions = source.UseTextOptions
            UseBorderColor = source.UseBorderColor
            UseImage = source.UseImage
            UseImageAlign = source.UseImageAlign
            UseImageList = source.UseImageList
            UseImageIndex = source.UseImageIndex
            HighPriority = source.HighPriority
        End Sub
    End Class
End Namespace
