<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCRPBatchNoAllocation
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.gccRollCost = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.gccAccDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccValueDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccGrossProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.gccNetProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCost = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccUnits = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccUpFrAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCommAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccBankCharges = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCpgUpFrAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAccCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCumUnits = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSettleID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCpgCommAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccGST = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccBankAcc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.gccOrderID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccServiceFee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridControlEdit = New DevExpress.XtraGrid.GridControl()
        Me.GridViewEdit = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccSelect = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEditSelect = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.gccTranID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccBatchID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTrnCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccVoucherID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LblBatchID = New DevExpress.XtraEditors.LabelControl()
        Me.DtpEndDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.chkAutoAssign = New DevExpress.XtraEditors.CheckEdit()
        Me.txtBatchID = New DevExpress.XtraEditors.TextEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbAccountCode = New FendarenControls.FendarenLookUpEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.dtpAccDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.ComboBoxEditTranCode = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LblHeader = New DevExpress.XtraEditors.LabelControl()
        Me.pHeader = New System.Windows.Forms.Panel()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControlEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEditSelect, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtpEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtpEndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.chkAutoAssign.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBatchID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.cmbAccountCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAccDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEditTranCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pHeader.SuspendLayout()
        Me.SuspendLayout()
        '
        'gccRollCost
        '
        Me.gccRollCost.AppearanceCell.BackColor = System.Drawing.Color.Transparent
        Me.gccRollCost.AppearanceCell.Options.UseBackColor = True
        Me.gccRollCost.Caption = "Roll Cost"
        Me.gccRollCost.FieldName = "RecalcTran"
        Me.gccRollCost.MinWidth = 24
        Me.gccRollCost.Name = "gccRollCost"
        Me.gccRollCost.OptionsColumn.AllowEdit = False
        Me.gccRollCost.Visible = True
        Me.gccRollCost.VisibleIndex = 21
        Me.gccRollCost.Width = 94
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'gccAccDate
        '
        Me.gccAccDate.AppearanceCell.BackColor = System.Drawing.Color.Transparent
        Me.gccAccDate.AppearanceCell.Options.UseBackColor = True
        Me.gccAccDate.Caption = "Acc Date"
        Me.gccAccDate.FieldName = "AccDate"
        Me.gccAccDate.MinWidth = 23
        Me.gccAccDate.Name = "gccAccDate"
        Me.gccAccDate.OptionsColumn.AllowEdit = False
        Me.gccAccDate.Visible = True
        Me.gccAccDate.VisibleIndex = 6
        Me.gccAccDate.Width = 87
        '
        'gccValueDate
        '
        Me.gccValueDate.AppearanceCell.BackColor = System.Drawing.Color.Transparent
        Me.gccValueDate.AppearanceCell.Options.UseBackColor = True
        Me.gccValueDate.Caption = "Value Date"
        Me.gccValueDate.FieldName = "ValueDate"
        Me.gccValueDate.MinWidth = 23
        Me.gccValueDate.Name = "gccValueDate"
        Me.gccValueDate.OptionsColumn.AllowEdit = False
        Me.gccValueDate.Visible = True
        Me.gccValueDate.VisibleIndex = 7
        Me.gccValueDate.Width = 87
        '
        'gccGrossProceed
        '
        Me.gccGrossProceed.Caption = "Gross Proceed"
        Me.gccGrossProceed.ColumnEdit = Me.RepositoryItemCalcEdit1
        Me.gccGrossProceed.FieldName = "SCGrossProceed"
        Me.gccGrossProceed.MinWidth = 23
        Me.gccGrossProceed.Name = "gccGrossProceed"
        Me.gccGrossProceed.OptionsColumn.AllowEdit = False
        Me.gccGrossProceed.Visible = True
        Me.gccGrossProceed.VisibleIndex = 8
        Me.gccGrossProceed.Width = 87
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'gccNetProceed
        '
        Me.gccNetProceed.AppearanceCell.BackColor = System.Drawing.Color.Transparent
        Me.gccNetProceed.AppearanceCell.Options.UseBackColor = True
        Me.gccNetProceed.Caption = "Net Proceed"
        Me.gccNetProceed.ColumnEdit = Me.RepositoryItemCalcEdit1
        Me.gccNetProceed.FieldName = "SCNetProceed"
        Me.gccNetProceed.MinWidth = 23
        Me.gccNetProceed.Name = "gccNetProceed"
        Me.gccNetProceed.OptionsColumn.AllowEdit = False
        Me.gccNetProceed.Visible = True
        Me.gccNetProceed.VisibleIndex = 9
        Me.gccNetProceed.Width = 87
        '
        'gccCost
        '
        Me.gccCost.AppearanceCell.BackColor = System.Drawing.Color.Transparent
        Me.gccCost.AppearanceCell.Options.UseBackColor = True
        Me.gccCost.Caption = "Cost"
        Me.gccCost.ColumnEdit = Me.RepositoryItemCalcEdit1
        Me.gccCost.FieldName = "CostSC"
        Me.gccCost.MinWidth = 23
        Me.gccCost.Name = "gccCost"
        Me.gccCost.OptionsColumn.AllowEdit = False
        Me.gccCost.Visible = True
        Me.gccCost.VisibleIndex = 10
        Me.gccCost.Width = 87
        '
        'gccUnits
        '
        Me.gccUnits.AppearanceCell.BackColor = System.Drawing.Color.Transparent
        Me.gccUnits.AppearanceCell.Options.UseBackColor = True
        Me.gccUnits.Caption = "Units"
        Me.gccUnits.ColumnEdit = Me.RepositoryItemCalcEdit1
        Me.gccUnits.FieldName = "UnitFaceValue"
        Me.gccUnits.MinWidth = 23
        Me.gccUnits.Name = "gccUnits"
        Me.gccUnits.OptionsColumn.AllowEdit = False
        Me.gccUnits.Visible = True
        Me.gccUnits.VisibleIndex = 11
        Me.gccUnits.Width = 87
        '
        'gccPrice
        '
        Me.gccPrice.AppearanceCell.BackColor = System.Drawing.Color.Transparent
        Me.gccPrice.AppearanceCell.Options.UseBackColor = True
        Me.gccPrice.Caption = "Price"
        Me.gccPrice.ColumnEdit = Me.RepositoryItemCalcEdit1
        Me.gccPrice.DisplayFormat.FormatString = "{0:n4}"
        Me.gccPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccPrice.FieldName = "TranPrice"
        Me.gccPrice.MinWidth = 23
        Me.gccPrice.Name = "gccPrice"
        Me.gccPrice.OptionsColumn.AllowEdit = False
        Me.gccPrice.Visible = True
        Me.gccPrice.VisibleIndex = 12
        Me.gccPrice.Width = 87
        '
        'gccUpFrAmt
        '
        Me.gccUpFrAmt.AppearanceCell.BackColor = System.Drawing.Color.Transparent
        Me.gccUpFrAmt.AppearanceCell.Options.UseBackColor = True
        Me.gccUpFrAmt.Caption = "UPFront Amt"
        Me.gccUpFrAmt.ColumnEdit = Me.RepositoryItemCalcEdit1
        Me.gccUpFrAmt.FieldName = "UPFrCharAmt"
        Me.gccUpFrAmt.MinWidth = 23
        Me.gccUpFrAmt.Name = "gccUpFrAmt"
        Me.gccUpFrAmt.OptionsColumn.AllowEdit = False
        Me.gccUpFrAmt.Visible = True
        Me.gccUpFrAmt.VisibleIndex = 13
        Me.gccUpFrAmt.Width = 87
        '
        'gccCommAmt
        '
        Me.gccCommAmt.AppearanceCell.BackColor = System.Drawing.Color.Transparent
        Me.gccCommAmt.AppearanceCell.Options.UseBackColor = True
        Me.gccCommAmt.Caption = "Comm Amt"
        Me.gccCommAmt.ColumnEdit = Me.RepositoryItemCalcEdit1
        Me.gccCommAmt.FieldName = "BaseCommAmt"
        Me.gccCommAmt.MinWidth = 23
        Me.gccCommAmt.Name = "gccCommAmt"
        Me.gccCommAmt.OptionsColumn.AllowEdit = False
        Me.gccCommAmt.Visible = True
        Me.gccCommAmt.VisibleIndex = 14
        Me.gccCommAmt.Width = 87
        '
        'gccBankCharges
        '
        Me.gccBankCharges.AppearanceCell.BackColor = System.Drawing.Color.Transparent
        Me.gccBankCharges.AppearanceCell.Options.UseBackColor = True
        Me.gccBankCharges.Caption = "Other Fee"
        Me.gccBankCharges.ColumnEdit = Me.RepositoryItemCalcEdit1
        Me.gccBankCharges.FieldName = "OtherFee"
        Me.gccBankCharges.MinWidth = 23
        Me.gccBankCharges.Name = "gccBankCharges"
        Me.gccBankCharges.OptionsColumn.AllowEdit = False
        Me.gccBankCharges.Visible = True
        Me.gccBankCharges.VisibleIndex = 15
        Me.gccBankCharges.Width = 87
        '
        'gccCpgUpFrAmt
        '
        Me.gccCpgUpFrAmt.AppearanceCell.BackColor = System.Drawing.Color.Transparent
        Me.gccCpgUpFrAmt.AppearanceCell.Options.UseBackColor = True
        Me.gccCpgUpFrAmt.Caption = "Cpg UpFront Amt"
        Me.gccCpgUpFrAmt.ColumnEdit = Me.RepositoryItemCalcEdit1
        Me.gccCpgUpFrAmt.FieldName = "CpgUpFrAmt"
        Me.gccCpgUpFrAmt.MinWidth = 24
        Me.gccCpgUpFrAmt.Name = "gccCpgUpFrAmt"
        Me.gccCpgUpFrAmt.OptionsColumn.AllowEdit = False
        Me.gccCpgUpFrAmt.Visible = True
        Me.gccCpgUpFrAmt.VisibleIndex = 16
        Me.gccCpgUpFrAmt.Width = 94
        '
        'gccAccCode
        '
        Me.gccAccCode.Caption = "Account Code"
        Me.gccAccCode.FieldName = "qFundCode"
        Me.gccAccCode.MinWidth = 23
        Me.gccAccCode.Name = "gccAccCode"
        Me.gccAccCode.OptionsColumn.AllowEdit = False
        Me.gccAccCode.Visible = True
        Me.gccAccCode.VisibleIndex = 5
        Me.gccAccCode.Width = 87
        '
        'gccCumUnits
        '
        Me.gccCumUnits.AppearanceCell.BackColor = System.Drawing.Color.Transparent
        Me.gccCumUnits.AppearanceCell.Options.UseBackColor = True
        Me.gccCumUnits.Caption = "Cum Units"
        Me.gccCumUnits.ColumnEdit = Me.RepositoryItemCalcEdit1
        Me.gccCumUnits.FieldName = "CummFV"
        Me.gccCumUnits.MinWidth = 23
        Me.gccCumUnits.Name = "gccCumUnits"
        Me.gccCumUnits.OptionsColumn.AllowEdit = False
        Me.gccCumUnits.Visible = True
        Me.gccCumUnits.VisibleIndex = 17
        Me.gccCumUnits.Width = 87
        '
        'gccSettleID
        '
        Me.gccSettleID.AppearanceCell.BackColor = System.Drawing.Color.Transparent
        Me.gccSettleID.AppearanceCell.Options.UseBackColor = True
        Me.gccSettleID.Caption = "Settle ID"
        Me.gccSettleID.FieldName = "SettleID"
        Me.gccSettleID.MinWidth = 24
        Me.gccSettleID.Name = "gccSettleID"
        Me.gccSettleID.OptionsColumn.AllowEdit = False
        Me.gccSettleID.Visible = True
        Me.gccSettleID.VisibleIndex = 22
        Me.gccSettleID.Width = 94
        '
        'gccCpgCommAmt
        '
        Me.gccCpgCommAmt.AppearanceCell.BackColor = System.Drawing.Color.Transparent
        Me.gccCpgCommAmt.AppearanceCell.Options.UseBackColor = True
        Me.gccCpgCommAmt.Caption = "Cpg Comm Amt"
        Me.gccCpgCommAmt.ColumnEdit = Me.RepositoryItemCalcEdit1
        Me.gccCpgCommAmt.FieldName = "CpgCommAmt"
        Me.gccCpgCommAmt.MinWidth = 24
        Me.gccCpgCommAmt.Name = "gccCpgCommAmt"
        Me.gccCpgCommAmt.OptionsColumn.AllowEdit = False
        Me.gccCpgCommAmt.Visible = True
        Me.gccCpgCommAmt.VisibleIndex = 19
        Me.gccCpgCommAmt.Width = 87
        '
        'gccGST
        '
        Me.gccGST.AppearanceCell.BackColor = System.Drawing.Color.Transparent
        Me.gccGST.AppearanceCell.Options.UseBackColor = True
        Me.gccGST.Caption = "GST Amount"
        Me.gccGST.ColumnEdit = Me.RepositoryItemCalcEdit1
        Me.gccGST.FieldName = "VAT"
        Me.gccGST.MinWidth = 24
        Me.gccGST.Name = "gccGST"
        Me.gccGST.OptionsColumn.AllowEdit = False
        Me.gccGST.Visible = True
        Me.gccGST.VisibleIndex = 20
        Me.gccGST.Width = 87
        '
        'gccBankAcc
        '
        Me.gccBankAcc.AppearanceCell.BackColor = System.Drawing.Color.Transparent
        Me.gccBankAcc.AppearanceCell.Options.UseBackColor = True
        Me.gccBankAcc.Caption = "Bank Acc"
        Me.gccBankAcc.FieldName = "qBankAccNo"
        Me.gccBankAcc.MinWidth = 24
        Me.gccBankAcc.Name = "gccBankAcc"
        Me.gccBankAcc.OptionsColumn.AllowEdit = False
        Me.gccBankAcc.Visible = True
        Me.gccBankAcc.VisibleIndex = 23
        Me.gccBankAcc.Width = 94
        '
        'RepositoryItemComboBox1
        '
        Me.RepositoryItemComboBox1.AutoHeight = False
        Me.RepositoryItemComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        '
        'gccOrderID
        '
        Me.gccOrderID.AppearanceCell.BackColor = System.Drawing.Color.Transparent
        Me.gccOrderID.AppearanceCell.Options.UseBackColor = True
        Me.gccOrderID.Caption = "Parcel ID"
        Me.gccOrderID.FieldName = "ParcelID"
        Me.gccOrderID.MinWidth = 24
        Me.gccOrderID.Name = "gccOrderID"
        Me.gccOrderID.OptionsColumn.AllowEdit = False
        Me.gccOrderID.Visible = True
        Me.gccOrderID.VisibleIndex = 24
        Me.gccOrderID.Width = 94
        '
        'gccServiceFee
        '
        Me.gccServiceFee.AppearanceCell.BackColor = System.Drawing.Color.Transparent
        Me.gccServiceFee.AppearanceCell.Options.UseBackColor = True
        Me.gccServiceFee.Caption = "Service Fee"
        Me.gccServiceFee.ColumnEdit = Me.RepositoryItemCalcEdit1
        Me.gccServiceFee.FieldName = "ServiceFee"
        Me.gccServiceFee.MinWidth = 23
        Me.gccServiceFee.Name = "gccServiceFee"
        Me.gccServiceFee.OptionsColumn.AllowEdit = False
        Me.gccServiceFee.Visible = True
        Me.gccServiceFee.VisibleIndex = 18
        Me.gccServiceFee.Width = 87
        '
        'gccFundCode
        '
        Me.gccFundCode.Caption = "Fund Code"
        Me.gccFundCode.FieldName = "qStockCode"
        Me.gccFundCode.MinWidth = 23
        Me.gccFundCode.Name = "gccFundCode"
        Me.gccFundCode.OptionsColumn.AllowEdit = False
        Me.gccFundCode.Visible = True
        Me.gccFundCode.VisibleIndex = 4
        Me.gccFundCode.Width = 87
        '
        'GridControlEdit
        '
        Me.GridControlEdit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControlEdit.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControlEdit.Location = New System.Drawing.Point(0, 296)
        Me.GridControlEdit.MainView = Me.GridViewEdit
        Me.GridControlEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControlEdit.Name = "GridControlEdit"
        Me.GridControlEdit.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit1, Me.RepositoryItemComboBox1, Me.RepositoryItemCheckEdit1})
        Me.GridControlEdit.Size = New System.Drawing.Size(978, 303)
        Me.GridControlEdit.TabIndex = 13
        Me.GridControlEdit.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewEdit})
        '
        'GridViewEdit
        '
        Me.GridViewEdit.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccSelect, Me.gccTranID, Me.gccBatchID, Me.gccTrnCode, Me.gccFundCode, Me.gccAccCode, Me.gccAccDate, Me.gccValueDate, Me.gccGrossProceed, Me.gccNetProceed, Me.gccCost, Me.gccUnits, Me.gccPrice, Me.gccUpFrAmt, Me.gccCommAmt, Me.gccBankCharges, Me.gccCpgUpFrAmt, Me.gccCumUnits, Me.gccServiceFee, Me.gccSettleID, Me.gccCpgCommAmt, Me.gccGST, Me.gccRollCost, Me.gccBankAcc, Me.gccOrderID, Me.gccVoucherID})
        Me.GridViewEdit.DetailHeight = 431
        Me.GridViewEdit.GridControl = Me.GridControlEdit
        Me.GridViewEdit.Name = "GridViewEdit"
        Me.GridViewEdit.OptionsFilter.DefaultFilterEditorView = DevExpress.XtraEditors.FilterEditorViewMode.TextAndVisual
        Me.GridViewEdit.OptionsFilter.UseNewCustomFilterDialog = True
        Me.GridViewEdit.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridViewEdit.OptionsView.ColumnAutoWidth = False
        Me.GridViewEdit.OptionsView.ShowGroupPanel = False
        Me.GridViewEdit.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gccTranID, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'gccSelect
        '
        Me.gccSelect.Caption = "Select"
        Me.gccSelect.ColumnEdit = Me.RepositoryItemCheckEditSelect
        Me.gccSelect.FieldName = "Select"
        Me.gccSelect.MinWidth = 23
        Me.gccSelect.Name = "gccSelect"
        Me.gccSelect.Visible = True
        Me.gccSelect.VisibleIndex = 0
        Me.gccSelect.Width = 87
        '
        'RepositoryItemCheckEditSelect
        '
        Me.RepositoryItemCheckEditSelect.AutoHeight = False
        Me.RepositoryItemCheckEditSelect.Name = "RepositoryItemCheckEditSelect"
        '
        'gccTranID
        '
        Me.gccTranID.Caption = "Tran ID"
        Me.gccTranID.FieldName = "qEventTrxID"
        Me.gccTranID.MinWidth = 23
        Me.gccTranID.Name = "gccTranID"
        Me.gccTranID.OptionsColumn.AllowEdit = False
        Me.gccTranID.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        Me.gccTranID.Visible = True
        Me.gccTranID.VisibleIndex = 1
        Me.gccTranID.Width = 87
        '
        'gccBatchID
        '
        Me.gccBatchID.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccBatchID.AppearanceCell.Options.UseBackColor = True
        Me.gccBatchID.Caption = "Batch ID"
        Me.gccBatchID.FieldName = "ContractNote"
        Me.gccBatchID.MinWidth = 23
        Me.gccBatchID.Name = "gccBatchID"
        Me.gccBatchID.OptionsColumn.ReadOnly = True
        Me.gccBatchID.Visible = True
        Me.gccBatchID.VisibleIndex = 2
        Me.gccBatchID.Width = 87
        '
        'gccTrnCode
        '
        Me.gccTrnCode.Caption = "Trn Code"
        Me.gccTrnCode.FieldName = "qTrnCode"
        Me.gccTrnCode.MinWidth = 23
        Me.gccTrnCode.Name = "gccTrnCode"
        Me.gccTrnCode.OptionsColumn.AllowEdit = False
        Me.gccTrnCode.Visible = True
        Me.gccTrnCode.VisibleIndex = 3
        Me.gccTrnCode.Width = 87
        '
        'gccVoucherID
        '
        Me.gccVoucherID.AppearanceCell.BackColor = System.Drawing.Color.Transparent
        Me.gccVoucherID.AppearanceCell.Options.UseBackColor = True
        Me.gccVoucherID.Caption = "Voucher ID"
        Me.gccVoucherID.FieldName = "qVoucherID"
        Me.gccVoucherID.MinWidth = 25
        Me.gccVoucherID.Name = "gccVoucherID"
        Me.gccVoucherID.OptionsColumn.AllowEdit = False
        Me.gccVoucherID.Visible = True
        Me.gccVoucherID.VisibleIndex = 25
        Me.gccVoucherID.Width = 58
        '
        'LblBatchID
        '
        Me.LblBatchID.Location = New System.Drawing.Point(17, 21)
        Me.LblBatchID.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblBatchID.Name = "LblBatchID"
        Me.LblBatchID.Size = New System.Drawing.Size(47, 16)
        Me.LblBatchID.TabIndex = 7
        Me.LblBatchID.Text = "Batch ID"
        '
        'DtpEndDate
        '
        Me.DtpEndDate.EditValue = Nothing
        Me.DtpEndDate.EnterMoveNextControl = True
        Me.DtpEndDate.Location = New System.Drawing.Point(110, 111)
        Me.DtpEndDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DtpEndDate.Name = "DtpEndDate"
        Me.DtpEndDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DtpEndDate.Properties.Appearance.Options.UseBackColor = True
        Me.DtpEndDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtpEndDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DtpEndDate.Size = New System.Drawing.Size(147, 22)
        Me.DtpEndDate.TabIndex = 38
        Me.DtpEndDate.ToolTip = "All the Transaction greater than this date will be downloaded"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(31, 114)
        Me.LabelControl7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(51, 16)
        Me.LabelControl7.TabIndex = 37
        Me.LabelControl7.Text = "End Date"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.PanelControl2)
        Me.GroupControl1.Controls.Add(Me.DtpEndDate)
        Me.GroupControl1.Controls.Add(Me.LabelControl7)
        Me.GroupControl1.Controls.Add(Me.PanelControl1)
        Me.GroupControl1.Controls.Add(Me.cmbAccountCode)
        Me.GroupControl1.Controls.Add(Me.LabelControl4)
        Me.GroupControl1.Controls.Add(Me.cmbFundCode)
        Me.GroupControl1.Controls.Add(Me.LabelControl3)
        Me.GroupControl1.Controls.Add(Me.dtpAccDate)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.ComboBoxEditTranCode)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl1.Location = New System.Drawing.Point(0, 65)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(978, 231)
        Me.GroupControl1.TabIndex = 12
        Me.GroupControl1.Text = "Filter Criteria"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.chkAutoAssign)
        Me.PanelControl2.Controls.Add(Me.txtBatchID)
        Me.PanelControl2.Controls.Add(Me.LblBatchID)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl2.Location = New System.Drawing.Point(639, 28)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(337, 154)
        Me.PanelControl2.TabIndex = 39
        '
        'chkAutoAssign
        '
        Me.chkAutoAssign.Location = New System.Drawing.Point(88, 52)
        Me.chkAutoAssign.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkAutoAssign.Name = "chkAutoAssign"
        Me.chkAutoAssign.Properties.AutoWidth = True
        Me.chkAutoAssign.Properties.Caption = "Auto Assign Batch ID?"
        Me.chkAutoAssign.Size = New System.Drawing.Size(149, 21)
        Me.chkAutoAssign.TabIndex = 22
        '
        'txtBatchID
        '
        Me.txtBatchID.Location = New System.Drawing.Point(88, 19)
        Me.txtBatchID.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtBatchID.Name = "txtBatchID"
        Me.txtBatchID.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtBatchID.Properties.Appearance.Options.UseBackColor = True
        Me.txtBatchID.Properties.MaxLength = 19
        Me.txtBatchID.Size = New System.Drawing.Size(211, 22)
        Me.txtBatchID.TabIndex = 8
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.BtnSave)
        Me.PanelControl1.Controls.Add(Me.btnRefresh)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(2, 182)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(974, 47)
        Me.PanelControl1.TabIndex = 34
        '
        'BtnSave
        '
        Me.BtnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSave.Location = New System.Drawing.Point(839, 2)
        Me.BtnSave.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(133, 43)
        Me.BtnSave.TabIndex = 32
        Me.BtnSave.Text = "Save"
        '
        'btnRefresh
        '
        Me.btnRefresh.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnRefresh.Location = New System.Drawing.Point(2, 2)
        Me.btnRefresh.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(133, 43)
        Me.btnRefresh.TabIndex = 33
        Me.btnRefresh.Text = "Refresh"
        '
        'cmbAccountCode
        '
        Me.cmbAccountCode.Location = New System.Drawing.Point(411, 74)
        Me.cmbAccountCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbAccountCode.Name = "cmbAccountCode"
        Me.cmbAccountCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.cmbAccountCode.Properties.DropDownRows = 8
        Me.cmbAccountCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbAccountCode.Properties.HotTrackItems = False
        Me.cmbAccountCode.Properties.NullText = ""
        Me.cmbAccountCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbAccountCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbAccountCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbAccountCode.Size = New System.Drawing.Size(147, 22)
        Me.cmbAccountCode.TabIndex = 28
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(304, 78)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(78, 16)
        Me.LabelControl4.TabIndex = 27
        Me.LabelControl4.Text = "Account Code"
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(411, 42)
        Me.cmbFundCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(147, 22)
        Me.cmbFundCode.TabIndex = 26
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(304, 50)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(92, 16)
        Me.LabelControl3.TabIndex = 9
        Me.LabelControl3.Text = "Port. Fund Code"
        '
        'dtpAccDate
        '
        Me.dtpAccDate.EditValue = Nothing
        Me.dtpAccDate.EnterMoveNextControl = True
        Me.dtpAccDate.Location = New System.Drawing.Point(110, 79)
        Me.dtpAccDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpAccDate.Name = "dtpAccDate"
        Me.dtpAccDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpAccDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpAccDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpAccDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpAccDate.Size = New System.Drawing.Size(147, 22)
        Me.dtpAccDate.TabIndex = 8
        Me.dtpAccDate.ToolTip = "All the Transaction greater than this date will be downloaded"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(31, 82)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(58, 16)
        Me.LabelControl2.TabIndex = 7
        Me.LabelControl2.Text = "Start Date"
        '
        'ComboBoxEditTranCode
        '
        Me.ComboBoxEditTranCode.Location = New System.Drawing.Point(110, 47)
        Me.ComboBoxEditTranCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboBoxEditTranCode.Name = "ComboBoxEditTranCode"
        Me.ComboBoxEditTranCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ComboBoxEditTranCode.Properties.Appearance.Options.UseBackColor = True
        Me.ComboBoxEditTranCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEditTranCode.Properties.Items.AddRange(New Object() {"ALL", "UP", "UR", "SI", "SO", "DI", "DR", "TI", "TO"})
        Me.ComboBoxEditTranCode.Size = New System.Drawing.Size(90, 22)
        Me.ComboBoxEditTranCode.TabIndex = 6
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(31, 50)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(60, 16)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Tran Code"
        '
        'LblHeader
        '
        Me.LblHeader.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHeader.Appearance.ForeColor = System.Drawing.Color.White
        Me.LblHeader.Appearance.Options.UseFont = True
        Me.LblHeader.Appearance.Options.UseForeColor = True
        Me.LblHeader.Location = New System.Drawing.Point(13, 13)
        Me.LblHeader.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblHeader.Name = "LblHeader"
        Me.LblHeader.Size = New System.Drawing.Size(158, 28)
        Me.LblHeader.TabIndex = 0
        Me.LblHeader.Text = "Batch ID Allocation"
        '
        'pHeader
        '
        Me.pHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(163, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.pHeader.Controls.Add(Me.LblHeader)
        Me.pHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pHeader.Location = New System.Drawing.Point(0, 0)
        Me.pHeader.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.pHeader.Name = "pHeader"
        Me.pHeader.Size = New System.Drawing.Size(978, 65)
        Me.pHeader.TabIndex = 11
        '
        'UCRPBatchNoAllocation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridControlEdit)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.pHeader)
        Me.Name = "UCRPBatchNoAllocation"
        Me.Size = New System.Drawing.Size(978, 599)
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControlEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEditSelect, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtpEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtpEndDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.chkAutoAssign.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBatchID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.cmbAccountCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAccDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEditTranCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pHeader.ResumeLayout(False)
        Me.pHeader.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gccRollCost As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents gccAccDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccValueDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccGrossProceed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents gccNetProceed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCost As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccUnits As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccUpFrAmt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCommAmt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccBankCharges As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCpgUpFrAmt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccAccCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCumUnits As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccSettleID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCpgCommAmt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccGST As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccBankAcc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents gccOrderID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccServiceFee As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridControlEdit As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewEdit As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gccSelect As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEditSelect As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents gccTranID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccBatchID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccTrnCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LblBatchID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DtpEndDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents chkAutoAssign As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtBatchID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbAccountCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpAccDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ComboBoxEditTranCode As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblHeader As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pHeader As Panel
    Friend WithEvents gccVoucherID As DevExpress.XtraGrid.Columns.GridColumn
End Class
