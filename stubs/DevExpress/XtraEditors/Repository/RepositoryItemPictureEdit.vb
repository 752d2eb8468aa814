' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit (settings of a picture editor).
Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemPictureEdit
        Inherits RepositoryItem
        Public Property SizeMode As DevExpress.XtraEditors.Controls.PictureSizeMode
        Public Property ShowCameraMenuItem As DevExpress.XtraEditors.Controls.CameraMenuItemVisibility
        Public Property PictureAlignment As System.Drawing.ContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Public Property ZoomPercent As Double = 100
        Public Property ShowScrollBars As Boolean
        Public Property ShowMenu As Boolean = True
        Public Property ShowZoomSubMenu As DevExpress.Utils.DefaultBoolean
        ''' <summary>
        ''' PictureStoreMode is an Integer in this stub, while DevExpress types it as an enum.
        ''' </summary>
        Public Property PictureStoreMode As Integer
        Public Property CustomHeight As Integer
    End Class
End Namespace
