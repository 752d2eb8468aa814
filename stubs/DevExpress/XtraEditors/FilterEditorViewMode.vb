' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.FilterEditorViewMode (enumeration).
Namespace DevExpress.XtraEditors
    Public Enum FilterEditorViewMode
        Visual
        Text
        VisualAndText
        TextAndVisual
    End Enum
End Namespace
