<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRPMain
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRPMain))
        Dim TileViewItemElement1 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement2 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Me.TileViewColumnCaption = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.TileViewColumnIcon = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.LblCycle2Detail = New DevExpress.XtraEditors.LabelControl()
        Me.Lbl_5 = New DevExpress.XtraEditors.LabelControl()
        Me.LblCycle2Seq = New DevExpress.XtraEditors.LabelControl()
        Me.Lbl_7 = New DevExpress.XtraEditors.LabelControl()
        Me.LblCycle2EOD = New DevExpress.XtraEditors.LabelControl()
        Me.Lbl_6 = New DevExpress.XtraEditors.LabelControl()
        Me.Lbl_8 = New DevExpress.XtraEditors.LabelControl()
        Me.LblCycle2Date = New DevExpress.XtraEditors.LabelControl()
        Me.Lbl_1 = New DevExpress.XtraEditors.LabelControl()
        Me.Lbl_3 = New DevExpress.XtraEditors.LabelControl()
        Me.Lbl_2 = New DevExpress.XtraEditors.LabelControl()
        Me.Lbl_4 = New DevExpress.XtraEditors.LabelControl()
        Me.LblCycle1Date = New DevExpress.XtraEditors.LabelControl()
        Me.LblCycle1EOD = New DevExpress.XtraEditors.LabelControl()
        Me.LblCycle1Seq = New DevExpress.XtraEditors.LabelControl()
        Me.LblCycle1Detail = New DevExpress.XtraEditors.LabelControl()
        Me.GaugeCycle1 = New DevExpress.XtraGauges.Win.GaugeControl()
        Me.CircularGauge1 = New DevExpress.XtraGauges.Win.Gauges.Circular.CircularGauge()
        Me.GaugeCycle1_ImgCycle = New DevExpress.XtraGauges.Win.Base.ImageIndicatorComponent()
        Me.GaugeCycle1_LblCycle = New DevExpress.XtraGauges.Win.Base.LabelComponent()
        Me.GaugeCycle1_ArcScaleRangeBar1 = New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleRangeBarComponent()
        Me.GaugeCycle1_ArcScale1 = New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleComponent()
        Me.GaugeCycle1_ArcScaleRangeBar2 = New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleRangeBarComponent()
        Me.GaugeCycle1_ArcScale2 = New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleComponent()
        Me.PnCycleInformation = New DevExpress.XtraEditors.PanelControl()
        Me.BtnXenosException = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.lbLastUpdated = New DevExpress.XtraEditors.LabelControl()
        Me.btnRefreshLastUpdate = New DevExpress.XtraEditors.SimpleButton()
        Me.PicCompanyLogo = New DevExpress.XtraEditors.PictureEdit()
        Me.GaugeCycle2 = New DevExpress.XtraGauges.Win.GaugeControl()
        Me.CircularGauge2 = New DevExpress.XtraGauges.Win.Gauges.Circular.CircularGauge()
        Me.GaugeCycle2_ImgCycle = New DevExpress.XtraGauges.Win.Base.ImageIndicatorComponent()
        Me.GaugeCycle2_LblCycle = New DevExpress.XtraGauges.Win.Base.LabelComponent()
        Me.GaugeCycle2_ArcScaleRangeBar1 = New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleRangeBarComponent()
        Me.GaugeCycle2_ArcScale1 = New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleComponent()
        Me.GaugeCycle2_ArcScaleRangeBar2 = New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleRangeBarComponent()
        Me.GaugeCycle2_ArcScale2 = New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleComponent()
        Me.PnLine = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LblCycleInformation = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeaderCycleInformation = New DevExpress.XtraEditors.PictureEdit()
        Me.GrdDashboard = New DevExpress.XtraGrid.GridControl()
        Me.TileViewDashboard = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.TileViewColumnButton = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.TileViewColumnName = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.TileViewColumnSelected = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.TileViewColumnFullCaption = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.ToolTipControllerFavBtn = New DevExpress.Utils.ToolTipController(Me.components)
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblQuickAccess = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeaderQuickAccess = New DevExpress.XtraEditors.PictureEdit()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.PnQuickAccess = New DevExpress.XtraEditors.PanelControl()
        Me.BgWDashBoard = New System.ComponentModel.BackgroundWorker()
        CType(Me.CircularGauge1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeCycle1_ImgCycle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeCycle1_LblCycle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeCycle1_ArcScaleRangeBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeCycle1_ArcScale1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeCycle1_ArcScaleRangeBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeCycle1_ArcScale2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnCycleInformation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnCycleInformation.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.PicCompanyLogo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CircularGauge2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeCycle2_ImgCycle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeCycle2_LblCycle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeCycle2_ArcScaleRangeBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeCycle2_ArcScale1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeCycle2_ArcScaleRangeBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeCycle2_ArcScale2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnLine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PicHeaderCycleInformation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdDashboard, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileViewDashboard, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeaderQuickAccess.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnQuickAccess, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnQuickAccess.SuspendLayout()
        Me.SuspendLayout()
        '
        'TileViewColumnCaption
        '
        Me.TileViewColumnCaption.Caption = "TileViewColumn1"
        Me.TileViewColumnCaption.FieldName = "ButtonCaption"
        Me.TileViewColumnCaption.Name = "TileViewColumnCaption"
        Me.TileViewColumnCaption.Visible = True
        Me.TileViewColumnCaption.VisibleIndex = 0
        '
        'TileViewColumnIcon
        '
        Me.TileViewColumnIcon.Caption = "TileViewColumn2"
        Me.TileViewColumnIcon.FieldName = "GlyphIcon"
        Me.TileViewColumnIcon.Name = "TileViewColumnIcon"
        Me.TileViewColumnIcon.Visible = True
        Me.TileViewColumnIcon.VisibleIndex = 1
        '
        'LblCycle2Detail
        '
        Me.LblCycle2Detail.Appearance.Options.UseTextOptions = True
        Me.LblCycle2Detail.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LblCycle2Detail.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LblCycle2Detail.Location = New System.Drawing.Point(386, 434)
        Me.LblCycle2Detail.Name = "LblCycle2Detail"
        Me.LblCycle2Detail.Size = New System.Drawing.Size(150, 13)
        Me.LblCycle2Detail.TabIndex = 127
        Me.LblCycle2Detail.Text = "LblCycle2Detail"
        '
        'Lbl_5
        '
        Me.Lbl_5.Appearance.Image = CType(resources.GetObject("Lbl_5.Appearance.Image"), System.Drawing.Image)
        Me.Lbl_5.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Lbl_5.Appearance.Options.UseImage = True
        Me.Lbl_5.Appearance.Options.UseImageAlign = True
        Me.Lbl_5.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.Lbl_5.Location = New System.Drawing.Point(300, 353)
        Me.Lbl_5.Name = "Lbl_5"
        Me.Lbl_5.Size = New System.Drawing.Size(48, 20)
        Me.Lbl_5.TabIndex = 120
        Me.Lbl_5.Text = "Date:"
        '
        'LblCycle2Seq
        '
        Me.LblCycle2Seq.Location = New System.Drawing.Point(386, 408)
        Me.LblCycle2Seq.Name = "LblCycle2Seq"
        Me.LblCycle2Seq.Size = New System.Drawing.Size(63, 13)
        Me.LblCycle2Seq.TabIndex = 126
        Me.LblCycle2Seq.Text = "LblCycle2Seq"
        '
        'Lbl_7
        '
        Me.Lbl_7.Appearance.Image = CType(resources.GetObject("Lbl_7.Appearance.Image"), System.Drawing.Image)
        Me.Lbl_7.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Lbl_7.Appearance.Options.UseImage = True
        Me.Lbl_7.Appearance.Options.UseImageAlign = True
        Me.Lbl_7.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.Lbl_7.Location = New System.Drawing.Point(300, 405)
        Me.Lbl_7.Name = "Lbl_7"
        Me.Lbl_7.Size = New System.Drawing.Size(63, 20)
        Me.Lbl_7.TabIndex = 121
        Me.Lbl_7.Text = "Seq. No:"
        '
        'LblCycle2EOD
        '
        Me.LblCycle2EOD.Location = New System.Drawing.Point(386, 382)
        Me.LblCycle2EOD.Name = "LblCycle2EOD"
        Me.LblCycle2EOD.Size = New System.Drawing.Size(66, 13)
        Me.LblCycle2EOD.TabIndex = 125
        Me.LblCycle2EOD.Text = "LblCycle2EOD"
        '
        'Lbl_6
        '
        Me.Lbl_6.Appearance.Image = CType(resources.GetObject("Lbl_6.Appearance.Image"), System.Drawing.Image)
        Me.Lbl_6.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Lbl_6.Appearance.Options.UseImage = True
        Me.Lbl_6.Appearance.Options.UseImageAlign = True
        Me.Lbl_6.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.Lbl_6.Location = New System.Drawing.Point(300, 379)
        Me.Lbl_6.Name = "Lbl_6"
        Me.Lbl_6.Size = New System.Drawing.Size(69, 20)
        Me.Lbl_6.TabIndex = 122
        Me.Lbl_6.Text = "EOD Flag:"
        '
        'Lbl_8
        '
        Me.Lbl_8.Appearance.Image = CType(resources.GetObject("Lbl_8.Appearance.Image"), System.Drawing.Image)
        Me.Lbl_8.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Lbl_8.Appearance.Options.UseImage = True
        Me.Lbl_8.Appearance.Options.UseImageAlign = True
        Me.Lbl_8.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.Lbl_8.Location = New System.Drawing.Point(300, 431)
        Me.Lbl_8.Name = "Lbl_8"
        Me.Lbl_8.Size = New System.Drawing.Size(57, 20)
        Me.Lbl_8.TabIndex = 123
        Me.Lbl_8.Text = "Details:"
        '
        'LblCycle2Date
        '
        Me.LblCycle2Date.Location = New System.Drawing.Point(386, 356)
        Me.LblCycle2Date.Name = "LblCycle2Date"
        Me.LblCycle2Date.Size = New System.Drawing.Size(68, 13)
        Me.LblCycle2Date.TabIndex = 124
        Me.LblCycle2Date.Text = "LblCycle2Date"
        '
        'Lbl_1
        '
        Me.Lbl_1.Appearance.Image = CType(resources.GetObject("Lbl_1.Appearance.Image"), System.Drawing.Image)
        Me.Lbl_1.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Lbl_1.Appearance.Options.UseImage = True
        Me.Lbl_1.Appearance.Options.UseImageAlign = True
        Me.Lbl_1.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.Lbl_1.Location = New System.Drawing.Point(27, 353)
        Me.Lbl_1.Name = "Lbl_1"
        Me.Lbl_1.Size = New System.Drawing.Size(48, 20)
        Me.Lbl_1.TabIndex = 111
        Me.Lbl_1.Text = "Date:"
        '
        'Lbl_3
        '
        Me.Lbl_3.Appearance.Image = CType(resources.GetObject("Lbl_3.Appearance.Image"), System.Drawing.Image)
        Me.Lbl_3.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Lbl_3.Appearance.Options.UseImage = True
        Me.Lbl_3.Appearance.Options.UseImageAlign = True
        Me.Lbl_3.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.Lbl_3.Location = New System.Drawing.Point(27, 405)
        Me.Lbl_3.Name = "Lbl_3"
        Me.Lbl_3.Size = New System.Drawing.Size(63, 20)
        Me.Lbl_3.TabIndex = 113
        Me.Lbl_3.Text = "Seq. No:"
        '
        'Lbl_2
        '
        Me.Lbl_2.Appearance.Image = CType(resources.GetObject("Lbl_2.Appearance.Image"), System.Drawing.Image)
        Me.Lbl_2.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Lbl_2.Appearance.Options.UseImage = True
        Me.Lbl_2.Appearance.Options.UseImageAlign = True
        Me.Lbl_2.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.Lbl_2.Location = New System.Drawing.Point(27, 379)
        Me.Lbl_2.Name = "Lbl_2"
        Me.Lbl_2.Size = New System.Drawing.Size(69, 20)
        Me.Lbl_2.TabIndex = 114
        Me.Lbl_2.Text = "EOD Flag:"
        '
        'Lbl_4
        '
        Me.Lbl_4.Appearance.Image = CType(resources.GetObject("Lbl_4.Appearance.Image"), System.Drawing.Image)
        Me.Lbl_4.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Lbl_4.Appearance.Options.UseImage = True
        Me.Lbl_4.Appearance.Options.UseImageAlign = True
        Me.Lbl_4.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.Lbl_4.Location = New System.Drawing.Point(27, 431)
        Me.Lbl_4.Name = "Lbl_4"
        Me.Lbl_4.Size = New System.Drawing.Size(57, 20)
        Me.Lbl_4.TabIndex = 115
        Me.Lbl_4.Text = "Details:"
        '
        'LblCycle1Date
        '
        Me.LblCycle1Date.Location = New System.Drawing.Point(119, 356)
        Me.LblCycle1Date.Name = "LblCycle1Date"
        Me.LblCycle1Date.Size = New System.Drawing.Size(68, 13)
        Me.LblCycle1Date.TabIndex = 116
        Me.LblCycle1Date.Text = "LblCycle1Date"
        '
        'LblCycle1EOD
        '
        Me.LblCycle1EOD.Location = New System.Drawing.Point(119, 382)
        Me.LblCycle1EOD.Name = "LblCycle1EOD"
        Me.LblCycle1EOD.Size = New System.Drawing.Size(66, 13)
        Me.LblCycle1EOD.TabIndex = 117
        Me.LblCycle1EOD.Text = "LblCycle1EOD"
        '
        'LblCycle1Seq
        '
        Me.LblCycle1Seq.Location = New System.Drawing.Point(119, 408)
        Me.LblCycle1Seq.Name = "LblCycle1Seq"
        Me.LblCycle1Seq.Size = New System.Drawing.Size(63, 13)
        Me.LblCycle1Seq.TabIndex = 118
        Me.LblCycle1Seq.Text = "LblCycle1Seq"
        '
        'LblCycle1Detail
        '
        Me.LblCycle1Detail.Appearance.Options.UseTextOptions = True
        Me.LblCycle1Detail.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LblCycle1Detail.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LblCycle1Detail.Location = New System.Drawing.Point(119, 434)
        Me.LblCycle1Detail.Name = "LblCycle1Detail"
        Me.LblCycle1Detail.Size = New System.Drawing.Size(150, 13)
        Me.LblCycle1Detail.TabIndex = 119
        Me.LblCycle1Detail.Text = "LblCycle1Detail"
        '
        'GaugeCycle1
        '
        Me.GaugeCycle1.AutoLayout = False
        Me.GaugeCycle1.BackColor = System.Drawing.Color.Transparent
        Me.GaugeCycle1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.GaugeCycle1.ColorScheme.Color = System.Drawing.Color.MediumSeaGreen
        Me.GaugeCycle1.Gauges.AddRange(New DevExpress.XtraGauges.Base.IGauge() {Me.CircularGauge1})
        Me.GaugeCycle1.Location = New System.Drawing.Point(34, 147)
        Me.GaugeCycle1.Name = "GaugeCycle1"
        Me.GaugeCycle1.Size = New System.Drawing.Size(200, 200)
        Me.GaugeCycle1.TabIndex = 109
        '
        'CircularGauge1
        '
        Me.CircularGauge1.Bounds = New System.Drawing.Rectangle(6, 6, 188, 188)
        Me.CircularGauge1.Images.AddRange(New DevExpress.XtraGauges.Win.Base.ImageIndicatorComponent() {Me.GaugeCycle1_ImgCycle})
        Me.CircularGauge1.Labels.AddRange(New DevExpress.XtraGauges.Win.Base.LabelComponent() {Me.GaugeCycle1_LblCycle})
        Me.CircularGauge1.Name = "CircularGauge1"
        Me.CircularGauge1.RangeBars.AddRange(New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleRangeBarComponent() {Me.GaugeCycle1_ArcScaleRangeBar1, Me.GaugeCycle1_ArcScaleRangeBar2})
        Me.CircularGauge1.Scales.AddRange(New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleComponent() {Me.GaugeCycle1_ArcScale1, Me.GaugeCycle1_ArcScale2})
        '
        'GaugeCycle1_ImgCycle
        '
        Me.GaugeCycle1_ImgCycle.Image = My.Resources.Resources.Fendaren_Icon_Cycle
        Me.GaugeCycle1_ImgCycle.Name = "CircularGauge1_ImageIndicator1"
        Me.GaugeCycle1_ImgCycle.Position = New DevExpress.XtraGauges.Core.Base.PointF2D(182.0!, 187.0!)
        Me.GaugeCycle1_ImgCycle.ZOrder = -1001
        '
        'GaugeCycle1_LblCycle
        '
        Me.GaugeCycle1_LblCycle.AppearanceText.Font = New System.Drawing.Font("Candara", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GaugeCycle1_LblCycle.AppearanceText.TextBrush = CType(resources.GetObject("GaugeCycle1_LblCycle.AppearanceText.TextBrush"), DevExpress.XtraGauges.Core.Drawing.BrushObject)
        Me.GaugeCycle1_LblCycle.Name = "LabelComponent1Copy0"
        Me.GaugeCycle1_LblCycle.Position = New DevExpress.XtraGauges.Core.Base.PointF2D(130.0!, 125.0!)
        Me.GaugeCycle1_LblCycle.Size = New System.Drawing.SizeF(100.0!, 20.0!)
        Me.GaugeCycle1_LblCycle.Text = "CYCLE 1"
        Me.GaugeCycle1_LblCycle.ZOrder = -1001
        '
        'GaugeCycle1_ArcScaleRangeBar1
        '
        Me.GaugeCycle1_ArcScaleRangeBar1.AppearanceRangeBar.ContentBrush = CType(resources.GetObject("GaugeCycle1_ArcScaleRangeBar1.AppearanceRangeBar.ContentBrush"), DevExpress.XtraGauges.Core.Drawing.BrushObject)
        Me.GaugeCycle1_ArcScaleRangeBar1.ArcScale = Me.GaugeCycle1_ArcScale1
        Me.GaugeCycle1_ArcScaleRangeBar1.EndOffset = 0.0!
        Me.GaugeCycle1_ArcScaleRangeBar1.Name = "circularGauge3_RangeBar2"
        Me.GaugeCycle1_ArcScaleRangeBar1.ShowBackground = True
        Me.GaugeCycle1_ArcScaleRangeBar1.StartOffset = 87.0!
        Me.GaugeCycle1_ArcScaleRangeBar1.ZOrder = -10
        '
        'GaugeCycle1_ArcScale1
        '
        Me.GaugeCycle1_ArcScale1.AppearanceMajorTickmark.BorderBrush = CType(resources.GetObject("GaugeCycle1_ArcScale1.AppearanceMajorTickmark.BorderBrush"), DevExpress.XtraGauges.Core.Drawing.BrushObject)
        Me.GaugeCycle1_ArcScale1.AppearanceMajorTickmark.ContentBrush = CType(resources.GetObject("GaugeCycle1_ArcScale1.AppearanceMajorTickmark.ContentBrush"), DevExpress.XtraGauges.Core.Drawing.BrushObject)
        Me.GaugeCycle1_ArcScale1.AppearanceMinorTickmark.BorderBrush = CType(resources.GetObject("GaugeCycle1_ArcScale1.AppearanceMinorTickmark.BorderBrush"), DevExpress.XtraGauges.Core.Drawing.BrushObject)
        Me.GaugeCycle1_ArcScale1.AppearanceMinorTickmark.ContentBrush = CType(resources.GetObject("GaugeCycle1_ArcScale1.AppearanceMinorTickmark.ContentBrush"), DevExpress.XtraGauges.Core.Drawing.BrushObject)
        Me.GaugeCycle1_ArcScale1.AppearanceTickmarkText.Font = New System.Drawing.Font("Tahoma", 8.5!)
        Me.GaugeCycle1_ArcScale1.AppearanceTickmarkText.TextBrush = CType(resources.GetObject("GaugeCycle1_ArcScale1.AppearanceTickmarkText.TextBrush"), DevExpress.XtraGauges.Core.Drawing.BrushObject)
        Me.GaugeCycle1_ArcScale1.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(125.0!, 125.0!)
        Me.GaugeCycle1_ArcScale1.EndAngle = 0.0!
        Me.GaugeCycle1_ArcScale1.MajorTickCount = 0
        Me.GaugeCycle1_ArcScale1.MajorTickmark.FormatString = "{0:F0}"
        Me.GaugeCycle1_ArcScale1.MajorTickmark.ShapeOffset = -14.0!
        Me.GaugeCycle1_ArcScale1.MajorTickmark.ShapeType = DevExpress.XtraGauges.Core.Model.TickmarkShapeType.Shape_Style45
        Me.GaugeCycle1_ArcScale1.MajorTickmark.TextOrientation = DevExpress.XtraGauges.Core.Model.LabelOrientation.BottomToCenter
        Me.GaugeCycle1_ArcScale1.MaxValue = 100.0!
        Me.GaugeCycle1_ArcScale1.MinorTickCount = 0
        Me.GaugeCycle1_ArcScale1.MinorTickmark.ShapeOffset = -7.0!
        Me.GaugeCycle1_ArcScale1.MinorTickmark.ShapeType = DevExpress.XtraGauges.Core.Model.TickmarkShapeType.Shape_Circle12
        Me.GaugeCycle1_ArcScale1.Name = "scale1"
        Me.GaugeCycle1_ArcScale1.StartAngle = -270.0!
        Me.GaugeCycle1_ArcScale1.Value = 100.0!
        '
        'GaugeCycle1_ArcScaleRangeBar2
        '
        Me.GaugeCycle1_ArcScaleRangeBar2.AppearanceRangeBar.ContentBrush = CType(resources.GetObject("GaugeCycle1_ArcScaleRangeBar2.AppearanceRangeBar.ContentBrush"), DevExpress.XtraGauges.Core.Drawing.BrushObject)
        Me.GaugeCycle1_ArcScaleRangeBar2.ArcScale = Me.GaugeCycle1_ArcScale2
        Me.GaugeCycle1_ArcScaleRangeBar2.EndOffset = 0.0!
        Me.GaugeCycle1_ArcScaleRangeBar2.Name = "ArcScaleRangeBarComponent1Copy0"
        Me.GaugeCycle1_ArcScaleRangeBar2.ShowBackground = True
        Me.GaugeCycle1_ArcScaleRangeBar2.StartOffset = 67.0!
        Me.GaugeCycle1_ArcScaleRangeBar2.ZOrder = -10
        '
        'GaugeCycle1_ArcScale2
        '
        Me.GaugeCycle1_ArcScale2.AppearanceMajorTickmark.BorderBrush = CType(resources.GetObject("GaugeCycle1_ArcScale2.AppearanceMajorTickmark.BorderBrush"), DevExpress.XtraGauges.Core.Drawing.BrushObject)
        Me.GaugeCycle1_ArcScale2.AppearanceMajorTickmark.ContentBrush = CType(resources.GetObject("GaugeCycle1_ArcScale2.AppearanceMajorTickmark.ContentBrush"), DevExpress.XtraGauges.Core.Drawing.BrushObject)
        Me.GaugeCycle1_ArcScale2.AppearanceMinorTickmark.BorderBrush = CType(resources.GetObject("GaugeCycle1_ArcScale2.AppearanceMinorTickmark.BorderBrush"), DevExpress.XtraGauges.Core.Drawing.BrushObject)
        Me.GaugeCycle1_ArcScale2.AppearanceMinorTickmark.ContentBrush = CType(resources.GetObject("GaugeCycle1_ArcScale2.AppearanceMinorTickmark.ContentBrush"), DevExpress.XtraGauges.Core.Drawing.BrushObject)
        Me.GaugeCycle1_ArcScale2.AppearanceTickmarkText.Font = New System.Drawing.Font("Tahoma", 8.5!)
        Me.GaugeCycle1_ArcScale2.AppearanceTickmarkText.TextBrush = CType(resources.GetObject("GaugeCycle1_ArcScale2.AppearanceTickmarkText.TextBrush"), DevExpress.XtraGauges.Core.Drawing.BrushObject)
        Me.GaugeCycle1_ArcScale2.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(125.0!, 125.0!)
        Me.GaugeCycle1_ArcScale2.EndAngle = 306.0!
        Me.GaugeCycle1_ArcScale2.MajorTickCount = 0
        Me.GaugeCycle1_ArcScale2.MajorTickmark.FormatString = "{0:F0}"
        Me.GaugeCycle1_ArcScale2.MajorTickmark.ShapeOffset = -14.0!
        Me.GaugeCycle1_ArcScale2.MajorTickmark.ShapeType = DevExpress.XtraGauges.Core.Model.TickmarkShapeType.Shape_Style45
        Me.GaugeCycle1_ArcScale2.MajorTickmark.TextOrientation = DevExpress.XtraGauges.Core.Model.LabelOrientation.BottomToCenter
        Me.GaugeCycle1_ArcScale2.MinorTickCount = 0
        Me.GaugeCycle1_ArcScale2.MinorTickmark.ShapeOffset = -7.0!
        Me.GaugeCycle1_ArcScale2.MinorTickmark.ShapeType = DevExpress.XtraGauges.Core.Model.TickmarkShapeType.Shape_Circle12
        Me.GaugeCycle1_ArcScale2.Name = "ArcScaleComponent1Copy0"
        Me.GaugeCycle1_ArcScale2.RadiusX = 80.0!
        Me.GaugeCycle1_ArcScale2.RadiusY = 80.0!
        Me.GaugeCycle1_ArcScale2.StartAngle = 90.0!
        '
        'PnCycleInformation
        '
        Me.PnCycleInformation.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PnCycleInformation.Appearance.Options.UseBackColor = True
        Me.PnCycleInformation.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.PnCycleInformation.Controls.Add(Me.BtnXenosException)
        Me.PnCycleInformation.Controls.Add(Me.PanelControl3)
        Me.PnCycleInformation.Controls.Add(Me.PicCompanyLogo)
        Me.PnCycleInformation.Controls.Add(Me.LblCycle2Detail)
        Me.PnCycleInformation.Controls.Add(Me.Lbl_5)
        Me.PnCycleInformation.Controls.Add(Me.LblCycle2Seq)
        Me.PnCycleInformation.Controls.Add(Me.Lbl_1)
        Me.PnCycleInformation.Controls.Add(Me.Lbl_7)
        Me.PnCycleInformation.Controls.Add(Me.Lbl_3)
        Me.PnCycleInformation.Controls.Add(Me.LblCycle2EOD)
        Me.PnCycleInformation.Controls.Add(Me.Lbl_2)
        Me.PnCycleInformation.Controls.Add(Me.Lbl_6)
        Me.PnCycleInformation.Controls.Add(Me.Lbl_8)
        Me.PnCycleInformation.Controls.Add(Me.Lbl_4)
        Me.PnCycleInformation.Controls.Add(Me.LblCycle2Date)
        Me.PnCycleInformation.Controls.Add(Me.GaugeCycle1)
        Me.PnCycleInformation.Controls.Add(Me.LblCycle1Date)
        Me.PnCycleInformation.Controls.Add(Me.GaugeCycle2)
        Me.PnCycleInformation.Controls.Add(Me.LblCycle1EOD)
        Me.PnCycleInformation.Controls.Add(Me.LblCycle1Detail)
        Me.PnCycleInformation.Controls.Add(Me.LblCycle1Seq)
        Me.PnCycleInformation.Controls.Add(Me.PnLine)
        Me.PnCycleInformation.Controls.Add(Me.PanelControl1)
        Me.PnCycleInformation.Dock = System.Windows.Forms.DockStyle.Right
        Me.PnCycleInformation.Location = New System.Drawing.Point(816, 0)
        Me.PnCycleInformation.Name = "PnCycleInformation"
        Me.PnCycleInformation.Size = New System.Drawing.Size(550, 625)
        Me.PnCycleInformation.TabIndex = 111
        '
        'BtnXenosException
        '
        Me.BtnXenosException.Location = New System.Drawing.Point(37, 481)
        Me.BtnXenosException.Name = "BtnXenosException"
        Me.BtnXenosException.Size = New System.Drawing.Size(470, 40)
        Me.BtnXenosException.TabIndex = 1
        Me.BtnXenosException.Text = "-"
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.PanelControl3.Controls.Add(Me.TableLayoutPanel1)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl3.Location = New System.Drawing.Point(0, 584)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(550, 41)
        Me.PanelControl3.TabIndex = 131
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.23364!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 74.76636!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 149.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.LabelControl1, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lbLastUpdated, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnRefreshLastUpdate, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(307, 15)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(242, 25)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(26, 3)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(71, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Last Updated :"
        '
        'lbLastUpdated
        '
        Me.lbLastUpdated.Location = New System.Drawing.Point(95, 3)
        Me.lbLastUpdated.Name = "lbLastUpdated"
        Me.lbLastUpdated.Size = New System.Drawing.Size(46, 13)
        Me.lbLastUpdated.TabIndex = 1
        Me.lbLastUpdated.Text = "time now "
        '
        'btnRefreshLastUpdate
        '
        Me.btnRefreshLastUpdate.ImageOptions.Image = CType(resources.GetObject("btnRefreshLastUpdate.ImageOptions.Image"), System.Drawing.Image)
        Me.btnRefreshLastUpdate.Location = New System.Drawing.Point(3, 3)
        Me.btnRefreshLastUpdate.Name = "btnRefreshLastUpdate"
        Me.btnRefreshLastUpdate.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnRefreshLastUpdate.Size = New System.Drawing.Size(17, 19)
        Me.btnRefreshLastUpdate.TabIndex = 2
        '
        'PicCompanyLogo
        '
        Me.PicCompanyLogo.Location = New System.Drawing.Point(37, 75)
        Me.PicCompanyLogo.Name = "PicCompanyLogo"
        Me.PicCompanyLogo.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicCompanyLogo.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Stretch
        Me.PicCompanyLogo.Size = New System.Drawing.Size(470, 65)
        Me.PicCompanyLogo.TabIndex = 130
        '
        'GaugeCycle2
        '
        Me.GaugeCycle2.AutoLayout = False
        Me.GaugeCycle2.BackColor = System.Drawing.Color.Transparent
        Me.GaugeCycle2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.GaugeCycle2.ColorScheme.Color = System.Drawing.Color.MediumSeaGreen
        Me.GaugeCycle2.Gauges.AddRange(New DevExpress.XtraGauges.Base.IGauge() {Me.CircularGauge2})
        Me.GaugeCycle2.Location = New System.Drawing.Point(307, 147)
        Me.GaugeCycle2.Name = "GaugeCycle2"
        Me.GaugeCycle2.Size = New System.Drawing.Size(200, 200)
        Me.GaugeCycle2.TabIndex = 110
        '
        'CircularGauge2
        '
        Me.CircularGauge2.Bounds = New System.Drawing.Rectangle(6, 6, 188, 188)
        Me.CircularGauge2.Images.AddRange(New DevExpress.XtraGauges.Win.Base.ImageIndicatorComponent() {Me.GaugeCycle2_ImgCycle})
        Me.CircularGauge2.Labels.AddRange(New DevExpress.XtraGauges.Win.Base.LabelComponent() {Me.GaugeCycle2_LblCycle})
        Me.CircularGauge2.Name = "CircularGauge2"
        Me.CircularGauge2.RangeBars.AddRange(New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleRangeBarComponent() {Me.GaugeCycle2_ArcScaleRangeBar1, Me.GaugeCycle2_ArcScaleRangeBar2})
        Me.CircularGauge2.Scales.AddRange(New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleComponent() {Me.GaugeCycle2_ArcScale1, Me.GaugeCycle2_ArcScale2})
        '
        'GaugeCycle2_ImgCycle
        '
        Me.GaugeCycle2_ImgCycle.Image = My.Resources.Resources.Fendaren_Icon_Cycle
        Me.GaugeCycle2_ImgCycle.Name = "CircularGauge1_ImageIndicator1"
        Me.GaugeCycle2_ImgCycle.Position = New DevExpress.XtraGauges.Core.Base.PointF2D(182.0!, 187.0!)
        Me.GaugeCycle2_ImgCycle.ZOrder = -1001
        '
        'GaugeCycle2_LblCycle
        '
        Me.GaugeCycle2_LblCycle.AppearanceText.Font = New System.Drawing.Font("Candara", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GaugeCycle2_LblCycle.AppearanceText.TextBrush = CType(resources.GetObject("GaugeCycle2_LblCycle.AppearanceText.TextBrush"), DevExpress.XtraGauges.Core.Drawing.BrushObject)
        Me.GaugeCycle2_LblCycle.Name = "LabelComponent1Copy0"
        Me.GaugeCycle2_LblCycle.Position = New DevExpress.XtraGauges.Core.Base.PointF2D(130.0!, 125.0!)
        Me.GaugeCycle2_LblCycle.Size = New System.Drawing.SizeF(100.0!, 20.0!)
        Me.GaugeCycle2_LblCycle.Text = "CYCLE 2"
        Me.GaugeCycle2_LblCycle.ZOrder = -1001
        '
        'GaugeCycle2_ArcScaleRangeBar1
        '
        Me.GaugeCycle2_ArcScaleRangeBar1.AppearanceRangeBar.ContentBrush = CType(resources.GetObject("GaugeCycle2_ArcScaleRangeBar1.AppearanceRangeBar.ContentBrush"), DevExpress.XtraGauges.Core.Drawing.BrushObject)
        Me.GaugeCycle2_ArcScaleRangeBar1.ArcScale = Me.GaugeCycle2_ArcScale1
        Me.GaugeCycle2_ArcScaleRangeBar1.EndOffset = 0.0!
        Me.GaugeCycle2_ArcScaleRangeBar1.Name = "circularGauge3_RangeBar2"
        Me.GaugeCycle2_ArcScaleRangeBar1.ShowBackground = True
        Me.GaugeCycle2_ArcScaleRangeBar1.StartOffset = 87.0!
        Me.GaugeCycle2_ArcScaleRangeBar1.ZOrder = -10
        '
        'GaugeCycle2_ArcScale1
        '
        Me.GaugeCycle2_ArcScale1.AppearanceMajorTickmark.BorderBrush = CType(resources.GetObject("GaugeCycle2_ArcScale1.AppearanceMajorTickmark.BorderBrush"), DevExpress.XtraGauges.Core.Drawing.BrushObject)
        Me.GaugeCycle2_ArcScale1.AppearanceMajorTickmark.ContentBrush = CType(resources.GetObject("GaugeCycle2_ArcScale1.AppearanceMajorTickmark.ContentBrush"), DevExpress.XtraGauges.Core.Drawing.BrushObject)
        Me.GaugeCycle2_ArcScale1.AppearanceMinorTickmark.BorderBrush = CType(resources.GetObject("GaugeCycle2_ArcScale1.AppearanceMinorTickmark.BorderBrush"), DevExpress.XtraGauges.Core.Drawing.BrushObject)
        Me.GaugeCycle2_ArcScale1.AppearanceMinorTickmark.ContentBrush = CType(resources.GetObject("GaugeCycle2_ArcScale1.AppearanceMinorTickmark.ContentBrush"), DevExpress.XtraGauges.Core.Drawing.BrushObject)
        Me.GaugeCycle2_ArcScale1.AppearanceTickmarkText.Font = New System.Drawing.Font("Tahoma", 8.5!)
        Me.GaugeCycle2_ArcScale1.AppearanceTickmarkText.TextBrush = CType(resources.GetObject("GaugeCycle2_ArcScale1.AppearanceTickmarkText.TextBrush"), DevExpress.XtraGauges.Core.Drawing.BrushObject)
        Me.GaugeCycle2_ArcScale1.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(125.0!, 125.0!)
        Me.GaugeCycle2_ArcScale1.EndAngle = 0.0!
        Me.GaugeCycle2_ArcScale1.MajorTickCount = 0
        Me.GaugeCycle2_ArcScale1.MajorTickmark.FormatString = "{0:F0}"
        Me.GaugeCycle2_ArcScale1.MajorTickmark.ShapeOffset = -14.0!
        Me.GaugeCycle2_ArcScale1.MajorTickmark.ShapeType = DevExpress.XtraGauges.Core.Model.TickmarkShapeType.Shape_Style45
        Me.GaugeCycle2_ArcScale1.MajorTickmark.TextOrientation = DevExpress.XtraGauges.Core.Model.LabelOrientation.BottomToCenter
        Me.GaugeCycle2_ArcScale1.MaxValue = 100.0!
        Me.GaugeCycle2_ArcScale1.MinorTickCount = 0
        Me.GaugeCycle2_ArcScale1.MinorTickmark.ShapeOffset = -7.0!
        Me.GaugeCycle2_ArcScale1.MinorTickmark.ShapeType = DevExpress.XtraGauges.Core.Model.TickmarkShapeType.Shape_Circle12
        Me.GaugeCycle2_ArcScale1.Name = "scale1"
        Me.GaugeCycle2_ArcScale1.StartAngle = -270.0!
        Me.GaugeCycle2_ArcScale1.Value = 100.0!
        '
        'GaugeCycle2_ArcScaleRangeBar2
        '
        Me.GaugeCycle2_ArcScaleRangeBar2.AppearanceRangeBar.ContentBrush = CType(resources.GetObject("GaugeCycle2_ArcScaleRangeBar2.AppearanceRangeBar.ContentBrush"), DevExpress.XtraGauges.Core.Drawing.BrushObject)
        Me.GaugeCycle2_ArcScaleRangeBar2.ArcScale = Me.GaugeCycle2_ArcScale2
        Me.GaugeCycle2_ArcScaleRangeBar2.EndOffset = 0.0!
        Me.GaugeCycle2_ArcScaleRangeBar2.Name = "ArcScaleRangeBarComponent1Copy0"
        Me.GaugeCycle2_ArcScaleRangeBar2.ShowBackground = True
        Me.GaugeCycle2_ArcScaleRangeBar2.StartOffset = 67.0!
        Me.GaugeCycle2_ArcScaleRangeBar2.ZOrder = -10
        '
        'GaugeCycle2_ArcScale2
        '
        Me.GaugeCycle2_ArcScale2.AppearanceMajorTickmark.BorderBrush = CType(resources.GetObject("GaugeCycle2_ArcScale2.AppearanceMajorTickmark.BorderBrush"), DevExpress.XtraGauges.Core.Drawing.BrushObject)
        Me.GaugeCycle2_ArcScale2.AppearanceMajorTickmark.ContentBrush = CType(resources.GetObject("GaugeCycle2_ArcScale2.AppearanceMajorTickmark.ContentBrush"), DevExpress.XtraGauges.Core.Drawing.BrushObject)
        Me.GaugeCycle2_ArcScale2.AppearanceMinorTickmark.BorderBrush = CType(resources.GetObject("GaugeCycle2_ArcScale2.AppearanceMinorTickmark.BorderBrush"), DevExpress.XtraGauges.Core.Drawing.BrushObject)
        Me.GaugeCycle2_ArcScale2.AppearanceMinorTickmark.ContentBrush = CType(resources.GetObject("GaugeCycle2_ArcScale2.AppearanceMinorTickmark.ContentBrush"), DevExpress.XtraGauges.Core.Drawing.BrushObject)
        Me.GaugeCycle2_ArcScale2.AppearanceTickmarkText.Font = New System.Drawing.Font("Tahoma", 8.5!)
        Me.GaugeCycle2_ArcScale2.AppearanceTickmarkText.TextBrush = CType(resources.GetObject("GaugeCycle2_ArcScale2.AppearanceTickmarkText.TextBrush"), DevExpress.XtraGauges.Core.Drawing.BrushObject)
        Me.GaugeCycle2_ArcScale2.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(125.0!, 125.0!)
        Me.GaugeCycle2_ArcScale2.EndAngle = 306.0!
        Me.GaugeCycle2_ArcScale2.MajorTickCount = 0
        Me.GaugeCycle2_ArcScale2.MajorTickmark.FormatString = "{0:F0}"
        Me.GaugeCycle2_ArcScale2.MajorTickmark.ShapeOffset = -14.0!
        Me.GaugeCycle2_ArcScale2.MajorTickmark.ShapeType = DevExpress.XtraGauges.Core.Model.TickmarkShapeType.Shape_Style45
        Me.GaugeCycle2_ArcScale2.MajorTickmark.TextOrientation = DevExpress.XtraGauges.Core.Model.LabelOrientation.BottomToCenter
        Me.GaugeCycle2_ArcScale2.MinorTickCount = 0
        Me.GaugeCycle2_ArcScale2.MinorTickmark.ShapeOffset = -7.0!
        Me.GaugeCycle2_ArcScale2.MinorTickmark.ShapeType = DevExpress.XtraGauges.Core.Model.TickmarkShapeType.Shape_Circle12
        Me.GaugeCycle2_ArcScale2.Name = "ArcScaleComponent1Copy0"
        Me.GaugeCycle2_ArcScale2.RadiusX = 80.0!
        Me.GaugeCycle2_ArcScale2.RadiusY = 80.0!
        Me.GaugeCycle2_ArcScale2.StartAngle = 90.0!
        '
        'PnLine
        '
        Me.PnLine.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.PnLine.Appearance.Options.UseBackColor = True
        Me.PnLine.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.PnLine.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnLine.Location = New System.Drawing.Point(0, 50)
        Me.PnLine.Name = "PnLine"
        Me.PnLine.Size = New System.Drawing.Size(550, 5)
        Me.PnLine.TabIndex = 128
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.LblCycleInformation)
        Me.PanelControl1.Controls.Add(Me.PicHeaderCycleInformation)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(550, 50)
        Me.PanelControl1.TabIndex = 114
        '
        'LblCycleInformation
        '
        Me.LblCycleInformation.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Italic)
        Me.LblCycleInformation.Appearance.Options.UseFont = True
        Me.LblCycleInformation.Location = New System.Drawing.Point(75, 15)
        Me.LblCycleInformation.Name = "LblCycleInformation"
        Me.LblCycleInformation.Size = New System.Drawing.Size(96, 13)
        Me.LblCycleInformation.TabIndex = 3
        Me.LblCycleInformation.Text = "LblCycleInformation"
        '
        'PicHeaderCycleInformation
        '
        Me.PicHeaderCycleInformation.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeaderCycleInformation.EditValue = CType(resources.GetObject("PicHeaderCycleInformation.EditValue"), Object)
        Me.PicHeaderCycleInformation.Location = New System.Drawing.Point(25, 5)
        Me.PicHeaderCycleInformation.Name = "PicHeaderCycleInformation"
        Me.PicHeaderCycleInformation.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeaderCycleInformation.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeaderCycleInformation.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.PicHeaderCycleInformation.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeaderCycleInformation.Size = New System.Drawing.Size(40, 40)
        Me.PicHeaderCycleInformation.TabIndex = 0
        '
        'GrdDashboard
        '
        Me.GrdDashboard.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdDashboard.Location = New System.Drawing.Point(0, 50)
        Me.GrdDashboard.MainView = Me.TileViewDashboard
        Me.GrdDashboard.Name = "GrdDashboard"
        Me.GrdDashboard.Size = New System.Drawing.Size(816, 575)
        Me.GrdDashboard.TabIndex = 112
        Me.GrdDashboard.ToolTipController = Me.ToolTipControllerFavBtn
        Me.GrdDashboard.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.TileViewDashboard})
        '
        'TileViewDashboard
        '
        Me.TileViewDashboard.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.TileViewColumnCaption, Me.TileViewColumnIcon, Me.TileViewColumnButton, Me.TileViewColumnName, Me.TileViewColumnSelected, Me.TileViewColumnFullCaption})
        Me.TileViewDashboard.ColumnSet.CheckedColumn = Me.TileViewColumnSelected
        Me.TileViewDashboard.GridControl = Me.GrdDashboard
        Me.TileViewDashboard.Name = "TileViewDashboard"
        Me.TileViewDashboard.OptionsTiles.HorizontalContentAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TileViewDashboard.OptionsTiles.ItemPadding = New System.Windows.Forms.Padding(5, 8, 5, 8)
        Me.TileViewDashboard.OptionsTiles.ItemSize = New System.Drawing.Size(80, 74)
        Me.TileViewDashboard.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TileViewDashboard.OptionsTiles.RowCount = 5
        Me.TileViewDashboard.OptionsTiles.ShowGroupText = False
        Me.TileViewDashboard.OptionsTiles.VerticalContentAlignment = DevExpress.Utils.VertAlignment.Top
        TileViewItemElement1.AnchorAlignment = DevExpress.Utils.AnchorAlignment.TopLeft
        TileViewItemElement1.AnchorElementIndex = 1
        TileViewItemElement1.AnchorIndent = 5
        TileViewItemElement1.AnchorOffset = New System.Drawing.Point(-10, 0)
        TileViewItemElement1.AnimateTransition = DevExpress.Utils.DefaultBoolean.[False]
        TileViewItemElement1.Appearance.Normal.Options.UseTextOptions = True
        TileViewItemElement1.Appearance.Normal.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        TileViewItemElement1.Column = Me.TileViewColumnCaption
        TileViewItemElement1.Text = "TileViewColumnCaption"
        TileViewItemElement1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomCenter
        TileViewItemElement2.Column = Me.TileViewColumnIcon
        TileViewItemElement2.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement2.Text = "TileViewColumnIcon"
        Me.TileViewDashboard.TileTemplate.Add(TileViewItemElement1)
        Me.TileViewDashboard.TileTemplate.Add(TileViewItemElement2)
        '
        'TileViewColumnButton
        '
        Me.TileViewColumnButton.Caption = "TileViewColumn1"
        Me.TileViewColumnButton.FieldName = "FavButton"
        Me.TileViewColumnButton.Name = "TileViewColumnButton"
        Me.TileViewColumnButton.Visible = True
        Me.TileViewColumnButton.VisibleIndex = 2
        '
        'TileViewColumnName
        '
        Me.TileViewColumnName.Caption = "TileViewColumn2"
        Me.TileViewColumnName.FieldName = "ButtonName"
        Me.TileViewColumnName.Name = "TileViewColumnName"
        Me.TileViewColumnName.Visible = True
        Me.TileViewColumnName.VisibleIndex = 3
        '
        'TileViewColumnSelected
        '
        Me.TileViewColumnSelected.Caption = "TileViewColumn1"
        Me.TileViewColumnSelected.FieldName = "Selected"
        Me.TileViewColumnSelected.Name = "TileViewColumnSelected"
        Me.TileViewColumnSelected.Visible = True
        Me.TileViewColumnSelected.VisibleIndex = 4
        '
        'TileViewColumnFullCaption
        '
        Me.TileViewColumnFullCaption.Caption = "TileViewColumn1"
        Me.TileViewColumnFullCaption.FieldName = "ButtonFullCaption"
        Me.TileViewColumnFullCaption.Name = "TileViewColumnFullCaption"
        Me.TileViewColumnFullCaption.Visible = True
        Me.TileViewColumnFullCaption.VisibleIndex = 5
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblQuickAccess)
        Me.PnHeader.Controls.Add(Me.PicHeaderQuickAccess)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(816, 50)
        Me.PnHeader.TabIndex = 113
        '
        'LblQuickAccess
        '
        Me.LblQuickAccess.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Italic)
        Me.LblQuickAccess.Appearance.Options.UseFont = True
        Me.LblQuickAccess.Location = New System.Drawing.Point(75, 15)
        Me.LblQuickAccess.Name = "LblQuickAccess"
        Me.LblQuickAccess.Size = New System.Drawing.Size(73, 13)
        Me.LblQuickAccess.TabIndex = 3
        Me.LblQuickAccess.Text = "LblQuickAccess"
        '
        'PicHeaderQuickAccess
        '
        Me.PicHeaderQuickAccess.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeaderQuickAccess.EditValue = CType(resources.GetObject("PicHeaderQuickAccess.EditValue"), Object)
        Me.PicHeaderQuickAccess.Location = New System.Drawing.Point(25, 5)
        Me.PicHeaderQuickAccess.Name = "PicHeaderQuickAccess"
        Me.PicHeaderQuickAccess.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeaderQuickAccess.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeaderQuickAccess.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.PicHeaderQuickAccess.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeaderQuickAccess.Size = New System.Drawing.Size(40, 40)
        Me.PicHeaderQuickAccess.TabIndex = 0
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 50)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(816, 5)
        Me.PanelControl2.TabIndex = 129
        '
        'PnQuickAccess
        '
        Me.PnQuickAccess.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.PnQuickAccess.Controls.Add(Me.PanelControl2)
        Me.PnQuickAccess.Controls.Add(Me.GrdDashboard)
        Me.PnQuickAccess.Controls.Add(Me.PnHeader)
        Me.PnQuickAccess.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnQuickAccess.Location = New System.Drawing.Point(0, 0)
        Me.PnQuickAccess.Name = "PnQuickAccess"
        Me.PnQuickAccess.Size = New System.Drawing.Size(816, 625)
        Me.PnQuickAccess.TabIndex = 112
        '
        'BgWDashBoard
        '
        '
        'UcRPMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PnQuickAccess)
        Me.Controls.Add(Me.PnCycleInformation)
        Me.Name = "UcRPMain"
        Me.Size = New System.Drawing.Size(1366, 625)
        CType(Me.CircularGauge1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GaugeCycle1_ImgCycle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GaugeCycle1_LblCycle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GaugeCycle1_ArcScaleRangeBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GaugeCycle1_ArcScale1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GaugeCycle1_ArcScaleRangeBar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GaugeCycle1_ArcScale2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnCycleInformation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnCycleInformation.ResumeLayout(False)
        Me.PnCycleInformation.PerformLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.PicCompanyLogo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CircularGauge2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GaugeCycle2_ImgCycle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GaugeCycle2_LblCycle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GaugeCycle2_ArcScaleRangeBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GaugeCycle2_ArcScale1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GaugeCycle2_ArcScaleRangeBar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GaugeCycle2_ArcScale2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnLine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.PicHeaderCycleInformation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdDashboard, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TileViewDashboard, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeaderQuickAccess.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnQuickAccess, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnQuickAccess.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GaugeCycle1 As DevExpress.XtraGauges.Win.GaugeControl
    Friend WithEvents CircularGauge1 As DevExpress.XtraGauges.Win.Gauges.Circular.CircularGauge
    Private WithEvents GaugeCycle1_ArcScaleRangeBar1 As DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleRangeBarComponent
    Private WithEvents GaugeCycle1_ArcScale1 As DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleComponent
    Private WithEvents GaugeCycle1_LblCycle As DevExpress.XtraGauges.Win.Base.LabelComponent
    Private WithEvents GaugeCycle1_ArcScaleRangeBar2 As DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleRangeBarComponent
    Private WithEvents GaugeCycle1_ArcScale2 As DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleComponent
    Private WithEvents GaugeCycle1_ImgCycle As DevExpress.XtraGauges.Win.Base.ImageIndicatorComponent
    Friend WithEvents PnCycleInformation As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GaugeCycle2 As DevExpress.XtraGauges.Win.GaugeControl
    Friend WithEvents CircularGauge2 As DevExpress.XtraGauges.Win.Gauges.Circular.CircularGauge
    Private WithEvents GaugeCycle2_ImgCycle As DevExpress.XtraGauges.Win.Base.ImageIndicatorComponent
    Private WithEvents GaugeCycle2_LblCycle As DevExpress.XtraGauges.Win.Base.LabelComponent
    Private WithEvents GaugeCycle2_ArcScaleRangeBar1 As DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleRangeBarComponent
    Private WithEvents GaugeCycle2_ArcScale1 As DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleComponent
    Private WithEvents GaugeCycle2_ArcScaleRangeBar2 As DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleRangeBarComponent
    Private WithEvents GaugeCycle2_ArcScale2 As DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleComponent
    Friend WithEvents Lbl_3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Lbl_1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Lbl_2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Lbl_4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblCycle1Detail As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblCycle1Seq As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblCycle1EOD As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblCycle1Date As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblCycle2Detail As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblCycle2Seq As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblCycle2EOD As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblCycle2Date As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Lbl_8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Lbl_6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Lbl_7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Lbl_5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GrdDashboard As DevExpress.XtraGrid.GridControl
    Friend WithEvents TileViewDashboard As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents TileViewColumnCaption As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents TileViewColumnIcon As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents TileViewColumnButton As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents TileViewColumnName As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents ToolTipControllerFavBtn As DevExpress.Utils.ToolTipController
    Friend WithEvents TileViewColumnSelected As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents TileViewColumnFullCaption As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblCycleInformation As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeaderCycleInformation As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblQuickAccess As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeaderQuickAccess As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PnLine As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PnQuickAccess As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BgWDashBoard As System.ComponentModel.BackgroundWorker
    Friend WithEvents PicCompanyLogo As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbLastUpdated As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnRefreshLastUpdate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnXenosException As DevExpress.XtraEditors.SimpleButton

End Class
