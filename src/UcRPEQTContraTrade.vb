Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports FendarenServiceRef
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class UcRPEQTContraTrade
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container is released only on an explicit Dispose call, not from a
        ' finalizer. It stays Nothing when the designer added no non-visual components, so the
        ' check guards against a null dereference.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs whether or not components exists, so child controls and the window
        ' handle are always released.
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemCalcEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemCalcEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemCalcEdit4 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents gvTranAmortAccre As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColVATF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColSalesTax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColTransactionLevy As DevExpress.XtraGrid.Columns.GridColumn

    'Data to be used
    ''' <summary>
    ''' The array is not allocated by this declaration and stays Nothing until assigned, so check it
    ''' before indexing or reading its length.
    ''' </summary>
    Dim objValidate() As Object
End Class
