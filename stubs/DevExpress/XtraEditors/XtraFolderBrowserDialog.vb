' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.XtraFolderBrowserDialog (a FolderBrowserDialog).
Namespace DevExpress.XtraEditors
    Public Class XtraFolderBrowserDialog
        Inherits System.ComponentModel.Component
        Private ReadOnly m_dialog As New System.Windows.Forms.FolderBrowserDialog()
        Public Property SelectedPath As String
            Get
                Return m_dialog.SelectedPath
            End Get
            Set(value As String)
                m_dialog.SelectedPath = value
            End Set
        End Property
        Public Property Description As String
            Get
                Return m_dialog.Description
            End Get
            Set(value As String)
                m_dialog.Description = value
            End Set
        End Property
        Public Property ShowNewFolderButton As Boolean
            Get
                Return m_dialog.ShowNewFolderButton
            End Get
            Set(value As Boolean)
                m_dialog.ShowNewFolderButton = value
            End Set
        End Property
        ''' <summary>
        ''' This value is only kept, so the dialog shown never gets it, whereas the DevExpress
        ''' dialog shows Title in its caption.
        ''' </summary>
        Public Property Title As String
        Public Property DialogStyle As DevExpress.Utils.CommonDialogs.FolderBrowserDialogStyle
        Public Function ShowDialog() As System.Windows.Forms.DialogResult
            Return m_dialog.ShowDialog()
        End Function
        Public Function ShowDialog(owner As System.Windows.Forms.IWin32Window) As System.Windows.Forms.DialogResult
            Return m_dialog.ShowDialog(owner)
        End Function
    End Class
End Namespace
