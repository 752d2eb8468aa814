' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.CheckedListBoxControl (a CheckedListBox showing Items, whose CheckState follows the boxes).
Imports System.ComponentModel
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors
    Public Class CheckedListBoxControl
        Inherits CheckedListBox
        Implements ISupportInitialize

        Private ReadOnly m_items As New CheckedListBoxItemCollection()
        Private m_syncing As Integer

        Public Sub New()
            AddHandler m_items.Changed, AddressOf Items_Changed
            AddHandler m_items.ItemCheckChanged, AddressOf Items_ItemCheckChanged
        End Sub

        Public Shadows ReadOnly Property Items As CheckedListBoxItemCollection
            Get
                Return m_items
            End Get
        End Property

        ''' <summary>
        ''' Appearance, LookAndFeel, BorderStyle, SuperTip and HotTrackItems are only kept here and
        ''' change nothing in how the list looks or behaves, unlike in DevExpress.
        ''' </summary>
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel()
        Public Shadows Property BorderStyle As BorderStyles
        Public Property SuperTip As DevExpress.Utils.SuperToolTip
        Public Property HotTrackItems As Boolean

        Public Shadows Event ItemCheck As DevExpress.XtraEditors.Controls.ItemCheckEventHandler

        Private Sub Items_Changed(sender As Object, e As EventArgs)
            m_syncing += 1
            Try
                MyBase.Items.Clear()
                For Each i As CheckedListBoxItem In m_items
                    MyBase.Items.Add(i, i.CheckState)
                Next
            Finally
                m_syncing -= 1
            End Try
        End Sub

        Private Sub Items_ItemCheckChanged(sender As Object, e As EventArgs)
            If m_syncing > 0 Then Return
            Dim i As Integer = m_items.IndexOf(DirectCast(sender, CheckedListBoxItem))
            If i >= 0 AndAlso i < MyBase.Items.Count Then SetItemCheckState(i, m_items(i).CheckState)
        End Sub

        Protected Overrides Sub OnItemCheck(ice As System.Windows.Forms.ItemCheckEventArgs)
            MyBase.OnItemCheck(ice)
            If m_syncing > 0 OrElse ice.Index < 0 OrElse ice.Index >= m_items.Count Then Return
            m_syncing += 1
            Try
                m_items(ice.Index).CheckState = ice.NewValue
            Finally
                m_syncing -= 1
            End Try
            RaiseEvent ItemCheck(Me, New DevExpress.XtraEditors.Controls.ItemCheckEventArgs(ice.Index, ice.NewValue))
        End Sub

        Public Sub CheckAll()
            For Each i As CheckedListBoxItem In m_items
                i.CheckState = CheckState.Checked
            Next
        End Sub

        Public Sub UnCheckAll()
            For Each i As CheckedListBoxItem In m_items
                i.CheckState = CheckState.Unchecked
            Next
        End Sub

        Public Function GetItemValue(index As Integer) As Object
            Return m_items(index).Value
        End Function

        Public ReadOnly Property ItemCount As Integer
            Get
                Return m_items.Count
            End Get
        End Property

        ''' <summary>
        ''' Nothing is deferred between BeginInit and EndInit in this stub, unlike DevExpress, which
        ''' holds off initialization until EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
