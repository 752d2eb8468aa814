' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Repository.RepositoryItemBaseProgressBar (settings shared by progress bars).
Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemBaseProgressBar
        Inherits RepositoryItem
        Public Property ShowTitle As Boolean
        Public Property PercentView As Boolean = True
        Public Property ProgressViewStyle As DevExpress.XtraEditors.Controls.ProgressViewStyle
        Public Property StartColor As System.Drawing.Color
        Public Property EndColor As System.Drawing.Color
        ''' <summary>
        ''' ProgressKind is a plain Integer here, not the library's enumeration.
        ''' </summary>
        Public Property ProgressKind As Integer
        Public Property FlowAnimationEnabled As Boolean
    End Class
End Namespace
