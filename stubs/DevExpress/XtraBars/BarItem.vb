' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.BarItem (a command shown by a ribbon, bar or menu).
Imports System.ComponentModel
Imports System.Drawing

Namespace DevExpress.XtraBars
    ''' <summary>
    ''' Setting Caption, Enabled or Visibility first drops disposed entries from StripItems; an item
    ''' counts as visible only for Always or OnlyInRuntime. PerformClick raises ItemClick only while
    ''' the item is enabled, and the parameterless overload passes no link. Glyph and LargeGlyph are
    ''' the images of ImageOptions. Appearances, SuperTip, RibbonStyle and PaintStyle are stored,
    ''' but nothing here draws with them.
    ''' </summary>
    Public Class BarItem
        Inherits Component

        Private m_Caption As String = ""
        Private m_Enabled As Boolean = True
        Private m_Visibility As BarItemVisibility = BarItemVisibility.Always

        ' The strip items now showing this item; they follow its caption, state and visibility.
        Friend ReadOnly Property StripItems As New List(Of System.Windows.Forms.ToolStripItem)

        Public Property Caption As String
            Get
                Return m_Caption
            End Get
            Set(value As String)
                m_Caption = value
                UpdateStripItems()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return m_Enabled
            End Get
            Set(value As Boolean)
                m_Enabled = value
                UpdateStripItems()
            End Set
        End Property

        Public Property Visibility As BarItemVisibility
            Get
                Return m_Visibility
            End Get
            Set(value As BarItemVisibility)
                m_Visibility = value
                UpdateStripItems()
            End Set
        End Property

        Private Sub UpdateStripItems()
            StripItems.RemoveAll(Function(ti) ti.IsDisposed)
            For Each ti In StripItems
                ti.Text = m_Caption
                ' A static item in a menu stays a disabled caption.
                ti.Enabled = m_Enabled AndAlso Not (TypeOf Me Is BarStaticItem AndAlso TypeOf ti Is System.Windows.Forms.ToolStripMenuItem)
                ti.Visible = (m_Visibility = BarItemVisibility.Always OrElse m_Visibility = BarItemVisibility.OnlyInRuntime)
            Next
        End Sub

        Public Property Name As String = ""
        Public Property Id As Integer
        Public Property Tag As Object
        Public Property Hint As String = ""
        Public Property Description As String = ""
        Public Property SuperTip As DevExpress.Utils.SuperToolTip
        Public Property RibbonStyle As Ribbon.RibbonItemStyles = Ribbon.RibbonItemStyles.Default
        Public Property PaintStyle As BarItemPaintStyle = BarItemPaintStyle.Standard
        Public Property Alignment As BarItemLinkAlignment = BarItemLinkAlignment.Default
        Public Property CategoryGuid As Guid
        Public Property VisibleInSearchMenu As Boolean = True
        Public Property CausesValidation As Boolean
        Public ReadOnly Property ImageOptions As New BarItemImageOptions()
        Public ReadOnly Property Links As New List(Of BarItemLink)
        Public ReadOnly Property ItemAppearance As New BarItemAppearances()
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject()

        Public Property Glyph As Image
            Get
                Return ImageOptions.Image
            End Get
            Set(value As Image)
                ImageOptions.Image = value
            End Set
        End Property

        Public Property LargeGlyph As Image
            Get
                Return ImageOptions.LargeImage
            End Get
            Set(value As Image)
                ImageOptions.LargeImage = value
            End Set
        End Property

        Public Event ItemClick As ItemClickEventHandler

        ' Raised by a menu, ribbon or bar when the user chooses this item.
        Public Overridable Sub PerformClick(link As BarItemLink)
            If Not m_Enabled Then Return
            Dim e As New ItemClickEventArgs(Me, link)
            RaiseEvent ItemClick(Me, e)
        End Sub

        Public Sub PerformClick()
            PerformClick(Nothing)
        End Sub

        Friend Overridable Function CreateLink() As BarItemLink
            Return New BarItemLink(Me)
        End Function

        Public Overrides Function ToString() As String
            Return Caption
        End Function
    End Class
End Namespace
