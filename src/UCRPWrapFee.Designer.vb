<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class UCRPWrapFee
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UCRPWrapFee))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule3 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue3 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule4 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue4 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule5 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue5 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule6 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue6 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Me.gccEOMWrapFeePaidFlag = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grpFilter = New DevExpress.XtraEditors.GroupControl()
        Me.dtpPostDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblPostDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblFundCoID = New DevExpress.XtraEditors.LabelControl()
        Me.cmbFundCoID = New FendarenControls.FendarenLookUpEdit()
        Me.lblAction = New DevExpress.XtraEditors.LabelControl()
        Me.cmbAction = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.grpPaymentDetails = New DevExpress.XtraEditors.GroupControl()
        Me.btnSetOffBal = New DevExpress.XtraEditors.SimpleButton()
        Me.btnUpPayment = New DevExpress.XtraEditors.SimpleButton()
        Me.dtpPayDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblPayDate = New DevExpress.XtraEditors.LabelControl()
        Me.btnClear = New DevExpress.XtraEditors.SimpleButton()
        Me.btnGenerate = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExport = New DevExpress.XtraEditors.SimpleButton()
        Me.btnShow = New DevExpress.XtraEditors.SimpleButton()
        Me.dtpEndDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblEndDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpStartdate = New DevExpress.XtraEditors.DateEdit()
        Me.lblStartDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.cmbFundGrp = New FendarenControls.FendarenLookUpEdit()
        Me.grpView = New DevExpress.XtraEditors.GroupControl()
        Me.gcAccEngine = New DevExpress.XtraGrid.GridControl()
        Me.gvEOM = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.gbDetails = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gccEOMFundCode = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccEOMAgentCode = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccEOMDate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccEOMFundCurr = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gbWrapFee = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gccEOMWrapFee = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccEOMWrapFeeTax = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccEOMWrapFeeBal = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccEOMWrapFeePayDate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccEOMWrapFeeRate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvAccEngine = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAccDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFeeType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccJouDesc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCurrencyCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dvpWrapFee = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.grpFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpFilter.SuspendLayout()
        CType(Me.dtpPostDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpPostDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCoID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbAction.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpPaymentDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpPaymentDetails.SuspendLayout()
        CType(Me.dtpPayDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpPayDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpStartdate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpStartdate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundGrp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpView.SuspendLayout()
        CType(Me.gcAccEngine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvEOM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvAccEngine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpWrapFee, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gccEOMWrapFeePaidFlag
        '
        Me.gccEOMWrapFeePaidFlag.AppearanceCell.Options.UseTextOptions = True
        Me.gccEOMWrapFeePaidFlag.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccEOMWrapFeePaidFlag.AppearanceHeader.Options.UseTextOptions = True
        Me.gccEOMWrapFeePaidFlag.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccEOMWrapFeePaidFlag.Caption = "gccEOMWrapFeePaidFlag"
        Me.gccEOMWrapFeePaidFlag.FieldName = "WrapFeePayFlag"
        Me.gccEOMWrapFeePaidFlag.MinWidth = 87
        Me.gccEOMWrapFeePaidFlag.Name = "gccEOMWrapFeePaidFlag"
        Me.gccEOMWrapFeePaidFlag.Visible = True
        Me.gccEOMWrapFeePaidFlag.Width = 257
        '
        'gccAmount
        '
        Me.gccAmount.Caption = "gccAmount"
        Me.gccAmount.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccAmount.FieldName = "Amount"
        Me.gccAmount.MinWidth = 23
        Me.gccAmount.Name = "gccAmount"
        Me.gccAmount.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Amount", "{0:n2}")})
        Me.gccAmount.Visible = True
        Me.gccAmount.VisibleIndex = 4
        Me.gccAmount.Width = 87
        '
        'grpFilter
        '
        Me.grpFilter.Controls.Add(Me.dtpPostDate)
        Me.grpFilter.Controls.Add(Me.LblPostDate)
        Me.grpFilter.Controls.Add(Me.lblFundCoID)
        Me.grpFilter.Controls.Add(Me.cmbFundCoID)
        Me.grpFilter.Controls.Add(Me.lblAction)
        Me.grpFilter.Controls.Add(Me.cmbAction)
        Me.grpFilter.Controls.Add(Me.grpPaymentDetails)
        Me.grpFilter.Controls.Add(Me.btnClear)
        Me.grpFilter.Controls.Add(Me.btnGenerate)
        Me.grpFilter.Controls.Add(Me.btnExport)
        Me.grpFilter.Controls.Add(Me.btnShow)
        Me.grpFilter.Controls.Add(Me.dtpEndDate)
        Me.grpFilter.Controls.Add(Me.lblEndDate)
        Me.grpFilter.Controls.Add(Me.dtpStartdate)
        Me.grpFilter.Controls.Add(Me.lblStartDate)
        Me.grpFilter.Controls.Add(Me.lblFundCode)
        Me.grpFilter.Controls.Add(Me.cmbFundGrp)
        Me.grpFilter.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpFilter.Location = New System.Drawing.Point(0, 0)
        Me.grpFilter.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grpFilter.Name = "grpFilter"
        Me.grpFilter.Size = New System.Drawing.Size(1265, 251)
        Me.grpFilter.TabIndex = 1
        Me.grpFilter.Text = "grpFilter"
        '
        'dtpPostDate
        '
        Me.dtpPostDate.EditValue = Nothing
        Me.dtpPostDate.Location = New System.Drawing.Point(179, 181)
        Me.dtpPostDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpPostDate.Name = "dtpPostDate"
        Me.dtpPostDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpPostDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpPostDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpPostDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpPostDate.Size = New System.Drawing.Size(175, 22)
        Me.dtpPostDate.TabIndex = 9
        '
        'LblPostDate
        '
        Me.LblPostDate.Location = New System.Drawing.Point(36, 184)
        Me.LblPostDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblPostDate.Name = "LblPostDate"
        Me.LblPostDate.Size = New System.Drawing.Size(66, 16)
        Me.LblPostDate.TabIndex = 85
        Me.LblPostDate.Text = "LblPostDate"
        '
        'lblFundCoID
        '
        Me.lblFundCoID.Location = New System.Drawing.Point(36, 156)
        Me.lblFundCoID.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblFundCoID.Name = "lblFundCoID"
        Me.lblFundCoID.Size = New System.Drawing.Size(68, 16)
        Me.lblFundCoID.TabIndex = 83
        Me.lblFundCoID.Text = "lblFundCoID"
        '
        'cmbFundCoID
        '
        Me.cmbFundCoID.Location = New System.Drawing.Point(179, 153)
        Me.cmbFundCoID.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbFundCoID.Name = "cmbFundCoID"
        Me.cmbFundCoID.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbFundCoID.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFundCoID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbFundCoID.Properties.DropDownRows = 8
        Me.cmbFundCoID.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundCoID.Properties.HotTrackItems = False
        Me.cmbFundCoID.Properties.NullText = ""
        Me.cmbFundCoID.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.cmbFundCoID.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFundCoID.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCoID.Size = New System.Drawing.Size(175, 22)
        Me.cmbFundCoID.TabIndex = 5
        '
        'lblAction
        '
        Me.lblAction.Location = New System.Drawing.Point(36, 44)
        Me.lblAction.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblAction.Name = "lblAction"
        Me.lblAction.Size = New System.Drawing.Size(48, 16)
        Me.lblAction.TabIndex = 73
        Me.lblAction.Text = "lblAction"
        '
        'cmbAction
        '
        Me.cmbAction.Location = New System.Drawing.Point(179, 40)
        Me.cmbAction.Name = "cmbAction"
        Me.cmbAction.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbAction.Properties.Appearance.Options.UseBackColor = True
        Me.cmbAction.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbAction.Properties.Items.AddRange(New Object() {"Generate Fee", "Payment"})
        Me.cmbAction.Size = New System.Drawing.Size(175, 22)
        Me.cmbAction.TabIndex = 1
        '
        'grpPaymentDetails
        '
        Me.grpPaymentDetails.Controls.Add(Me.btnSetOffBal)
        Me.grpPaymentDetails.Controls.Add(Me.btnUpPayment)
        Me.grpPaymentDetails.Controls.Add(Me.dtpPayDate)
        Me.grpPaymentDetails.Controls.Add(Me.lblPayDate)
        Me.grpPaymentDetails.Location = New System.Drawing.Point(725, 51)
        Me.grpPaymentDetails.Name = "grpPaymentDetails"
        Me.grpPaymentDetails.Size = New System.Drawing.Size(487, 185)
        Me.grpPaymentDetails.TabIndex = 15
        Me.grpPaymentDetails.Text = "grpPaymentDetails"
        '
        'btnSetOffBal
        '
        Me.btnSetOffBal.ImageOptions.Image = My.Resources.Resources.Fendaren_Icon_FX
        Me.btnSetOffBal.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnSetOffBal.Location = New System.Drawing.Point(220, 80)
        Me.btnSetOffBal.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSetOffBal.Name = "btnSetOffBal"
        Me.btnSetOffBal.Size = New System.Drawing.Size(104, 79)
        Me.btnSetOffBal.TabIndex = 16
        Me.btnSetOffBal.Text = "btnSetOffBal"
        '
        'btnUpPayment
        '
        Me.btnUpPayment.ImageOptions.Image = CType(resources.GetObject("btnUpPayment.ImageOptions.Image"), System.Drawing.Image)
        Me.btnUpPayment.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnUpPayment.Location = New System.Drawing.Point(110, 81)
        Me.btnUpPayment.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnUpPayment.Name = "btnUpPayment"
        Me.btnUpPayment.Size = New System.Drawing.Size(104, 79)
        Me.btnUpPayment.TabIndex = 15
        Me.btnUpPayment.Text = "btnUpPayment"
        '
        'dtpPayDate
        '
        Me.dtpPayDate.EditValue = Nothing
        Me.dtpPayDate.Enabled = False
        Me.dtpPayDate.Location = New System.Drawing.Point(110, 45)
        Me.dtpPayDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpPayDate.Name = "dtpPayDate"
        Me.dtpPayDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpPayDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpPayDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpPayDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpPayDate.Size = New System.Drawing.Size(175, 22)
        Me.dtpPayDate.TabIndex = 14
        '
        'lblPayDate
        '
        Me.lblPayDate.Location = New System.Drawing.Point(18, 49)
        Me.lblPayDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblPayDate.Name = "lblPayDate"
        Me.lblPayDate.Size = New System.Drawing.Size(59, 16)
        Me.lblPayDate.TabIndex = 68
        Me.lblPayDate.Text = "lblPayDate"
        '
        'btnClear
        '
        Me.btnClear.ImageOptions.Image = My.Resources.Resources.Fendaren_Clear
        Me.btnClear.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnClear.Location = New System.Drawing.Point(598, 135)
        Me.btnClear.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(104, 79)
        Me.btnClear.TabIndex = 13
        Me.btnClear.Text = "btnClear"
        '
        'btnGenerate
        '
        Me.btnGenerate.ImageOptions.Image = CType(resources.GetObject("btnGenerate.ImageOptions.Image"), System.Drawing.Image)
        Me.btnGenerate.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnGenerate.Location = New System.Drawing.Point(598, 51)
        Me.btnGenerate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnGenerate.Name = "btnGenerate"
        Me.btnGenerate.Size = New System.Drawing.Size(104, 79)
        Me.btnGenerate.TabIndex = 11
        Me.btnGenerate.Text = "btnGenerate"
        '
        'btnExport
        '
        Me.btnExport.ImageOptions.Image = My.Resources.Resources.Excel
        Me.btnExport.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnExport.Location = New System.Drawing.Point(485, 135)
        Me.btnExport.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(107, 79)
        Me.btnExport.TabIndex = 12
        Me.btnExport.Text = "btnExcel"
        '
        'btnShow
        '
        Me.btnShow.ImageOptions.Image = My.Resources.Resources.Search
        Me.btnShow.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnShow.Location = New System.Drawing.Point(485, 51)
        Me.btnShow.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnShow.Name = "btnShow"
        Me.btnShow.Size = New System.Drawing.Size(107, 79)
        Me.btnShow.TabIndex = 10
        Me.btnShow.Text = "btnShow"
        '
        'dtpEndDate
        '
        Me.dtpEndDate.EditValue = Nothing
        Me.dtpEndDate.Location = New System.Drawing.Point(179, 99)
        Me.dtpEndDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpEndDate.Name = "dtpEndDate"
        Me.dtpEndDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpEndDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpEndDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpEndDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpEndDate.Size = New System.Drawing.Size(175, 22)
        ToolTipTitleItem1.Text = "fStart Date"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "fPlease Select Start Date."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.dtpEndDate.SuperTip = SuperToolTip1
        Me.dtpEndDate.TabIndex = 3
        '
        'lblEndDate
        '
        Me.lblEndDate.Location = New System.Drawing.Point(36, 104)
        Me.lblEndDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblEndDate.Name = "lblEndDate"
        Me.lblEndDate.Size = New System.Drawing.Size(60, 16)
        Me.lblEndDate.TabIndex = 58
        Me.lblEndDate.Text = "lblEndDate"
        '
        'dtpStartdate
        '
        Me.dtpStartdate.EditValue = Nothing
        Me.dtpStartdate.Location = New System.Drawing.Point(179, 69)
        Me.dtpStartdate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpStartdate.Name = "dtpStartdate"
        Me.dtpStartdate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpStartdate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpStartdate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpStartdate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpStartdate.Size = New System.Drawing.Size(175, 22)
        Me.dtpStartdate.TabIndex = 2
        '
        'lblStartDate
        '
        Me.lblStartDate.Location = New System.Drawing.Point(36, 74)
        Me.lblStartDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblStartDate.Name = "lblStartDate"
        Me.lblStartDate.Size = New System.Drawing.Size(67, 16)
        Me.lblStartDate.TabIndex = 56
        Me.lblStartDate.Text = "lblStartDate"
        '
        'lblFundCode
        '
        Me.lblFundCode.Location = New System.Drawing.Point(36, 131)
        Me.lblFundCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblFundCode.Name = "lblFundCode"
        Me.lblFundCode.Size = New System.Drawing.Size(70, 16)
        Me.lblFundCode.TabIndex = 55
        Me.lblFundCode.Text = "lblFundCode"
        '
        'cmbFundGrp
        '
        Me.cmbFundGrp.Location = New System.Drawing.Point(179, 127)
        Me.cmbFundGrp.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbFundGrp.Name = "cmbFundGrp"
        Me.cmbFundGrp.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFundGrp.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFundGrp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbFundGrp.Properties.DropDownRows = 8
        Me.cmbFundGrp.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundGrp.Properties.HotTrackItems = False
        Me.cmbFundGrp.Properties.NullText = ""
        Me.cmbFundGrp.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.cmbFundGrp.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFundGrp.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundGrp.Size = New System.Drawing.Size(175, 22)
        Me.cmbFundGrp.TabIndex = 4
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpWrapFee.SetValidationRule(Me.cmbFundGrp, ConditionValidationRule1)
        '
        'grpView
        '
        Me.grpView.Controls.Add(Me.gcAccEngine)
        Me.grpView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpView.Location = New System.Drawing.Point(0, 251)
        Me.grpView.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grpView.Name = "grpView"
        Me.grpView.Size = New System.Drawing.Size(1265, 530)
        Me.grpView.TabIndex = 16
        Me.grpView.Text = "grpView"
        '
        'gcAccEngine
        '
        Me.gcAccEngine.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcAccEngine.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcAccEngine.Location = New System.Drawing.Point(2, 28)
        Me.gcAccEngine.MainView = Me.gvEOM
        Me.gcAccEngine.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcAccEngine.Name = "gcAccEngine"
        Me.gcAccEngine.Size = New System.Drawing.Size(1261, 500)
        Me.gcAccEngine.TabIndex = 21
        Me.gcAccEngine.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvEOM, Me.gvAccEngine})
        '
        'gvEOM
        '
        Me.gvEOM.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.gbDetails, Me.gbWrapFee})
        Me.gvEOM.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.gccEOMFundCode, Me.gccEOMDate, Me.gccEOMFundCurr, Me.gccEOMWrapFeeRate, Me.gccEOMWrapFee, Me.gccEOMWrapFeeTax, Me.gccEOMWrapFeeBal, Me.gccEOMWrapFeePaidFlag, Me.gccEOMAgentCode, Me.gccEOMWrapFeePayDate})
        Me.gvEOM.DetailHeight = 431
        GridFormatRule1.Description = Nothing
        GridFormatRule1.Name = "Format0"
        FormatConditionRuleValue1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        FormatConditionRuleValue1.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = "Paid"
        GridFormatRule1.Rule = FormatConditionRuleValue1
        GridFormatRule2.Column = Me.gccEOMWrapFeePaidFlag
        GridFormatRule2.ColumnApplyTo = Me.gccEOMWrapFeePaidFlag
        GridFormatRule2.Description = Nothing
        GridFormatRule2.Name = "Format2"
        FormatConditionRuleValue2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        FormatConditionRuleValue2.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue2.Value1 = "Paid"
        GridFormatRule2.Rule = FormatConditionRuleValue2
        GridFormatRule3.Column = Me.gccEOMWrapFeePaidFlag
        GridFormatRule3.ColumnApplyTo = Me.gccEOMWrapFeePaidFlag
        GridFormatRule3.Description = Nothing
        GridFormatRule3.Name = "Format5"
        FormatConditionRuleValue3.Appearance.BackColor = System.Drawing.Color.LightSalmon
        FormatConditionRuleValue3.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue3.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue3.Value1 = "Pending"
        GridFormatRule3.Rule = FormatConditionRuleValue3
        GridFormatRule4.Column = Me.gccEOMWrapFeePaidFlag
        GridFormatRule4.ColumnApplyTo = Me.gccEOMWrapFeePaidFlag
        GridFormatRule4.Description = Nothing
        GridFormatRule4.Name = "Format1"
        FormatConditionRuleValue4.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        FormatConditionRuleValue4.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue4.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue4.Value1 = "Partially Paid"
        GridFormatRule4.Rule = FormatConditionRuleValue4
        GridFormatRule5.Column = Me.gccEOMWrapFeePaidFlag
        GridFormatRule5.ColumnApplyTo = Me.gccEOMWrapFeePaidFlag
        GridFormatRule5.Description = Nothing
        GridFormatRule5.Name = "Format3"
        FormatConditionRuleValue5.Appearance.BackColor = System.Drawing.Color.Salmon
        FormatConditionRuleValue5.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue5.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue5.Value1 = "Not Paid"
        GridFormatRule5.Rule = FormatConditionRuleValue5
        Me.gvEOM.FormatRules.Add(GridFormatRule1)
        Me.gvEOM.FormatRules.Add(GridFormatRule2)
        Me.gvEOM.FormatRules.Add(GridFormatRule3)
        Me.gvEOM.FormatRules.Add(GridFormatRule4)
        Me.gvEOM.FormatRules.Add(GridFormatRule5)
        Me.gvEOM.GridControl = Me.gcAccEngine
        Me.gvEOM.GroupCount = 1
        Me.gvEOM.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "WrapFee", Nothing, "Wrap Fee = {0:#,##0.00;(#,##0.00);0.00}")})
        Me.gvEOM.Name = "gvEOM"
        Me.gvEOM.OptionsBehavior.Editable = False
        Me.gvEOM.OptionsBehavior.ReadOnly = True
        Me.gvEOM.OptionsSelection.MultiSelect = True
        Me.gvEOM.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.gvEOM.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvEOM.OptionsSelection.ShowCheckBoxSelectorInGroupRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.gvEOM.OptionsView.ShowFooter = True
        Me.gvEOM.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gccEOMFundCurr, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'gbDetails
        '
        Me.gbDetails.AppearanceHeader.Options.UseTextOptions = True
        Me.gbDetails.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gbDetails.Caption = "gbDetails"
        Me.gbDetails.Columns.Add(Me.gccEOMFundCode)
        Me.gbDetails.Columns.Add(Me.gccEOMAgentCode)
        Me.gbDetails.Columns.Add(Me.gccEOMDate)
        Me.gbDetails.Columns.Add(Me.gccEOMFundCurr)
        Me.gbDetails.MinWidth = 35
        Me.gbDetails.Name = "gbDetails"
        Me.gbDetails.VisibleIndex = 0
        Me.gbDetails.Width = 541
        '
        'gccEOMFundCode
        '
        Me.gccEOMFundCode.AppearanceHeader.Options.UseTextOptions = True
        Me.gccEOMFundCode.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccEOMFundCode.Caption = "gccEOMFundCode"
        Me.gccEOMFundCode.FieldName = "qFundCode"
        Me.gccEOMFundCode.MinWidth = 77
        Me.gccEOMFundCode.Name = "gccEOMFundCode"
        Me.gccEOMFundCode.Visible = True
        Me.gccEOMFundCode.Width = 184
        '
        'gccEOMAgentCode
        '
        Me.gccEOMAgentCode.AppearanceHeader.Options.UseTextOptions = True
        Me.gccEOMAgentCode.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccEOMAgentCode.Caption = "gccEOMAgentCode"
        Me.gccEOMAgentCode.FieldName = "qAgentCode"
        Me.gccEOMAgentCode.MinWidth = 25
        Me.gccEOMAgentCode.Name = "gccEOMAgentCode"
        Me.gccEOMAgentCode.Visible = True
        Me.gccEOMAgentCode.Width = 119
        '
        'gccEOMDate
        '
        Me.gccEOMDate.AppearanceHeader.Options.UseTextOptions = True
        Me.gccEOMDate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccEOMDate.Caption = "gccEOMDate"
        Me.gccEOMDate.FieldName = "EOMDate"
        Me.gccEOMDate.MinWidth = 87
        Me.gccEOMDate.Name = "gccEOMDate"
        Me.gccEOMDate.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.gccEOMDate.Visible = True
        Me.gccEOMDate.Width = 238
        '
        'gccEOMFundCurr
        '
        Me.gccEOMFundCurr.AppearanceHeader.Options.UseTextOptions = True
        Me.gccEOMFundCurr.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccEOMFundCurr.Caption = "gccEOMFundCurr"
        Me.gccEOMFundCurr.FieldName = "FundCurrency"
        Me.gccEOMFundCurr.MinWidth = 77
        Me.gccEOMFundCurr.Name = "gccEOMFundCurr"
        Me.gccEOMFundCurr.Width = 297
        '
        'gbWrapFee
        '
        Me.gbWrapFee.AppearanceHeader.Options.UseTextOptions = True
        Me.gbWrapFee.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gbWrapFee.Caption = "gbWrapFee"
        Me.gbWrapFee.Columns.Add(Me.gccEOMWrapFee)
        Me.gbWrapFee.Columns.Add(Me.gccEOMWrapFeeTax)
        Me.gbWrapFee.Columns.Add(Me.gccEOMWrapFeeBal)
        Me.gbWrapFee.Columns.Add(Me.gccEOMWrapFeePayDate)
        Me.gbWrapFee.Columns.Add(Me.gccEOMWrapFeePaidFlag)
        Me.gbWrapFee.MinWidth = 30
        Me.gbWrapFee.Name = "gbWrapFee"
        Me.gbWrapFee.OptionsBand.AllowMove = False
        Me.gbWrapFee.VisibleIndex = 1
        Me.gbWrapFee.Width = 916
        '
        'gccEOMWrapFee
        '
        Me.gccEOMWrapFee.AppearanceHeader.Options.UseTextOptions = True
        Me.gccEOMWrapFee.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccEOMWrapFee.Caption = "gccEOMWrapFee"
        Me.gccEOMWrapFee.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccEOMWrapFee.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccEOMWrapFee.FieldName = "WrapFee"
        Me.gccEOMWrapFee.MinWidth = 87
        Me.gccEOMWrapFee.Name = "gccEOMWrapFee"
        Me.gccEOMWrapFee.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, DevExpress.Data.SummaryMode.AllRows, "WrapFee", "{0:n2}", CType(4, Short))})
        Me.gccEOMWrapFee.Visible = True
        Me.gccEOMWrapFee.Width = 152
        '
        'gccEOMWrapFeeTax
        '
        Me.gccEOMWrapFeeTax.AppearanceHeader.Options.UseTextOptions = True
        Me.gccEOMWrapFeeTax.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccEOMWrapFeeTax.Caption = "gccEOMWrapFeeTax"
        Me.gccEOMWrapFeeTax.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccEOMWrapFeeTax.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccEOMWrapFeeTax.FieldName = "WrapFeeTax"
        Me.gccEOMWrapFeeTax.MinWidth = 25
        Me.gccEOMWrapFeeTax.Name = "gccEOMWrapFeeTax"
        Me.gccEOMWrapFeeTax.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, DevExpress.Data.SummaryMode.AllRows, "WrapFeeTax", "SUM={0:#,##0.00;(#,##0.00);0.00}")})
        Me.gccEOMWrapFeeTax.Visible = True
        Me.gccEOMWrapFeeTax.Width = 150
        '
        'gccEOMWrapFeeBal
        '
        Me.gccEOMWrapFeeBal.AppearanceHeader.Options.UseTextOptions = True
        Me.gccEOMWrapFeeBal.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccEOMWrapFeeBal.Caption = "gccEOMWrapFeeBal"
        Me.gccEOMWrapFeeBal.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccEOMWrapFeeBal.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccEOMWrapFeeBal.FieldName = "WrapFeeSetOffBal"
        Me.gccEOMWrapFeeBal.MinWidth = 25
        Me.gccEOMWrapFeeBal.Name = "gccEOMWrapFeeBal"
        Me.gccEOMWrapFeeBal.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, DevExpress.Data.SummaryMode.AllRows, "WrapFeeSetOffBal", "{0:n2}", "5")})
        Me.gccEOMWrapFeeBal.Visible = True
        Me.gccEOMWrapFeeBal.Width = 158
        '
        'gccEOMWrapFeePayDate
        '
        Me.gccEOMWrapFeePayDate.AppearanceHeader.Options.UseTextOptions = True
        Me.gccEOMWrapFeePayDate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccEOMWrapFeePayDate.Caption = "gccEOMWrapFeePayDate"
        Me.gccEOMWrapFeePayDate.FieldName = "WrapFeePayDate"
        Me.gccEOMWrapFeePayDate.MinWidth = 25
        Me.gccEOMWrapFeePayDate.Name = "gccEOMWrapFeePayDate"
        Me.gccEOMWrapFeePayDate.Visible = True
        Me.gccEOMWrapFeePayDate.Width = 199
        '
        'gccEOMWrapFeeRate
        '
        Me.gccEOMWrapFeeRate.AppearanceHeader.Options.UseTextOptions = True
        Me.gccEOMWrapFeeRate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccEOMWrapFeeRate.Caption = "gccEOMWrapFeeRate"
        Me.gccEOMWrapFeeRate.DisplayFormat.FormatString = "#,##0.0000%"
        Me.gccEOMWrapFeeRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccEOMWrapFeeRate.FieldName = "WrapFeeRate"
        Me.gccEOMWrapFeeRate.MinWidth = 87
        Me.gccEOMWrapFeeRate.Name = "gccEOMWrapFeeRate"
        Me.gccEOMWrapFeeRate.Width = 322
        '
        'gvAccEngine
        '
        Me.gvAccEngine.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccFundCode, Me.gccAccDate, Me.gccFeeType, Me.gccJouDesc, Me.gccCurrencyCode, Me.gccAmount})
        Me.gvAccEngine.DetailHeight = 431
        GridFormatRule6.Column = Me.gccAmount
        GridFormatRule6.ColumnApplyTo = Me.gccAmount
        GridFormatRule6.Description = Nothing
        GridFormatRule6.Name = "Format0"
        FormatConditionRuleValue6.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue6.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue6.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue6.Value1 = New Decimal(New Integer() {0, 0, 0, 0})
        GridFormatRule6.Rule = FormatConditionRuleValue6
        Me.gvAccEngine.FormatRules.Add(GridFormatRule6)
        Me.gvAccEngine.GridControl = Me.gcAccEngine
        Me.gvAccEngine.GroupCount = 1
        Me.gvAccEngine.Name = "gvAccEngine"
        Me.gvAccEngine.OptionsBehavior.Editable = False
        Me.gvAccEngine.OptionsBehavior.ReadOnly = True
        Me.gvAccEngine.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gccFeeType, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'gccFundCode
        '
        Me.gccFundCode.Caption = "gccFundCode"
        Me.gccFundCode.FieldName = "qFundCode"
        Me.gccFundCode.MinWidth = 23
        Me.gccFundCode.Name = "gccFundCode"
        Me.gccFundCode.Visible = True
        Me.gccFundCode.VisibleIndex = 0
        Me.gccFundCode.Width = 87
        '
        'gccAccDate
        '
        Me.gccAccDate.Caption = "gccAccDate"
        Me.gccAccDate.FieldName = "AccDate"
        Me.gccAccDate.MinWidth = 23
        Me.gccAccDate.Name = "gccAccDate"
        Me.gccAccDate.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "AccDate", "Total")})
        Me.gccAccDate.Visible = True
        Me.gccAccDate.VisibleIndex = 1
        Me.gccAccDate.Width = 87
        '
        'gccFeeType
        '
        Me.gccFeeType.Caption = "gccFeeType"
        Me.gccFeeType.FieldName = "qFeeType"
        Me.gccFeeType.MinWidth = 23
        Me.gccFeeType.Name = "gccFeeType"
        Me.gccFeeType.Visible = True
        Me.gccFeeType.VisibleIndex = 2
        Me.gccFeeType.Width = 87
        '
        'gccJouDesc
        '
        Me.gccJouDesc.Caption = "gccJouDesc"
        Me.gccJouDesc.FieldName = "JouDesc"
        Me.gccJouDesc.MinWidth = 23
        Me.gccJouDesc.Name = "gccJouDesc"
        Me.gccJouDesc.Visible = True
        Me.gccJouDesc.VisibleIndex = 2
        Me.gccJouDesc.Width = 87
        '
        'gccCurrencyCode
        '
        Me.gccCurrencyCode.Caption = "gccCurrencyCode"
        Me.gccCurrencyCode.FieldName = "qCurrencyCode"
        Me.gccCurrencyCode.MinWidth = 23
        Me.gccCurrencyCode.Name = "gccCurrencyCode"
        Me.gccCurrencyCode.Visible = True
        Me.gccCurrencyCode.VisibleIndex = 3
        Me.gccCurrencyCode.Width = 87
        '
        'UCRPWrapFee
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grpView)
        Me.Controls.Add(Me.grpFilter)
        Me.Name = "UCRPWrapFee"
        Me.Size = New System.Drawing.Size(1265, 781)
        CType(Me.grpFilter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpFilter.ResumeLayout(False)
        Me.grpFilter.PerformLayout()
        CType(Me.dtpPostDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpPostDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCoID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbAction.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpPaymentDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpPaymentDetails.ResumeLayout(False)
        Me.grpPaymentDetails.PerformLayout()
        CType(Me.dtpPayDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpPayDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEndDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpStartdate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpStartdate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundGrp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpView.ResumeLayout(False)
        CType(Me.gcAccEngine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvEOM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvAccEngine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpWrapFee, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grpFilter As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblFundCoID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbFundCoID As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblAction As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbAction As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents grpPaymentDetails As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnUpPayment As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dtpPayDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblPayDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnClear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnGenerate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnExport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnShow As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dtpEndDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblEndDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpStartdate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblStartDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbFundGrp As FendarenControls.FendarenLookUpEdit
    Friend WithEvents grpView As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gcAccEngine As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvEOM As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents gccEOMFundCode As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccEOMDate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccEOMFundCurr As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccEOMWrapFee As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccEOMWrapFeePaidFlag As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccEOMWrapFeeRate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvAccEngine As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gccFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccAccDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFeeType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccJouDesc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCurrencyCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents dtpPostDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LblPostDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dvpWrapFee As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents gccEOMAgentCode As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents btnSetOffBal As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gccEOMWrapFeeBal As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccEOMWrapFeePayDate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccEOMWrapFeeTax As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gbDetails As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gbWrapFee As DevExpress.XtraGrid.Views.BandedGrid.GridBand
End Class
