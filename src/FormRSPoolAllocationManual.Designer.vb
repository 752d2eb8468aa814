<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRSPoolAllocationManual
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRSPoolAllocationManual))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.PnTop = New DevExpress.XtraEditors.PanelControl()
        Me.TxtTotalTradeCount = New DevExpress.XtraEditors.TextEdit()
        Me.LblTotalTradeCount = New DevExpress.XtraEditors.LabelControl()
        Me.BtnRecalculate = New DevExpress.XtraEditors.SimpleButton()
        Me.LblTradePct = New DevExpress.XtraEditors.LabelControl()
        Me.TxtNetProceed = New DevExpress.XtraEditors.TextEdit()
        Me.TxtCashPct = New DevExpress.XtraEditors.TextEdit()
        Me.LblTotalNetProceed = New DevExpress.XtraEditors.LabelControl()
        Me.TxtTotalHoldOrCash = New DevExpress.XtraEditors.TextEdit()
        Me.LblTotalCashAllocatedPct = New DevExpress.XtraEditors.LabelControl()
        Me.TxtTotalExpenses = New DevExpress.XtraEditors.TextEdit()
        Me.LblTotalExpenses = New DevExpress.XtraEditors.LabelControl()
        Me.LblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.TxtStockCode = New DevExpress.XtraEditors.TextEdit()
        Me.TxtTotalUnitDone = New DevExpress.XtraEditors.TextEdit()
        Me.LblTotalUnitDone = New DevExpress.XtraEditors.LabelControl()
        Me.PnButton = New DevExpress.XtraEditors.PanelControl()
        Me.BtnOverwrite = New DevExpress.XtraEditors.SimpleButton()
        Me.TxtStockName = New DevExpress.XtraEditors.TextEdit()
        Me.LblStockName = New DevExpress.XtraEditors.LabelControl()
        Me.SSOrder = New DevExpress.XtraSpreadsheet.SpreadsheetControl()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.SBOrder = New DevExpress.XtraSpreadsheet.UI.StatusBar()
        Me.AverageInfoStaticItem1 = New DevExpress.XtraSpreadsheet.UI.AverageInfoStaticItem()
        Me.CountInfoStaticItem1 = New DevExpress.XtraSpreadsheet.UI.CountInfoStaticItem()
        Me.NumericalCountInfoStaticItem1 = New DevExpress.XtraSpreadsheet.UI.NumericalCountInfoStaticItem()
        Me.MinInfoStaticItem1 = New DevExpress.XtraSpreadsheet.UI.MinInfoStaticItem()
        Me.MaxInfoStaticItem1 = New DevExpress.XtraSpreadsheet.UI.MaxInfoStaticItem()
        Me.SumInfoStaticItem1 = New DevExpress.XtraSpreadsheet.UI.SumInfoStaticItem()
        Me.ZoomEditItem1 = New DevExpress.XtraSpreadsheet.UI.ZoomEditItem()
        Me.RepositoryItemZoomTrackBar1 = New DevExpress.XtraEditors.Repository.RepositoryItemZoomTrackBar()
        Me.ShowZoomButtonItem1 = New DevExpress.XtraSpreadsheet.UI.ShowZoomButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.SSFBOrder = New DevExpress.XtraSpreadsheet.SpreadsheetFormulaBar()
        Me.SpreadsheetBarController1 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetBarController(Me.components)
        CType(Me.PnTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnTop.SuspendLayout()
        CType(Me.TxtTotalTradeCount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtNetProceed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCashPct.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTotalHoldOrCash.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTotalExpenses.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTotalUnitDone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnButton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnButton.SuspendLayout()
        CType(Me.TxtStockName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemZoomTrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpreadsheetBarController1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PnTop
        '
        Me.PnTop.Controls.Add(Me.TxtTotalTradeCount)
        Me.PnTop.Controls.Add(Me.LblTotalTradeCount)
        Me.PnTop.Controls.Add(Me.BtnRecalculate)
        Me.PnTop.Controls.Add(Me.LblTradePct)
        Me.PnTop.Controls.Add(Me.TxtNetProceed)
        Me.PnTop.Controls.Add(Me.TxtCashPct)
        Me.PnTop.Controls.Add(Me.LblTotalNetProceed)
        Me.PnTop.Controls.Add(Me.TxtTotalHoldOrCash)
        Me.PnTop.Controls.Add(Me.LblTotalCashAllocatedPct)
        Me.PnTop.Controls.Add(Me.TxtTotalExpenses)
        Me.PnTop.Controls.Add(Me.LblTotalExpenses)
        Me.PnTop.Controls.Add(Me.LblStockCode)
        Me.PnTop.Controls.Add(Me.TxtStockCode)
        Me.PnTop.Controls.Add(Me.TxtTotalUnitDone)
        Me.PnTop.Controls.Add(Me.LblTotalUnitDone)
        Me.PnTop.Controls.Add(Me.PnButton)
        Me.PnTop.Controls.Add(Me.TxtStockName)
        Me.PnTop.Controls.Add(Me.LblStockName)
        Me.PnTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnTop.Location = New System.Drawing.Point(0, 0)
        Me.PnTop.Margin = New System.Windows.Forms.Padding(14, 15, 14, 15)
        Me.PnTop.Name = "PnTop"
        Me.PnTop.Size = New System.Drawing.Size(2046, 221)
        Me.PnTop.TabIndex = 0
        '
        'TxtTotalTradeCount
        '
        Me.TxtTotalTradeCount.Location = New System.Drawing.Point(1190, 162)
        Me.TxtTotalTradeCount.Margin = New System.Windows.Forms.Padding(14, 15, 14, 15)
        Me.TxtTotalTradeCount.Name = "TxtTotalTradeCount"
        Me.TxtTotalTradeCount.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotalTradeCount.Properties.Appearance.Options.UseFont = True
        Me.TxtTotalTradeCount.Properties.Appearance.Options.UseTextOptions = True
        Me.TxtTotalTradeCount.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TxtTotalTradeCount.Properties.ReadOnly = True
        Me.TxtTotalTradeCount.Size = New System.Drawing.Size(300, 32)
        Me.TxtTotalTradeCount.TabIndex = 27
        '
        'LblTotalTradeCount
        '
        Me.LblTotalTradeCount.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotalTradeCount.Appearance.Options.UseFont = True
        Me.LblTotalTradeCount.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleRight
        Me.LblTotalTradeCount.Location = New System.Drawing.Point(987, 167)
        Me.LblTotalTradeCount.Margin = New System.Windows.Forms.Padding(14, 15, 14, 15)
        Me.LblTotalTradeCount.Name = "LblTotalTradeCount"
        Me.LblTotalTradeCount.Size = New System.Drawing.Size(169, 24)
        Me.LblTotalTradeCount.TabIndex = 28
        Me.LblTotalTradeCount.Text = "Total Trade Count:"
        '
        'BtnRecalculate
        '
        Me.BtnRecalculate.ImageOptions.Image = CType(resources.GetObject("BtnRecalculate.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRecalculate.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.BtnRecalculate.Location = New System.Drawing.Point(570, 82)
        Me.BtnRecalculate.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnRecalculate.Name = "BtnRecalculate"
        Me.BtnRecalculate.Size = New System.Drawing.Size(150, 34)
        Me.BtnRecalculate.TabIndex = 2
        Me.BtnRecalculate.Text = "Recalculate"
        '
        'LblTradePct
        '
        Me.LblTradePct.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTradePct.Appearance.Options.UseFont = True
        Me.LblTradePct.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleRight
        Me.LblTradePct.Location = New System.Drawing.Point(60, 86)
        Me.LblTradePct.Margin = New System.Windows.Forms.Padding(14, 15, 14, 15)
        Me.LblTradePct.Name = "LblTradePct"
        Me.LblTradePct.Size = New System.Drawing.Size(120, 24)
        Me.LblTradePct.TabIndex = 26
        Me.LblTradePct.Text = "Allocation %:"
        '
        'TxtNetProceed
        '
        Me.TxtNetProceed.Location = New System.Drawing.Point(1190, 123)
        Me.TxtNetProceed.Margin = New System.Windows.Forms.Padding(14, 15, 14, 15)
        Me.TxtNetProceed.Name = "TxtNetProceed"
        Me.TxtNetProceed.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNetProceed.Properties.Appearance.Options.UseFont = True
        Me.TxtNetProceed.Properties.Appearance.Options.UseTextOptions = True
        Me.TxtNetProceed.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TxtNetProceed.Properties.ReadOnly = True
        Me.TxtNetProceed.Size = New System.Drawing.Size(300, 32)
        Me.TxtNetProceed.TabIndex = 7
        '
        'TxtCashPct
        '
        Me.TxtCashPct.Location = New System.Drawing.Point(345, 83)
        Me.TxtCashPct.Margin = New System.Windows.Forms.Padding(14, 15, 14, 15)
        Me.TxtCashPct.Name = "TxtCashPct"
        Me.TxtCashPct.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtCashPct.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCashPct.Properties.Appearance.Options.UseBackColor = True
        Me.TxtCashPct.Properties.Appearance.Options.UseFont = True
        Me.TxtCashPct.Properties.Appearance.Options.UseTextOptions = True
        Me.TxtCashPct.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TxtCashPct.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtCashPct.Size = New System.Drawing.Size(188, 32)
        Me.TxtCashPct.TabIndex = 1
        '
        'LblTotalNetProceed
        '
        Me.LblTotalNetProceed.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotalNetProceed.Appearance.Options.UseFont = True
        Me.LblTotalNetProceed.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleRight
        Me.LblTotalNetProceed.Location = New System.Drawing.Point(987, 127)
        Me.LblTotalNetProceed.Margin = New System.Windows.Forms.Padding(14, 15, 14, 15)
        Me.LblTotalNetProceed.Name = "LblTotalNetProceed"
        Me.LblTotalNetProceed.Size = New System.Drawing.Size(167, 24)
        Me.LblTotalNetProceed.TabIndex = 25
        Me.LblTotalNetProceed.Text = "Total Net Proceed:"
        '
        'TxtTotalHoldOrCash
        '
        Me.TxtTotalHoldOrCash.Location = New System.Drawing.Point(345, 42)
        Me.TxtTotalHoldOrCash.Margin = New System.Windows.Forms.Padding(14, 15, 14, 15)
        Me.TxtTotalHoldOrCash.Name = "TxtTotalHoldOrCash"
        Me.TxtTotalHoldOrCash.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotalHoldOrCash.Properties.Appearance.Options.UseFont = True
        Me.TxtTotalHoldOrCash.Properties.Appearance.Options.UseTextOptions = True
        Me.TxtTotalHoldOrCash.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TxtTotalHoldOrCash.Properties.ReadOnly = True
        Me.TxtTotalHoldOrCash.Size = New System.Drawing.Size(375, 32)
        Me.TxtTotalHoldOrCash.TabIndex = 0
        '
        'LblTotalCashAllocatedPct
        '
        Me.LblTotalCashAllocatedPct.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotalCashAllocatedPct.Appearance.Options.UseFont = True
        Me.LblTotalCashAllocatedPct.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleRight
        Me.LblTotalCashAllocatedPct.Location = New System.Drawing.Point(60, 47)
        Me.LblTotalCashAllocatedPct.Margin = New System.Windows.Forms.Padding(14, 15, 14, 15)
        Me.LblTotalCashAllocatedPct.Name = "LblTotalCashAllocatedPct"
        Me.LblTotalCashAllocatedPct.Size = New System.Drawing.Size(190, 24)
        Me.LblTotalCashAllocatedPct.TabIndex = 23
        Me.LblTotalCashAllocatedPct.Text = "Total Holding | Cash:"
        '
        'TxtTotalExpenses
        '
        Me.TxtTotalExpenses.Location = New System.Drawing.Point(1190, 83)
        Me.TxtTotalExpenses.Margin = New System.Windows.Forms.Padding(14, 15, 14, 15)
        Me.TxtTotalExpenses.Name = "TxtTotalExpenses"
        Me.TxtTotalExpenses.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotalExpenses.Properties.Appearance.Options.UseFont = True
        Me.TxtTotalExpenses.Properties.Appearance.Options.UseTextOptions = True
        Me.TxtTotalExpenses.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TxtTotalExpenses.Properties.ReadOnly = True
        Me.TxtTotalExpenses.Size = New System.Drawing.Size(300, 32)
        Me.TxtTotalExpenses.TabIndex = 6
        '
        'LblTotalExpenses
        '
        Me.LblTotalExpenses.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotalExpenses.Appearance.Options.UseFont = True
        Me.LblTotalExpenses.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleRight
        Me.LblTotalExpenses.Location = New System.Drawing.Point(987, 88)
        Me.LblTotalExpenses.Margin = New System.Windows.Forms.Padding(14, 15, 14, 15)
        Me.LblTotalExpenses.Name = "LblTotalExpenses"
        Me.LblTotalExpenses.Size = New System.Drawing.Size(142, 24)
        Me.LblTotalExpenses.TabIndex = 21
        Me.LblTotalExpenses.Text = "Total Expenses:"
        '
        'LblStockCode
        '
        Me.LblStockCode.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStockCode.Appearance.Options.UseFont = True
        Me.LblStockCode.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleRight
        Me.LblStockCode.Location = New System.Drawing.Point(60, 127)
        Me.LblStockCode.Margin = New System.Windows.Forms.Padding(14, 15, 14, 15)
        Me.LblStockCode.Name = "LblStockCode"
        Me.LblStockCode.Size = New System.Drawing.Size(106, 24)
        Me.LblStockCode.TabIndex = 19
        Me.LblStockCode.Text = "Stock Code:"
        '
        'TxtStockCode
        '
        Me.TxtStockCode.Location = New System.Drawing.Point(345, 123)
        Me.TxtStockCode.Margin = New System.Windows.Forms.Padding(14, 15, 14, 15)
        Me.TxtStockCode.Name = "TxtStockCode"
        Me.TxtStockCode.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtStockCode.Properties.Appearance.Options.UseFont = True
        Me.TxtStockCode.Properties.ReadOnly = True
        Me.TxtStockCode.Size = New System.Drawing.Size(375, 32)
        Me.TxtStockCode.TabIndex = 3
        '
        'TxtTotalUnitDone
        '
        Me.TxtTotalUnitDone.Location = New System.Drawing.Point(1190, 44)
        Me.TxtTotalUnitDone.Margin = New System.Windows.Forms.Padding(14, 15, 14, 15)
        Me.TxtTotalUnitDone.Name = "TxtTotalUnitDone"
        Me.TxtTotalUnitDone.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotalUnitDone.Properties.Appearance.Options.UseFont = True
        Me.TxtTotalUnitDone.Properties.Appearance.Options.UseTextOptions = True
        Me.TxtTotalUnitDone.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TxtTotalUnitDone.Properties.ReadOnly = True
        Me.TxtTotalUnitDone.Size = New System.Drawing.Size(300, 32)
        Me.TxtTotalUnitDone.TabIndex = 5
        '
        'LblTotalUnitDone
        '
        Me.LblTotalUnitDone.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotalUnitDone.Appearance.Options.UseFont = True
        Me.LblTotalUnitDone.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleRight
        Me.LblTotalUnitDone.Location = New System.Drawing.Point(987, 47)
        Me.LblTotalUnitDone.Margin = New System.Windows.Forms.Padding(14, 15, 14, 15)
        Me.LblTotalUnitDone.Name = "LblTotalUnitDone"
        Me.LblTotalUnitDone.Size = New System.Drawing.Size(95, 24)
        Me.LblTotalUnitDone.TabIndex = 17
        Me.LblTotalUnitDone.Text = "Total Unit:"
        '
        'PnButton
        '
        Me.PnButton.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PnButton.Controls.Add(Me.BtnOverwrite)
        Me.PnButton.Dock = System.Windows.Forms.DockStyle.Right
        Me.PnButton.Location = New System.Drawing.Point(1663, 2)
        Me.PnButton.Margin = New System.Windows.Forms.Padding(14, 15, 14, 15)
        Me.PnButton.Name = "PnButton"
        Me.PnButton.Size = New System.Drawing.Size(381, 217)
        Me.PnButton.TabIndex = 16
        '
        'BtnOverwrite
        '
        Me.BtnOverwrite.Appearance.Options.UseTextOptions = True
        Me.BtnOverwrite.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.BtnOverwrite.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.BtnOverwrite.ImageOptions.ImageToTextIndent = 5
        Me.BtnOverwrite.ImageOptions.SvgImage = CType(resources.GetObject("BtnOverwrite.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BtnOverwrite.Location = New System.Drawing.Point(171, 82)
        Me.BtnOverwrite.Margin = New System.Windows.Forms.Padding(14, 15, 14, 15)
        Me.BtnOverwrite.Name = "BtnOverwrite"
        Me.BtnOverwrite.Size = New System.Drawing.Size(186, 105)
        Me.BtnOverwrite.TabIndex = 8
        Me.BtnOverwrite.Text = "Save Allocation"
        '
        'TxtStockName
        '
        Me.TxtStockName.Location = New System.Drawing.Point(345, 162)
        Me.TxtStockName.Margin = New System.Windows.Forms.Padding(14, 15, 14, 15)
        Me.TxtStockName.Name = "TxtStockName"
        Me.TxtStockName.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtStockName.Properties.Appearance.Options.UseFont = True
        Me.TxtStockName.Properties.ReadOnly = True
        Me.TxtStockName.Size = New System.Drawing.Size(525, 32)
        Me.TxtStockName.TabIndex = 4
        '
        'LblStockName
        '
        Me.LblStockName.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStockName.Appearance.Options.UseFont = True
        Me.LblStockName.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleRight
        Me.LblStockName.Location = New System.Drawing.Point(60, 167)
        Me.LblStockName.Margin = New System.Windows.Forms.Padding(14, 15, 14, 15)
        Me.LblStockName.Name = "LblStockName"
        Me.LblStockName.Size = New System.Drawing.Size(113, 24)
        Me.LblStockName.TabIndex = 14
        Me.LblStockName.Text = "Stock Name:"
        '
        'SSOrder
        '
        Me.SSOrder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SSOrder.Location = New System.Drawing.Point(0, 256)
        Me.SSOrder.LookAndFeel.SkinName = "The Bezier"
        Me.SSOrder.LookAndFeel.UseWindowsXPTheme = True
        Me.SSOrder.Margin = New System.Windows.Forms.Padding(4)
        Me.SSOrder.MenuManager = Me.BarManager1
        Me.SSOrder.Name = "SSOrder"
        Me.SSOrder.Size = New System.Drawing.Size(2046, 791)
        Me.SSOrder.TabIndex = 2
        Me.SSOrder.Text = "SpreadsheetControl1"
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.SBOrder})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.AverageInfoStaticItem1, Me.CountInfoStaticItem1, Me.NumericalCountInfoStaticItem1, Me.MinInfoStaticItem1, Me.MaxInfoStaticItem1, Me.SumInfoStaticItem1, Me.ZoomEditItem1, Me.ShowZoomButtonItem1})
        Me.BarManager1.MaxItemId = 16
        Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemZoomTrackBar1})
        Me.BarManager1.StatusBar = Me.SBOrder
        '
        'SBOrder
        '
        Me.SBOrder.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.SBOrder.Control = Me.SSOrder
        Me.SBOrder.DockCol = 0
        Me.SBOrder.DockRow = 0
        Me.SBOrder.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.SBOrder.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.AverageInfoStaticItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.CountInfoStaticItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.NumericalCountInfoStaticItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.MinInfoStaticItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.MaxInfoStaticItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SumInfoStaticItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ZoomEditItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ShowZoomButtonItem1)})
        Me.SBOrder.OptionsBar.AllowQuickCustomization = False
        Me.SBOrder.OptionsBar.DrawDragBorder = False
        Me.SBOrder.OptionsBar.UseWholeRow = True
        '
        'AverageInfoStaticItem1
        '
        Me.AverageInfoStaticItem1.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.AverageInfoStaticItem1.Border = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.AverageInfoStaticItem1.Id = 8
        Me.AverageInfoStaticItem1.Name = "AverageInfoStaticItem1"
        ToolTipItem1.Text = "Average of selected cells"
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.AverageInfoStaticItem1.SuperTip = SuperToolTip1
        '
        'CountInfoStaticItem1
        '
        Me.CountInfoStaticItem1.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.CountInfoStaticItem1.Border = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.CountInfoStaticItem1.Id = 9
        Me.CountInfoStaticItem1.Name = "CountInfoStaticItem1"
        ToolTipItem2.Text = "Number of selected cells that contain data"
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.CountInfoStaticItem1.SuperTip = SuperToolTip2
        Me.CountInfoStaticItem1.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'NumericalCountInfoStaticItem1
        '
        Me.NumericalCountInfoStaticItem1.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.NumericalCountInfoStaticItem1.Border = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.NumericalCountInfoStaticItem1.Id = 10
        Me.NumericalCountInfoStaticItem1.Name = "NumericalCountInfoStaticItem1"
        ToolTipItem3.Text = "Number of selected cells that contain numerical data"
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.NumericalCountInfoStaticItem1.SuperTip = SuperToolTip3
        Me.NumericalCountInfoStaticItem1.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'MinInfoStaticItem1
        '
        Me.MinInfoStaticItem1.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.MinInfoStaticItem1.Border = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.MinInfoStaticItem1.Id = 11
        Me.MinInfoStaticItem1.Name = "MinInfoStaticItem1"
        ToolTipItem4.Text = "Minimum value in selection"
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.MinInfoStaticItem1.SuperTip = SuperToolTip4
        Me.MinInfoStaticItem1.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'MaxInfoStaticItem1
        '
        Me.MaxInfoStaticItem1.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.MaxInfoStaticItem1.Border = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.MaxInfoStaticItem1.Id = 12
        Me.MaxInfoStaticItem1.Name = "MaxInfoStaticItem1"
        ToolTipItem5.Text = "Maximum value in selection"
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.MaxInfoStaticItem1.SuperTip = SuperToolTip5
        Me.MaxInfoStaticItem1.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'SumInfoStaticItem1
        '
        Me.SumInfoStaticItem1.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.SumInfoStaticItem1.Border = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SumInfoStaticItem1.Id = 13
        Me.SumInfoStaticItem1.Name = "SumInfoStaticItem1"
        ToolTipItem6.Text = "Sum of selected cells"
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.SumInfoStaticItem1.SuperTip = SuperToolTip6
        Me.SumInfoStaticItem1.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'ZoomEditItem1
        '
        Me.ZoomEditItem1.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.ZoomEditItem1.Edit = Me.RepositoryItemZoomTrackBar1
        Me.ZoomEditItem1.Id = 14
        Me.ZoomEditItem1.Name = "ZoomEditItem1"
        ToolTipItem7.Text = "Zoom"
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.ZoomEditItem1.SuperTip = SuperToolTip7
        '
        'RepositoryItemZoomTrackBar1
        '
        Me.RepositoryItemZoomTrackBar1.AllowUseMiddleValue = True
        Me.RepositoryItemZoomTrackBar1.LargeChange = 10
        Me.RepositoryItemZoomTrackBar1.Maximum = 400
        Me.RepositoryItemZoomTrackBar1.Middle = 100
        Me.RepositoryItemZoomTrackBar1.Minimum = 10
        Me.RepositoryItemZoomTrackBar1.Name = "RepositoryItemZoomTrackBar1"
        Me.RepositoryItemZoomTrackBar1.SmallChange = 10
        Me.RepositoryItemZoomTrackBar1.SnapToMiddle = 5
        '
        'ShowZoomButtonItem1
        '
        Me.ShowZoomButtonItem1.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.ShowZoomButtonItem1.Id = 15
        Me.ShowZoomButtonItem1.ItemAppearance.Disabled.Options.UseTextOptions = True
        Me.ShowZoomButtonItem1.ItemAppearance.Hovered.Options.UseTextOptions = True
        Me.ShowZoomButtonItem1.ItemAppearance.Normal.Options.UseTextOptions = True
        Me.ShowZoomButtonItem1.ItemAppearance.Pressed.Options.UseTextOptions = True
        Me.ShowZoomButtonItem1.Name = "ShowZoomButtonItem1"
        Me.ShowZoomButtonItem1.Size = New System.Drawing.Size(45, 0)
        Me.ShowZoomButtonItem1.SmallWithTextWidth = 45
        ToolTipItem8.Text = "Zoom level. Click to open the Zoom dialog box."
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.ShowZoomButtonItem1.SuperTip = SuperToolTip8
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Margin = New System.Windows.Forms.Padding(4)
        Me.barDockControlTop.Size = New System.Drawing.Size(2046, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 1047)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Margin = New System.Windows.Forms.Padding(4)
        Me.barDockControlBottom.Size = New System.Drawing.Size(2046, 29)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Margin = New System.Windows.Forms.Padding(4)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 1047)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(2046, 0)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Margin = New System.Windows.Forms.Padding(4)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 1047)
        '
        'SSFBOrder
        '
        Me.SSFBOrder.Dock = System.Windows.Forms.DockStyle.Top
        Me.SSFBOrder.Location = New System.Drawing.Point(0, 221)
        Me.SSFBOrder.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.SSFBOrder.MinimumSize = New System.Drawing.Size(0, 35)
        Me.SSFBOrder.Name = "SSFBOrder"
        Me.SSFBOrder.Size = New System.Drawing.Size(2046, 35)
        Me.SSFBOrder.SpreadsheetControl = Me.SSOrder
        Me.SSFBOrder.TabIndex = 0
        '
        'SpreadsheetBarController1
        '
        Me.SpreadsheetBarController1.BarItems.Add(Me.AverageInfoStaticItem1)
        Me.SpreadsheetBarController1.BarItems.Add(Me.CountInfoStaticItem1)
        Me.SpreadsheetBarController1.BarItems.Add(Me.NumericalCountInfoStaticItem1)
        Me.SpreadsheetBarController1.BarItems.Add(Me.MinInfoStaticItem1)
        Me.SpreadsheetBarController1.BarItems.Add(Me.MaxInfoStaticItem1)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SumInfoStaticItem1)
        Me.SpreadsheetBarController1.BarItems.Add(Me.ZoomEditItem1)
        Me.SpreadsheetBarController1.BarItems.Add(Me.ShowZoomButtonItem1)
        Me.SpreadsheetBarController1.Control = Me.SSOrder
        '
        'FormRSPoolAllocationManual
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(2046, 1076)
        Me.Controls.Add(Me.SSOrder)
        Me.Controls.Add(Me.SSFBOrder)
        Me.Controls.Add(Me.PnTop)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.IconOptions.ShowIcon = False
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FormRSPoolAllocationManual"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Manual Retail Client Allocation"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.PnTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnTop.ResumeLayout(False)
        Me.PnTop.PerformLayout()
        CType(Me.TxtTotalTradeCount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtNetProceed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCashPct.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTotalHoldOrCash.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTotalExpenses.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTotalUnitDone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnButton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnButton.ResumeLayout(False)
        CType(Me.TxtStockName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemZoomTrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpreadsheetBarController1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PnTop As DevExpress.XtraEditors.PanelControl
    Friend WithEvents SSOrder As DevExpress.XtraSpreadsheet.SpreadsheetControl
    Friend WithEvents SSFBOrder As DevExpress.XtraSpreadsheet.SpreadsheetFormulaBar
    Friend WithEvents TxtStockName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblStockName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BtnOverwrite As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PnButton As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents SBOrder As DevExpress.XtraSpreadsheet.UI.StatusBar
    Friend WithEvents AverageInfoStaticItem1 As DevExpress.XtraSpreadsheet.UI.AverageInfoStaticItem
    Friend WithEvents CountInfoStaticItem1 As DevExpress.XtraSpreadsheet.UI.CountInfoStaticItem
    Friend WithEvents NumericalCountInfoStaticItem1 As DevExpress.XtraSpreadsheet.UI.NumericalCountInfoStaticItem
    Friend WithEvents MinInfoStaticItem1 As DevExpress.XtraSpreadsheet.UI.MinInfoStaticItem
    Friend WithEvents MaxInfoStaticItem1 As DevExpress.XtraSpreadsheet.UI.MaxInfoStaticItem
    Friend WithEvents SumInfoStaticItem1 As DevExpress.XtraSpreadsheet.UI.SumInfoStaticItem
    Friend WithEvents ZoomEditItem1 As DevExpress.XtraSpreadsheet.UI.ZoomEditItem
    Friend WithEvents RepositoryItemZoomTrackBar1 As DevExpress.XtraEditors.Repository.RepositoryItemZoomTrackBar
    Friend WithEvents ShowZoomButtonItem1 As DevExpress.XtraSpreadsheet.UI.ShowZoomButtonItem
    Friend WithEvents SpreadsheetBarController1 As DevExpress.XtraSpreadsheet.UI.SpreadsheetBarController
    Friend WithEvents TxtTotalUnitDone As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblTotalUnitDone As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblStockCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtStockCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtTotalExpenses As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblTotalExpenses As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtTotalHoldOrCash As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblTotalCashAllocatedPct As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtCashPct As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtNetProceed As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblTotalNetProceed As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblTradePct As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BtnRecalculate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TxtTotalTradeCount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblTotalTradeCount As DevExpress.XtraEditors.LabelControl
End Class
