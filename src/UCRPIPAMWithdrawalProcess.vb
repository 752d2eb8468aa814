' Declares the designer-maintained half of a partial DevExpress user control: its child controls
' and the cleanup of its component container. The fields cover a dock manager with one dock panel
' and that panel's content container, and a tab control with five tab pages. They also cover
' scrollable areas, labels, lookup editors, a radio group, a date editor, a calculator editor,
' check editors, buttons, and a grid with its view, columns and an in-place check editor. Dispose
' releases the component container first and then runs the base control's cleanup. In Visual
' Basic, Imports apply only to the file they appear in, and the FendarenControls import is what
' lets the FendarenLookUpEdit fields here resolve.
Imports FendarenServiceRef
Imports FendarenMultilingual
Imports Newtonsoft.Json
Imports FendarenControls

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class UCRPIPAMWithdrawalProcess
    Inherits DevExpress.XtraEditors.XtraUserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These fields are declared WithEvents so Handles clauses in the class bind to them. Assigning
    ''' a new instance to one of these fields moves its handlers to the new object and detaches them
    ''' from the old one.
    ''' </summary>
    Friend WithEvents DockManager1 As DevExpress.XtraBars.Docking.DockManager
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' A DockPanel shows its content through a ControlContainer, so controls meant to appear inside
    ''' DockPanel1 belong in DockPanel1_Container rather than directly in the panel.
    ''' </summary>
    Friend WithEvents DockPanel1 As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents DockPanel1_Container As DevExpress.XtraBars.Docking.ControlContainer
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents lblFundName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents rgType As DevExpress.XtraEditors.RadioGroup
    ''' <summary>
    ''' A DateEdit's EditValue is Nothing when the editor is empty, so code reading this value must
    ''' allow for that before treating it as a date.
    ''' </summary>
    Friend WithEvents dtpNotificationDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LblAmount As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' FendarenLookUpEdit is found through the FendarenControls import; removing that import would
    ''' stop this field and the other FendarenLookUpEdit fields from compiling.
    ''' </summary>
    Friend WithEvents cmbFundCode As FendarenLookUpEdit
    Friend WithEvents btnToGrid As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtFundName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblNotificationDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnBatchUpload As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnGenFile As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnNotification As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnRemove As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' The grid control shows its data through a view such as gvCapital. Each GridColumn field
    ''' below is only a column object, and it displays data only after it is added to a view's
    ''' Columns collection and its FieldName matches a field in the bound data.
    ''' </summary>
    Friend WithEvents gcCapital As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvCapital As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gvqFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvFundName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvNotificationDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvType As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A CalcEdit holds a number edited through a drop-down calculator, and its Value property
    ''' returns a Decimal, so amounts read from it keep decimal precision rather than floating-point
    ''' rounding.
    ''' </summary>
    Friend WithEvents txtAmount As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents gvStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvSelect As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A RepositoryItemCheckEdit is an editor setting rather than a standalone control, and it
    ''' takes effect only in the cells of a grid column whose ColumnEdit refers to it.
    ''' </summary>
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents gvRemark As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblRemark As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRemark As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmbBatch As FendarenLookUpEdit
    Friend WithEvents lblBatch As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gvqTempTrnID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvqBatchID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvExpMngFee As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvExpPerformanceFee As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvExpBankCharges As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents XtraScrollableControl2 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents cmbEnquiryBatch As FendarenLookUpEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnFRXMYR As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents XtraTabPage3 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnLoadAllS As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ceSelectAll As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbPrintBatch As FendarenLookUpEdit
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl3 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gvProcessDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvReportDateOne As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvReportDateTwo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvChequeNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvChequeDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents XtraTabPage4 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents lcNAV As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcExchgRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnChecker As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnEditUpdate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNotifApproval As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents XtraTabPage5 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gvCustFee As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cmbPayCurr As FendarenLookUpEdit
    Friend WithEvents cmbSettCurr As FendarenLookUpEdit
    Friend WithEvents lblPayCurr As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gvSettCurr As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvPayCurr As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvExpMaintenanceFee As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvExpWrapFee As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvInactive As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ceInactive As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ceWithdrawalFlag As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnUploadFinalResult As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose call, never from the
        ' finalizer path where disposing is False. The components field is Nothing until something
        ' assigns it, so the check avoids a null reference.
        If disposing AndAlso components IsNot Nothing Then
            ' Disposing the container disposes every component that was added to it, while child
            ' controls placed on this user control are disposed by the base call that follows.
            components.Dispose()
        End If
        ' This runs whether or not the branch above ran, so the base control's own cleanup always
        ' happens, even when components is Nothing.
        MyBase.Dispose(disposing)
    End Sub
End Class
