' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.Navigation.TabPane on a TabControl.
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.Navigation
    Public Class TabPane
        Inherits TabControl
        Implements System.ComponentModel.ISupportInitialize

        Public Sub New()
            Pages = New TabPanePageCollection(Me)
        End Sub

        ' The designer brackets its settings with these; the pane takes them as they come.
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public ReadOnly Property Pages As TabPanePageCollection
        Public Property RegularSize As Size

        Public Property SelectedPage As NavigationPageBase
            Get
                Return TryCast(SelectedTab, NavigationPageBase)
            End Get
            Set(value As NavigationPageBase)
                If value IsNot Nothing AndAlso TabPages.Contains(value) Then SelectedTab = value
            End Set
        End Property

        Public Property SelectedPageIndex As Integer
            Get
                Return SelectedIndex
            End Get
            Set(value As Integer)
                SelectedIndex = value
            End Set
        End Property
    End Class
End Namespace
