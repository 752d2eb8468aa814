' Stand-in for the DevExpress WinForms suite: DevExpress.XtraTab.XtraTabPage, a TabPage that its XtraTabControl can hide.
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevExpress.XtraTab
    Public Class XtraTabPage
        Inherits TabPage

        Private m_PageVisible As Boolean = True

        Public Sub New()
            UseVisualStyleBackColor = True
        End Sub

        Public Property TabControl As XtraTabControl

        ' Mono's TabControl reads its old selected index while a page holding its form's active
        ' control is taken out: the tab control becomes the active control first.
        Protected Overrides Sub Dispose(disposing As Boolean)
            Dim owner As Form = If(disposing AndAlso Parent IsNot Nothing, FindForm(), Nothing)
            If owner IsNot Nothing AndAlso owner.ActiveControl IsNot Nothing AndAlso Contains(owner.ActiveControl) Then owner.ActiveControl = Parent
            MyBase.Dispose(disposing)
        End Sub

        ' A hidden page leaves its control's headers but stays in its TabPages.
        Public Property PageVisible As Boolean
            Get
                Return m_PageVisible
            End Get
            Set(value As Boolean)
                If m_PageVisible = value Then Return
                m_PageVisible = value
                If TabControl IsNot Nothing Then TabControl.SyncPages()
            End Set
        End Property

        Public Property PageEnabled As Boolean
            Get
                Return Enabled
            End Get
            Set(value As Boolean)
                Enabled = value
            End Set
        End Property

        Public Property Tooltip As String
            Get
                Return ToolTipText
            End Get
            Set(value As String)
                ToolTipText = value
            End Set
        End Property

        Public Property Image As Image
        Public Property ShowCloseButton As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
        Public Property TabPageWidth As Integer
        Public Property MaxTabPageWidth As Integer
        Public ReadOnly Property Appearance As New PageAppearance()
        Public ReadOnly Property ImageOptions As New DevExpress.XtraBars.BarItemImageOptions()
    End Class
End Namespace
