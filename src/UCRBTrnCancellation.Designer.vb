<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCRBTrnCancellation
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GcBndTrnCancellation = New DevExpress.XtraEditors.GroupControl()
        Me.btnEnquiry = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbFund = New FendarenControls.FendarenLookUpEdit()
        Me.cmbStock = New FendarenControls.FendarenLookUpEdit()
        Me.LblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.lblStock = New DevExpress.XtraEditors.LabelControl()
        Me.CmbTranType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LblTransactionType = New DevExpress.XtraEditors.LabelControl()
        Me.gcBond = New DevExpress.XtraGrid.GridControl()
        Me.gcBondView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccCheck = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.gvColTranID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccStock = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccUnitFaceValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSCProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAccInt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccMaturity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColCoupon = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColYield = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColCounterParty = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColUploadFlag = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColBreachID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCmbFundCode = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnCancelTrn = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.GcBndTrnCancellation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GcBndTrnCancellation.SuspendLayout()
        CType(Me.cmbFund.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbStock.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbTranType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcBond, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcBondView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccCmbFundCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GcBndTrnCancellation
        '
        Me.GcBndTrnCancellation.Controls.Add(Me.btnEnquiry)
        Me.GcBndTrnCancellation.Controls.Add(Me.cmbFund)
        Me.GcBndTrnCancellation.Controls.Add(Me.cmbStock)
        Me.GcBndTrnCancellation.Controls.Add(Me.LblFundCode)
        Me.GcBndTrnCancellation.Controls.Add(Me.lblStock)
        Me.GcBndTrnCancellation.Controls.Add(Me.CmbTranType)
        Me.GcBndTrnCancellation.Controls.Add(Me.LblTransactionType)
        Me.GcBndTrnCancellation.Dock = System.Windows.Forms.DockStyle.Top
        Me.GcBndTrnCancellation.Location = New System.Drawing.Point(0, 0)
        Me.GcBndTrnCancellation.Name = "GcBndTrnCancellation"
        Me.GcBndTrnCancellation.Size = New System.Drawing.Size(848, 109)
        Me.GcBndTrnCancellation.TabIndex = 40
        Me.GcBndTrnCancellation.Text = "GcBndTrnCancellation"
        '
        'btnEnquiry
        '
        Me.btnEnquiry.ImageOptions.Image = My.Resources.Resources.Fendaren_Search
        Me.btnEnquiry.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnEnquiry.Location = New System.Drawing.Point(291, 48)
        Me.btnEnquiry.Name = "btnEnquiry"
        Me.btnEnquiry.Size = New System.Drawing.Size(89, 56)
        Me.btnEnquiry.TabIndex = 3
        Me.btnEnquiry.Text = "btnEnquiry"
        '
        'cmbFund
        '
        Me.cmbFund.Location = New System.Drawing.Point(121, 55)
        Me.cmbFund.Name = "cmbFund"
        Me.cmbFund.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.cmbFund.Properties.DropDownRows = 8
        Me.cmbFund.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFund.Properties.HotTrackItems = False
        Me.cmbFund.Properties.NullText = ""
        Me.cmbFund.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFund.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFund.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFund.Size = New System.Drawing.Size(150, 20)
        Me.cmbFund.TabIndex = 1
        '
        'cmbStock
        '
        Me.cmbStock.Location = New System.Drawing.Point(121, 81)
        Me.cmbStock.Name = "cmbStock"
        Me.cmbStock.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.cmbStock.Properties.DropDownRows = 8
        Me.cmbStock.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbStock.Properties.HotTrackItems = False
        Me.cmbStock.Properties.NullText = ""
        Me.cmbStock.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbStock.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbStock.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbStock.Size = New System.Drawing.Size(150, 20)
        Me.cmbStock.TabIndex = 2
        '
        'LblFundCode
        '
        Me.LblFundCode.Location = New System.Drawing.Point(15, 58)
        Me.LblFundCode.Name = "LblFundCode"
        Me.LblFundCode.Size = New System.Drawing.Size(62, 13)
        Me.LblFundCode.TabIndex = 4
        Me.LblFundCode.Text = "LblFundCode"
        '
        'lblStock
        '
        Me.lblStock.Location = New System.Drawing.Point(15, 84)
        Me.lblStock.Name = "lblStock"
        Me.lblStock.Size = New System.Drawing.Size(36, 13)
        Me.lblStock.TabIndex = 2
        Me.lblStock.Text = "lblStock"
        '
        'CmbTranType
        '
        Me.CmbTranType.EditValue = "BUY"
        Me.CmbTranType.Location = New System.Drawing.Point(121, 29)
        Me.CmbTranType.Name = "CmbTranType"
        Me.CmbTranType.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbTranType.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.CmbTranType.Properties.Appearance.Options.UseBackColor = True
        Me.CmbTranType.Properties.Appearance.Options.UseForeColor = True
        Me.CmbTranType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbTranType.Properties.Items.AddRange(New Object() {"BUY", "SELL"})
        Me.CmbTranType.Size = New System.Drawing.Size(125, 20)
        Me.CmbTranType.TabIndex = 0
        '
        'LblTransactionType
        '
        Me.LblTransactionType.Location = New System.Drawing.Point(15, 32)
        Me.LblTransactionType.Name = "LblTransactionType"
        Me.LblTransactionType.Size = New System.Drawing.Size(93, 13)
        Me.LblTransactionType.TabIndex = 0
        Me.LblTransactionType.Text = "LblTransactionType"
        '
        'gcBond
        '
        Me.gcBond.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcBond.Location = New System.Drawing.Point(0, 109)
        Me.gcBond.MainView = Me.gcBondView
        Me.gcBond.Name = "gcBond"
        Me.gcBond.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.gccCmbFundCode, Me.RepositoryItemCheckEdit1})
        Me.gcBond.Size = New System.Drawing.Size(848, 400)
        Me.gcBond.TabIndex = 4
        Me.gcBond.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gcBondView})
        '
        'gcBondView
        '
        Me.gcBondView.Appearance.TopNewRow.BackColor = System.Drawing.Color.Silver
        Me.gcBondView.Appearance.TopNewRow.Options.UseBackColor = True
        Me.gcBondView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gcBondView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccCheck, Me.gvColTranID, Me.gccFundCode, Me.gccStock, Me.gccUnitFaceValue, Me.gccSCProceed, Me.gccAccInt, Me.gccMaturity, Me.gvColCoupon, Me.gvColPrice, Me.gvColYield, Me.gvColCounterParty, Me.gvColUploadFlag, Me.gvColBreachID})
        Me.gcBondView.GridControl = Me.gcBond
        Me.gcBondView.IndicatorWidth = 30
        Me.gcBondView.Name = "gcBondView"
        Me.gcBondView.NewItemRowText = "Press insert button to insert new row"
        Me.gcBondView.OptionsCustomization.AllowGroup = False
        Me.gcBondView.OptionsPrint.ExpandAllDetails = True
        Me.gcBondView.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gcBondView.OptionsView.ColumnAutoWidth = False
        Me.gcBondView.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Button
        Me.gcBondView.OptionsView.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedRow
        Me.gcBondView.OptionsView.ShowGroupPanel = False
        '
        'gccCheck
        '
        Me.gccCheck.Caption = "Select"
        Me.gccCheck.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.gccCheck.FieldName = "Selection"
        Me.gccCheck.Name = "gccCheck"
        Me.gccCheck.Visible = True
        Me.gccCheck.VisibleIndex = 0
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Caption = "Check"
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'gvColTranID
        '
        Me.gvColTranID.Caption = "gvColTranID"
        Me.gvColTranID.FieldName = "qBndTrnID"
        Me.gvColTranID.Name = "gvColTranID"
        Me.gvColTranID.OptionsColumn.AllowEdit = False
        Me.gvColTranID.Visible = True
        Me.gvColTranID.VisibleIndex = 1
        '
        'gccFundCode
        '
        Me.gccFundCode.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.gccFundCode.AppearanceCell.Options.UseForeColor = True
        Me.gccFundCode.Caption = "Fund Code"
        Me.gccFundCode.FieldName = "qFundCode"
        Me.gccFundCode.Name = "gccFundCode"
        Me.gccFundCode.OptionsColumn.AllowEdit = False
        Me.gccFundCode.Tag = ""
        Me.gccFundCode.ToolTip = "Choose a Fund Code from the drop down list"
        Me.gccFundCode.Visible = True
        Me.gccFundCode.VisibleIndex = 2
        Me.gccFundCode.Width = 97
        '
        'gccStock
        '
        Me.gccStock.Caption = "Stock Code"
        Me.gccStock.FieldName = "qStockCode"
        Me.gccStock.Name = "gccStock"
        Me.gccStock.OptionsColumn.AllowEdit = False
        Me.gccStock.Visible = True
        Me.gccStock.VisibleIndex = 6
        '
        'gccUnitFaceValue
        '
        Me.gccUnitFaceValue.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.gccUnitFaceValue.AppearanceCell.Options.UseForeColor = True
        Me.gccUnitFaceValue.Caption = "Unit Face Value"
        Me.gccUnitFaceValue.DisplayFormat.FormatString = "{0:n}"
        Me.gccUnitFaceValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccUnitFaceValue.FieldName = "FaceValue"
        Me.gccUnitFaceValue.Name = "gccUnitFaceValue"
        Me.gccUnitFaceValue.OptionsColumn.AllowEdit = False
        Me.gccUnitFaceValue.Visible = True
        Me.gccUnitFaceValue.VisibleIndex = 3
        Me.gccUnitFaceValue.Width = 74
        '
        'gccSCProceed
        '
        Me.gccSCProceed.Caption = "Proceed"
        Me.gccSCProceed.DisplayFormat.FormatString = "{0:n}"
        Me.gccSCProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccSCProceed.FieldName = "Proceed"
        Me.gccSCProceed.Name = "gccSCProceed"
        Me.gccSCProceed.OptionsColumn.AllowEdit = False
        Me.gccSCProceed.OptionsColumn.ReadOnly = True
        Me.gccSCProceed.Visible = True
        Me.gccSCProceed.VisibleIndex = 4
        Me.gccSCProceed.Width = 73
        '
        'gccAccInt
        '
        Me.gccAccInt.Caption = "Accrued Interest"
        Me.gccAccInt.DisplayFormat.FormatString = "{0:n}"
        Me.gccAccInt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccAccInt.FieldName = "AccInt"
        Me.gccAccInt.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.gccAccInt.Name = "gccAccInt"
        Me.gccAccInt.OptionsColumn.AllowEdit = False
        Me.gccAccInt.OptionsColumn.ReadOnly = True
        Me.gccAccInt.Visible = True
        Me.gccAccInt.VisibleIndex = 5
        Me.gccAccInt.Width = 94
        '
        'gccMaturity
        '
        Me.gccMaturity.Caption = "Maturity Date"
        Me.gccMaturity.FieldName = "MaturityDate"
        Me.gccMaturity.Name = "gccMaturity"
        Me.gccMaturity.OptionsColumn.AllowEdit = False
        Me.gccMaturity.Visible = True
        Me.gccMaturity.VisibleIndex = 7
        '
        'gvColCoupon
        '
        Me.gvColCoupon.Caption = "gvColCoupon"
        Me.gvColCoupon.DisplayFormat.FormatString = "{0:#.####%}"
        Me.gvColCoupon.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColCoupon.FieldName = "Coupon"
        Me.gvColCoupon.Name = "gvColCoupon"
        Me.gvColCoupon.OptionsColumn.AllowEdit = False
        Me.gvColCoupon.Visible = True
        Me.gvColCoupon.VisibleIndex = 8
        '
        'gvColPrice
        '
        Me.gvColPrice.Caption = "gvColPrice"
        Me.gvColPrice.DisplayFormat.FormatString = "f4"
        Me.gvColPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColPrice.FieldName = "Price"
        Me.gvColPrice.Name = "gvColPrice"
        Me.gvColPrice.OptionsColumn.AllowEdit = False
        Me.gvColPrice.Visible = True
        Me.gvColPrice.VisibleIndex = 9
        '
        'gvColYield
        '
        Me.gvColYield.Caption = "gvColYield"
        Me.gvColYield.DisplayFormat.FormatString = "{0:#.####%}"
        Me.gvColYield.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColYield.FieldName = "Yield"
        Me.gvColYield.Name = "gvColYield"
        Me.gvColYield.OptionsColumn.AllowEdit = False
        Me.gvColYield.Visible = True
        Me.gvColYield.VisibleIndex = 10
        '
        'gvColCounterParty
        '
        Me.gvColCounterParty.Caption = "gvColCounterParty"
        Me.gvColCounterParty.FieldName = "qCPCode"
        Me.gvColCounterParty.Name = "gvColCounterParty"
        Me.gvColCounterParty.OptionsColumn.AllowEdit = False
        Me.gvColCounterParty.Visible = True
        Me.gvColCounterParty.VisibleIndex = 11
        '
        'gvColUploadFlag
        '
        Me.gvColUploadFlag.Caption = "gvColUploadFlag"
        Me.gvColUploadFlag.FieldName = "Uploaded"
        Me.gvColUploadFlag.Name = "gvColUploadFlag"
        Me.gvColUploadFlag.OptionsColumn.AllowEdit = False
        Me.gvColUploadFlag.Visible = True
        Me.gvColUploadFlag.VisibleIndex = 12
        '
        'gvColBreachID
        '
        Me.gvColBreachID.Caption = "BreachID"
        Me.gvColBreachID.FieldName = "qOrderBreachID"
        Me.gvColBreachID.Name = "gvColBreachID"
        '
        'gccCmbFundCode
        '
        Me.gccCmbFundCode.AutoHeight = False
        Me.gccCmbFundCode.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.gccCmbFundCode.DisplayMember = "FundName"
        Me.gccCmbFundCode.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.gccCmbFundCode.Name = "gccCmbFundCode"
        Me.gccCmbFundCode.NullText = ""
        Me.gccCmbFundCode.PopupFormMinSize = New System.Drawing.Size(230, 80)
        Me.gccCmbFundCode.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.gccCmbFundCode.ValueMember = "qFundCode"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.btnCancelTrn)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 509)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(848, 63)
        Me.PanelControl1.TabIndex = 48
        '
        'btnCancelTrn
        '
        Me.btnCancelTrn.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnCancelTrn.ImageOptions.Image = My.Resources.Resources.Cancel
        Me.btnCancelTrn.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnCancelTrn.Location = New System.Drawing.Point(757, 2)
        Me.btnCancelTrn.Name = "btnCancelTrn"
        Me.btnCancelTrn.Size = New System.Drawing.Size(89, 59)
        Me.btnCancelTrn.TabIndex = 5
        Me.btnCancelTrn.Text = "btnCancelTrn"
        '
        'UCRBTrnCancellation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.gcBond)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.GcBndTrnCancellation)
        Me.Name = "UCRBTrnCancellation"
        Me.Size = New System.Drawing.Size(848, 572)
        CType(Me.GcBndTrnCancellation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GcBndTrnCancellation.ResumeLayout(False)
        Me.GcBndTrnCancellation.PerformLayout()
        CType(Me.cmbFund.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbStock.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbTranType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcBond, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcBondView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccCmbFundCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GcBndTrnCancellation As DevExpress.XtraEditors.GroupControl
    Friend WithEvents cmbFund As FendarenControls.FendarenLookUpEdit
    Friend WithEvents cmbStock As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblStock As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbTranType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LblTransactionType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gcBond As DevExpress.XtraGrid.GridControl
    Friend WithEvents gcBondView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gccFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCmbFundCode As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents gccUnitFaceValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccSCProceed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccAccInt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCheck As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents gccStock As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMaturity As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColCoupon As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColYield As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnCancelTrn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gvColTranID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnEnquiry As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gvColUploadFlag As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColCounterParty As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColBreachID As DevExpress.XtraGrid.Columns.GridColumn
End Class
