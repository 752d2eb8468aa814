' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.XtraOpenFileDialog (an OpenFileDialog).
Namespace DevExpress.XtraEditors
    Public Class XtraOpenFileDialog
        Inherits System.ComponentModel.Component
        ''' <summary>
        ''' Always shows the standard Windows Forms open-file dialog, not the skinned dialog that
        ''' DevExpress shows.
        ''' </summary>
        Private ReadOnly m_dialog As New System.Windows.Forms.OpenFileDialog()
        Public Sub New()
        End Sub
        Public Sub New(container As System.ComponentModel.IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        Public Property FileName As String
            Get
                Return m_dialog.FileName
            End Get
            Set(value As String)
                m_dialog.FileName = value
            End Set
        End Property
        Public ReadOnly Property FileNames As String()
            Get
                Return m_dialog.FileNames
            End Get
        End Property
        Public Property Filter As String
            Get
                Return m_dialog.Filter
            End Get
            Set(value As String)
                m_dialog.Filter = value
            End Set
        End Property
        Public Property FilterIndex As Integer
            Get
                Return m_dialog.FilterIndex
            End Get
            Set(value As Integer)
                m_dialog.FilterIndex = value
            End Set
        End Property
        Public Property Title As String
            Get
                Return m_dialog.Title
            End Get
            Set(value As String)
                m_dialog.Title = value
            End Set
        End Property
        Public Property InitialDirectory As String
            Get
                Return m_dialog.InitialDirectory
            End Get
            Set(value As String)
                m_dialog.InitialDirectory = value
            End Set
        End Property
        Public Property DefaultExt As String
            Get
                Return m_dialog.DefaultExt
            End Get
            Set(value As String)
                m_dialog.DefaultExt = value
            End Set
        End Property
        Public Property Multiselect As Boolean
            Get
                Return m_dialog.Multiselect
            End Get
            Set(value As Boolean)
                m_dialog.Multiselect = value
            End Set
        End Property
        Public Property RestoreDirectory As Boolean
            Get
                Return m_dialog.RestoreDirectory
            End Get
            Set(value As Boolean)
                m_dialog.RestoreDirectory = value
            End Set
        End Property
        Public Function ShowDialog() As System.Windows.Forms.DialogResult
            Return m_dialog.ShowDialog()
        End Function
        Public Function ShowDialog(owner As System.Windows.Forms.IWin32Window) As System.Windows.Forms.DialogResult
            Return m_dialog.ShowDialog(owner)
        End Function
    End Class
End Namespace
