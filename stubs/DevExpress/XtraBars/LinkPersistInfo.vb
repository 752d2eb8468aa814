' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.LinkPersistInfo (a designer's record of one link).
Imports System.Drawing

Namespace DevExpress.XtraBars
    Public Class LinkPersistInfo
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub

        Public Sub New(item As BarItem, beginGroup As Boolean)
            Me.Item = item
            Me.BeginGroup = beginGroup
        End Sub

        Public Sub New(userDefine As BarLinkUserDefines, item As BarItem, caption As String)
            Me.Item = item
        End Sub

        Public Sub New(userDefine As BarLinkUserDefines, item As BarItem, paintStyle As BarItemPaintStyle)
            Me.Item = item
        End Sub

        Public Sub New(userDefine As BarLinkUserDefines, item As BarItem, caption As String, beginGroup As Boolean, mostRecentlyUsed As Boolean, visible As Boolean, width As Integer, glyph As Image, paintStyle As BarItemPaintStyle, keyTip As String, dropDownKeyTip As String)
            Me.Item = item
            Me.BeginGroup = beginGroup
        End Sub

        Public Property Item As BarItem
        Public Property BeginGroup As Boolean
    End Class
End Namespace
