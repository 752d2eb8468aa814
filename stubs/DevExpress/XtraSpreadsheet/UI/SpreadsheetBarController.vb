' Stand-in for the DevExpress WinForms suite: DevExpress.XtraSpreadsheet.UI.SpreadsheetBarController.
Namespace DevExpress.XtraSpreadsheet.UI
    Public Class SpreadsheetBarController
        Inherits System.ComponentModel.Component
        Implements System.ComponentModel.ISupportInitialize

        Public Sub New()
        End Sub

        Public Sub New(container As System.ComponentModel.IContainer)
            container.Add(Me)
        End Sub

        ''' <summary>
        ''' Items are only listed in this stub; nothing links them to Control's commands.
        ''' </summary>
        Public ReadOnly Property BarItems As New List(Of DevExpress.XtraBars.BarItem)
        Public Property Control As DevExpress.XtraSpreadsheet.SpreadsheetControl

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
