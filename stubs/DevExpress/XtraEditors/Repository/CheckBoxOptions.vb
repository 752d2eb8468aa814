' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Repository.CheckBoxOptions (the look of a check box, kept).
Namespace DevExpress.XtraEditors.Repository
    Public Class CheckBoxOptions
        Public Property Style As DevExpress.XtraEditors.Controls.CheckBoxStyle
        Public Property SvgColorChecked As System.Drawing.Color
        Public Property SvgColorUnchecked As System.Drawing.Color
        Public Property SvgImageSize As System.Drawing.Size
    End Class
End Namespace
