<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcUTOrder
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcUTOrder))
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim ConditionValidationRule9 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim ConditionValidationRule13 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.gccTotalHolding = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccOrderUnit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcUTFOrder = New DevExpress.XtraGrid.GridControl()
        Me.gvUTFOrder = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cmbFundCode = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.gccOrderProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccUTFTrnID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CmbTranMode = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.picBuySell = New System.Windows.Forms.PictureBox()
        Me.grpTF = New DevExpress.XtraEditors.GroupControl()
        Me.cmbCPCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblCPCode = New DevExpress.XtraEditors.LabelControl()
        Me.mmRemarks = New DevExpress.XtraEditors.MemoEdit()
        Me.lblRemarks = New DevExpress.XtraEditors.LabelControl()
        Me.txtPrice = New DevExpress.XtraEditors.TextEdit()
        Me.lblTranPrice = New DevExpress.XtraEditors.LabelControl()
        Me.cmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.dtpOrderDate = New DevExpress.XtraEditors.DateEdit()
        Me.dtpValDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblValDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblOrderDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblTargetFund = New DevExpress.XtraEditors.LabelControl()
        Me.lblTranType = New DevExpress.XtraEditors.LabelControl()
        Me.grpFF = New DevExpress.XtraEditors.GroupControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnList = New DevExpress.XtraEditors.SimpleButton()
        Me.btnClear = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.lblOrderID = New DevExpress.XtraEditors.LabelControl()
        Me.lblDealerName = New DevExpress.XtraEditors.LabelControl()
        Me.grpTFDetails = New DevExpress.XtraEditors.GroupControl()
        Me.lblStockCurText = New DevExpress.XtraEditors.LabelControl()
        Me.lblStockDescText = New DevExpress.XtraEditors.LabelControl()
        Me.lblStockNameText = New DevExpress.XtraEditors.LabelControl()
        Me.lblOrderIDText = New DevExpress.XtraEditors.LabelControl()
        Me.lblStockCur = New DevExpress.XtraEditors.LabelControl()
        Me.lblStockDesc = New DevExpress.XtraEditors.LabelControl()
        Me.lblStockName = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.dvpUTF = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.gcUTFOrder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvUTFOrder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbTranMode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBuySell, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpTF, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpTF.SuspendLayout()
        CType(Me.cmbCPCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mmRemarks.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpOrderDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpOrderDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpValDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpValDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpFF, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpFF.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.grpTFDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpTFDetails.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.dvpUTF, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gccTotalHolding
        '
        Me.gccTotalHolding.Caption = "gccTotalHolding"
        Me.gccTotalHolding.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccTotalHolding.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccTotalHolding.FieldName = "TotalHolding"
        Me.gccTotalHolding.Name = "gccTotalHolding"
        Me.gccTotalHolding.OptionsColumn.AllowEdit = False
        Me.gccTotalHolding.OptionsColumn.ReadOnly = True
        Me.gccTotalHolding.Visible = True
        Me.gccTotalHolding.VisibleIndex = 1
        '
        'gccOrderUnit
        '
        Me.gccOrderUnit.Caption = "gccOrderUnit"
        Me.gccOrderUnit.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccOrderUnit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccOrderUnit.FieldName = "OrderUnit"
        Me.gccOrderUnit.Name = "gccOrderUnit"
        Me.gccOrderUnit.Visible = True
        Me.gccOrderUnit.VisibleIndex = 2
        '
        'gcUTFOrder
        '
        Me.gcUTFOrder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcUTFOrder.Location = New System.Drawing.Point(2, 20)
        Me.gcUTFOrder.MainView = Me.gvUTFOrder
        Me.gcUTFOrder.Name = "gcUTFOrder"
        Me.gcUTFOrder.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.cmbFundCode})
        Me.gcUTFOrder.Size = New System.Drawing.Size(938, 241)
        Me.gcUTFOrder.TabIndex = 9
        Me.gcUTFOrder.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvUTFOrder})
        '
        'gvUTFOrder
        '
        Me.gvUTFOrder.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccFundCode, Me.gccTotalHolding, Me.gccOrderUnit, Me.gccOrderProceed, Me.gccUTFTrnID})
        Me.gvUTFOrder.GridControl = Me.gcUTFOrder
        Me.gvUTFOrder.Name = "gvUTFOrder"
        Me.gvUTFOrder.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvUTFOrder.OptionsView.ColumnAutoWidth = False
        Me.gvUTFOrder.OptionsView.ShowGroupPanel = False
        '
        'gccFundCode
        '
        Me.gccFundCode.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccFundCode.AppearanceCell.Options.UseBackColor = True
        Me.gccFundCode.Caption = "gccFundCode"
        Me.gccFundCode.ColumnEdit = Me.cmbFundCode
        Me.gccFundCode.FieldName = "qFundCode"
        Me.gccFundCode.Name = "gccFundCode"
        Me.gccFundCode.Visible = True
        Me.gccFundCode.VisibleIndex = 0
        Me.gccFundCode.Width = 93
        '
        'cmbFundCode
        '
        Me.cmbFundCode.AutoHeight = False
        Me.cmbFundCode.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.NullText = ""
        '
        'gccOrderProceed
        '
        Me.gccOrderProceed.Caption = "gccOrderProceed"
        Me.gccOrderProceed.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccOrderProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccOrderProceed.FieldName = "OrderProceed"
        Me.gccOrderProceed.Name = "gccOrderProceed"
        Me.gccOrderProceed.Visible = True
        Me.gccOrderProceed.VisibleIndex = 3
        '
        'gccUTFTrnID
        '
        Me.gccUTFTrnID.Caption = "gccUTFTrnID"
        Me.gccUTFTrnID.FieldName = "qUTFTrnID"
        Me.gccUTFTrnID.Name = "gccUTFTrnID"
        '
        'CmbTranMode
        '
        Me.CmbTranMode.Location = New System.Drawing.Point(168, 35)
        Me.CmbTranMode.Name = "CmbTranMode"
        Me.CmbTranMode.Properties.Appearance.BackColor = System.Drawing.Color.LightGreen
        Me.CmbTranMode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbTranMode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbTranMode.Properties.Items.AddRange(New Object() {"Buy", "Sell"})
        Me.CmbTranMode.Size = New System.Drawing.Size(78, 20)
        Me.CmbTranMode.TabIndex = 1
        '
        'picBuySell
        '
        Me.picBuySell.Image = CType(resources.GetObject("picBuySell.Image"), System.Drawing.Image)
        Me.picBuySell.Location = New System.Drawing.Point(379, 27)
        Me.picBuySell.Name = "picBuySell"
        Me.picBuySell.Size = New System.Drawing.Size(75, 75)
        Me.picBuySell.TabIndex = 12
        Me.picBuySell.TabStop = False
        '
        'grpTF
        '
        Me.grpTF.Controls.Add(Me.cmbCPCode)
        Me.grpTF.Controls.Add(Me.lblCPCode)
        Me.grpTF.Controls.Add(Me.mmRemarks)
        Me.grpTF.Controls.Add(Me.lblRemarks)
        Me.grpTF.Controls.Add(Me.txtPrice)
        Me.grpTF.Controls.Add(Me.lblTranPrice)
        Me.grpTF.Controls.Add(Me.cmbStockCode)
        Me.grpTF.Controls.Add(Me.dtpOrderDate)
        Me.grpTF.Controls.Add(Me.dtpValDate)
        Me.grpTF.Controls.Add(Me.lblValDate)
        Me.grpTF.Controls.Add(Me.lblOrderDate)
        Me.grpTF.Controls.Add(Me.lblTargetFund)
        Me.grpTF.Controls.Add(Me.lblTranType)
        Me.grpTF.Controls.Add(Me.picBuySell)
        Me.grpTF.Controls.Add(Me.CmbTranMode)
        Me.grpTF.Dock = System.Windows.Forms.DockStyle.Left
        Me.grpTF.Location = New System.Drawing.Point(2, 2)
        Me.grpTF.Name = "grpTF"
        Me.grpTF.Size = New System.Drawing.Size(561, 214)
        Me.grpTF.TabIndex = 13
        Me.grpTF.Text = "grpTF"
        '
        'cmbCPCode
        '
        Me.cmbCPCode.Location = New System.Drawing.Point(168, 129)
        Me.cmbCPCode.Name = "cmbCPCode"
        Me.cmbCPCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCPCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCPCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "...", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, "", Nothing, Nothing, False)})
        Me.cmbCPCode.Properties.DropDownRows = 8
        Me.cmbCPCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbCPCode.Properties.HotTrackItems = False
        Me.cmbCPCode.Properties.NullText = ""
        Me.cmbCPCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbCPCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbCPCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCPCode.Size = New System.Drawing.Size(150, 20)
        Me.cmbCPCode.TabIndex = 5
        ConditionValidationRule9.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule9.ErrorText = "This value is not valid"
        Me.dvpUTF.SetValidationRule(Me.cmbCPCode, ConditionValidationRule9)
        '
        'lblCPCode
        '
        Me.lblCPCode.Location = New System.Drawing.Point(27, 132)
        Me.lblCPCode.Name = "lblCPCode"
        Me.lblCPCode.Size = New System.Drawing.Size(48, 13)
        Me.lblCPCode.TabIndex = 24
        Me.lblCPCode.Text = "lblCPCode"
        '
        'mmRemarks
        '
        Me.mmRemarks.Location = New System.Drawing.Point(169, 176)
        Me.mmRemarks.Name = "mmRemarks"
        Me.mmRemarks.Size = New System.Drawing.Size(286, 27)
        Me.mmRemarks.TabIndex = 7
        '
        'lblRemarks
        '
        Me.lblRemarks.Location = New System.Drawing.Point(28, 178)
        Me.lblRemarks.Name = "lblRemarks"
        Me.lblRemarks.Size = New System.Drawing.Size(51, 13)
        Me.lblRemarks.TabIndex = 22
        Me.lblRemarks.Text = "lblRemarks"
        '
        'txtPrice
        '
        Me.txtPrice.EditValue = "0"
        Me.txtPrice.Location = New System.Drawing.Point(169, 152)
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtPrice.Properties.Appearance.Options.UseBackColor = True
        Me.txtPrice.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPrice.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPrice.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtPrice.Size = New System.Drawing.Size(150, 20)
        Me.txtPrice.TabIndex = 6
        '
        'lblTranPrice
        '
        Me.lblTranPrice.Location = New System.Drawing.Point(28, 155)
        Me.lblTranPrice.Name = "lblTranPrice"
        Me.lblTranPrice.Size = New System.Drawing.Size(55, 13)
        Me.lblTranPrice.TabIndex = 21
        Me.lblTranPrice.Text = "lblTranPrice"
        '
        'cmbStockCode
        '
        Me.cmbStockCode.Location = New System.Drawing.Point(168, 107)
        Me.cmbStockCode.Name = "cmbStockCode"
        Me.cmbStockCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbStockCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "...", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject6, "", Nothing, Nothing, False)})
        Me.cmbStockCode.Properties.DropDownRows = 8
        Me.cmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbStockCode.Properties.HotTrackItems = False
        Me.cmbStockCode.Properties.NullText = ""
        Me.cmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbStockCode.Size = New System.Drawing.Size(150, 20)
        Me.cmbStockCode.TabIndex = 4
        ConditionValidationRule13.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule13.ErrorText = "This value is not valid"
        Me.dvpUTF.SetValidationRule(Me.cmbStockCode, ConditionValidationRule13)
        '
        'dtpOrderDate
        '
        Me.dtpOrderDate.EditValue = Nothing
        Me.dtpOrderDate.Location = New System.Drawing.Point(168, 59)
        Me.dtpOrderDate.Name = "dtpOrderDate"
        Me.dtpOrderDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpOrderDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpOrderDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpOrderDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpOrderDate.Size = New System.Drawing.Size(150, 20)
        Me.dtpOrderDate.TabIndex = 2
        '
        'dtpValDate
        '
        Me.dtpValDate.EditValue = Nothing
        Me.dtpValDate.Location = New System.Drawing.Point(168, 83)
        Me.dtpValDate.Name = "dtpValDate"
        Me.dtpValDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpValDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpValDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpValDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpValDate.Size = New System.Drawing.Size(150, 20)
        Me.dtpValDate.TabIndex = 3
        '
        'lblValDate
        '
        Me.lblValDate.Location = New System.Drawing.Point(27, 86)
        Me.lblValDate.Name = "lblValDate"
        Me.lblValDate.Size = New System.Drawing.Size(47, 13)
        Me.lblValDate.TabIndex = 17
        Me.lblValDate.Text = "lblValDate"
        '
        'lblOrderDate
        '
        Me.lblOrderDate.Location = New System.Drawing.Point(27, 62)
        Me.lblOrderDate.Name = "lblOrderDate"
        Me.lblOrderDate.Size = New System.Drawing.Size(61, 13)
        Me.lblOrderDate.TabIndex = 16
        Me.lblOrderDate.Text = "lblOrderDate"
        '
        'lblTargetFund
        '
        Me.lblTargetFund.Location = New System.Drawing.Point(27, 110)
        Me.lblTargetFund.Name = "lblTargetFund"
        Me.lblTargetFund.Size = New System.Drawing.Size(66, 13)
        Me.lblTargetFund.TabIndex = 15
        Me.lblTargetFund.Text = "lblTargetFund"
        '
        'lblTranType
        '
        Me.lblTranType.Location = New System.Drawing.Point(27, 38)
        Me.lblTranType.Name = "lblTranType"
        Me.lblTranType.Size = New System.Drawing.Size(56, 13)
        Me.lblTranType.TabIndex = 13
        Me.lblTranType.Text = "lblTranType"
        '
        'grpFF
        '
        Me.grpFF.Controls.Add(Me.gcUTFOrder)
        Me.grpFF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpFF.Location = New System.Drawing.Point(0, 218)
        Me.grpFF.Name = "grpFF"
        Me.grpFF.Size = New System.Drawing.Size(942, 263)
        Me.grpFF.TabIndex = 8
        Me.grpFF.Text = "grpFF"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.btnCancel)
        Me.PanelControl1.Controls.Add(Me.btnList)
        Me.PanelControl1.Controls.Add(Me.btnClear)
        Me.PanelControl1.Controls.Add(Me.btnSave)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 481)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(942, 67)
        Me.PanelControl1.TabIndex = 15
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnCancel.Image = My.Resources.Resources.Delete
        Me.btnCancel.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnCancel.Location = New System.Drawing.Point(90, 2)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(86, 63)
        Me.btnCancel.TabIndex = 11
        Me.btnCancel.Text = "btnCancel"
        '
        'btnList
        '
        Me.btnList.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnList.Appearance.Options.UseTextOptions = True
        Me.btnList.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.btnList.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnList.Image = My.Resources.Resources.List
        Me.btnList.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnList.Location = New System.Drawing.Point(2, 2)
        Me.btnList.Name = "btnList"
        Me.btnList.Size = New System.Drawing.Size(88, 63)
        Me.btnList.TabIndex = 10
        Me.btnList.Text = "btnList"
        '
        'btnClear
        '
        Me.btnClear.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnClear.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnClear.Image = My.Resources.Resources.Fendaren_Clear
        Me.btnClear.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnClear.Location = New System.Drawing.Point(769, 2)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(86, 63)
        Me.btnClear.TabIndex = 12
        Me.btnClear.Text = "btnClear"
        '
        'btnSave
        '
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.Image = My.Resources.Resources.Save
        Me.btnSave.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnSave.Location = New System.Drawing.Point(855, 2)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(85, 63)
        Me.btnSave.TabIndex = 13
        Me.btnSave.Text = "btnSave"
        '
        'lblOrderID
        '
        Me.lblOrderID.Location = New System.Drawing.Point(29, 38)
        Me.lblOrderID.Name = "lblOrderID"
        Me.lblOrderID.Size = New System.Drawing.Size(49, 13)
        Me.lblOrderID.TabIndex = 219
        Me.lblOrderID.Text = "lblOrderID"
        '
        'lblDealerName
        '
        Me.lblDealerName.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDealerName.Location = New System.Drawing.Point(155, 51)
        Me.lblDealerName.Name = "lblDealerName"
        Me.lblDealerName.Size = New System.Drawing.Size(0, 16)
        Me.lblDealerName.TabIndex = 218
        '
        'grpTFDetails
        '
        Me.grpTFDetails.Controls.Add(Me.lblStockCurText)
        Me.grpTFDetails.Controls.Add(Me.lblStockDescText)
        Me.grpTFDetails.Controls.Add(Me.lblStockNameText)
        Me.grpTFDetails.Controls.Add(Me.lblOrderIDText)
        Me.grpTFDetails.Controls.Add(Me.lblStockCur)
        Me.grpTFDetails.Controls.Add(Me.lblStockDesc)
        Me.grpTFDetails.Controls.Add(Me.lblOrderID)
        Me.grpTFDetails.Controls.Add(Me.lblStockName)
        Me.grpTFDetails.Controls.Add(Me.lblDealerName)
        Me.grpTFDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpTFDetails.Location = New System.Drawing.Point(563, 2)
        Me.grpTFDetails.Name = "grpTFDetails"
        Me.grpTFDetails.Size = New System.Drawing.Size(377, 214)
        Me.grpTFDetails.TabIndex = 220
        Me.grpTFDetails.Text = "grpTFDetails"
        '
        'lblStockCurText
        '
        Me.lblStockCurText.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.lblStockCurText.Location = New System.Drawing.Point(140, 108)
        Me.lblStockCurText.Name = "lblStockCurText"
        Me.lblStockCurText.Size = New System.Drawing.Size(75, 13)
        Me.lblStockCurText.TabIndex = 225
        Me.lblStockCurText.Text = "lblStockCurText"
        '
        'lblStockDescText
        '
        Me.lblStockDescText.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.lblStockDescText.Location = New System.Drawing.Point(140, 85)
        Me.lblStockDescText.Name = "lblStockDescText"
        Me.lblStockDescText.Size = New System.Drawing.Size(81, 13)
        Me.lblStockDescText.TabIndex = 224
        Me.lblStockDescText.Text = "lblStockDescText"
        '
        'lblStockNameText
        '
        Me.lblStockNameText.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.lblStockNameText.Location = New System.Drawing.Point(140, 62)
        Me.lblStockNameText.Name = "lblStockNameText"
        Me.lblStockNameText.Size = New System.Drawing.Size(85, 13)
        Me.lblStockNameText.TabIndex = 223
        Me.lblStockNameText.Text = "lblStockNameText"
        '
        'lblOrderIDText
        '
        Me.lblOrderIDText.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.lblOrderIDText.Location = New System.Drawing.Point(140, 38)
        Me.lblOrderIDText.Name = "lblOrderIDText"
        Me.lblOrderIDText.Size = New System.Drawing.Size(71, 13)
        Me.lblOrderIDText.TabIndex = 222
        Me.lblOrderIDText.Text = "lblOrderIDText"
        '
        'lblStockCur
        '
        Me.lblStockCur.Location = New System.Drawing.Point(29, 108)
        Me.lblStockCur.Name = "lblStockCur"
        Me.lblStockCur.Size = New System.Drawing.Size(53, 13)
        Me.lblStockCur.TabIndex = 221
        Me.lblStockCur.Text = "lblStockCur"
        '
        'lblStockDesc
        '
        Me.lblStockDesc.Location = New System.Drawing.Point(29, 85)
        Me.lblStockDesc.Name = "lblStockDesc"
        Me.lblStockDesc.Size = New System.Drawing.Size(59, 13)
        Me.lblStockDesc.TabIndex = 219
        Me.lblStockDesc.Text = "lblStockDesc"
        '
        'lblStockName
        '
        Me.lblStockName.Location = New System.Drawing.Point(29, 62)
        Me.lblStockName.Name = "lblStockName"
        Me.lblStockName.Size = New System.Drawing.Size(63, 13)
        Me.lblStockName.TabIndex = 218
        Me.lblStockName.Text = "lblStockName"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.grpTFDetails)
        Me.PanelControl2.Controls.Add(Me.grpTF)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(942, 218)
        Me.PanelControl2.TabIndex = 16
        '
        'UcUTOrder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grpFF)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.PanelControl2)
        Me.Name = "UcUTOrder"
        Me.Size = New System.Drawing.Size(942, 548)
        CType(Me.gcUTFOrder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvUTFOrder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbTranMode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBuySell, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpTF, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpTF.ResumeLayout(False)
        Me.grpTF.PerformLayout()
        CType(Me.cmbCPCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mmRemarks.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpOrderDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpOrderDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpValDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpValDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpFF, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpFF.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.grpTFDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpTFDetails.ResumeLayout(False)
        Me.grpTFDetails.PerformLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.dvpUTF, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gcUTFOrder As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvUTFOrder As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gccFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CmbTranMode As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents picBuySell As System.Windows.Forms.PictureBox
    Friend WithEvents grpTF As DevExpress.XtraEditors.GroupControl
    Friend WithEvents dtpOrderDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtpValDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblValDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblOrderDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTargetFund As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTranType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbStockCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblTranPrice As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPrice As DevExpress.XtraEditors.TextEdit
    Friend WithEvents gccOrderUnit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccOrderProceed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents grpFF As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblOrderID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDealerName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnList As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnClear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grpTFDetails As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblStockCur As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblStockDesc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblStockName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblStockCurText As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblStockDescText As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblStockNameText As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblOrderIDText As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbFundCode As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents gccUTFTrnID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents mmRemarks As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lblRemarks As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dvpUTF As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbCPCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblCPCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gccTotalHolding As DevExpress.XtraGrid.Columns.GridColumn
End Class
