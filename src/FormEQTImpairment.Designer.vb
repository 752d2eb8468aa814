<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormEQTImpairment
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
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
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition2 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition3 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Me.gccRealiseGnLSC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccRealisedGnLFC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccRealisedFX = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.pRsOrderBanner = New System.Windows.Forms.Panel()
        Me.LbSubTitle = New System.Windows.Forms.Label()
        Me.LbTitle = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.dtpImpairDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblImpairtmentDate = New DevExpress.XtraEditors.LabelControl()
        Me.LblExchangeRate = New DevExpress.XtraEditors.LabelControl()
        Me.calcExchgRate = New DevExpress.XtraEditors.CalcEdit()
        Me.LblRealiseGnL = New DevExpress.XtraEditors.LabelControl()
        Me.calcRealisedGnL = New DevExpress.XtraEditors.CalcEdit()
        Me.LblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.LblStockName = New DevExpress.XtraEditors.LabelControl()
        Me.LblStockCodeDesc = New DevExpress.XtraEditors.LabelControl()
        Me.LblStockNameDesc = New DevExpress.XtraEditors.LabelControl()
        Me.LblFundCodeDesc = New DevExpress.XtraEditors.LabelControl()
        Me.LblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.grpEqtImpairDetail = New DevExpress.XtraEditors.GroupControl()
        Me.LblPriceCurr = New DevExpress.XtraEditors.LabelControl()
        Me.calcPriceCurr = New DevExpress.XtraEditors.CalcEdit()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.LblStockCurr = New DevExpress.XtraEditors.LabelControl()
        Me.LblStockCurrDesc = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnSaveImpair = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancelImpair = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.gcEqtImpairment = New DevExpress.XtraGrid.GridControl()
        Me.gvEqtImpairment = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccUFV = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCostSCB4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCostSCA = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCostFCB4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCostFCA = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dvp = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dtpAccDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblAccDate = New DevExpress.XtraEditors.LabelControl()
        Me.pRsOrderBanner.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpImpairDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpImpairDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcExchgRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcRealisedGnL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpEqtImpairDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpEqtImpairDetail.SuspendLayout()
        CType(Me.calcPriceCurr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.gcEqtImpairment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvEqtImpairment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAccDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gccRealiseGnLSC
        '
        Me.gccRealiseGnLSC.Caption = "gccRealiseGnLSC"
        Me.gccRealiseGnLSC.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccRealiseGnLSC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccRealiseGnLSC.FieldName = "RealisedGnLSC"
        Me.gccRealiseGnLSC.Name = "gccRealiseGnLSC"
        Me.gccRealiseGnLSC.Visible = True
        Me.gccRealiseGnLSC.VisibleIndex = 3
        '
        'gccRealisedGnLFC
        '
        Me.gccRealisedGnLFC.Caption = "gccRealisedGnLFC"
        Me.gccRealisedGnLFC.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccRealisedGnLFC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccRealisedGnLFC.FieldName = "RealisedGnLFC"
        Me.gccRealisedGnLFC.Name = "gccRealisedGnLFC"
        Me.gccRealisedGnLFC.Visible = True
        Me.gccRealisedGnLFC.VisibleIndex = 6
        '
        'gccRealisedFX
        '
        Me.gccRealisedFX.Caption = "gccRealisedFX"
        Me.gccRealisedFX.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccRealisedFX.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccRealisedFX.FieldName = "RealisedFX"
        Me.gccRealisedFX.Name = "gccRealisedFX"
        Me.gccRealisedFX.Visible = True
        Me.gccRealisedFX.VisibleIndex = 7
        '
        'pRsOrderBanner
        '
        Me.pRsOrderBanner.BackColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(132, Byte), Integer), CType(CType(195, Byte), Integer))
        Me.pRsOrderBanner.Controls.Add(Me.LbSubTitle)
        Me.pRsOrderBanner.Controls.Add(Me.LbTitle)
        Me.pRsOrderBanner.Controls.Add(Me.PictureBox1)
        Me.pRsOrderBanner.Dock = System.Windows.Forms.DockStyle.Top
        Me.pRsOrderBanner.Location = New System.Drawing.Point(0, 0)
        Me.pRsOrderBanner.Margin = New System.Windows.Forms.Padding(0)
        Me.pRsOrderBanner.Name = "pRsOrderBanner"
        Me.pRsOrderBanner.Size = New System.Drawing.Size(799, 56)
        Me.pRsOrderBanner.TabIndex = 43
        '
        'LbSubTitle
        '
        Me.LbSubTitle.AutoSize = True
        Me.LbSubTitle.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LbSubTitle.ForeColor = System.Drawing.Color.White
        Me.LbSubTitle.Location = New System.Drawing.Point(218, 28)
        Me.LbSubTitle.Name = "LbSubTitle"
        Me.LbSubTitle.Size = New System.Drawing.Size(68, 16)
        Me.LbSubTitle.TabIndex = 1
        Me.LbSubTitle.Text = "LbSubTitle"
        '
        'LbTitle
        '
        Me.LbTitle.AutoSize = True
        Me.LbTitle.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LbTitle.ForeColor = System.Drawing.Color.White
        Me.LbTitle.Location = New System.Drawing.Point(217, 9)
        Me.LbTitle.Name = "LbTitle"
        Me.LbTitle.Size = New System.Drawing.Size(66, 19)
        Me.LbTitle.TabIndex = 0
        Me.LbTitle.Text = "LbTitle"
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox1.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Logo
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(211, 56)
        Me.PictureBox1.TabIndex = 3
        Me.PictureBox1.TabStop = False
        '
        'dtpImpairDate
        '
        Me.dtpImpairDate.EditValue = Nothing
        Me.dtpImpairDate.Location = New System.Drawing.Point(166, 37)
        Me.dtpImpairDate.Name = "dtpImpairDate"
        Me.dtpImpairDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpImpairDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpImpairDate.Properties.ReadOnly = True
        Me.dtpImpairDate.Size = New System.Drawing.Size(150, 20)
        Me.dtpImpairDate.TabIndex = 1
        '
        'LblImpairtmentDate
        '
        Me.LblImpairtmentDate.Location = New System.Drawing.Point(28, 40)
        Me.LblImpairtmentDate.Name = "LblImpairtmentDate"
        Me.LblImpairtmentDate.Size = New System.Drawing.Size(94, 13)
        Me.LblImpairtmentDate.TabIndex = 68
        Me.LblImpairtmentDate.Text = "LblImpairtmentDate"
        '
        'LblExchangeRate
        '
        Me.LblExchangeRate.Location = New System.Drawing.Point(28, 145)
        Me.LblExchangeRate.Name = "LblExchangeRate"
        Me.LblExchangeRate.Size = New System.Drawing.Size(83, 13)
        Me.LblExchangeRate.TabIndex = 69
        Me.LblExchangeRate.Text = "LblExchangeRate"
        '
        'calcExchgRate
        '
        Me.calcExchgRate.Location = New System.Drawing.Point(166, 142)
        Me.calcExchgRate.Name = "calcExchgRate"
        Me.calcExchgRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcExchgRate.Properties.DisplayFormat.FormatString = "n4"
        Me.calcExchgRate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcExchgRate.Properties.Mask.EditMask = "f12"
        Me.calcExchgRate.Size = New System.Drawing.Size(150, 20)
        Me.calcExchgRate.TabIndex = 5
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.NotEquals
        ConditionValidationRule1.ErrorText = "Exchange Rate cannot be 0"
        ConditionValidationRule1.Value1 = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dvp.SetValidationRule(Me.calcExchgRate, ConditionValidationRule1)
        '
        'LblRealiseGnL
        '
        Me.LblRealiseGnL.Location = New System.Drawing.Point(28, 93)
        Me.LblRealiseGnL.Name = "LblRealiseGnL"
        Me.LblRealiseGnL.Size = New System.Drawing.Size(65, 13)
        Me.LblRealiseGnL.TabIndex = 71
        Me.LblRealiseGnL.Text = "LblRealiseGnL"
        '
        'calcRealisedGnL
        '
        Me.calcRealisedGnL.Location = New System.Drawing.Point(166, 90)
        Me.calcRealisedGnL.Name = "calcRealisedGnL"
        Me.calcRealisedGnL.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcRealisedGnL.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcRealisedGnL.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcRealisedGnL.Properties.Mask.EditMask = "n"
        Me.calcRealisedGnL.Size = New System.Drawing.Size(150, 20)
        Me.calcRealisedGnL.TabIndex = 3
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.NotEquals
        ConditionValidationRule2.ErrorText = "Realised Amount cannot be 0"
        ConditionValidationRule2.Value1 = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dvp.SetValidationRule(Me.calcRealisedGnL, ConditionValidationRule2)
        '
        'LblStockCode
        '
        Me.LblStockCode.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStockCode.Location = New System.Drawing.Point(18, 38)
        Me.LblStockCode.Name = "LblStockCode"
        Me.LblStockCode.Size = New System.Drawing.Size(76, 13)
        Me.LblStockCode.TabIndex = 73
        Me.LblStockCode.Text = "LblStockCode"
        '
        'LblStockName
        '
        Me.LblStockName.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStockName.Location = New System.Drawing.Point(18, 62)
        Me.LblStockName.Name = "LblStockName"
        Me.LblStockName.Size = New System.Drawing.Size(80, 13)
        Me.LblStockName.TabIndex = 74
        Me.LblStockName.Text = "LblStockName"
        '
        'LblStockCodeDesc
        '
        Me.LblStockCodeDesc.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStockCodeDesc.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LblStockCodeDesc.Location = New System.Drawing.Point(140, 38)
        Me.LblStockCodeDesc.Name = "LblStockCodeDesc"
        Me.LblStockCodeDesc.Size = New System.Drawing.Size(87, 13)
        Me.LblStockCodeDesc.TabIndex = 75
        Me.LblStockCodeDesc.Text = "LblStockCodeDesc"
        '
        'LblStockNameDesc
        '
        Me.LblStockNameDesc.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStockNameDesc.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LblStockNameDesc.Location = New System.Drawing.Point(140, 62)
        Me.LblStockNameDesc.Name = "LblStockNameDesc"
        Me.LblStockNameDesc.Size = New System.Drawing.Size(89, 13)
        Me.LblStockNameDesc.TabIndex = 76
        Me.LblStockNameDesc.Text = "LblStockNameDesc"
        '
        'LblFundCodeDesc
        '
        Me.LblFundCodeDesc.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFundCodeDesc.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LblFundCodeDesc.Location = New System.Drawing.Point(140, 16)
        Me.LblFundCodeDesc.Name = "LblFundCodeDesc"
        Me.LblFundCodeDesc.Size = New System.Drawing.Size(85, 13)
        Me.LblFundCodeDesc.TabIndex = 80
        Me.LblFundCodeDesc.Text = "LblFundCodeDesc"
        '
        'LblFundCode
        '
        Me.LblFundCode.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFundCode.Location = New System.Drawing.Point(18, 16)
        Me.LblFundCode.Name = "LblFundCode"
        Me.LblFundCode.Size = New System.Drawing.Size(71, 13)
        Me.LblFundCode.TabIndex = 79
        Me.LblFundCode.Text = "LblFundCode"
        '
        'grpEqtImpairDetail
        '
        Me.grpEqtImpairDetail.Controls.Add(Me.LblAccDate)
        Me.grpEqtImpairDetail.Controls.Add(Me.dtpAccDate)
        Me.grpEqtImpairDetail.Controls.Add(Me.LblPriceCurr)
        Me.grpEqtImpairDetail.Controls.Add(Me.calcPriceCurr)
        Me.grpEqtImpairDetail.Controls.Add(Me.PanelControl2)
        Me.grpEqtImpairDetail.Controls.Add(Me.LblImpairtmentDate)
        Me.grpEqtImpairDetail.Controls.Add(Me.dtpImpairDate)
        Me.grpEqtImpairDetail.Controls.Add(Me.LblExchangeRate)
        Me.grpEqtImpairDetail.Controls.Add(Me.calcRealisedGnL)
        Me.grpEqtImpairDetail.Controls.Add(Me.LblRealiseGnL)
        Me.grpEqtImpairDetail.Controls.Add(Me.calcExchgRate)
        Me.grpEqtImpairDetail.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpEqtImpairDetail.Location = New System.Drawing.Point(0, 56)
        Me.grpEqtImpairDetail.Name = "grpEqtImpairDetail"
        Me.grpEqtImpairDetail.Size = New System.Drawing.Size(799, 186)
        Me.grpEqtImpairDetail.TabIndex = 81
        Me.grpEqtImpairDetail.Text = "grpEqtImpairDetail"
        '
        'LblPriceCurr
        '
        Me.LblPriceCurr.Location = New System.Drawing.Point(28, 119)
        Me.LblPriceCurr.Name = "LblPriceCurr"
        Me.LblPriceCurr.Size = New System.Drawing.Size(57, 13)
        Me.LblPriceCurr.TabIndex = 82
        Me.LblPriceCurr.Text = "LblPriceCurr"
        '
        'calcPriceCurr
        '
        Me.calcPriceCurr.Location = New System.Drawing.Point(166, 116)
        Me.calcPriceCurr.Name = "calcPriceCurr"
        Me.calcPriceCurr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcPriceCurr.Properties.DisplayFormat.FormatString = "n4"
        Me.calcPriceCurr.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcPriceCurr.Properties.Mask.EditMask = "f12"
        Me.calcPriceCurr.Size = New System.Drawing.Size(150, 20)
        Me.calcPriceCurr.TabIndex = 4
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.NotEquals
        ConditionValidationRule3.ErrorText = "Exchange Rate cannot be 0"
        ConditionValidationRule3.Value1 = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dvp.SetValidationRule(Me.calcPriceCurr, ConditionValidationRule3)
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.LblStockCurr)
        Me.PanelControl2.Controls.Add(Me.LblStockCurrDesc)
        Me.PanelControl2.Controls.Add(Me.LblFundCode)
        Me.PanelControl2.Controls.Add(Me.LblStockName)
        Me.PanelControl2.Controls.Add(Me.LblStockCode)
        Me.PanelControl2.Controls.Add(Me.LblFundCodeDesc)
        Me.PanelControl2.Controls.Add(Me.LblStockCodeDesc)
        Me.PanelControl2.Controls.Add(Me.LblStockNameDesc)
        Me.PanelControl2.Location = New System.Drawing.Point(373, 24)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(414, 117)
        Me.PanelControl2.TabIndex = 6
        '
        'LblStockCurr
        '
        Me.LblStockCurr.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStockCurr.Location = New System.Drawing.Point(18, 84)
        Me.LblStockCurr.Name = "LblStockCurr"
        Me.LblStockCurr.Size = New System.Drawing.Size(72, 13)
        Me.LblStockCurr.TabIndex = 81
        Me.LblStockCurr.Text = "LblStockCurr"
        '
        'LblStockCurrDesc
        '
        Me.LblStockCurrDesc.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStockCurrDesc.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LblStockCurrDesc.Location = New System.Drawing.Point(140, 84)
        Me.LblStockCurrDesc.Name = "LblStockCurrDesc"
        Me.LblStockCurrDesc.Size = New System.Drawing.Size(83, 13)
        Me.LblStockCurrDesc.TabIndex = 82
        Me.LblStockCurrDesc.Text = "LblStockCurrDesc"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.btnSaveImpair)
        Me.PanelControl1.Controls.Add(Me.btnCancelImpair)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 358)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(799, 68)
        Me.PanelControl1.TabIndex = 82
        '
        'btnSaveImpair
        '
        Me.btnSaveImpair.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSaveImpair.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Save
        Me.btnSaveImpair.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnSaveImpair.Location = New System.Drawing.Point(607, 2)
        Me.btnSaveImpair.Name = "btnSaveImpair"
        Me.btnSaveImpair.Size = New System.Drawing.Size(95, 64)
        Me.btnSaveImpair.TabIndex = 8
        Me.btnSaveImpair.Text = "btnSaveImpair"
        '
        'btnCancelImpair
        '
        Me.btnCancelImpair.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnCancelImpair.Appearance.ForeColor = System.Drawing.Color.Black
        Me.btnCancelImpair.Appearance.Options.UseForeColor = True
        Me.btnCancelImpair.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnCancelImpair.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Cancel
        Me.btnCancelImpair.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnCancelImpair.Location = New System.Drawing.Point(702, 2)
        Me.btnCancelImpair.Name = "btnCancelImpair"
        Me.btnCancelImpair.Size = New System.Drawing.Size(95, 64)
        Me.btnCancelImpair.TabIndex = 9
        Me.btnCancelImpair.Text = "btnCancelImpair"
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.gcEqtImpairment)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl3.Location = New System.Drawing.Point(0, 242)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(799, 116)
        Me.PanelControl3.TabIndex = 83
        '
        'gcEqtImpairment
        '
        Me.gcEqtImpairment.Cursor = System.Windows.Forms.Cursors.Default
        Me.gcEqtImpairment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcEqtImpairment.Location = New System.Drawing.Point(2, 2)
        Me.gcEqtImpairment.MainView = Me.gvEqtImpairment
        Me.gcEqtImpairment.Name = "gcEqtImpairment"
        Me.gcEqtImpairment.Size = New System.Drawing.Size(795, 112)
        Me.gcEqtImpairment.TabIndex = 7
        Me.gcEqtImpairment.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvEqtImpairment})
        '
        'gvEqtImpairment
        '
        Me.gvEqtImpairment.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccUFV, Me.gccCostSCB4, Me.gccCostSCA, Me.gccRealiseGnLSC, Me.gccCostFCB4, Me.gccCostFCA, Me.gccRealisedGnLFC, Me.gccRealisedFX})
        StyleFormatCondition1.Appearance.ForeColor = System.Drawing.Color.Red
        StyleFormatCondition1.Appearance.Options.UseForeColor = True
        StyleFormatCondition1.Column = Me.gccRealiseGnLSC
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Less
        StyleFormatCondition1.Value1 = New Decimal(New Integer() {0, 0, 0, 0})
        StyleFormatCondition2.Appearance.ForeColor = System.Drawing.Color.Red
        StyleFormatCondition2.Appearance.Options.UseForeColor = True
        StyleFormatCondition2.Column = Me.gccRealisedGnLFC
        StyleFormatCondition2.Condition = DevExpress.XtraGrid.FormatConditionEnum.Less
        StyleFormatCondition2.Value1 = New Decimal(New Integer() {0, 0, 0, 0})
        StyleFormatCondition3.Appearance.ForeColor = System.Drawing.Color.Red
        StyleFormatCondition3.Appearance.Options.UseForeColor = True
        StyleFormatCondition3.Column = Me.gccRealisedFX
        StyleFormatCondition3.Condition = DevExpress.XtraGrid.FormatConditionEnum.Less
        StyleFormatCondition3.Value1 = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gvEqtImpairment.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1, StyleFormatCondition2, StyleFormatCondition3})
        Me.gvEqtImpairment.GridControl = Me.gcEqtImpairment
        Me.gvEqtImpairment.Name = "gvEqtImpairment"
        Me.gvEqtImpairment.OptionsBehavior.Editable = False
        Me.gvEqtImpairment.OptionsBehavior.ReadOnly = True
        Me.gvEqtImpairment.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvEqtImpairment.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvEqtImpairment.OptionsView.ShowGroupPanel = False
        '
        'gccUFV
        '
        Me.gccUFV.Caption = "gccUFV"
        Me.gccUFV.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccUFV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccUFV.FieldName = "UnitFaceValue"
        Me.gccUFV.Name = "gccUFV"
        Me.gccUFV.Visible = True
        Me.gccUFV.VisibleIndex = 0
        '
        'gccCostSCB4
        '
        Me.gccCostSCB4.Caption = "gccCostSCB4"
        Me.gccCostSCB4.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccCostSCB4.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccCostSCB4.FieldName = "CostSC"
        Me.gccCostSCB4.Name = "gccCostSCB4"
        Me.gccCostSCB4.Visible = True
        Me.gccCostSCB4.VisibleIndex = 1
        '
        'gccCostSCA
        '
        Me.gccCostSCA.Caption = "gccCostSCA"
        Me.gccCostSCA.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccCostSCA.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccCostSCA.FieldName = "CostSCA"
        Me.gccCostSCA.Name = "gccCostSCA"
        Me.gccCostSCA.Visible = True
        Me.gccCostSCA.VisibleIndex = 2
        '
        'gccCostFCB4
        '
        Me.gccCostFCB4.Caption = "gccCostFCB4"
        Me.gccCostFCB4.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccCostFCB4.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccCostFCB4.FieldName = "CostFC"
        Me.gccCostFCB4.Name = "gccCostFCB4"
        Me.gccCostFCB4.Visible = True
        Me.gccCostFCB4.VisibleIndex = 4
        '
        'gccCostFCA
        '
        Me.gccCostFCA.Caption = "gccCostFCA"
        Me.gccCostFCA.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccCostFCA.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccCostFCA.FieldName = "CostFCA"
        Me.gccCostFCA.Name = "gccCostFCA"
        Me.gccCostFCA.Visible = True
        Me.gccCostFCA.VisibleIndex = 5
        '
        'dtpAccDate
        '
        Me.dtpAccDate.EditValue = Nothing
        Me.dtpAccDate.Location = New System.Drawing.Point(166, 63)
        Me.dtpAccDate.Name = "dtpAccDate"
        Me.dtpAccDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpAccDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpAccDate.Size = New System.Drawing.Size(150, 20)
        Me.dtpAccDate.TabIndex = 2
        '
        'LblAccDate
        '
        Me.LblAccDate.Location = New System.Drawing.Point(28, 66)
        Me.LblAccDate.Name = "LblAccDate"
        Me.LblAccDate.Size = New System.Drawing.Size(53, 13)
        Me.LblAccDate.TabIndex = 84
        Me.LblAccDate.Text = "LblAccDate"
        '
        'FormEQTImpairment
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(799, 426)
        Me.Controls.Add(Me.PanelControl3)
        Me.Controls.Add(Me.grpEqtImpairDetail)
        Me.Controls.Add(Me.pRsOrderBanner)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "FormEQTImpairment"
        Me.Text = "FormEQTImpairment"
        Me.pRsOrderBanner.ResumeLayout(False)
        Me.pRsOrderBanner.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpImpairDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpImpairDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcExchgRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcRealisedGnL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpEqtImpairDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpEqtImpairDetail.ResumeLayout(False)
        Me.grpEqtImpairDetail.PerformLayout()
        CType(Me.calcPriceCurr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.gcEqtImpairment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvEqtImpairment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAccDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pRsOrderBanner As Panel
    Friend WithEvents LbSubTitle As Label
    Friend WithEvents LbTitle As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents dtpImpairDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LblImpairtmentDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblExchangeRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents calcExchgRate As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LblRealiseGnL As DevExpress.XtraEditors.LabelControl
    Friend WithEvents calcRealisedGnL As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LblStockCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblStockName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblStockCodeDesc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblStockNameDesc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblFundCodeDesc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grpEqtImpairDetail As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnSaveImpair As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancelImpair As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents gcEqtImpairment As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvEqtImpairment As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gccCostSCB4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCostSCA As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccRealiseGnLSC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCostFCB4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCostFCA As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LblStockCurr As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblStockCurrDesc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dvp As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents gccUFV As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccRealisedGnLFC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccRealisedFX As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LblPriceCurr As DevExpress.XtraEditors.LabelControl
    Friend WithEvents calcPriceCurr As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LblAccDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpAccDate As DevExpress.XtraEditors.DateEdit
End Class
