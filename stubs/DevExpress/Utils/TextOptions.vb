' Stand-in for the DevExpress WinForms suite: DevExpress.Utils.TextOptions (text alignment and wrapping of an appearance).
Namespace DevExpress.Utils
    ''' <summary>
    ''' Settings are only stored; nothing in this stub lays out text by them.
    ''' </summary>
    Public Class TextOptions
        Public Property HAlignment As HorzAlignment = HorzAlignment.Default
        Public Property VAlignment As VertAlignment = VertAlignment.Default
        Public Property WordWrap As WordWrap = WordWrap.Default
        Public Property Trimming As Trimming = Trimming.Default
        Public Property HotkeyPrefix As HKeyPrefix = HKeyPrefix.Default

        Public Sub Assign(source As TextOptions)
            If source Is Nothing Then Return
            HAlignment = source.HAlignment
            VAlignment = source.VAlignment
            WordWrap = source.WordWrap
            Trimming = source.Trimming
            HotkeyPrefix = source.HotkeyPrefix
        End Sub
    End Class
End Namespace
