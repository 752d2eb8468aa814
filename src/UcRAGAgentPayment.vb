' Designer-generated half of a partial user control: it declares the editors, buttons, validation
' provider, tab page, grid bands and columns as fields, and overrides Dispose to release the
' component container. It also holds one DataTable field, OriginalSnapshot, that the rest of the
' class can read and write.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout
Imports FendarenCommonLib
Imports FendarenControls
Imports FendarenServiceRef.RS_SDFCP
Imports FendarenServiceRef.RS_SDFCP.DsProAgyBo

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRAGAgentPayment
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container may be Nothing, so it is checked before disposing; it is only
        ' disposed on an explicit Dispose call, not during finalization.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case, so the XtraUserControl releases its own resources
        ' whether or not a container exists.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets Handles clauses elsewhere in the class bind to these controls, and
    ''' reassigning a field moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents btnERev As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents dtpEPaymentDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents BtnEList As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbEAgentCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dvpList As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents xtpAgentPayment As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents btnEExcel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCommAdj As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnReport As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' Repository items are shared in-place editors that grid columns can reference.
    ''' </summary>
    Friend WithEvents txtTaxAmt As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents gccSWTHTaxRate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents txtRate As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents GridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gccSPaymentStatus As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gridBand2 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gridBand3 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gridBand4 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gridBand5 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gccSPayFlag As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccAgentName As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' Dim at class level makes a Private field that starts as Nothing, so code reading it must
    ''' allow for that before it is assigned.
    ''' </summary>
    Dim OriginalSnapshot As DataTable

End Class
