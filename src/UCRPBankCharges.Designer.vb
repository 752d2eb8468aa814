<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCRPBankCharges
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
        Me.gcBankChargesEntry = New DevExpress.XtraEditors.GroupControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.gcBankChargesTitle = New DevExpress.XtraEditors.GroupControl()
        Me.gcBankCharges = New DevExpress.XtraGrid.GridControl()
        Me.gvBankCharges = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvSelect = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvBroker = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvFundName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvFundPrefix = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvPaymentEntity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvBankChargess = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvEventTrxID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.chkSelectAll = New DevExpress.XtraEditors.CheckEdit()
        Me.btnUpload = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.btnCalcBnkCharges = New DevExpress.XtraEditors.SimpleButton()
        Me.CalcMaxAmount = New DevExpress.XtraEditors.CalcEdit()
        Me.lblMaxCharges = New DevExpress.XtraEditors.LabelControl()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.lblSettleDate = New DevExpress.XtraEditors.LabelControl()
        Me.rgTrnType = New DevExpress.XtraEditors.RadioGroup()
        Me.dtpSettleDate = New DevExpress.XtraEditors.DateEdit()
        Me.gcPlacementType = New DevExpress.XtraEditors.GroupControl()
        Me.rgPlacementType = New DevExpress.XtraEditors.RadioGroup()
        Me.lblTransactionType = New DevExpress.XtraEditors.LabelControl()
        Me.CalcMaxCharges = New DevExpress.XtraEditors.CalcEdit()
        Me.lblMaxAmount = New DevExpress.XtraEditors.LabelControl()
        CType(Me.gcBankChargesEntry, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcBankChargesEntry.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.gcBankChargesTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcBankChargesTitle.SuspendLayout()
        CType(Me.gcBankCharges, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvBankCharges, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.chkSelectAll.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.CalcMaxAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rgTrnType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpSettleDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcPlacementType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcPlacementType.SuspendLayout()
        CType(Me.rgPlacementType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcMaxCharges.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gcBankChargesEntry
        '
        Me.gcBankChargesEntry.Controls.Add(Me.PanelControl1)
        Me.gcBankChargesEntry.Controls.Add(Me.PanelControl2)
        Me.gcBankChargesEntry.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcBankChargesEntry.Location = New System.Drawing.Point(0, 0)
        Me.gcBankChargesEntry.Name = "gcBankChargesEntry"
        Me.gcBankChargesEntry.Size = New System.Drawing.Size(1183, 510)
        Me.gcBankChargesEntry.TabIndex = 2
        Me.gcBankChargesEntry.Text = "gcBankChargesEntry"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.gcBankChargesTitle)
        Me.PanelControl1.Controls.Add(Me.PanelControl3)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl1.Location = New System.Drawing.Point(290, 20)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(892, 488)
        Me.PanelControl1.TabIndex = 56
        '
        'gcBankChargesTitle
        '
        Me.gcBankChargesTitle.Controls.Add(Me.gcBankCharges)
        Me.gcBankChargesTitle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcBankChargesTitle.Location = New System.Drawing.Point(2, 61)
        Me.gcBankChargesTitle.Name = "gcBankChargesTitle"
        Me.gcBankChargesTitle.Size = New System.Drawing.Size(888, 425)
        Me.gcBankChargesTitle.TabIndex = 4
        '
        'gcBankCharges
        '
        Me.gcBankCharges.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcBankCharges.Location = New System.Drawing.Point(2, 20)
        Me.gcBankCharges.MainView = Me.gvBankCharges
        Me.gcBankCharges.Name = "gcBankCharges"
        Me.gcBankCharges.Size = New System.Drawing.Size(884, 403)
        Me.gcBankCharges.TabIndex = 2
        Me.gcBankCharges.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvBankCharges})
        '
        'gvBankCharges
        '
        Me.gvBankCharges.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvSelect, Me.gvBroker, Me.gvFundCode, Me.gvFundName, Me.gvFundPrefix, Me.gvPaymentEntity, Me.gvAmount, Me.gvBankChargess, Me.gvEventTrxID})
        Me.gvBankCharges.GridControl = Me.gcBankCharges
        Me.gvBankCharges.Name = "gvBankCharges"
        Me.gvBankCharges.OptionsView.ShowGroupPanel = False
        '
        'gvSelect
        '
        Me.gvSelect.Caption = "gvSelect"
        Me.gvSelect.FieldName = "Select"
        Me.gvSelect.Name = "gvSelect"
        Me.gvSelect.ToolTip = "Select"
        Me.gvSelect.Visible = True
        Me.gvSelect.VisibleIndex = 0
        Me.gvSelect.Width = 53
        '
        'gvBroker
        '
        Me.gvBroker.Caption = "gvBroker"
        Me.gvBroker.FieldName = "qCPCode"
        Me.gvBroker.Name = "gvBroker"
        Me.gvBroker.OptionsColumn.AllowEdit = False
        Me.gvBroker.ToolTip = "Broker Code"
        Me.gvBroker.Visible = True
        Me.gvBroker.VisibleIndex = 3
        Me.gvBroker.Width = 112
        '
        'gvFundCode
        '
        Me.gvFundCode.Caption = "gvFundCode"
        Me.gvFundCode.FieldName = "qFundCode"
        Me.gvFundCode.Name = "gvFundCode"
        Me.gvFundCode.ToolTip = "Fund Code"
        Me.gvFundCode.Visible = True
        Me.gvFundCode.VisibleIndex = 1
        Me.gvFundCode.Width = 97
        '
        'gvFundName
        '
        Me.gvFundName.Caption = "gvFundName"
        Me.gvFundName.FieldName = "FundName"
        Me.gvFundName.Name = "gvFundName"
        Me.gvFundName.OptionsColumn.AllowEdit = False
        Me.gvFundName.ToolTip = "Fund Name"
        Me.gvFundName.Visible = True
        Me.gvFundName.VisibleIndex = 2
        Me.gvFundName.Width = 239
        '
        'gvFundPrefix
        '
        Me.gvFundPrefix.Caption = "gvFundPrefix"
        Me.gvFundPrefix.FieldName = "FundPrefix"
        Me.gvFundPrefix.Name = "gvFundPrefix"
        Me.gvFundPrefix.OptionsColumn.AllowEdit = False
        Me.gvFundPrefix.ToolTip = "Fund Prefix"
        '
        'gvPaymentEntity
        '
        Me.gvPaymentEntity.Caption = "gvPaymentEntity"
        Me.gvPaymentEntity.FieldName = "PaymentEntity"
        Me.gvPaymentEntity.Name = "gvPaymentEntity"
        Me.gvPaymentEntity.OptionsColumn.AllowEdit = False
        Me.gvPaymentEntity.ToolTip = "Payment Entity"
        Me.gvPaymentEntity.Visible = True
        Me.gvPaymentEntity.VisibleIndex = 4
        Me.gvPaymentEntity.Width = 119
        '
        'gvAmount
        '
        Me.gvAmount.Caption = "gvAmount"
        Me.gvAmount.DisplayFormat.FormatString = "n2"
        Me.gvAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvAmount.FieldName = "Amount"
        Me.gvAmount.Name = "gvAmount"
        Me.gvAmount.OptionsColumn.AllowEdit = False
        Me.gvAmount.ToolTip = "Amount (Net Proceed)"
        Me.gvAmount.Visible = True
        Me.gvAmount.VisibleIndex = 5
        Me.gvAmount.Width = 122
        '
        'gvBankChargess
        '
        Me.gvBankChargess.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.gvBankChargess.AppearanceCell.Options.UseBackColor = True
        Me.gvBankChargess.Caption = "gvBankChargess"
        Me.gvBankChargess.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvBankChargess.FieldName = "BankCharges"
        Me.gvBankChargess.Name = "gvBankChargess"
        Me.gvBankChargess.ToolTip = "Bank Charges"
        Me.gvBankChargess.Visible = True
        Me.gvBankChargess.VisibleIndex = 6
        Me.gvBankChargess.Width = 123
        '
        'gvEventTrxID
        '
        Me.gvEventTrxID.Caption = "gvEventTrxID"
        Me.gvEventTrxID.FieldName = "qEventTrxId"
        Me.gvEventTrxID.Name = "gvEventTrxID"
        Me.gvEventTrxID.OptionsColumn.AllowEdit = False
        Me.gvEventTrxID.ToolTip = "Event ID"
        Me.gvEventTrxID.Width = 137
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.chkSelectAll)
        Me.PanelControl3.Controls.Add(Me.btnUpload)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(2, 2)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(888, 59)
        Me.PanelControl3.TabIndex = 58
        '
        'chkSelectAll
        '
        Me.chkSelectAll.Location = New System.Drawing.Point(5, 37)
        Me.chkSelectAll.Name = "chkSelectAll"
        Me.chkSelectAll.Properties.Caption = "chkSelectAll"
        Me.chkSelectAll.Size = New System.Drawing.Size(75, 19)
        Me.chkSelectAll.TabIndex = 8
        Me.chkSelectAll.ToolTipTitle = "Select"
        '
        'btnUpload
        '
        Me.btnUpload.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnUpload.Image = My.Resources.Resources.ManualJournal
        Me.btnUpload.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnUpload.Location = New System.Drawing.Point(796, 1)
        Me.btnUpload.Name = "btnUpload"
        Me.btnUpload.Size = New System.Drawing.Size(89, 56)
        Me.btnUpload.TabIndex = 8
        Me.btnUpload.Text = "btnUpload"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.btnCalcBnkCharges)
        Me.PanelControl2.Controls.Add(Me.CalcMaxAmount)
        Me.PanelControl2.Controls.Add(Me.lblMaxCharges)
        Me.PanelControl2.Controls.Add(Me.btnCancel)
        Me.PanelControl2.Controls.Add(Me.lblSettleDate)
        Me.PanelControl2.Controls.Add(Me.rgTrnType)
        Me.PanelControl2.Controls.Add(Me.dtpSettleDate)
        Me.PanelControl2.Controls.Add(Me.gcPlacementType)
        Me.PanelControl2.Controls.Add(Me.lblTransactionType)
        Me.PanelControl2.Controls.Add(Me.CalcMaxCharges)
        Me.PanelControl2.Controls.Add(Me.lblMaxAmount)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl2.Location = New System.Drawing.Point(2, 20)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(288, 488)
        Me.PanelControl2.TabIndex = 57
        '
        'btnCalcBnkCharges
        '
        Me.btnCalcBnkCharges.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnCalcBnkCharges.Image = My.Resources.Resources.Fendaren_Browse
        Me.btnCalcBnkCharges.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnCalcBnkCharges.Location = New System.Drawing.Point(96, 337)
        Me.btnCalcBnkCharges.Name = "btnCalcBnkCharges"
        Me.btnCalcBnkCharges.Size = New System.Drawing.Size(89, 56)
        Me.btnCalcBnkCharges.TabIndex = 6
        Me.btnCalcBnkCharges.Text = "btnCalcBnkCharges"
        '
        'CalcMaxAmount
        '
        Me.CalcMaxAmount.Location = New System.Drawing.Point(145, 272)
        Me.CalcMaxAmount.Name = "CalcMaxAmount"
        Me.CalcMaxAmount.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcMaxAmount.Properties.Appearance.Options.UseBackColor = True
        Me.CalcMaxAmount.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcMaxAmount.Properties.DisplayFormat.FormatString = "n2"
        Me.CalcMaxAmount.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcMaxAmount.Properties.EditFormat.FormatString = "n2"
        Me.CalcMaxAmount.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcMaxAmount.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.CalcMaxAmount.Size = New System.Drawing.Size(124, 20)
        Me.CalcMaxAmount.TabIndex = 5
        '
        'lblMaxCharges
        '
        Me.lblMaxCharges.Location = New System.Drawing.Point(18, 246)
        Me.lblMaxCharges.Name = "lblMaxCharges"
        Me.lblMaxCharges.Size = New System.Drawing.Size(70, 13)
        Me.lblMaxCharges.TabIndex = 6
        Me.lblMaxCharges.Text = "lblMaxCharges"
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnCancel.Image = My.Resources.Resources.Fendaren_Cancel
        Me.btnCancel.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnCancel.Location = New System.Drawing.Point(187, 337)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(89, 56)
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.Text = "btnCancel"
        '
        'lblSettleDate
        '
        Me.lblSettleDate.Location = New System.Drawing.Point(18, 22)
        Me.lblSettleDate.Name = "lblSettleDate"
        Me.lblSettleDate.Size = New System.Drawing.Size(61, 13)
        Me.lblSettleDate.TabIndex = 54
        Me.lblSettleDate.Text = "lblSettleDate"
        '
        'rgTrnType
        '
        Me.rgTrnType.Location = New System.Drawing.Point(153, 52)
        Me.rgTrnType.Name = "rgTrnType"
        Me.rgTrnType.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.rgTrnType.Properties.Appearance.Options.UseBackColor = True
        Me.rgTrnType.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Share Purchase"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Share Sales"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Placement")})
        Me.rgTrnType.Size = New System.Drawing.Size(124, 90)
        Me.rgTrnType.TabIndex = 2
        '
        'dtpSettleDate
        '
        Me.dtpSettleDate.EditValue = Nothing
        Me.dtpSettleDate.Location = New System.Drawing.Point(152, 15)
        Me.dtpSettleDate.Name = "dtpSettleDate"
        Me.dtpSettleDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpSettleDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpSettleDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpSettleDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpSettleDate.Size = New System.Drawing.Size(125, 20)
        Me.dtpSettleDate.TabIndex = 1
        '
        'gcPlacementType
        '
        Me.gcPlacementType.Controls.Add(Me.rgPlacementType)
        Me.gcPlacementType.Location = New System.Drawing.Point(18, 148)
        Me.gcPlacementType.Name = "gcPlacementType"
        Me.gcPlacementType.Size = New System.Drawing.Size(259, 79)
        Me.gcPlacementType.TabIndex = 50
        Me.gcPlacementType.Text = "gcPlacementType"
        '
        'rgPlacementType
        '
        Me.rgPlacementType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rgPlacementType.Location = New System.Drawing.Point(2, 20)
        Me.rgPlacementType.Name = "rgPlacementType"
        Me.rgPlacementType.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.rgPlacementType.Properties.Appearance.Options.UseBackColor = True
        Me.rgPlacementType.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Repo Placement"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Repo Maturity"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "FD Placement"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "FD Maturity")})
        Me.rgPlacementType.Size = New System.Drawing.Size(255, 57)
        Me.rgPlacementType.TabIndex = 3
        '
        'lblTransactionType
        '
        Me.lblTransactionType.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblTransactionType.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblTransactionType.Location = New System.Drawing.Point(19, 52)
        Me.lblTransactionType.Name = "lblTransactionType"
        Me.lblTransactionType.Size = New System.Drawing.Size(121, 21)
        Me.lblTransactionType.TabIndex = 55
        Me.lblTransactionType.Text = "lblTransactionType"
        '
        'CalcMaxCharges
        '
        Me.CalcMaxCharges.Location = New System.Drawing.Point(145, 243)
        Me.CalcMaxCharges.Name = "CalcMaxCharges"
        Me.CalcMaxCharges.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcMaxCharges.Properties.Appearance.Options.UseBackColor = True
        Me.CalcMaxCharges.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcMaxCharges.Properties.DisplayFormat.FormatString = "#,###.#0;(#,###.#0);0.00"
        Me.CalcMaxCharges.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcMaxCharges.Properties.EditFormat.FormatString = "#,###.#0;(#,###.#0);0.00"
        Me.CalcMaxCharges.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcMaxCharges.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.CalcMaxCharges.Size = New System.Drawing.Size(124, 20)
        Me.CalcMaxCharges.TabIndex = 4
        '
        'lblMaxAmount
        '
        Me.lblMaxAmount.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblMaxAmount.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblMaxAmount.Location = New System.Drawing.Point(18, 267)
        Me.lblMaxAmount.Name = "lblMaxAmount"
        Me.lblMaxAmount.Size = New System.Drawing.Size(121, 43)
        Me.lblMaxAmount.TabIndex = 8
        Me.lblMaxAmount.Text = "lblMaxAmount"
        '
        'UCRPBankCharges
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.gcBankChargesEntry)
        Me.Name = "UCRPBankCharges"
        Me.Size = New System.Drawing.Size(1183, 510)
        CType(Me.gcBankChargesEntry, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcBankChargesEntry.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.gcBankChargesTitle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcBankChargesTitle.ResumeLayout(False)
        CType(Me.gcBankCharges, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvBankCharges, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.chkSelectAll.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.CalcMaxAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rgTrnType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpSettleDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcPlacementType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcPlacementType.ResumeLayout(False)
        CType(Me.rgPlacementType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcMaxCharges.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gcBankChargesEntry As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gcBankChargesTitle As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gcBankCharges As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvBankCharges As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gvBroker As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvFundName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvPaymentEntity As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvEventTrxID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CalcMaxAmount As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblMaxAmount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CalcMaxCharges As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblMaxCharges As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gvSelect As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcPlacementType As DevExpress.XtraEditors.GroupControl
    Friend WithEvents chkSelectAll As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents gvFundPrefix As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvBankChargess As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCalcBnkCharges As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnUpload As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents rgPlacementType As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents lblTransactionType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSettleDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpSettleDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents rgTrnType As DevExpress.XtraEditors.RadioGroup

End Class
