' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Mask.MaskProperties (input mask settings of a text editor).
Namespace DevExpress.XtraEditors.Mask
    Public Class MaskProperties
        Public Property MaskType As MaskType = MaskType.None
        Public Property EditMask As String = ""
        Public Property UseMaskAsDisplayFormat As Boolean
        Public Property BeepOnError As Boolean
        Public Property IgnoreMaskBlank As Boolean = True
        Public Property ShowPlaceHolders As Boolean = True
        Public Property SaveLiteral As Boolean = True
        Public Property PlaceHolder As Char = "_"c
        Public Property AutoComplete As AutoCompleteType
        Public Property Culture As System.Globalization.CultureInfo
        ''' <summary>
        ''' Assign copies only MaskType, EditMask and UseMaskAsDisplayFormat here, while the suite's
        ''' Assign copies every mask setting.
        ''' </summary>
        Public Sub Assign(source As MaskProperties)
            MaskType = source.MaskType
            EditMask = source.EditMask
            UseMaskAsDisplayFormat = source.UseMaskAsDisplayFormat
        End Sub
    End Class
End Namespace
