' Declares, as WithEvents fields of a DevExpress XtraForm, the controls this form works with: a
' grid view with its columns, a tool strip of action buttons and separators, and a combo box,
' label and button for a threshold tier. Because the fields are WithEvents, any method with a
' Handles clause on one of them is attached whenever that field is assigned.
Imports FendarenMultilingual.Language

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FormLimitWizard
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The designer rewrites this declaration list, so manual changes in this file can be lost when
    ''' the form is saved from the designer. Designer-created non-visual components are placed in
    ''' this container so they can be disposed together with the form.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Reassigning a WithEvents field moves its Handles-clause handlers from the old object to the
    ''' new one, and setting it to Nothing detaches them.
    ''' </summary>
    Friend WithEvents GridViewAL As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ToolStrip3 As System.Windows.Forms.ToolStrip
    ''' <summary>
    ''' The button fields are the likely targets of click handlers, so renaming one means updating
    ''' every Handles clause that names it.
    ''' </summary>
    Friend WithEvents BtnALNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator28 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BtnALRefresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator29 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BtnALEdit As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtnALDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator30 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BtnALExcel As System.Windows.Forms.ToolStripButton
    Friend WithEvents CmbThresholdAlertLevel As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblThresholdTier As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BtnSetupTier As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' Each grid column is a separate field, so code can refer to a column directly by name rather
    ''' than looking it up in the view's column collection.
    ''' </summary>
    Friend WithEvents gvColLFValueField As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColLFGValueField As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColALUser As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColALAssetClass As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColALCompanyID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColALApprovalLimit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColALActiveFlag As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColLFGDenominatorUDV As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColLFDenoUDV As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColLTDenoUDV As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColLTValueField As DevExpress.XtraGrid.Columns.GridColumn

End Class
