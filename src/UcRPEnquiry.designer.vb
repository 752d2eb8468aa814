<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRPEnquiry
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents grpTable As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblItem As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grpQueryText As DevExpress.XtraEditors.GroupControl
    Friend WithEvents pBody As DevExpress.XtraEditors.PanelControl
    Friend WithEvents grpField As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gcField As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gvColShow As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents gvColFieldName As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents MmeQuery As DevExpress.XtraEditors.MemoEdit
	Friend WithEvents pFitler As DevExpress.XtraEditors.PanelControl
	Friend WithEvents picEditFilter As DevExpress.XtraEditors.PictureEdit
	Friend WithEvents BtnExcel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnEnquiry As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grpTemplate As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LblTempID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblDescription As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblMode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbSelectType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtDescription As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CmbTemplate As FendarenControls.FendarenLookUpEdit
    Friend WithEvents txtTemplateID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dvpSave As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents btnDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PivotGCResult As DevExpress.XtraPivotGrid.PivotGridControl
	Friend WithEvents grpPrint As DevExpress.XtraEditors.GroupControl
	Friend WithEvents chkLogo As System.Windows.Forms.CheckBox
	Friend WithEvents lblLogo As DevExpress.XtraEditors.LabelControl
	Friend WithEvents lblMessage As DevExpress.XtraEditors.LabelControl
	Friend WithEvents txtMessage As DevExpress.XtraEditors.TextEdit
	Friend WithEvents btnPrint As DevExpress.XtraEditors.SimpleButton
	Friend WithEvents panelPrint As System.Windows.Forms.Panel
	Friend WithEvents PrintingSystemTray As DevExpress.XtraPrinting.PrintingSystem
	Friend WithEvents PrintableComponentLink1 As DevExpress.XtraPrinting.PrintableComponentLink
	Friend WithEvents cmbLayout As System.Windows.Forms.ComboBox
	Friend WithEvents cmbSize As System.Windows.Forms.ComboBox
	Friend WithEvents lblLayout As DevExpress.XtraEditors.LabelControl
	Friend WithEvents lblSize As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnChart As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkChart As System.Windows.Forms.CheckBox
    Friend WithEvents lblChart As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintableComponentLink2 As DevExpress.XtraPrinting.PrintableComponentLink
    Friend WithEvents BackgroundWorkerData As System.ComponentModel.BackgroundWorker
    Friend WithEvents chkBoxSelectAll As System.Windows.Forms.CheckBox
    Friend WithEvents grpChart As DevExpress.XtraEditors.GroupControl
    Friend WithEvents chartEnquiry As DevExpress.XtraCharts.ChartControl
    Friend WithEvents pChartOption As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnChartType As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDetach As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tempGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnPrintMain As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents grpData As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents pDataInfo As DevExpress.XtraEditors.PanelControl
    Friend WithEvents MemoEditTemp As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents picEditFilterOK As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents CmbItem As FendarenControls.FendarenLookUpEdit
    Friend WithEvents grdParam As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdParamView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents clmnParameter As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents clmnValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DataType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents grpParameter As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents picOkParameterBtn As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents gridResult As DevExpress.XtraGrid.GridControl
    Friend WithEvents GCGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents rbPivot As System.Windows.Forms.RadioButton
    Friend WithEvents rbGrid As System.Windows.Forms.RadioButton
    Friend WithEvents chkRawData As System.Windows.Forms.CheckBox
    Friend WithEvents SpinEditPage As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lblPagingDisplay As System.Windows.Forms.Label
    Friend WithEvents lblPagingPage As System.Windows.Forms.Label
    Friend WithEvents chkPaging As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents DateEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents RepositoryItemComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox

    Private labelLoading As New System.Windows.Forms.Label
    Private DsQuery As New System.Data.DataSet
    Private filterString As String
    Private multiPStr As String
    Private MultiPForm As New System.Windows.Forms.Form
    Private itemType As String
    Private Shared mainThreadId As Integer
    Private strSPName As String
    Private boolSPSchema As Boolean
    Private boolPivotOrGrid As Boolean
    Private totalRows As Integer
    Private page As Integer
End Class
