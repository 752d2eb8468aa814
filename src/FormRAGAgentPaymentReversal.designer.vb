<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormRAGAgentPaymentReversal
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New ComponentModel.Container()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(FormRAGAgentPaymentReversal))
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ItemToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem14 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem16 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim SuperToolTip13 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem17 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.gccSelect = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.chkEdit = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.gccAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.pHeader = New System.Windows.Forms.Panel()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.LblHeaderDesc = New DevExpress.XtraEditors.LabelControl()
        Me.LblHeader = New DevExpress.XtraEditors.LabelControl()
        Me.gcEnquiry = New DevExpress.XtraEditors.GroupControl()
        Me.chkAll = New DevExpress.XtraEditors.CheckEdit()
        Me.btnList = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.CmbAgentCode = New FendarenControls.FendarenLookUpEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.btnUpdate = New DevExpress.XtraEditors.SimpleButton()
        Me.dtpRevDate = New DevExpress.XtraEditors.DateEdit()
        Me.btnRev = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.grpAgentPmtTran = New DevExpress.XtraEditors.GroupControl()
        Me.gcPmtTran = New DevExpress.XtraGrid.GridControl()
        Me.gvPmtTran = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccTranID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAgentCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CloseDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTaxRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTaxAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccNetAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccPaymentDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccBankAccNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccVoucherNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccPaymentRef = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dvpPmt = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dtpPayDate = New DevExpress.XtraEditors.DateEdit()
        CType(Me.chkEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcEnquiry, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcEnquiry.SuspendLayout()
        CType(Me.chkAll.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbAgentCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.dtpRevDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpRevDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpAgentPmtTran, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpAgentPmtTran.SuspendLayout()
        CType(Me.gcPmtTran, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvPmtTran, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpPmt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpPayDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpPayDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gccSelect
        '
        Me.gccSelect.Caption = "Select"
        Me.gccSelect.ColumnEdit = Me.chkEdit
        Me.gccSelect.FieldName = "Select"
        Me.gccSelect.MinWidth = 12
        Me.gccSelect.Name = "gccSelect"
        Me.gccSelect.Visible = True
        Me.gccSelect.VisibleIndex = 0
        Me.gccSelect.Width = 50
        '
        'chkEdit
        '
        Me.chkEdit.AutoHeight = False
        Me.chkEdit.Name = "chkEdit"
        '
        'gccAmount
        '
        Me.gccAmount.Caption = "Amount Paid"
        Me.gccAmount.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccAmount.FieldName = "Amount"
        Me.gccAmount.MinWidth = 25
        Me.gccAmount.Name = "gccAmount"
        Me.gccAmount.OptionsColumn.AllowEdit = False
        Me.gccAmount.OptionsColumn.ReadOnly = True
        Me.gccAmount.Visible = True
        Me.gccAmount.VisibleIndex = 4
        Me.gccAmount.Width = 94
        '
        'pHeader
        '
        Me.pHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(163, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.pHeader.Controls.Add(Me.PicHeader)
        Me.pHeader.Controls.Add(Me.LblHeaderDesc)
        Me.pHeader.Controls.Add(Me.LblHeader)
        Me.pHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pHeader.Location = New System.Drawing.Point(0, 0)
        Me.pHeader.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.pHeader.Name = "pHeader"
        Me.pHeader.Size = New System.Drawing.Size(1112, 65)
        Me.pHeader.TabIndex = 17
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = resources.GetObject("PicHeader.EditValue")
        Me.PicHeader.Location = New System.Drawing.Point(27, 0)
        Me.PicHeader.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PicHeader.Size = New System.Drawing.Size(66, 68)
        Me.PicHeader.TabIndex = 16
        '
        'LblHeaderDesc
        '
        Me.LblHeaderDesc.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHeaderDesc.Appearance.ForeColor = System.Drawing.Color.White
        Me.LblHeaderDesc.Appearance.Options.UseFont = True
        Me.LblHeaderDesc.Appearance.Options.UseForeColor = True
        Me.LblHeaderDesc.Location = New System.Drawing.Point(125, 34)
        Me.LblHeaderDesc.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblHeaderDesc.Name = "LblHeaderDesc"
        Me.LblHeaderDesc.Size = New System.Drawing.Size(215, 20)
        Me.LblHeaderDesc.TabIndex = 1
        Me.LblHeaderDesc.Text = "Payment Reversal Screen for Agent"
        '
        'LblHeader
        '
        Me.LblHeader.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHeader.Appearance.ForeColor = System.Drawing.Color.White
        Me.LblHeader.Appearance.Options.UseFont = True
        Me.LblHeader.Appearance.Options.UseForeColor = True
        Me.LblHeader.Location = New System.Drawing.Point(125, 5)
        Me.LblHeader.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblHeader.Name = "LblHeader"
        Me.LblHeader.Size = New System.Drawing.Size(265, 28)
        Me.LblHeader.TabIndex = 0
        Me.LblHeader.Text = "Agent Payment Reversal Screen"
        '
        'gcEnquiry
        '
        Me.gcEnquiry.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gcEnquiry.Controls.Add(Me.dtpPayDate)
        Me.gcEnquiry.Controls.Add(Me.chkAll)
        Me.gcEnquiry.Controls.Add(Me.btnList)
        Me.gcEnquiry.Controls.Add(Me.LabelControl3)
        Me.gcEnquiry.Controls.Add(Me.CmbAgentCode)
        Me.gcEnquiry.Controls.Add(Me.LabelControl1)
        Me.gcEnquiry.Dock = System.Windows.Forms.DockStyle.Top
        Me.gcEnquiry.Location = New System.Drawing.Point(0, 65)
        Me.gcEnquiry.Name = "gcEnquiry"
        Me.gcEnquiry.Size = New System.Drawing.Size(1112, 133)
        Me.gcEnquiry.TabIndex = 21
        Me.gcEnquiry.Text = "Filter Informations"
        '
        'chkAll
        '
        Me.chkAll.Location = New System.Drawing.Point(25, 106)
        Me.chkAll.Name = "chkAll"
        Me.chkAll.Properties.Caption = "Select All"
        Me.chkAll.Size = New System.Drawing.Size(94, 21)
        ItemToolTipTitleItem3.Text = "Select ALL"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Click to Select ALL Transactions"
        SuperToolTip3.Items.Add(ItemToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem5)
        Me.chkAll.SuperTip = SuperToolTip3
        Me.chkAll.TabIndex = 4
        '
        'btnList
        '
        Me.btnList.ImageOptions.Image = My.Resources.Resources.List
        Me.btnList.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnList.Location = New System.Drawing.Point(336, 31)
        Me.btnList.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnList.Name = "btnList"
        Me.btnList.Size = New System.Drawing.Size(110, 73)
        ToolTipTitleItem1.Text = "List Agent Account Commission"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Click to list Agent Commission Amount Earned and Paid"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.btnList.SuperTip = SuperToolTip1
        Me.btnList.TabIndex = 3
        Me.btnList.Text = "List"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(25, 69)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(84, 16)
        Me.LabelControl3.TabIndex = 47
        Me.LabelControl3.Text = "Payment Date:"
        '
        'CmbAgentCode
        '
        Me.CmbAgentCode.Location = New System.Drawing.Point(138, 40)
        Me.CmbAgentCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbAgentCode.Name = "CmbAgentCode"
        Me.CmbAgentCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbAgentCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbAgentCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus, "", -1, True, False, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.CmbAgentCode.Properties.DropDownRows = 8
        Me.CmbAgentCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbAgentCode.Properties.HotTrackItems = False
        Me.CmbAgentCode.Properties.NullText = ""
        Me.CmbAgentCode.Properties.PopupWidth = 408
        Me.CmbAgentCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbAgentCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbAgentCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbAgentCode.Size = New System.Drawing.Size(150, 22)
        ToolTipTitleItem5.Text = "Agent Code"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Please Select Agent Code"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem7)
        Me.CmbAgentCode.SuperTip = SuperToolTip5
        Me.CmbAgentCode.TabIndex = 1
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpPmt.SetValidationRule(Me.CmbAgentCode, ConditionValidationRule1)
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(25, 43)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(71, 16)
        Me.LabelControl1.TabIndex = 14
        Me.LabelControl1.Text = "Agent Code:"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.btnUpdate)
        Me.PanelControl2.Controls.Add(Me.dtpRevDate)
        Me.PanelControl2.Controls.Add(Me.btnRev)
        Me.PanelControl2.Controls.Add(Me.LabelControl2)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 591)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1112, 77)
        Me.PanelControl2.TabIndex = 51
        '
        'btnUpdate
        '
        Me.btnUpdate.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnUpdate.ImageOptions.Image = CType(resources.GetObject("btnUpdate.ImageOptions.Image"), System.Drawing.Image)
        Me.btnUpdate.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnUpdate.Location = New System.Drawing.Point(890, 2)
        Me.btnUpdate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(110, 73)
        ToolTipTitleItem8.Text = "Update"
        ToolTipItem11.LeftIndent = 6
        ToolTipItem11.Text = "Click to Update Payment Reference"
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        SuperToolTip8.Items.Add(ToolTipItem11)
        Me.btnUpdate.SuperTip = SuperToolTip8
        Me.btnUpdate.TabIndex = 7
        Me.btnUpdate.Text = "Update"
        '
        'dtpRevDate
        '
        Me.dtpRevDate.EditValue = Nothing
        Me.dtpRevDate.EnterMoveNextControl = True
        Me.dtpRevDate.Location = New System.Drawing.Point(138, 17)
        Me.dtpRevDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpRevDate.Name = "dtpRevDate"
        Me.dtpRevDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpRevDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpRevDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpRevDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpRevDate.Size = New System.Drawing.Size(150, 22)
        ToolTipTitleItem9.Text = "Payment Reversal Date"
        ToolTipItem14.LeftIndent = 6
        ToolTipItem14.Text = "Please Select Payment Reversal Date"
        SuperToolTip9.Items.Add(ToolTipTitleItem9)
        SuperToolTip9.Items.Add(ToolTipItem14)
        Me.dtpRevDate.SuperTip = SuperToolTip9
        Me.dtpRevDate.TabIndex = 6
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpPmt.SetValidationRule(Me.dtpRevDate, ConditionValidationRule2)
        '
        'btnRev
        '
        Me.btnRev.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnRev.ImageOptions.Image = CType(resources.GetObject("btnRev.ImageOptions.Image"), System.Drawing.Image)
        Me.btnRev.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnRev.Location = New System.Drawing.Point(1000, 2)
        Me.btnRev.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnRev.Name = "btnRev"
        Me.btnRev.Size = New System.Drawing.Size(110, 73)
        ToolTipTitleItem11.Text = "Reverse"
        ToolTipItem16.LeftIndent = 6
        ToolTipItem16.Text = "Click to Reverse Agent Payment Transactions"
        SuperToolTip11.Items.Add(ToolTipTitleItem11)
        SuperToolTip11.Items.Add(ToolTipItem16)
        Me.btnRev.SuperTip = SuperToolTip11
        Me.btnRev.TabIndex = 8
        Me.btnRev.Text = "Reverse"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(25, 20)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(84, 16)
        Me.LabelControl2.TabIndex = 49
        Me.LabelControl2.Text = "Reversal Date:"
        '
        'grpAgentPmtTran
        '
        Me.grpAgentPmtTran.Controls.Add(Me.gcPmtTran)
        Me.grpAgentPmtTran.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpAgentPmtTran.Location = New System.Drawing.Point(0, 198)
        Me.grpAgentPmtTran.Name = "grpAgentPmtTran"
        Me.grpAgentPmtTran.Size = New System.Drawing.Size(1112, 393)
        Me.grpAgentPmtTran.TabIndex = 5
        Me.grpAgentPmtTran.Text = "Agent Payment Transactions"
        '
        'gcPmtTran
        '
        Me.gcPmtTran.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcPmtTran.Location = New System.Drawing.Point(2, 28)
        Me.gcPmtTran.MainView = Me.gvPmtTran
        Me.gcPmtTran.Name = "gcPmtTran"
        Me.gcPmtTran.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.chkEdit})
        Me.gcPmtTran.Size = New System.Drawing.Size(1108, 363)
        Me.gcPmtTran.TabIndex = 5
        Me.gcPmtTran.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvPmtTran})
        '
        'gvPmtTran
        '
        Me.gvPmtTran.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccSelect, Me.gccTranID, Me.gccAgentCode, Me.CloseDate, Me.gccCurrency, Me.gccAmount, Me.gccTaxRate, Me.gccTaxAmount, Me.gccNetAmount, Me.gccPaymentDate, Me.gccBankAccNo, Me.gccVoucherNo, Me.gccPaymentRef})
        GridFormatRule1.ApplyToRow = True
        GridFormatRule1.Column = Me.gccSelect
        GridFormatRule1.Description = Nothing
        GridFormatRule1.Name = "Format0"
        FormatConditionRuleValue1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        FormatConditionRuleValue1.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = True
        GridFormatRule1.Rule = FormatConditionRuleValue1
        GridFormatRule2.Column = Me.gccAmount
        GridFormatRule2.ColumnApplyTo = Me.gccAmount
        GridFormatRule2.Description = Nothing
        GridFormatRule2.Name = "Format1"
        FormatConditionRuleValue2.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue2.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue2.Value1 = 0.0R
        GridFormatRule2.Rule = FormatConditionRuleValue2
        Me.gvPmtTran.FormatRules.Add(GridFormatRule1)
        Me.gvPmtTran.FormatRules.Add(GridFormatRule2)
        Me.gvPmtTran.GridControl = Me.gcPmtTran
        Me.gvPmtTran.Name = "gvPmtTran"
        Me.gvPmtTran.OptionsCustomization.AllowGroup = False
        Me.gvPmtTran.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvPmtTran.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvPmtTran.OptionsView.ShowFooter = True
        '
        'gccTranID
        '
        Me.gccTranID.Caption = "Tran ID"
        Me.gccTranID.FieldName = "qTranID"
        Me.gccTranID.MinWidth = 25
        Me.gccTranID.Name = "gccTranID"
        Me.gccTranID.OptionsColumn.AllowEdit = False
        Me.gccTranID.OptionsColumn.ReadOnly = True
        Me.gccTranID.Visible = True
        Me.gccTranID.VisibleIndex = 1
        Me.gccTranID.Width = 94
        '
        'gccAgentCode
        '
        Me.gccAgentCode.Caption = "Agent Code"
        Me.gccAgentCode.FieldName = "qAgentCode"
        Me.gccAgentCode.MinWidth = 25
        Me.gccAgentCode.Name = "gccAgentCode"
        Me.gccAgentCode.OptionsColumn.AllowEdit = False
        Me.gccAgentCode.OptionsColumn.ReadOnly = True
        Me.gccAgentCode.Visible = True
        Me.gccAgentCode.VisibleIndex = 2
        Me.gccAgentCode.Width = 94
        '
        'CloseDate
        '
        Me.CloseDate.Caption = "Close Date"
        Me.CloseDate.FieldName = "CloseDate"
        Me.CloseDate.MinWidth = 25
        Me.CloseDate.Name = "CloseDate"
        Me.CloseDate.OptionsColumn.AllowEdit = False
        Me.CloseDate.OptionsColumn.ReadOnly = True
        Me.CloseDate.Width = 94
        '
        'gccCurrency
        '
        Me.gccCurrency.Caption = "Currency"
        Me.gccCurrency.FieldName = "Currency"
        Me.gccCurrency.MinWidth = 25
        Me.gccCurrency.Name = "gccCurrency"
        Me.gccCurrency.OptionsColumn.AllowEdit = False
        Me.gccCurrency.OptionsColumn.ReadOnly = True
        Me.gccCurrency.Visible = True
        Me.gccCurrency.VisibleIndex = 3
        Me.gccCurrency.Width = 94
        '
        'gccTaxRate
        '
        Me.gccTaxRate.Caption = "Tax Rate"
        Me.gccTaxRate.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;0.00%"
        Me.gccTaxRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccTaxRate.FieldName = "TaxRate"
        Me.gccTaxRate.MinWidth = 25
        Me.gccTaxRate.Name = "gccTaxRate"
        Me.gccTaxRate.OptionsColumn.AllowEdit = False
        Me.gccTaxRate.OptionsColumn.ReadOnly = True
        Me.gccTaxRate.Visible = True
        Me.gccTaxRate.VisibleIndex = 5
        Me.gccTaxRate.Width = 94
        '
        'gccTaxAmount
        '
        Me.gccTaxAmount.Caption = "Tax Amount"
        Me.gccTaxAmount.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccTaxAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccTaxAmount.FieldName = "Tax"
        Me.gccTaxAmount.MinWidth = 25
        Me.gccTaxAmount.Name = "gccTaxAmount"
        Me.gccTaxAmount.OptionsColumn.AllowEdit = False
        Me.gccTaxAmount.OptionsColumn.ReadOnly = True
        Me.gccTaxAmount.Visible = True
        Me.gccTaxAmount.VisibleIndex = 6
        Me.gccTaxAmount.Width = 94
        '
        'gccNetAmount
        '
        Me.gccNetAmount.Caption = "Net Amount"
        Me.gccNetAmount.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccNetAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccNetAmount.FieldName = "NetAmount"
        Me.gccNetAmount.MinWidth = 25
        Me.gccNetAmount.Name = "gccNetAmount"
        Me.gccNetAmount.OptionsColumn.AllowEdit = False
        Me.gccNetAmount.OptionsColumn.ReadOnly = True
        Me.gccNetAmount.Visible = True
        Me.gccNetAmount.VisibleIndex = 7
        Me.gccNetAmount.Width = 94
        '
        'gccPaymentDate
        '
        Me.gccPaymentDate.Caption = "Payment Date"
        Me.gccPaymentDate.FieldName = "PaymentDate"
        Me.gccPaymentDate.MinWidth = 25
        Me.gccPaymentDate.Name = "gccPaymentDate"
        Me.gccPaymentDate.OptionsColumn.AllowEdit = False
        Me.gccPaymentDate.OptionsColumn.ReadOnly = True
        Me.gccPaymentDate.Visible = True
        Me.gccPaymentDate.VisibleIndex = 8
        Me.gccPaymentDate.Width = 94
        '
        'gccBankAccNo
        '
        Me.gccBankAccNo.Caption = "Bank Account No."
        Me.gccBankAccNo.FieldName = "qBankAccount"
        Me.gccBankAccNo.MinWidth = 25
        Me.gccBankAccNo.Name = "gccBankAccNo"
        Me.gccBankAccNo.OptionsColumn.AllowEdit = False
        Me.gccBankAccNo.OptionsColumn.ReadOnly = True
        Me.gccBankAccNo.Width = 94
        '
        'gccVoucherNo
        '
        Me.gccVoucherNo.Caption = "Invoice No"
        Me.gccVoucherNo.FieldName = "VoucherNo"
        Me.gccVoucherNo.MinWidth = 25
        Me.gccVoucherNo.Name = "gccVoucherNo"
        Me.gccVoucherNo.OptionsColumn.AllowEdit = False
        Me.gccVoucherNo.OptionsColumn.ReadOnly = True
        Me.gccVoucherNo.Visible = True
        Me.gccVoucherNo.VisibleIndex = 9
        Me.gccVoucherNo.Width = 94
        '
        'gccPaymentRef
        '
        Me.gccPaymentRef.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccPaymentRef.AppearanceCell.Options.UseBackColor = True
        Me.gccPaymentRef.Caption = "Payment Reference"
        Me.gccPaymentRef.FieldName = "PaymentRef"
        Me.gccPaymentRef.MinWidth = 25
        Me.gccPaymentRef.Name = "gccPaymentRef"
        Me.gccPaymentRef.Visible = True
        Me.gccPaymentRef.VisibleIndex = 10
        Me.gccPaymentRef.Width = 94
        '
        'dtpPayDate
        '
        Me.dtpPayDate.EditValue = Nothing
        Me.dtpPayDate.EnterMoveNextControl = True
        Me.dtpPayDate.Location = New System.Drawing.Point(138, 66)
        Me.dtpPayDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpPayDate.Name = "dtpPayDate"
        Me.dtpPayDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpPayDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpPayDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpPayDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpPayDate.Size = New System.Drawing.Size(150, 22)
        ToolTipTitleItem13.Text = "Payment Date"
        ToolTipItem17.LeftIndent = 6
        ToolTipItem17.Text = "Please Select Payment Date"
        SuperToolTip13.Items.Add(ToolTipTitleItem13)
        SuperToolTip13.Items.Add(ToolTipItem17)
        Me.dtpPayDate.SuperTip = SuperToolTip13
        Me.dtpPayDate.TabIndex = 48
        '
        'FormRAGAgentPaymentReversal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1112, 668)
        Me.Controls.Add(Me.grpAgentPmtTran)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.gcEnquiry)
        Me.Controls.Add(Me.pHeader)
        Me.IconOptions.Image = CType(resources.GetObject("FormRAGAgentPaymentReversal.IconOptions.Image"), System.Drawing.Image)
        Me.Name = "FormRAGAgentPaymentReversal"
        Me.Text = "FormRAGAgentPaymentReversal"
        CType(Me.chkEdit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pHeader.ResumeLayout(False)
        Me.pHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcEnquiry, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcEnquiry.ResumeLayout(False)
        Me.gcEnquiry.PerformLayout()
        CType(Me.chkAll.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbAgentCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.dtpRevDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpRevDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpAgentPmtTran, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpAgentPmtTran.ResumeLayout(False)
        CType(Me.gcPmtTran, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvPmtTran, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpPmt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpPayDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpPayDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pHeader As Panel
    Friend WithEvents LblHeaderDesc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblHeader As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gcEnquiry As DevExpress.XtraEditors.GroupControl
    Friend WithEvents chkAll As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnList As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbAgentCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnUpdate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dtpRevDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents btnRev As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grpAgentPmtTran As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gcPmtTran As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvPmtTran As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gccSelect As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkEdit As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents gccTranID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccAgentCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CloseDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCurrency As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccPaymentDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccBankAccNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccVoucherNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccPaymentRef As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents dvpPmt As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents gccTaxRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccTaxAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccNetAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents dtpPayDate As DevExpress.XtraEditors.DateEdit
End Class
