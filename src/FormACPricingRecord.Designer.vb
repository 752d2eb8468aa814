<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormACPricingRecord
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
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition2 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition3 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition6 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition4 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StateIndicatorComponent1_StateState1 As DevExpress.XtraGauges.Core.Model.IndicatorState = New DevExpress.XtraGauges.Core.Model.IndicatorState()
        Dim StateIndicatorComponent1_StateState2 As DevExpress.XtraGauges.Core.Model.IndicatorState = New DevExpress.XtraGauges.Core.Model.IndicatorState()
        Dim StateIndicatorComponent1_StateState3 As DevExpress.XtraGauges.Core.Model.IndicatorState = New DevExpress.XtraGauges.Core.Model.IndicatorState()
        Dim StateIndicatorComponent1_StateState4 As DevExpress.XtraGauges.Core.Model.IndicatorState = New DevExpress.XtraGauges.Core.Model.IndicatorState()
        Dim StateIndicatorComponent1_StateState5 As DevExpress.XtraGauges.Core.Model.IndicatorState = New DevExpress.XtraGauges.Core.Model.IndicatorState()
        Dim StateIndicatorComponent1_StateState6 As DevExpress.XtraGauges.Core.Model.IndicatorState = New DevExpress.XtraGauges.Core.Model.IndicatorState()
        Dim StateIndicatorComponent1_StateState7 As DevExpress.XtraGauges.Core.Model.IndicatorState = New DevExpress.XtraGauges.Core.Model.IndicatorState()
        Dim StateIndicatorComponent1_StateState8 As DevExpress.XtraGauges.Core.Model.IndicatorState = New DevExpress.XtraGauges.Core.Model.IndicatorState()
        Dim StateIndicatorComponent1_StateState9 As DevExpress.XtraGauges.Core.Model.IndicatorState = New DevExpress.XtraGauges.Core.Model.IndicatorState()
        Dim StateIndicatorComponent1_StateState10 As DevExpress.XtraGauges.Core.Model.IndicatorState = New DevExpress.XtraGauges.Core.Model.IndicatorState()
        Dim StyleFormatCondition5 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim XyDiagram1 As DevExpress.XtraCharts.XYDiagram = New DevExpress.XtraCharts.XYDiagram()
        Dim Series1 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Dim SideBySideBarSeriesLabel1 As DevExpress.XtraCharts.SideBySideBarSeriesLabel = New DevExpress.XtraCharts.SideBySideBarSeriesLabel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblValDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblStatus = New DevExpress.XtraEditors.LabelControl()
        Me.lbluFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.TPFundDetails = New DevExpress.XtraTab.XtraTabControl()
        Me.TPuFundDet = New DevExpress.XtraTab.XtraTabPage()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.gcInformation = New DevExpress.XtraEditors.GroupControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.gcParameter = New DevExpress.XtraEditors.GroupControl()
        Me.gcParam = New DevExpress.XtraGrid.GridControl()
        Me.gvParam = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gcChecking = New DevExpress.XtraEditors.GroupControl()
        Me.gcCheck = New DevExpress.XtraGrid.GridControl()
        Me.gvCheck = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gcAccruals = New DevExpress.XtraEditors.GroupControl()
        Me.gcAccrual = New DevExpress.XtraGrid.GridControl()
        Me.gvAccrual = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.gcInput = New DevExpress.XtraEditors.GroupControl()
        Me.lblNewCapital = New DevExpress.XtraEditors.LabelControl()
        Me.lblNewUnits = New DevExpress.XtraEditors.LabelControl()
        Me.lbNewCapital = New DevExpress.XtraEditors.LabelControl()
        Me.lbNewUnits = New DevExpress.XtraEditors.LabelControl()
        Me.gcAssetValue = New DevExpress.XtraEditors.GroupControl()
        Me.gcAssetVal = New DevExpress.XtraGrid.GridControl()
        Me.gvAssetVal = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gcPrice = New DevExpress.XtraEditors.GroupControl()
        Me.lblPerChange = New DevExpress.XtraEditors.LabelControl()
        Me.lblPriceChange = New DevExpress.XtraEditors.LabelControl()
        Me.lbPerChange = New DevExpress.XtraEditors.LabelControl()
        Me.lbPriceChange = New DevExpress.XtraEditors.LabelControl()
        Me.GaugeControl1 = New DevExpress.XtraGauges.Win.GaugeControl()
        Me.SIGaugePrice = New DevExpress.XtraGauges.Win.Gauges.State.StateIndicatorGauge()
        Me.StateIndicatorComponent1 = New DevExpress.XtraGauges.Win.Gauges.State.StateIndicatorComponent()
        Me.lblUnits = New DevExpress.XtraEditors.LabelControl()
        Me.lblNAVPerUnit = New DevExpress.XtraEditors.LabelControl()
        Me.lblSellPrice = New DevExpress.XtraEditors.LabelControl()
        Me.lblNAV = New DevExpress.XtraEditors.LabelControl()
        Me.lblBuyPrice = New DevExpress.XtraEditors.LabelControl()
        Me.lbUnits = New DevExpress.XtraEditors.LabelControl()
        Me.lbNAV = New DevExpress.XtraEditors.LabelControl()
        Me.lbNAVPerUnit = New DevExpress.XtraEditors.LabelControl()
        Me.lbBuyPrice = New DevExpress.XtraEditors.LabelControl()
        Me.lbSellPrice = New DevExpress.XtraEditors.LabelControl()
        Me.TPPoolDet = New DevExpress.XtraTab.XtraTabPage()
        Me.gcFundAllocation = New DevExpress.XtraEditors.GroupControl()
        Me.gcPoolDetails = New DevExpress.XtraGrid.GridControl()
        Me.gvPoolDetails = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccPools = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccPoolUnitPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccStrategy = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccActualValues = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccActualUnits = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcFundStrategy = New DevExpress.XtraEditors.GroupControl()
        Me.ChartControlStgy = New DevExpress.XtraCharts.ChartControl()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.TPFundDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TPFundDetails.SuspendLayout()
        Me.TPuFundDet.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.gcInformation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcInformation.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.gcParameter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcParameter.SuspendLayout()
        CType(Me.gcParam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvParam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcChecking, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcChecking.SuspendLayout()
        CType(Me.gcCheck, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvCheck, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcAccruals, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcAccruals.SuspendLayout()
        CType(Me.gcAccrual, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvAccrual, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.gcInput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcInput.SuspendLayout()
        CType(Me.gcAssetValue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcAssetValue.SuspendLayout()
        CType(Me.gcAssetVal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvAssetVal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcPrice.SuspendLayout()
        CType(Me.SIGaugePrice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StateIndicatorComponent1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TPPoolDet.SuspendLayout()
        CType(Me.gcFundAllocation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcFundAllocation.SuspendLayout()
        CType(Me.gcPoolDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvPoolDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcFundStrategy, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcFundStrategy.SuspendLayout()
        CType(Me.ChartControlStgy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(XyDiagram1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SideBySideBarSeriesLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PictureBox1.Image = My.Resources.Resources.Fendaren_Logo
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(898, 51)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(132, Byte), Integer), CType(CType(195, Byte), Integer))
        Me.Panel1.Controls.Add(Me.lblValDate)
        Me.Panel1.Controls.Add(Me.lblStatus)
        Me.Panel1.Controls.Add(Me.lbluFundCode)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(898, 51)
        Me.Panel1.TabIndex = 1
        '
        'lblValDate
        '
        Me.lblValDate.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValDate.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblValDate.Location = New System.Drawing.Point(466, 12)
        Me.lblValDate.Name = "lblValDate"
        Me.lblValDate.Size = New System.Drawing.Size(85, 19)
        Me.lblValDate.TabIndex = 2
        Me.lblValDate.Text = "lblValDate"
        '
        'lblStatus
        '
        Me.lblStatus.Appearance.Font = New System.Drawing.Font("Arial Black", 14.0!, System.Drawing.FontStyle.Bold)
        Me.lblStatus.Location = New System.Drawing.Point(775, 7)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(93, 27)
        Me.lblStatus.TabIndex = 8
        Me.lblStatus.Text = "lblStatus"
        '
        'lbluFundCode
        '
        Me.lbluFundCode.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbluFundCode.Appearance.ForeColor = System.Drawing.Color.White
        Me.lbluFundCode.Location = New System.Drawing.Point(293, 12)
        Me.lbluFundCode.Name = "lbluFundCode"
        Me.lbluFundCode.Size = New System.Drawing.Size(110, 19)
        Me.lbluFundCode.TabIndex = 1
        Me.lbluFundCode.Text = "lbluFundCode"
        '
        'TPFundDetails
        '
        Me.TPFundDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TPFundDetails.Location = New System.Drawing.Point(0, 51)
        Me.TPFundDetails.Name = "TPFundDetails"
        Me.TPFundDetails.SelectedTabPage = Me.TPuFundDet
        Me.TPFundDetails.Size = New System.Drawing.Size(898, 443)
        Me.TPFundDetails.TabIndex = 2
        Me.TPFundDetails.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.TPuFundDet, Me.TPPoolDet})
        '
        'TPuFundDet
        '
        Me.TPuFundDet.Controls.Add(Me.PanelControl1)
        Me.TPuFundDet.Name = "TPuFundDet"
        Me.TPuFundDet.Size = New System.Drawing.Size(892, 415)
        Me.TPuFundDet.Text = "TPuFundDet"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.gcInformation)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(892, 415)
        Me.PanelControl1.TabIndex = 3
        '
        'gcInformation
        '
        Me.gcInformation.Controls.Add(Me.PanelControl3)
        Me.gcInformation.Controls.Add(Me.PanelControl2)
        Me.gcInformation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcInformation.Location = New System.Drawing.Point(2, 2)
        Me.gcInformation.Name = "gcInformation"
        Me.gcInformation.Size = New System.Drawing.Size(888, 411)
        Me.gcInformation.TabIndex = 3
        Me.gcInformation.Text = "gcInformation"
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.gcParameter)
        Me.PanelControl3.Controls.Add(Me.gcChecking)
        Me.PanelControl3.Controls.Add(Me.gcAccruals)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl3.Location = New System.Drawing.Point(427, 21)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(459, 388)
        Me.PanelControl3.TabIndex = 2
        '
        'gcParameter
        '
        Me.gcParameter.Controls.Add(Me.gcParam)
        Me.gcParameter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcParameter.Location = New System.Drawing.Point(2, 146)
        Me.gcParameter.Name = "gcParameter"
        Me.gcParameter.Size = New System.Drawing.Size(455, 156)
        Me.gcParameter.TabIndex = 8
        Me.gcParameter.Text = "gcParameter"
        '
        'gcParam
        '
        Me.gcParam.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcParam.Location = New System.Drawing.Point(2, 21)
        Me.gcParam.MainView = Me.gvParam
        Me.gcParam.Name = "gcParam"
        Me.gcParam.Size = New System.Drawing.Size(451, 133)
        Me.gcParam.TabIndex = 1
        Me.gcParam.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvParam})
        '
        'gvParam
        '
        Me.gvParam.GridControl = Me.gcParam
        Me.gvParam.Name = "gvParam"
        Me.gvParam.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvParam.OptionsView.ShowGroupPanel = False
        '
        'gcChecking
        '
        Me.gcChecking.Controls.Add(Me.gcCheck)
        Me.gcChecking.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.gcChecking.Location = New System.Drawing.Point(2, 302)
        Me.gcChecking.Name = "gcChecking"
        Me.gcChecking.Size = New System.Drawing.Size(455, 84)
        Me.gcChecking.TabIndex = 10
        Me.gcChecking.Text = "gcChecking"
        '
        'gcCheck
        '
        Me.gcCheck.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcCheck.Location = New System.Drawing.Point(2, 21)
        Me.gcCheck.MainView = Me.gvCheck
        Me.gcCheck.Name = "gcCheck"
        Me.gcCheck.Size = New System.Drawing.Size(451, 61)
        Me.gcCheck.TabIndex = 1
        Me.gcCheck.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvCheck})
        '
        'gvCheck
        '
        StyleFormatCondition1.Appearance.ForeColor = System.Drawing.Color.Red
        StyleFormatCondition1.Appearance.Options.UseForeColor = True
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Less
        StyleFormatCondition1.Value1 = "0"
        StyleFormatCondition2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        StyleFormatCondition2.Appearance.Options.UseBackColor = True
        StyleFormatCondition2.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition2.Value1 = "0"
        StyleFormatCondition3.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        StyleFormatCondition3.Appearance.Options.UseBackColor = True
        StyleFormatCondition3.Condition = DevExpress.XtraGrid.FormatConditionEnum.NotEqual
        StyleFormatCondition3.Value1 = "0"
        Me.gvCheck.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1, StyleFormatCondition2, StyleFormatCondition3})
        Me.gvCheck.GridControl = Me.gcCheck
        Me.gvCheck.Name = "gvCheck"
        Me.gvCheck.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvCheck.OptionsView.ShowGroupPanel = False
        '
        'gcAccruals
        '
        Me.gcAccruals.Controls.Add(Me.gcAccrual)
        Me.gcAccruals.Dock = System.Windows.Forms.DockStyle.Top
        Me.gcAccruals.Location = New System.Drawing.Point(2, 2)
        Me.gcAccruals.Name = "gcAccruals"
        Me.gcAccruals.Size = New System.Drawing.Size(455, 144)
        Me.gcAccruals.TabIndex = 9
        Me.gcAccruals.Text = "gcAccruals"
        '
        'gcAccrual
        '
        Me.gcAccrual.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcAccrual.Location = New System.Drawing.Point(2, 21)
        Me.gcAccrual.MainView = Me.gvAccrual
        Me.gcAccrual.Name = "gcAccrual"
        Me.gcAccrual.Size = New System.Drawing.Size(451, 121)
        Me.gcAccrual.TabIndex = 0
        Me.gcAccrual.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvAccrual})
        '
        'gvAccrual
        '
        StyleFormatCondition6.Appearance.ForeColor = System.Drawing.Color.Red
        StyleFormatCondition6.Appearance.Options.UseForeColor = True
        StyleFormatCondition6.Condition = DevExpress.XtraGrid.FormatConditionEnum.Less
        StyleFormatCondition6.Value1 = "0"
        Me.gvAccrual.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition6})
        Me.gvAccrual.GridControl = Me.gcAccrual
        Me.gvAccrual.Name = "gvAccrual"
        Me.gvAccrual.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvAccrual.OptionsView.ShowGroupPanel = False
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.gcInput)
        Me.PanelControl2.Controls.Add(Me.gcAssetValue)
        Me.PanelControl2.Controls.Add(Me.gcPrice)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl2.Location = New System.Drawing.Point(2, 21)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(425, 388)
        Me.PanelControl2.TabIndex = 1
        '
        'gcInput
        '
        Me.gcInput.Controls.Add(Me.lblNewCapital)
        Me.gcInput.Controls.Add(Me.lblNewUnits)
        Me.gcInput.Controls.Add(Me.lbNewCapital)
        Me.gcInput.Controls.Add(Me.lbNewUnits)
        Me.gcInput.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcInput.Location = New System.Drawing.Point(2, 146)
        Me.gcInput.Name = "gcInput"
        Me.gcInput.Size = New System.Drawing.Size(421, 85)
        Me.gcInput.TabIndex = 11
        Me.gcInput.Text = "gcInput"
        '
        'lblNewCapital
        '
        Me.lblNewCapital.Location = New System.Drawing.Point(110, 54)
        Me.lblNewCapital.Name = "lblNewCapital"
        Me.lblNewCapital.Size = New System.Drawing.Size(64, 13)
        Me.lblNewCapital.TabIndex = 1
        Me.lblNewCapital.Text = "lblNewCapital"
        '
        'lblNewUnits
        '
        Me.lblNewUnits.Location = New System.Drawing.Point(111, 30)
        Me.lblNewUnits.Name = "lblNewUnits"
        Me.lblNewUnits.Size = New System.Drawing.Size(55, 13)
        Me.lblNewUnits.TabIndex = 0
        Me.lblNewUnits.Text = "lblNewUnits"
        '
        'lbNewCapital
        '
        Me.lbNewCapital.Location = New System.Drawing.Point(19, 54)
        Me.lbNewCapital.Name = "lbNewCapital"
        Me.lbNewCapital.Size = New System.Drawing.Size(62, 13)
        Me.lbNewCapital.TabIndex = 4
        Me.lbNewCapital.Text = "lbNewCapital"
        '
        'lbNewUnits
        '
        Me.lbNewUnits.Location = New System.Drawing.Point(19, 28)
        Me.lbNewUnits.Name = "lbNewUnits"
        Me.lbNewUnits.Size = New System.Drawing.Size(53, 13)
        Me.lbNewUnits.TabIndex = 3
        Me.lbNewUnits.Text = "lbNewUnits"
        '
        'gcAssetValue
        '
        Me.gcAssetValue.Controls.Add(Me.gcAssetVal)
        Me.gcAssetValue.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.gcAssetValue.Location = New System.Drawing.Point(2, 231)
        Me.gcAssetValue.Name = "gcAssetValue"
        Me.gcAssetValue.Size = New System.Drawing.Size(421, 155)
        Me.gcAssetValue.TabIndex = 10
        Me.gcAssetValue.Text = "gcAssetValue"
        '
        'gcAssetVal
        '
        Me.gcAssetVal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcAssetVal.Location = New System.Drawing.Point(2, 21)
        Me.gcAssetVal.MainView = Me.gvAssetVal
        Me.gcAssetVal.Name = "gcAssetVal"
        Me.gcAssetVal.Size = New System.Drawing.Size(417, 132)
        Me.gcAssetVal.TabIndex = 0
        Me.gcAssetVal.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvAssetVal})
        '
        'gvAssetVal
        '
        StyleFormatCondition4.Appearance.ForeColor = System.Drawing.Color.Red
        StyleFormatCondition4.Appearance.Options.UseForeColor = True
        StyleFormatCondition4.Condition = DevExpress.XtraGrid.FormatConditionEnum.Less
        StyleFormatCondition4.Value1 = "0"
        Me.gvAssetVal.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition4})
        Me.gvAssetVal.GridControl = Me.gcAssetVal
        Me.gvAssetVal.Name = "gvAssetVal"
        Me.gvAssetVal.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvAssetVal.OptionsView.ShowGroupPanel = False
        '
        'gcPrice
        '
        Me.gcPrice.Controls.Add(Me.lblPerChange)
        Me.gcPrice.Controls.Add(Me.lblPriceChange)
        Me.gcPrice.Controls.Add(Me.lbPerChange)
        Me.gcPrice.Controls.Add(Me.lbPriceChange)
        Me.gcPrice.Controls.Add(Me.GaugeControl1)
        Me.gcPrice.Controls.Add(Me.lblUnits)
        Me.gcPrice.Controls.Add(Me.lblNAVPerUnit)
        Me.gcPrice.Controls.Add(Me.lblSellPrice)
        Me.gcPrice.Controls.Add(Me.lblNAV)
        Me.gcPrice.Controls.Add(Me.lblBuyPrice)
        Me.gcPrice.Controls.Add(Me.lbUnits)
        Me.gcPrice.Controls.Add(Me.lbNAV)
        Me.gcPrice.Controls.Add(Me.lbNAVPerUnit)
        Me.gcPrice.Controls.Add(Me.lbBuyPrice)
        Me.gcPrice.Controls.Add(Me.lbSellPrice)
        Me.gcPrice.Dock = System.Windows.Forms.DockStyle.Top
        Me.gcPrice.Location = New System.Drawing.Point(2, 2)
        Me.gcPrice.Name = "gcPrice"
        Me.gcPrice.Size = New System.Drawing.Size(421, 144)
        Me.gcPrice.TabIndex = 4
        Me.gcPrice.Text = "gcPrice"
        '
        'lblPerChange
        '
        Me.lblPerChange.Location = New System.Drawing.Point(332, 54)
        Me.lblPerChange.Name = "lblPerChange"
        Me.lblPerChange.Size = New System.Drawing.Size(63, 13)
        Me.lblPerChange.TabIndex = 15
        Me.lblPerChange.Text = "lblPerChange"
        '
        'lblPriceChange
        '
        Me.lblPriceChange.Location = New System.Drawing.Point(332, 35)
        Me.lblPriceChange.Name = "lblPriceChange"
        Me.lblPriceChange.Size = New System.Drawing.Size(70, 13)
        Me.lblPriceChange.TabIndex = 14
        Me.lblPriceChange.Text = "lblPriceChange"
        '
        'lbPerChange
        '
        Me.lbPerChange.Location = New System.Drawing.Point(245, 54)
        Me.lbPerChange.Name = "lbPerChange"
        Me.lbPerChange.Size = New System.Drawing.Size(61, 13)
        Me.lbPerChange.TabIndex = 13
        Me.lbPerChange.Text = "lbPerChange"
        '
        'lbPriceChange
        '
        Me.lbPriceChange.Location = New System.Drawing.Point(245, 35)
        Me.lbPriceChange.Name = "lbPriceChange"
        Me.lbPriceChange.Size = New System.Drawing.Size(68, 13)
        Me.lbPriceChange.TabIndex = 12
        Me.lbPriceChange.Text = "lbPriceChange"
        '
        'GaugeControl1
        '
        Me.GaugeControl1.AutoLayout = False
        Me.GaugeControl1.Gauges.AddRange(New DevExpress.XtraGauges.Base.IGauge() {Me.SIGaugePrice})
        Me.GaugeControl1.Location = New System.Drawing.Point(299, 73)
        Me.GaugeControl1.Name = "GaugeControl1"
        Me.GaugeControl1.Size = New System.Drawing.Size(56, 63)
        Me.GaugeControl1.TabIndex = 11
        '
        'SIGaugePrice
        '
        Me.SIGaugePrice.Bounds = New System.Drawing.Rectangle(6, 6, 44, 50)
        Me.SIGaugePrice.Indicators.AddRange(New DevExpress.XtraGauges.Win.Gauges.State.StateIndicatorComponent() {Me.StateIndicatorComponent1})
        Me.SIGaugePrice.Name = "SIGaugePrice"
        '
        'StateIndicatorComponent1
        '
        Me.StateIndicatorComponent1.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(124.0!, 124.0!)
        Me.StateIndicatorComponent1.Name = "stateIndicatorComponent2"
        Me.StateIndicatorComponent1.Size = New System.Drawing.SizeF(200.0!, 200.0!)
        Me.StateIndicatorComponent1.StateIndex = 0
        StateIndicatorComponent1_StateState1.Name = "State1"
        StateIndicatorComponent1_StateState1.ShapeType = CType(5, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        StateIndicatorComponent1_StateState2.Name = "State2"
        StateIndicatorComponent1_StateState2.ShapeType = CType(6, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        StateIndicatorComponent1_StateState3.Name = "State3"
        StateIndicatorComponent1_StateState3.ShapeType = CType(7, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        StateIndicatorComponent1_StateState4.Name = "State4"
        StateIndicatorComponent1_StateState4.ShapeType = CType(8, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        StateIndicatorComponent1_StateState5.Name = "State5"
        StateIndicatorComponent1_StateState5.ShapeType = CType(9, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        StateIndicatorComponent1_StateState6.Name = "State6"
        StateIndicatorComponent1_StateState6.ShapeType = CType(10, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        StateIndicatorComponent1_StateState7.Name = "State7"
        StateIndicatorComponent1_StateState7.ShapeType = CType(11, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        StateIndicatorComponent1_StateState8.Name = "State8"
        StateIndicatorComponent1_StateState8.ShapeType = CType(12, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        StateIndicatorComponent1_StateState9.Name = "State9"
        StateIndicatorComponent1_StateState9.ShapeType = CType(13, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        StateIndicatorComponent1_StateState10.Name = "State10"
        StateIndicatorComponent1_StateState10.ShapeType = CType(14, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        Me.StateIndicatorComponent1.States.AddRange(New DevExpress.XtraGauges.Core.Model.IIndicatorState() {StateIndicatorComponent1_StateState1, StateIndicatorComponent1_StateState2, StateIndicatorComponent1_StateState3, StateIndicatorComponent1_StateState4, StateIndicatorComponent1_StateState5, StateIndicatorComponent1_StateState6, StateIndicatorComponent1_StateState7, StateIndicatorComponent1_StateState8, StateIndicatorComponent1_StateState9, StateIndicatorComponent1_StateState10})
        '
        'lblUnits
        '
        Me.lblUnits.Location = New System.Drawing.Point(107, 92)
        Me.lblUnits.Name = "lblUnits"
        Me.lblUnits.Size = New System.Drawing.Size(34, 13)
        Me.lblUnits.TabIndex = 5
        Me.lblUnits.Text = "lblUnits"
        '
        'lblNAVPerUnit
        '
        Me.lblNAVPerUnit.Location = New System.Drawing.Point(107, 111)
        Me.lblNAVPerUnit.Name = "lblNAVPerUnit"
        Me.lblNAVPerUnit.Size = New System.Drawing.Size(65, 13)
        Me.lblNAVPerUnit.TabIndex = 6
        Me.lblNAVPerUnit.Text = "lblNAVPerUnit"
        '
        'lblSellPrice
        '
        Me.lblSellPrice.Location = New System.Drawing.Point(107, 54)
        Me.lblSellPrice.Name = "lblSellPrice"
        Me.lblSellPrice.Size = New System.Drawing.Size(49, 13)
        Me.lblSellPrice.TabIndex = 3
        Me.lblSellPrice.Text = "lblSellPrice"
        '
        'lblNAV
        '
        Me.lblNAV.Location = New System.Drawing.Point(107, 73)
        Me.lblNAV.Name = "lblNAV"
        Me.lblNAV.Size = New System.Drawing.Size(30, 13)
        Me.lblNAV.TabIndex = 4
        Me.lblNAV.Text = "lblNAV"
        '
        'lblBuyPrice
        '
        Me.lblBuyPrice.Location = New System.Drawing.Point(107, 35)
        Me.lblBuyPrice.Name = "lblBuyPrice"
        Me.lblBuyPrice.Size = New System.Drawing.Size(51, 13)
        Me.lblBuyPrice.TabIndex = 2
        Me.lblBuyPrice.Text = "lblBuyPrice"
        '
        'lbUnits
        '
        Me.lbUnits.Location = New System.Drawing.Point(15, 92)
        Me.lbUnits.Name = "lbUnits"
        Me.lbUnits.Size = New System.Drawing.Size(32, 13)
        Me.lbUnits.TabIndex = 5
        Me.lbUnits.Text = "lbUnits"
        '
        'lbNAV
        '
        Me.lbNAV.Location = New System.Drawing.Point(15, 73)
        Me.lbNAV.Name = "lbNAV"
        Me.lbNAV.Size = New System.Drawing.Size(28, 13)
        Me.lbNAV.TabIndex = 4
        Me.lbNAV.Text = "lbNAV"
        '
        'lbNAVPerUnit
        '
        Me.lbNAVPerUnit.Location = New System.Drawing.Point(15, 111)
        Me.lbNAVPerUnit.Name = "lbNAVPerUnit"
        Me.lbNAVPerUnit.Size = New System.Drawing.Size(63, 13)
        Me.lbNAVPerUnit.TabIndex = 3
        Me.lbNAVPerUnit.Text = "lbNAVPerUnit"
        '
        'lbBuyPrice
        '
        Me.lbBuyPrice.Location = New System.Drawing.Point(15, 35)
        Me.lbBuyPrice.Name = "lbBuyPrice"
        Me.lbBuyPrice.Size = New System.Drawing.Size(49, 13)
        Me.lbBuyPrice.TabIndex = 1
        Me.lbBuyPrice.Text = "lbBuyPrice"
        '
        'lbSellPrice
        '
        Me.lbSellPrice.Location = New System.Drawing.Point(15, 54)
        Me.lbSellPrice.Name = "lbSellPrice"
        Me.lbSellPrice.Size = New System.Drawing.Size(47, 13)
        Me.lbSellPrice.TabIndex = 2
        Me.lbSellPrice.Text = "lbSellPrice"
        '
        'TPPoolDet
        '
        Me.TPPoolDet.Controls.Add(Me.gcFundAllocation)
        Me.TPPoolDet.Controls.Add(Me.gcFundStrategy)
        Me.TPPoolDet.Name = "TPPoolDet"
        Me.TPPoolDet.Size = New System.Drawing.Size(892, 415)
        Me.TPPoolDet.Text = "TPPoolDet"
        '
        'gcFundAllocation
        '
        Me.gcFundAllocation.Controls.Add(Me.gcPoolDetails)
        Me.gcFundAllocation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcFundAllocation.Location = New System.Drawing.Point(0, 0)
        Me.gcFundAllocation.Name = "gcFundAllocation"
        Me.gcFundAllocation.Size = New System.Drawing.Size(465, 415)
        Me.gcFundAllocation.TabIndex = 10
        Me.gcFundAllocation.Text = "gcFundAllocation"
        '
        'gcPoolDetails
        '
        Me.gcPoolDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcPoolDetails.Location = New System.Drawing.Point(2, 21)
        Me.gcPoolDetails.MainView = Me.gvPoolDetails
        Me.gcPoolDetails.Name = "gcPoolDetails"
        Me.gcPoolDetails.Size = New System.Drawing.Size(461, 392)
        Me.gcPoolDetails.TabIndex = 0
        Me.gcPoolDetails.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvPoolDetails})
        '
        'gvPoolDetails
        '
        Me.gvPoolDetails.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccPools, Me.gccFundCode, Me.gccPoolUnitPrice, Me.gccStrategy, Me.gccActualValues, Me.gccActualUnits})
        StyleFormatCondition5.Appearance.ForeColor = System.Drawing.Color.Red
        StyleFormatCondition5.Appearance.Options.UseForeColor = True
        StyleFormatCondition5.Condition = DevExpress.XtraGrid.FormatConditionEnum.Less
        StyleFormatCondition5.Value1 = "0"
        Me.gvPoolDetails.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition5})
        Me.gvPoolDetails.GridControl = Me.gcPoolDetails
        Me.gvPoolDetails.Name = "gvPoolDetails"
        Me.gvPoolDetails.OptionsMenu.EnableGroupPanelMenu = False
        Me.gvPoolDetails.OptionsView.ShowFooter = True
        Me.gvPoolDetails.OptionsView.ShowGroupPanel = False
        '
        'gccPools
        '
        Me.gccPools.Caption = "gccPools"
        Me.gccPools.FieldName = "Pools"
        Me.gccPools.Name = "gccPools"
        Me.gccPools.OptionsColumn.AllowEdit = False
        Me.gccPools.OptionsColumn.ReadOnly = True
        Me.gccPools.SortMode = DevExpress.XtraGrid.ColumnSortMode.DisplayText
        Me.gccPools.Visible = True
        Me.gccPools.VisibleIndex = 0
        Me.gccPools.Width = 77
        '
        'gccFundCode
        '
        Me.gccFundCode.Caption = "gccFundCode"
        Me.gccFundCode.FieldName = "qFundCode"
        Me.gccFundCode.Name = "gccFundCode"
        Me.gccFundCode.OptionsColumn.AllowEdit = False
        Me.gccFundCode.OptionsColumn.ReadOnly = True
        Me.gccFundCode.Visible = True
        Me.gccFundCode.VisibleIndex = 1
        Me.gccFundCode.Width = 79
        '
        'gccPoolUnitPrice
        '
        Me.gccPoolUnitPrice.Caption = "gccPoolUnitPrice"
        Me.gccPoolUnitPrice.DisplayFormat.FormatString = "n4"
        Me.gccPoolUnitPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccPoolUnitPrice.FieldName = "PoolPrice"
        Me.gccPoolUnitPrice.Name = "gccPoolUnitPrice"
        Me.gccPoolUnitPrice.OptionsColumn.AllowEdit = False
        Me.gccPoolUnitPrice.OptionsColumn.ReadOnly = True
        Me.gccPoolUnitPrice.Visible = True
        Me.gccPoolUnitPrice.VisibleIndex = 2
        Me.gccPoolUnitPrice.Width = 95
        '
        'gccStrategy
        '
        Me.gccStrategy.Caption = "Actual Strategy (%)"
        Me.gccStrategy.DisplayFormat.FormatString = "n2"
        Me.gccStrategy.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccStrategy.FieldName = "ActStrategy"
        Me.gccStrategy.Name = "gccStrategy"
        Me.gccStrategy.OptionsColumn.AllowEdit = False
        Me.gccStrategy.OptionsColumn.ReadOnly = True
        Me.gccStrategy.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.gccStrategy.Width = 110
        '
        'gccActualValues
        '
        Me.gccActualValues.Caption = "gccActualValues"
        Me.gccActualValues.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccActualValues.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccActualValues.FieldName = "ActualValue"
        Me.gccActualValues.Name = "gccActualValues"
        Me.gccActualValues.OptionsColumn.AllowEdit = False
        Me.gccActualValues.OptionsColumn.ReadOnly = True
        Me.gccActualValues.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ActualValue", "{0:n2}")})
        Me.gccActualValues.Visible = True
        Me.gccActualValues.VisibleIndex = 3
        Me.gccActualValues.Width = 124
        '
        'gccActualUnits
        '
        Me.gccActualUnits.Caption = "gccActualUnits"
        Me.gccActualUnits.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccActualUnits.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccActualUnits.FieldName = "ActualUnits"
        Me.gccActualUnits.Name = "gccActualUnits"
        Me.gccActualUnits.OptionsColumn.AllowEdit = False
        Me.gccActualUnits.OptionsColumn.ReadOnly = True
        Me.gccActualUnits.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ActualUnits", "{0:n2}")})
        Me.gccActualUnits.Visible = True
        Me.gccActualUnits.VisibleIndex = 4
        Me.gccActualUnits.Width = 128
        '
        'gcFundStrategy
        '
        Me.gcFundStrategy.Controls.Add(Me.ChartControlStgy)
        Me.gcFundStrategy.Dock = System.Windows.Forms.DockStyle.Right
        Me.gcFundStrategy.Location = New System.Drawing.Point(465, 0)
        Me.gcFundStrategy.Name = "gcFundStrategy"
        Me.gcFundStrategy.Size = New System.Drawing.Size(427, 415)
        Me.gcFundStrategy.TabIndex = 11
        Me.gcFundStrategy.Text = "gcFundStrategy"
        '
        'ChartControlStgy
        '
        Me.ChartControlStgy.AppearanceNameSerializable = "The Trees"
        Me.ChartControlStgy.BackColor = System.Drawing.Color.WhiteSmoke
        XyDiagram1.AxisX.Label.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        XyDiagram1.AxisX.Tickmarks.CrossAxis = True
        XyDiagram1.AxisX.Tickmarks.MinorVisible = False
        XyDiagram1.AxisX.VisibleInPanesSerializable = "-1"
        XyDiagram1.AxisX.WholeRange.AutoSideMargins = True
        XyDiagram1.AxisY.GridLines.Color = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        XyDiagram1.AxisY.GridLines.LineStyle.DashStyle = DevExpress.XtraCharts.DashStyle.Dot
        XyDiagram1.AxisY.Label.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        XyDiagram1.AxisY.Label.TextPattern = "{V:G} "
        XyDiagram1.AxisY.Tickmarks.MinorVisible = False
        XyDiagram1.AxisY.Tickmarks.Visible = False
        XyDiagram1.AxisY.Title.Alignment = System.Drawing.StringAlignment.Far
        XyDiagram1.AxisY.Title.EnableAntialiasing = DevExpress.Utils.DefaultBoolean.[True]
        XyDiagram1.AxisY.Title.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        XyDiagram1.AxisY.Title.Text = "%"
        XyDiagram1.AxisY.Title.TextColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        XyDiagram1.AxisY.Title.Visibility = CType(-1, DevExpress.Utils.DefaultBoolean)
        XyDiagram1.AxisY.VisibleInPanesSerializable = "-1"
        XyDiagram1.AxisY.WholeRange.AutoSideMargins = True
        XyDiagram1.DefaultPane.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        XyDiagram1.DefaultPane.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        XyDiagram1.EnableAxisYScrolling = True
        XyDiagram1.Rotated = True
        Me.ChartControlStgy.Diagram = XyDiagram1
        Me.ChartControlStgy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChartControlStgy.Legend.AlignmentHorizontal = DevExpress.XtraCharts.LegendAlignmentHorizontal.Right
        Me.ChartControlStgy.Legend.AlignmentVertical = DevExpress.XtraCharts.LegendAlignmentVertical.TopOutside
        Me.ChartControlStgy.Location = New System.Drawing.Point(2, 21)
        Me.ChartControlStgy.Name = "ChartControlStgy"
        SideBySideBarSeriesLabel1.BackColor = System.Drawing.Color.Transparent
        SideBySideBarSeriesLabel1.Border.Visibility = DevExpress.Utils.DefaultBoolean.[False]
        SideBySideBarSeriesLabel1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        SideBySideBarSeriesLabel1.LineLength = 5
        SideBySideBarSeriesLabel1.LineVisibility = DevExpress.Utils.DefaultBoolean.[False]
        SideBySideBarSeriesLabel1.ShowForZeroValues = True
        SideBySideBarSeriesLabel1.TextColor = System.Drawing.Color.Black
        Series1.Label = SideBySideBarSeriesLabel1
        Series1.LegendTextPattern = "{A}"
        Series1.Name = "Actual Strategy"
        Series1.SeriesPointsSortingKey = DevExpress.XtraCharts.SeriesPointKey.Value_1
        Me.ChartControlStgy.SeriesSerializable = New DevExpress.XtraCharts.Series() {Series1}
        Me.ChartControlStgy.Size = New System.Drawing.Size(423, 392)
        Me.ChartControlStgy.TabIndex = 0
        '
        'FormACPricingRecord
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(898, 494)
        Me.Controls.Add(Me.TPFundDetails)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "FormACPricingRecord"
        Me.Text = "FormACPricingRecord"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.TPFundDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TPFundDetails.ResumeLayout(False)
        Me.TPuFundDet.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.gcInformation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcInformation.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.gcParameter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcParameter.ResumeLayout(False)
        CType(Me.gcParam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvParam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcChecking, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcChecking.ResumeLayout(False)
        CType(Me.gcCheck, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvCheck, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcAccruals, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcAccruals.ResumeLayout(False)
        CType(Me.gcAccrual, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvAccrual, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.gcInput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcInput.ResumeLayout(False)
        Me.gcInput.PerformLayout()
        CType(Me.gcAssetValue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcAssetValue.ResumeLayout(False)
        CType(Me.gcAssetVal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvAssetVal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcPrice, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcPrice.ResumeLayout(False)
        Me.gcPrice.PerformLayout()
        CType(Me.SIGaugePrice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StateIndicatorComponent1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TPPoolDet.ResumeLayout(False)
        CType(Me.gcFundAllocation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcFundAllocation.ResumeLayout(False)
        CType(Me.gcPoolDetails, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvPoolDetails, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcFundStrategy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcFundStrategy.ResumeLayout(False)
        CType(XyDiagram1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SideBySideBarSeriesLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartControlStgy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents TPFundDetails As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents TPuFundDet As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TPPoolDet As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents lblValDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbluFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents gcInformation As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents gcPrice As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblUnits As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNAVPerUnit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSellPrice As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNAV As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBuyPrice As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbUnits As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbNAV As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbNAVPerUnit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbBuyPrice As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbSellPrice As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gcAccruals As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gcAccrual As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvAccrual As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GaugeControl1 As DevExpress.XtraGauges.Win.GaugeControl
    Friend WithEvents SIGaugePrice As DevExpress.XtraGauges.Win.Gauges.State.StateIndicatorGauge
    Private WithEvents StateIndicatorComponent1 As DevExpress.XtraGauges.Win.Gauges.State.StateIndicatorComponent
    Friend WithEvents lblStatus As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gcFundStrategy As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gcFundAllocation As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gcPoolDetails As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvPoolDetails As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gccPools As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccPoolUnitPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccActualValues As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccActualUnits As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ChartControlStgy As DevExpress.XtraCharts.ChartControl
    Friend WithEvents gccStrategy As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcParameter As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gcParam As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvParam As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gcChecking As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gcCheck As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvCheck As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gcAssetValue As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gcAssetVal As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvAssetVal As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gcInput As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblNewCapital As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNewUnits As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbNewCapital As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbNewUnits As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPerChange As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPriceChange As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbPerChange As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbPriceChange As DevExpress.XtraEditors.LabelControl
End Class
