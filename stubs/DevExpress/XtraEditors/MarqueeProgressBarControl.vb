' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.MarqueeProgressBarControl (a running ProgressBar).
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors
    Public Class MarqueeProgressBarControl
        Inherits BaseEdit

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemMarqueeProgressBar()
        End Function

        Protected Overrides Function CreateInnerControl() As Control
            Return New ProgressBar() With {.Style = ProgressBarStyle.Marquee}
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemMarqueeProgressBar
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemMarqueeProgressBar)
            End Get
        End Property
    End Class
End Namespace
