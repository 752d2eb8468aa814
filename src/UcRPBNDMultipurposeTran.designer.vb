<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class UcRPBNDMultipurposeTran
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
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule7 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule8 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule11 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule12 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule14 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule13 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule15 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule9 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule10 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRPBNDMultipurposeTran))
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.LabelFund1 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.LabelStock1 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelGains = New DevExpress.XtraEditors.LabelControl()
        Me.txtGains = New DevExpress.XtraEditors.TextEdit()
        Me.LabelCost = New DevExpress.XtraEditors.LabelControl()
        Me.txtCost = New DevExpress.XtraEditors.TextEdit()
        Me.LabelExchgRate = New DevExpress.XtraEditors.LabelControl()
        Me.txtExchgRate = New DevExpress.XtraEditors.TextEdit()
        Me.LabelIncome = New DevExpress.XtraEditors.LabelControl()
        Me.txtIncome = New DevExpress.XtraEditors.TextEdit()
        Me.cmbInvType = New FendarenControls.FendarenLookUpEdit()
        Me.LabelInvestmentType = New DevExpress.XtraEditors.LabelControl()
        Me.cmbCPCode = New FendarenControls.FendarenLookUpEdit()
        Me.LabelCPCode = New DevExpress.XtraEditors.LabelControl()
        Me.dtpMaturityDate = New DevExpress.XtraEditors.DateEdit()
        Me.ChkTranMethod = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelYield = New DevExpress.XtraEditors.LabelControl()
        Me.TextYield = New DevExpress.XtraEditors.TextEdit()
        Me.LabelPreAcq = New DevExpress.XtraEditors.LabelControl()
        Me.txtPreAcq = New DevExpress.XtraEditors.TextEdit()
        Me.LabelAmorAccre = New DevExpress.XtraEditors.LabelControl()
        Me.TxtAmortAccre = New DevExpress.XtraEditors.TextEdit()
        Me.LabelValueDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpValueDate = New DevExpress.XtraEditors.DateEdit()
        Me.ChkNew = New DevExpress.XtraEditors.CheckEdit()
        Me.cmbEventID = New FendarenControls.FendarenLookUpEdit()
        Me.cmbMasterID = New FendarenControls.FendarenLookUpEdit()
        Me.LabelReversalDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpReversalDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelMasterID = New DevExpress.XtraEditors.LabelControl()
        Me.LabelPrice = New DevExpress.XtraEditors.LabelControl()
        Me.TxtPrice = New DevExpress.XtraEditors.TextEdit()
        Me.LabelUnit = New DevExpress.XtraEditors.LabelControl()
        Me.TxtUnit = New DevExpress.XtraEditors.TextEdit()
        Me.LabelEventID = New DevExpress.XtraEditors.LabelControl()
        Me.lstRemarks = New DevExpress.XtraEditors.TextEdit()
        Me.LblRemarks = New DevExpress.XtraEditors.LabelControl()
        Me.LabelExpenses = New DevExpress.XtraEditors.LabelControl()
        Me.TxtExpenses = New DevExpress.XtraEditors.TextEdit()
        Me.LabelAmount = New DevExpress.XtraEditors.LabelControl()
        Me.txtSCNetProceed = New DevExpress.XtraEditors.TextEdit()
        Me.labelAccDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpAccDate = New DevExpress.XtraEditors.DateEdit()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.btnReset = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.DxVMultipurposeTrn = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.lblMaturityDate = New DevExpress.XtraEditors.LabelControl()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.txtGains.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtExchgRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIncome.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbInvType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCPCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpMaturityDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpMaturityDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkTranMethod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextYield.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPreAcq.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtAmortAccre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpValueDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkNew.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbEventID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbMasterID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpReversalDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpReversalDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtUnit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lstRemarks.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtExpenses.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSCNetProceed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAccDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.DxVMultipurposeTrn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(154, 43)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFundCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(150, 20)
        Me.cmbFundCode.TabIndex = 2
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.DxVMultipurposeTrn.SetValidationRule(Me.cmbFundCode, ConditionValidationRule1)
        '
        'LabelFund1
        '
        Me.LabelFund1.Location = New System.Drawing.Point(20, 44)
        Me.LabelFund1.Name = "LabelFund1"
        Me.LabelFund1.Size = New System.Drawing.Size(56, 13)
        Me.LabelFund1.TabIndex = 34
        Me.LabelFund1.Text = "fFund Code"
        '
        'cmbStockCode
        '
        Me.cmbStockCode.Location = New System.Drawing.Point(154, 69)
        Me.cmbStockCode.Name = "cmbStockCode"
        Me.cmbStockCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbStockCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbStockCode.Properties.DropDownRows = 8
        Me.cmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbStockCode.Properties.HotTrackItems = False
        Me.cmbStockCode.Properties.NullText = ""
        Me.cmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.cmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.cmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbStockCode.Size = New System.Drawing.Size(150, 20)
        ToolTipTitleItem1.Text = "fStock Code"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "fOption-1. Key in Stock Name or Stock Code and Press Enter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Option-2. Click the ... for Stock List."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.cmbStockCode.SuperTip = SuperToolTip1
        Me.cmbStockCode.TabIndex = 3
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.DxVMultipurposeTrn.SetValidationRule(Me.cmbStockCode, ConditionValidationRule2)
        '
        'LabelStock1
        '
        Me.LabelStock1.Location = New System.Drawing.Point(20, 70)
        Me.LabelStock1.Name = "LabelStock1"
        Me.LabelStock1.Size = New System.Drawing.Size(58, 13)
        Me.LabelStock1.TabIndex = 35
        Me.LabelStock1.Text = "fStock Code"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.lblMaturityDate)
        Me.GroupControl1.Controls.Add(Me.LabelGains)
        Me.GroupControl1.Controls.Add(Me.txtGains)
        Me.GroupControl1.Controls.Add(Me.LabelCost)
        Me.GroupControl1.Controls.Add(Me.txtCost)
        Me.GroupControl1.Controls.Add(Me.LabelExchgRate)
        Me.GroupControl1.Controls.Add(Me.txtExchgRate)
        Me.GroupControl1.Controls.Add(Me.LabelIncome)
        Me.GroupControl1.Controls.Add(Me.txtIncome)
        Me.GroupControl1.Controls.Add(Me.cmbInvType)
        Me.GroupControl1.Controls.Add(Me.LabelInvestmentType)
        Me.GroupControl1.Controls.Add(Me.cmbCPCode)
        Me.GroupControl1.Controls.Add(Me.LabelCPCode)
        Me.GroupControl1.Controls.Add(Me.dtpMaturityDate)
        Me.GroupControl1.Controls.Add(Me.ChkTranMethod)
        Me.GroupControl1.Controls.Add(Me.LabelYield)
        Me.GroupControl1.Controls.Add(Me.TextYield)
        Me.GroupControl1.Controls.Add(Me.LabelPreAcq)
        Me.GroupControl1.Controls.Add(Me.txtPreAcq)
        Me.GroupControl1.Controls.Add(Me.LabelAmorAccre)
        Me.GroupControl1.Controls.Add(Me.TxtAmortAccre)
        Me.GroupControl1.Controls.Add(Me.LabelValueDate)
        Me.GroupControl1.Controls.Add(Me.dtpValueDate)
        Me.GroupControl1.Controls.Add(Me.ChkNew)
        Me.GroupControl1.Controls.Add(Me.cmbEventID)
        Me.GroupControl1.Controls.Add(Me.cmbMasterID)
        Me.GroupControl1.Controls.Add(Me.LabelReversalDate)
        Me.GroupControl1.Controls.Add(Me.cmbFundCode)
        Me.GroupControl1.Controls.Add(Me.LabelFund1)
        Me.GroupControl1.Controls.Add(Me.dtpReversalDate)
        Me.GroupControl1.Controls.Add(Me.cmbStockCode)
        Me.GroupControl1.Controls.Add(Me.LabelStock1)
        Me.GroupControl1.Controls.Add(Me.LabelMasterID)
        Me.GroupControl1.Controls.Add(Me.LabelPrice)
        Me.GroupControl1.Controls.Add(Me.TxtPrice)
        Me.GroupControl1.Controls.Add(Me.LabelUnit)
        Me.GroupControl1.Controls.Add(Me.TxtUnit)
        Me.GroupControl1.Controls.Add(Me.LabelEventID)
        Me.GroupControl1.Controls.Add(Me.lstRemarks)
        Me.GroupControl1.Controls.Add(Me.LblRemarks)
        Me.GroupControl1.Controls.Add(Me.LabelExpenses)
        Me.GroupControl1.Controls.Add(Me.TxtExpenses)
        Me.GroupControl1.Controls.Add(Me.LabelAmount)
        Me.GroupControl1.Controls.Add(Me.txtSCNetProceed)
        Me.GroupControl1.Controls.Add(Me.labelAccDate)
        Me.GroupControl1.Controls.Add(Me.dtpAccDate)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(815, 588)
        Me.GroupControl1.TabIndex = 4
        Me.GroupControl1.Text = "Bond Multipurpose Event"
        '
        'LabelGains
        '
        Me.LabelGains.Location = New System.Drawing.Point(21, 459)
        Me.LabelGains.Name = "LabelGains"
        Me.LabelGains.Size = New System.Drawing.Size(51, 13)
        Me.LabelGains.TabIndex = 81
        Me.LabelGains.Text = "LabelGains"
        '
        'txtGains
        '
        Me.txtGains.Location = New System.Drawing.Point(154, 456)
        Me.txtGains.Name = "txtGains"
        Me.txtGains.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtGains.Properties.Appearance.Options.UseBackColor = True
        Me.txtGains.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0"
        Me.txtGains.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtGains.Properties.Mask.EditMask = "n2"
        Me.txtGains.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtGains.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtGains.Size = New System.Drawing.Size(132, 20)
        Me.txtGains.TabIndex = 21
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.DxVMultipurposeTrn.SetValidationRule(Me.txtGains, ConditionValidationRule3)
        '
        'LabelCost
        '
        Me.LabelCost.Location = New System.Drawing.Point(21, 328)
        Me.LabelCost.Name = "LabelCost"
        Me.LabelCost.Size = New System.Drawing.Size(47, 13)
        Me.LabelCost.TabIndex = 79
        Me.LabelCost.Text = "LabelCost"
        '
        'txtCost
        '
        Me.txtCost.Location = New System.Drawing.Point(154, 325)
        Me.txtCost.Name = "txtCost"
        Me.txtCost.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtCost.Properties.Appearance.Options.UseBackColor = True
        Me.txtCost.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0"
        Me.txtCost.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtCost.Properties.Mask.EditMask = "n2"
        Me.txtCost.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtCost.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtCost.Size = New System.Drawing.Size(132, 20)
        Me.txtCost.TabIndex = 16
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.DxVMultipurposeTrn.SetValidationRule(Me.txtCost, ConditionValidationRule6)
        '
        'LabelExchgRate
        '
        Me.LabelExchgRate.Location = New System.Drawing.Point(21, 487)
        Me.LabelExchgRate.Name = "LabelExchgRate"
        Me.LabelExchgRate.Size = New System.Drawing.Size(77, 13)
        Me.LabelExchgRate.TabIndex = 77
        Me.LabelExchgRate.Text = "LabelExchgRate"
        '
        'txtExchgRate
        '
        Me.txtExchgRate.Location = New System.Drawing.Point(154, 484)
        Me.txtExchgRate.Name = "txtExchgRate"
        Me.txtExchgRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtExchgRate.Properties.Appearance.Options.UseBackColor = True
        Me.txtExchgRate.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0"
        Me.txtExchgRate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtExchgRate.Properties.Mask.EditMask = "n8"
        Me.txtExchgRate.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtExchgRate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtExchgRate.Size = New System.Drawing.Size(132, 20)
        Me.txtExchgRate.TabIndex = 22
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.NotEquals
        ConditionValidationRule7.ErrorText = "This value is not valid"
        ConditionValidationRule7.Value1 = 0R
        Me.DxVMultipurposeTrn.SetValidationRule(Me.txtExchgRate, ConditionValidationRule7)
        '
        'LabelIncome
        '
        Me.LabelIncome.Location = New System.Drawing.Point(21, 433)
        Me.LabelIncome.Name = "LabelIncome"
        Me.LabelIncome.Size = New System.Drawing.Size(60, 13)
        Me.LabelIncome.TabIndex = 75
        Me.LabelIncome.Text = "LabelIncome"
        '
        'txtIncome
        '
        Me.txtIncome.Location = New System.Drawing.Point(154, 430)
        Me.txtIncome.Name = "txtIncome"
        Me.txtIncome.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtIncome.Properties.Appearance.Options.UseBackColor = True
        Me.txtIncome.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0"
        Me.txtIncome.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtIncome.Properties.Mask.EditMask = "n2"
        Me.txtIncome.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtIncome.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtIncome.Size = New System.Drawing.Size(132, 20)
        Me.txtIncome.TabIndex = 20
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule8.ErrorText = "This value is not valid"
        Me.DxVMultipurposeTrn.SetValidationRule(Me.txtIncome, ConditionValidationRule8)
        '
        'cmbInvType
        '
        Me.cmbInvType.Location = New System.Drawing.Point(154, 172)
        Me.cmbInvType.Name = "cmbInvType"
        Me.cmbInvType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbInvType.Properties.Appearance.Options.UseBackColor = True
        Me.cmbInvType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbInvType.Properties.DropDownRows = 8
        Me.cmbInvType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbInvType.Properties.HotTrackItems = False
        Me.cmbInvType.Properties.NullText = ""
        Me.cmbInvType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.cmbInvType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.cmbInvType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbInvType.Size = New System.Drawing.Size(132, 20)
        ToolTipTitleItem2.Text = "fStock Code"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "fOption-1. Key in Stock Name or Stock Code and Press Enter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Option-2. Click the ... for Stock List."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.cmbInvType.SuperTip = SuperToolTip2
        Me.cmbInvType.TabIndex = 10
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.DxVMultipurposeTrn.SetValidationRule(Me.cmbInvType, ConditionValidationRule4)
        '
        'LabelInvestmentType
        '
        Me.LabelInvestmentType.Location = New System.Drawing.Point(20, 175)
        Me.LabelInvestmentType.Name = "LabelInvestmentType"
        Me.LabelInvestmentType.Size = New System.Drawing.Size(104, 13)
        Me.LabelInvestmentType.TabIndex = 72
        Me.LabelInvestmentType.Text = "LabelInvestmentType"
        '
        'cmbCPCode
        '
        Me.cmbCPCode.Location = New System.Drawing.Point(154, 222)
        Me.cmbCPCode.Name = "cmbCPCode"
        Me.cmbCPCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCPCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCPCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbCPCode.Properties.DropDownRows = 8
        Me.cmbCPCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbCPCode.Properties.HotTrackItems = False
        Me.cmbCPCode.Properties.NullText = ""
        Me.cmbCPCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.cmbCPCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.cmbCPCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCPCode.Size = New System.Drawing.Size(132, 20)
        ToolTipTitleItem3.Text = "fStock Code"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "fOption-1. Key in Stock Name or Stock Code and Press Enter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Option-2. Click the ... for Stock List."
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.cmbCPCode.SuperTip = SuperToolTip3
        Me.cmbCPCode.TabIndex = 12
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.DxVMultipurposeTrn.SetValidationRule(Me.cmbCPCode, ConditionValidationRule5)
        '
        'LabelCPCode
        '
        Me.LabelCPCode.Location = New System.Drawing.Point(20, 225)
        Me.LabelCPCode.Name = "LabelCPCode"
        Me.LabelCPCode.Size = New System.Drawing.Size(63, 13)
        Me.LabelCPCode.TabIndex = 70
        Me.LabelCPCode.Text = "LabelCPCode"
        '
        'dtpMaturityDate
        '
        Me.dtpMaturityDate.EditValue = Nothing
        Me.dtpMaturityDate.Location = New System.Drawing.Point(154, 198)
        Me.dtpMaturityDate.Name = "dtpMaturityDate"
        Me.dtpMaturityDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpMaturityDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpMaturityDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.dtpMaturityDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpMaturityDate.Size = New System.Drawing.Size(132, 20)
        ToolTipTitleItem4.Text = "fStart Date"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "fPlease Select Start Date."
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.dtpMaturityDate.SuperTip = SuperToolTip4
        Me.dtpMaturityDate.TabIndex = 11
        '
        'ChkTranMethod
        '
        Me.ChkTranMethod.Location = New System.Drawing.Point(311, 146)
        Me.ChkTranMethod.Name = "ChkTranMethod"
        Me.ChkTranMethod.Properties.Caption = "ChkTranMethod"
        Me.ChkTranMethod.Size = New System.Drawing.Size(145, 19)
        Me.ChkTranMethod.TabIndex = 9
        '
        'LabelYield
        '
        Me.LabelYield.Location = New System.Drawing.Point(21, 303)
        Me.LabelYield.Name = "LabelYield"
        Me.LabelYield.Size = New System.Drawing.Size(47, 13)
        Me.LabelYield.TabIndex = 67
        Me.LabelYield.Text = "LabelYield"
        '
        'TextYield
        '
        Me.TextYield.Location = New System.Drawing.Point(154, 300)
        Me.TextYield.Name = "TextYield"
        Me.TextYield.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TextYield.Properties.Appearance.Options.UseBackColor = True
        Me.TextYield.Properties.DisplayFormat.FormatString = "#,##0.00000000%"
        Me.TextYield.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TextYield.Properties.Mask.EditMask = "p8"
        Me.TextYield.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextYield.Size = New System.Drawing.Size(95, 20)
        Me.TextYield.TabIndex = 15
        ConditionValidationRule11.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule11.ErrorText = "This value is not valid"
        Me.DxVMultipurposeTrn.SetValidationRule(Me.TextYield, ConditionValidationRule11)
        '
        'LabelPreAcq
        '
        Me.LabelPreAcq.Location = New System.Drawing.Point(21, 406)
        Me.LabelPreAcq.Name = "LabelPreAcq"
        Me.LabelPreAcq.Size = New System.Drawing.Size(59, 13)
        Me.LabelPreAcq.TabIndex = 65
        Me.LabelPreAcq.Text = "LabelPreAcq"
        '
        'txtPreAcq
        '
        Me.txtPreAcq.Location = New System.Drawing.Point(154, 403)
        Me.txtPreAcq.Name = "txtPreAcq"
        Me.txtPreAcq.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtPreAcq.Properties.Appearance.Options.UseBackColor = True
        Me.txtPreAcq.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0"
        Me.txtPreAcq.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtPreAcq.Properties.Mask.EditMask = "n2"
        Me.txtPreAcq.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtPreAcq.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtPreAcq.Size = New System.Drawing.Size(132, 20)
        Me.txtPreAcq.TabIndex = 19
        ConditionValidationRule12.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule12.ErrorText = "This value is not valid"
        Me.DxVMultipurposeTrn.SetValidationRule(Me.txtPreAcq, ConditionValidationRule12)
        '
        'LabelAmorAccre
        '
        Me.LabelAmorAccre.Location = New System.Drawing.Point(21, 380)
        Me.LabelAmorAccre.Name = "LabelAmorAccre"
        Me.LabelAmorAccre.Size = New System.Drawing.Size(77, 13)
        Me.LabelAmorAccre.TabIndex = 63
        Me.LabelAmorAccre.Text = "LabelAmorAccre"
        '
        'TxtAmortAccre
        '
        Me.TxtAmortAccre.Location = New System.Drawing.Point(154, 377)
        Me.TxtAmortAccre.Name = "TxtAmortAccre"
        Me.TxtAmortAccre.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtAmortAccre.Properties.Appearance.Options.UseBackColor = True
        Me.TxtAmortAccre.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0"
        Me.TxtAmortAccre.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.TxtAmortAccre.Properties.Mask.EditMask = "n2"
        Me.TxtAmortAccre.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtAmortAccre.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TxtAmortAccre.Size = New System.Drawing.Size(132, 20)
        Me.TxtAmortAccre.TabIndex = 18
        ConditionValidationRule14.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule14.ErrorText = "This value is not valid"
        Me.DxVMultipurposeTrn.SetValidationRule(Me.TxtAmortAccre, ConditionValidationRule14)
        '
        'LabelValueDate
        '
        Me.LabelValueDate.Location = New System.Drawing.Point(20, 124)
        Me.LabelValueDate.Name = "LabelValueDate"
        Me.LabelValueDate.Size = New System.Drawing.Size(74, 13)
        Me.LabelValueDate.TabIndex = 61
        Me.LabelValueDate.Text = "LabelValueDate"
        '
        'dtpValueDate
        '
        Me.dtpValueDate.EditValue = Nothing
        Me.dtpValueDate.Location = New System.Drawing.Point(154, 121)
        Me.dtpValueDate.Name = "dtpValueDate"
        Me.dtpValueDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpValueDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpValueDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.dtpValueDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpValueDate.Size = New System.Drawing.Size(125, 20)
        ToolTipTitleItem5.Text = "fStart Date"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "fPlease Select Start Date."
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.dtpValueDate.SuperTip = SuperToolTip5
        Me.dtpValueDate.TabIndex = 6
        '
        'ChkNew
        '
        Me.ChkNew.Location = New System.Drawing.Point(647, 87)
        Me.ChkNew.Name = "ChkNew"
        Me.ChkNew.Properties.Caption = "ChkNew"
        Me.ChkNew.Size = New System.Drawing.Size(75, 19)
        Me.ChkNew.TabIndex = 1
        Me.ChkNew.Visible = False
        '
        'cmbEventID
        '
        Me.cmbEventID.Location = New System.Drawing.Point(647, 61)
        Me.cmbEventID.Name = "cmbEventID"
        Me.cmbEventID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbEventID.Properties.DropDownRows = 8
        Me.cmbEventID.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbEventID.Properties.HotTrackItems = False
        Me.cmbEventID.Properties.NullText = ""
        Me.cmbEventID.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.cmbEventID.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.cmbEventID.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbEventID.Size = New System.Drawing.Size(150, 20)
        Me.cmbEventID.TabIndex = 0
        Me.cmbEventID.Visible = False
        '
        'cmbMasterID
        '
        Me.cmbMasterID.Location = New System.Drawing.Point(154, 146)
        Me.cmbMasterID.Name = "cmbMasterID"
        Me.cmbMasterID.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbMasterID.Properties.Appearance.Options.UseBackColor = True
        Me.cmbMasterID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbMasterID.Properties.DropDownRows = 8
        Me.cmbMasterID.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbMasterID.Properties.HotTrackItems = False
        Me.cmbMasterID.Properties.NullText = ""
        Me.cmbMasterID.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.cmbMasterID.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.cmbMasterID.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbMasterID.Size = New System.Drawing.Size(150, 20)
        ToolTipTitleItem6.Text = "fStock Code"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "fOption-1. Key in Stock Name or Stock Code and Press Enter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Option-2. Click the ... for Stock List."
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.cmbMasterID.SuperTip = SuperToolTip6
        Me.cmbMasterID.TabIndex = 8
        '
        'LabelReversalDate
        '
        Me.LabelReversalDate.Location = New System.Drawing.Point(528, 40)
        Me.LabelReversalDate.Name = "LabelReversalDate"
        Me.LabelReversalDate.Size = New System.Drawing.Size(90, 13)
        Me.LabelReversalDate.TabIndex = 56
        Me.LabelReversalDate.Text = "LabelReversalDate"
        Me.LabelReversalDate.Visible = False
        '
        'dtpReversalDate
        '
        Me.dtpReversalDate.EditValue = Nothing
        Me.dtpReversalDate.Enabled = False
        Me.dtpReversalDate.Location = New System.Drawing.Point(647, 37)
        Me.dtpReversalDate.Name = "dtpReversalDate"
        Me.dtpReversalDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpReversalDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpReversalDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.dtpReversalDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpReversalDate.Size = New System.Drawing.Size(125, 20)
        ToolTipTitleItem7.Text = "fStart Date"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "fPlease Select Start Date."
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.dtpReversalDate.SuperTip = SuperToolTip7
        Me.dtpReversalDate.TabIndex = 7
        Me.dtpReversalDate.Visible = False
        '
        'LabelMasterID
        '
        Me.LabelMasterID.Location = New System.Drawing.Point(20, 149)
        Me.LabelMasterID.Name = "LabelMasterID"
        Me.LabelMasterID.Size = New System.Drawing.Size(69, 13)
        Me.LabelMasterID.TabIndex = 51
        Me.LabelMasterID.Text = "LabelMasterID"
        '
        'LabelPrice
        '
        Me.LabelPrice.Location = New System.Drawing.Point(21, 277)
        Me.LabelPrice.Name = "LabelPrice"
        Me.LabelPrice.Size = New System.Drawing.Size(48, 13)
        Me.LabelPrice.TabIndex = 50
        Me.LabelPrice.Text = "LabelPrice"
        '
        'TxtPrice
        '
        Me.TxtPrice.Location = New System.Drawing.Point(154, 274)
        Me.TxtPrice.Name = "TxtPrice"
        Me.TxtPrice.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtPrice.Properties.Appearance.Options.UseBackColor = True
        Me.TxtPrice.Properties.DisplayFormat.FormatString = "f8"
        Me.TxtPrice.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TxtPrice.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtPrice.Size = New System.Drawing.Size(95, 20)
        Me.TxtPrice.TabIndex = 14
        ConditionValidationRule13.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule13.ErrorText = "This value is not valid"
        Me.DxVMultipurposeTrn.SetValidationRule(Me.TxtPrice, ConditionValidationRule13)
        '
        'LabelUnit
        '
        Me.LabelUnit.Location = New System.Drawing.Point(21, 251)
        Me.LabelUnit.Name = "LabelUnit"
        Me.LabelUnit.Size = New System.Drawing.Size(44, 13)
        Me.LabelUnit.TabIndex = 48
        Me.LabelUnit.Text = "LabelUnit"
        '
        'TxtUnit
        '
        Me.TxtUnit.Location = New System.Drawing.Point(154, 248)
        Me.TxtUnit.Name = "TxtUnit"
        Me.TxtUnit.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtUnit.Properties.Appearance.Options.UseBackColor = True
        Me.TxtUnit.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0"
        Me.TxtUnit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.TxtUnit.Properties.Mask.EditMask = "n2"
        Me.TxtUnit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtUnit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TxtUnit.Size = New System.Drawing.Size(132, 20)
        Me.TxtUnit.TabIndex = 13
        ConditionValidationRule15.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule15.ErrorText = "This value is not valid"
        Me.DxVMultipurposeTrn.SetValidationRule(Me.TxtUnit, ConditionValidationRule15)
        '
        'LabelEventID
        '
        Me.LabelEventID.Location = New System.Drawing.Point(528, 64)
        Me.LabelEventID.Name = "LabelEventID"
        Me.LabelEventID.Size = New System.Drawing.Size(64, 13)
        Me.LabelEventID.TabIndex = 45
        Me.LabelEventID.Text = "LabelEventID"
        Me.LabelEventID.Visible = False
        '
        'lstRemarks
        '
        Me.lstRemarks.Location = New System.Drawing.Point(154, 536)
        Me.lstRemarks.Name = "lstRemarks"
        Me.lstRemarks.Size = New System.Drawing.Size(465, 20)
        Me.lstRemarks.TabIndex = 24
        '
        'LblRemarks
        '
        Me.LblRemarks.Location = New System.Drawing.Point(21, 539)
        Me.LblRemarks.Name = "LblRemarks"
        Me.LblRemarks.Size = New System.Drawing.Size(54, 13)
        Me.LblRemarks.TabIndex = 43
        Me.LblRemarks.Text = "LblRemarks"
        '
        'LabelExpenses
        '
        Me.LabelExpenses.Location = New System.Drawing.Point(21, 354)
        Me.LabelExpenses.Name = "LabelExpenses"
        Me.LabelExpenses.Size = New System.Drawing.Size(71, 13)
        Me.LabelExpenses.TabIndex = 42
        Me.LabelExpenses.Text = "LabelExpenses"
        '
        'TxtExpenses
        '
        Me.TxtExpenses.Location = New System.Drawing.Point(154, 351)
        Me.TxtExpenses.Name = "TxtExpenses"
        Me.TxtExpenses.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtExpenses.Properties.Appearance.Options.UseBackColor = True
        Me.TxtExpenses.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0"
        Me.TxtExpenses.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.TxtExpenses.Properties.Mask.EditMask = "n2"
        Me.TxtExpenses.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtExpenses.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TxtExpenses.Size = New System.Drawing.Size(132, 20)
        Me.TxtExpenses.TabIndex = 17
        ConditionValidationRule9.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule9.ErrorText = "This value is not valid"
        Me.DxVMultipurposeTrn.SetValidationRule(Me.TxtExpenses, ConditionValidationRule9)
        '
        'LabelAmount
        '
        Me.LabelAmount.Location = New System.Drawing.Point(21, 513)
        Me.LabelAmount.Name = "LabelAmount"
        Me.LabelAmount.Size = New System.Drawing.Size(56, 13)
        Me.LabelAmount.TabIndex = 40
        Me.LabelAmount.Text = "LabelAmout"
        '
        'txtSCNetProceed
        '
        Me.txtSCNetProceed.Enabled = False
        Me.txtSCNetProceed.Location = New System.Drawing.Point(154, 510)
        Me.txtSCNetProceed.Name = "txtSCNetProceed"
        Me.txtSCNetProceed.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSCNetProceed.Properties.Appearance.Options.UseBackColor = True
        Me.txtSCNetProceed.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0"
        Me.txtSCNetProceed.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtSCNetProceed.Properties.Mask.EditMask = "n2"
        Me.txtSCNetProceed.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtSCNetProceed.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtSCNetProceed.Size = New System.Drawing.Size(132, 20)
        Me.txtSCNetProceed.TabIndex = 23
        ConditionValidationRule10.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule10.ErrorText = "This value is not valid"
        Me.DxVMultipurposeTrn.SetValidationRule(Me.txtSCNetProceed, ConditionValidationRule10)
        '
        'labelAccDate
        '
        Me.labelAccDate.Location = New System.Drawing.Point(20, 98)
        Me.labelAccDate.Name = "labelAccDate"
        Me.labelAccDate.Size = New System.Drawing.Size(62, 13)
        Me.labelAccDate.TabIndex = 32
        Me.labelAccDate.Text = "labelAccDate"
        '
        'dtpAccDate
        '
        Me.dtpAccDate.EditValue = Nothing
        Me.dtpAccDate.Location = New System.Drawing.Point(154, 95)
        Me.dtpAccDate.Name = "dtpAccDate"
        Me.dtpAccDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpAccDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpAccDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.dtpAccDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpAccDate.Size = New System.Drawing.Size(125, 20)
        ToolTipTitleItem8.Text = "fStart Date"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "fPlease Select Start Date."
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.dtpAccDate.SuperTip = SuperToolTip8
        Me.dtpAccDate.TabIndex = 5
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.btnReset)
        Me.PanelControl2.Controls.Add(Me.BtnSave)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 588)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(815, 69)
        Me.PanelControl2.TabIndex = 5
        '
        'btnReset
        '
        Me.btnReset.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnReset.ImageOptions.Image = My.Resources.Resources.Fendaren_Clear
        Me.btnReset.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnReset.Location = New System.Drawing.Point(625, 2)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(94, 65)
        Me.btnReset.TabIndex = 25
        Me.btnReset.Text = "btnReset"
        '
        'BtnSave
        '
        Me.BtnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSave.ImageOptions.Image = CType(resources.GetObject("BtnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnSave.Location = New System.Drawing.Point(719, 2)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(94, 65)
        ToolTipTitleItem9.Text = vbCrLf
        SuperToolTip9.Items.Add(ToolTipTitleItem9)
        Me.BtnSave.SuperTip = SuperToolTip9
        Me.BtnSave.TabIndex = 26
        Me.BtnSave.Text = "BtnSave"
        '
        'lblMaturityDate
        '
        Me.lblMaturityDate.Location = New System.Drawing.Point(20, 201)
        Me.lblMaturityDate.Name = "lblMaturityDate"
        Me.lblMaturityDate.Size = New System.Drawing.Size(73, 13)
        Me.lblMaturityDate.TabIndex = 82
        Me.lblMaturityDate.Text = "lblMaturityDate"
        '
        'UcRPBNDMultipurposeTran
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.PanelControl2)
        Me.Name = "UcRPBNDMultipurposeTran"
        Me.Size = New System.Drawing.Size(815, 657)
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.txtGains.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtExchgRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIncome.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbInvType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCPCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpMaturityDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpMaturityDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkTranMethod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextYield.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPreAcq.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtAmortAccre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpValueDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkNew.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbEventID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbMasterID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpReversalDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpReversalDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtUnit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lstRemarks.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtExpenses.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSCNetProceed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAccDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.DxVMultipurposeTrn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents cmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LabelFund1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbStockCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LabelStock1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelReversalDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpReversalDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelMasterID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelPrice As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtPrice As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelUnit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtUnit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelEventID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lstRemarks As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblRemarks As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelExpenses As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtExpenses As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelAmount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSCNetProceed As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelAccDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpAccDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnReset As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelValueDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpValueDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ChkNew As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmbEventID As FendarenControls.FendarenLookUpEdit
    Friend WithEvents cmbMasterID As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LabelPreAcq As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPreAcq As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelAmorAccre As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtAmortAccre As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelYield As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextYield As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dtpMaturityDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ChkTranMethod As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmbCPCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LabelCPCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbInvType As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LabelInvestmentType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelIncome As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtIncome As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DxVMultipurposeTrn As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents LabelExchgRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtExchgRate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelCost As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCost As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelGains As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtGains As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblMaturityDate As DevExpress.XtraEditors.LabelControl
End Class
