' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.BarCheckItem (an item that toggles Checked when chosen).
Namespace DevExpress.XtraBars
    ''' <summary>
    ''' CheckedChanged fires only when Checked really changes, and passes a Nothing link.
    ''' </summary>
    Public Class BarCheckItem
        Inherits BarItem

        Private m_Checked As Boolean

        Public Property Checked As Boolean
            Get
                Return m_Checked
            End Get
            Set(value As Boolean)
                If m_Checked = value Then Return
                m_Checked = value
                RaiseEvent CheckedChanged(Me, New ItemClickEventArgs(Me, Nothing))
            End Set
        End Property

        Public Event CheckedChanged As ItemClickEventHandler

        Public Overrides Sub PerformClick(link As BarItemLink)
            If Not Enabled Then Return
            Checked = Not Checked
            MyBase.PerformClick(link)
        End Sub
    End Class
End Namespace
