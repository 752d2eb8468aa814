' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.ProgressBarControl (a ProgressBar; EditValue and Position are its value).
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors
    Public Class ProgressBarControl
        Inherits BaseEdit

        Public Sub New()
            MyBase.New()
            m_editValue = 0
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemProgressBar()
        End Function

        Protected Overrides Function CreateInnerControl() As Control
            Return New ProgressBar()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemProgressBar
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemProgressBar)
            End Get
        End Property

        Protected Overrides Sub UpdateDisplay()
            Dim b As ProgressBar = TryCast(m_inner, ProgressBar)
            If b Is Nothing Then Return
            b.Minimum = Properties.Minimum
            b.Maximum = Math.Max(Properties.Minimum, Properties.Maximum)
            b.Value = Math.Min(Math.Max(Position, b.Minimum), b.Maximum)
        End Sub

        Public Property Position As Integer
            Get
                If m_editValue Is Nothing OrElse IsDBNull(m_editValue) Then Return 0
                Dim i As Integer
                Integer.TryParse(m_editValue.ToString(), i)
                Return i
            End Get
            Set(value As Integer)
                EditValue = value
            End Set
        End Property

        Public Sub PerformStep()
            Position = Math.Min(Position + Properties.Step, Properties.Maximum)
        End Sub

        Public Sub Increment(value As Integer)
            Position = Math.Min(Position + value, Properties.Maximum)
        End Sub

        Public Sub Decrement(value As Integer)
            Position = Math.Max(Position - value, Properties.Minimum)
        End Sub
    End Class
End Namespace
