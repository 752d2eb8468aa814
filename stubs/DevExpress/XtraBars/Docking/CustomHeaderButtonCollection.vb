' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.Docking.CustomHeaderButtonCollection.
Namespace DevExpress.XtraBars.Docking
    Public Class CustomHeaderButtonCollection
        Inherits System.Collections.ObjectModel.Collection(Of DevExpress.XtraBars.Docking2010.IButton)

        Private ReadOnly m_Panel As DockPanel

        Public Sub New(panel As DockPanel)
            m_Panel = panel
        End Sub

        ''' <summary>
        ''' Removing or replacing a button leaves its header button shown here, unlike DevExpress.
        ''' </summary>
        Protected Overrides Sub InsertItem(index As Integer, item As DevExpress.XtraBars.Docking2010.IButton)
            MyBase.InsertItem(index, item)
            If TypeOf item Is CustomHeaderButton Then m_Panel.AddHeaderButton(DirectCast(item, CustomHeaderButton))
        End Sub

        Public Sub AddRange(buttons As DevExpress.XtraBars.Docking2010.IButton())
            For Each b In buttons
                Add(b)
            Next
        End Sub
    End Class
End Namespace
