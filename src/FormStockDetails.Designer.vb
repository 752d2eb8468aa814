<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormStockDetails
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
        Dim XyDiagram1 As DevExpress.XtraCharts.XYDiagram = New DevExpress.XtraCharts.XYDiagram()
        Dim Series1 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Dim LineSeriesView5 As DevExpress.XtraCharts.LineSeriesView = New DevExpress.XtraCharts.LineSeriesView()
        Dim LineSeriesView6 As DevExpress.XtraCharts.LineSeriesView = New DevExpress.XtraCharts.LineSeriesView()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormStockDetails))
        Me.ChartPrice = New DevExpress.XtraCharts.ChartControl()
        Me.aaAAAPriceSdfBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsSDFRateRef = New FendarenServiceRef.RS_SDFRateRef.dsSDFRateRef()
        Me.PnContent = New DevExpress.XtraEditors.PanelControl()
        Me.TxtPaidUpCapital = New DevExpress.XtraEditors.TextEdit()
        Me.LblPaidUpCapital = New DevExpress.XtraEditors.LabelControl()
        Me.LblInternalSector = New DevExpress.XtraEditors.LabelControl()
        Me.TxtIntSector = New DevExpress.XtraEditors.TextEdit()
        Me.TxtISIN = New DevExpress.XtraEditors.TextEdit()
        Me.LblISIN = New DevExpress.XtraEditors.LabelControl()
        Me.LblSector = New DevExpress.XtraEditors.LabelControl()
        Me.TxtSector = New DevExpress.XtraEditors.TextEdit()
        Me.TxtExchange = New DevExpress.XtraEditors.TextEdit()
        Me.LblExchange = New DevExpress.XtraEditors.LabelControl()
        Me.TxtCountry = New DevExpress.XtraEditors.TextEdit()
        Me.LblCountry = New DevExpress.XtraEditors.LabelControl()
        Me.TxtCurrency = New DevExpress.XtraEditors.TextEdit()
        Me.LblCurrency = New DevExpress.XtraEditors.LabelControl()
        Me.LblIssuerGroup = New DevExpress.XtraEditors.LabelControl()
        Me.TxtIssuerGrp = New DevExpress.XtraEditors.TextEdit()
        Me.LblIssuer = New DevExpress.XtraEditors.LabelControl()
        Me.TxtIssuer = New DevExpress.XtraEditors.TextEdit()
        Me.TxtIssuerSize = New DevExpress.XtraEditors.TextEdit()
        Me.LblIssuerSize = New DevExpress.XtraEditors.LabelControl()
        Me.LblStockDesc = New DevExpress.XtraEditors.LabelControl()
        CType(Me.ChartPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(XyDiagram1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LineSeriesView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LineSeriesView6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.aaAAAPriceSdfBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsSDFRateRef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnContent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnContent.SuspendLayout()
        CType(Me.TxtPaidUpCapital.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtIntSector.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtISIN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSector.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtExchange.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCountry.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCurrency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtIssuerGrp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtIssuer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtIssuerSize.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ChartPrice
        '
        Me.ChartPrice.DataSource = Me.aaAAAPriceSdfBindingSource
        XyDiagram1.AxisX.VisibleInPanesSerializable = "-1"
        XyDiagram1.AxisY.AutoScaleBreaks.Enabled = True
        XyDiagram1.AxisY.VisibleInPanesSerializable = "-1"
        XyDiagram1.PaneDistance = 2
        Me.ChartPrice.Diagram = XyDiagram1
        Me.ChartPrice.Dock = System.Windows.Forms.DockStyle.Top
        Me.ChartPrice.Legend.Border.Visibility = DevExpress.Utils.DefaultBoolean.[True]
        Me.ChartPrice.Legend.MarkerMode = DevExpress.XtraCharts.LegendMarkerMode.LineOnly
        Me.ChartPrice.Legend.Name = "Default Legend"
        Me.ChartPrice.Legend.TextVisible = False
        Me.ChartPrice.Legend.Visibility = DevExpress.Utils.DefaultBoolean.[False]
        Me.ChartPrice.Location = New System.Drawing.Point(0, 0)
        Me.ChartPrice.Name = "ChartPrice"
        Series1.ArgumentDataMember = "PriceDate"
        Series1.LabelsVisibility = DevExpress.Utils.DefaultBoolean.[True]
        Series1.Name = "Price"
        Series1.ValueDataMembersSerializable = "Price"
        LineSeriesView5.ColorEach = True
        LineSeriesView5.LineMarkerOptions.Kind = DevExpress.XtraCharts.MarkerKind.Diamond
        LineSeriesView5.MarkerVisibility = DevExpress.Utils.DefaultBoolean.[True]
        Series1.View = LineSeriesView5
        Me.ChartPrice.SeriesSerializable = New DevExpress.XtraCharts.Series() {Series1}
        Me.ChartPrice.SeriesTemplate.View = LineSeriesView6
        Me.ChartPrice.Size = New System.Drawing.Size(798, 200)
        Me.ChartPrice.TabIndex = 0
        '
        'aaAAAPriceSdfBindingSource
        '
        Me.aaAAAPriceSdfBindingSource.DataMember = "aaAAAPriceSdf"
        Me.aaAAAPriceSdfBindingSource.DataSource = Me.DsSDFRateRef
        Me.aaAAAPriceSdfBindingSource.Sort = "PriceDate ASC"
        '
        'DsSDFRateRef
        '
        Me.DsSDFRateRef.DataSetName = "dsSDFRateRef"
        Me.DsSDFRateRef.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'PnContent
        '
        Me.PnContent.Controls.Add(Me.TxtPaidUpCapital)
        Me.PnContent.Controls.Add(Me.LblPaidUpCapital)
        Me.PnContent.Controls.Add(Me.LblInternalSector)
        Me.PnContent.Controls.Add(Me.TxtIntSector)
        Me.PnContent.Controls.Add(Me.TxtISIN)
        Me.PnContent.Controls.Add(Me.LblISIN)
        Me.PnContent.Controls.Add(Me.LblSector)
        Me.PnContent.Controls.Add(Me.TxtSector)
        Me.PnContent.Controls.Add(Me.TxtExchange)
        Me.PnContent.Controls.Add(Me.LblExchange)
        Me.PnContent.Controls.Add(Me.TxtCountry)
        Me.PnContent.Controls.Add(Me.LblCountry)
        Me.PnContent.Controls.Add(Me.TxtCurrency)
        Me.PnContent.Controls.Add(Me.LblCurrency)
        Me.PnContent.Controls.Add(Me.LblIssuerGroup)
        Me.PnContent.Controls.Add(Me.TxtIssuerGrp)
        Me.PnContent.Controls.Add(Me.LblIssuer)
        Me.PnContent.Controls.Add(Me.TxtIssuer)
        Me.PnContent.Controls.Add(Me.TxtIssuerSize)
        Me.PnContent.Controls.Add(Me.LblIssuerSize)
        Me.PnContent.Controls.Add(Me.LblStockDesc)
        Me.PnContent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnContent.Location = New System.Drawing.Point(0, 200)
        Me.PnContent.Name = "PnContent"
        Me.PnContent.Size = New System.Drawing.Size(798, 218)
        Me.PnContent.TabIndex = 1
        '
        'TxtPaidUpCapital
        '
        Me.TxtPaidUpCapital.Location = New System.Drawing.Point(507, 157)
        Me.TxtPaidUpCapital.Name = "TxtPaidUpCapital"
        Me.TxtPaidUpCapital.Properties.ReadOnly = True
        Me.TxtPaidUpCapital.Size = New System.Drawing.Size(200, 20)
        Me.TxtPaidUpCapital.TabIndex = 9
        '
        'LblPaidUpCapital
        '
        Me.LblPaidUpCapital.Location = New System.Drawing.Point(408, 160)
        Me.LblPaidUpCapital.Name = "LblPaidUpCapital"
        Me.LblPaidUpCapital.Size = New System.Drawing.Size(79, 13)
        Me.LblPaidUpCapital.TabIndex = 19
        Me.LblPaidUpCapital.Text = "LblPaidUpCapital"
        '
        'LblInternalSector
        '
        Me.LblInternalSector.Location = New System.Drawing.Point(69, 160)
        Me.LblInternalSector.Name = "LblInternalSector"
        Me.LblInternalSector.Size = New System.Drawing.Size(82, 13)
        Me.LblInternalSector.TabIndex = 18
        Me.LblInternalSector.Text = "LblInternalSector"
        '
        'TxtIntSector
        '
        Me.TxtIntSector.Location = New System.Drawing.Point(168, 157)
        Me.TxtIntSector.Name = "TxtIntSector"
        Me.TxtIntSector.Properties.ReadOnly = True
        Me.TxtIntSector.Size = New System.Drawing.Size(200, 20)
        Me.TxtIntSector.TabIndex = 4
        '
        'TxtISIN
        '
        Me.TxtISIN.Location = New System.Drawing.Point(507, 131)
        Me.TxtISIN.Name = "TxtISIN"
        Me.TxtISIN.Properties.ReadOnly = True
        Me.TxtISIN.Size = New System.Drawing.Size(200, 20)
        Me.TxtISIN.TabIndex = 8
        '
        'LblISIN
        '
        Me.LblISIN.Location = New System.Drawing.Point(408, 134)
        Me.LblISIN.Name = "LblISIN"
        Me.LblISIN.Size = New System.Drawing.Size(34, 13)
        Me.LblISIN.TabIndex = 15
        Me.LblISIN.Text = "LblISIN"
        '
        'LblSector
        '
        Me.LblSector.Location = New System.Drawing.Point(69, 134)
        Me.LblSector.Name = "LblSector"
        Me.LblSector.Size = New System.Drawing.Size(44, 13)
        Me.LblSector.TabIndex = 14
        Me.LblSector.Text = "LblSector"
        '
        'TxtSector
        '
        Me.TxtSector.Location = New System.Drawing.Point(168, 131)
        Me.TxtSector.Name = "TxtSector"
        Me.TxtSector.Properties.ReadOnly = True
        Me.TxtSector.Size = New System.Drawing.Size(200, 20)
        Me.TxtSector.TabIndex = 3
        '
        'TxtExchange
        '
        Me.TxtExchange.Location = New System.Drawing.Point(507, 105)
        Me.TxtExchange.Name = "TxtExchange"
        Me.TxtExchange.Properties.ReadOnly = True
        Me.TxtExchange.Size = New System.Drawing.Size(200, 20)
        Me.TxtExchange.TabIndex = 7
        '
        'LblExchange
        '
        Me.LblExchange.Location = New System.Drawing.Point(408, 108)
        Me.LblExchange.Name = "LblExchange"
        Me.LblExchange.Size = New System.Drawing.Size(60, 13)
        Me.LblExchange.TabIndex = 11
        Me.LblExchange.Text = "LblExchange"
        '
        'TxtCountry
        '
        Me.TxtCountry.Location = New System.Drawing.Point(507, 79)
        Me.TxtCountry.Name = "TxtCountry"
        Me.TxtCountry.Properties.ReadOnly = True
        Me.TxtCountry.Size = New System.Drawing.Size(200, 20)
        Me.TxtCountry.TabIndex = 6
        '
        'LblCountry
        '
        Me.LblCountry.Location = New System.Drawing.Point(408, 82)
        Me.LblCountry.Name = "LblCountry"
        Me.LblCountry.Size = New System.Drawing.Size(52, 13)
        Me.LblCountry.TabIndex = 9
        Me.LblCountry.Text = "LblCountry"
        '
        'TxtCurrency
        '
        Me.TxtCurrency.Location = New System.Drawing.Point(507, 53)
        Me.TxtCurrency.Name = "TxtCurrency"
        Me.TxtCurrency.Properties.ReadOnly = True
        Me.TxtCurrency.Size = New System.Drawing.Size(200, 20)
        Me.TxtCurrency.TabIndex = 5
        '
        'LblCurrency
        '
        Me.LblCurrency.Location = New System.Drawing.Point(408, 56)
        Me.LblCurrency.Name = "LblCurrency"
        Me.LblCurrency.Size = New System.Drawing.Size(57, 13)
        Me.LblCurrency.TabIndex = 7
        Me.LblCurrency.Text = "LblCurrency"
        '
        'LblIssuerGroup
        '
        Me.LblIssuerGroup.Location = New System.Drawing.Point(69, 108)
        Me.LblIssuerGroup.Name = "LblIssuerGroup"
        Me.LblIssuerGroup.Size = New System.Drawing.Size(72, 13)
        Me.LblIssuerGroup.TabIndex = 6
        Me.LblIssuerGroup.Text = "LblIssuerGroup"
        '
        'TxtIssuerGrp
        '
        Me.TxtIssuerGrp.Location = New System.Drawing.Point(168, 105)
        Me.TxtIssuerGrp.Name = "TxtIssuerGrp"
        Me.TxtIssuerGrp.Properties.ReadOnly = True
        Me.TxtIssuerGrp.Size = New System.Drawing.Size(200, 20)
        Me.TxtIssuerGrp.TabIndex = 2
        '
        'LblIssuer
        '
        Me.LblIssuer.Location = New System.Drawing.Point(69, 82)
        Me.LblIssuer.Name = "LblIssuer"
        Me.LblIssuer.Size = New System.Drawing.Size(43, 13)
        Me.LblIssuer.TabIndex = 4
        Me.LblIssuer.Text = "LblIssuer"
        '
        'TxtIssuer
        '
        Me.TxtIssuer.Location = New System.Drawing.Point(168, 79)
        Me.TxtIssuer.Name = "TxtIssuer"
        Me.TxtIssuer.Properties.ReadOnly = True
        Me.TxtIssuer.Size = New System.Drawing.Size(200, 20)
        Me.TxtIssuer.TabIndex = 1
        '
        'TxtIssuerSize
        '
        Me.TxtIssuerSize.Location = New System.Drawing.Point(168, 53)
        Me.TxtIssuerSize.Name = "TxtIssuerSize"
        Me.TxtIssuerSize.Properties.ReadOnly = True
        Me.TxtIssuerSize.Size = New System.Drawing.Size(200, 20)
        Me.TxtIssuerSize.TabIndex = 0
        '
        'LblIssuerSize
        '
        Me.LblIssuerSize.Location = New System.Drawing.Point(69, 56)
        Me.LblIssuerSize.Name = "LblIssuerSize"
        Me.LblIssuerSize.Size = New System.Drawing.Size(62, 13)
        Me.LblIssuerSize.TabIndex = 1
        Me.LblIssuerSize.Text = "LblIssuerSize"
        '
        'LblStockDesc
        '
        Me.LblStockDesc.Appearance.Font = New System.Drawing.Font("Helvetica", 12.0!)
        Me.LblStockDesc.Appearance.Options.UseFont = True
        Me.LblStockDesc.Appearance.Options.UseTextOptions = True
        Me.LblStockDesc.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblStockDesc.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LblStockDesc.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblStockDesc.Location = New System.Drawing.Point(2, 2)
        Me.LblStockDesc.Name = "LblStockDesc"
        Me.LblStockDesc.Size = New System.Drawing.Size(794, 45)
        Me.LblStockDesc.TabIndex = 0
        Me.LblStockDesc.Text = "LblStockDesc"
        '
        'FormStockDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(798, 418)
        Me.Controls.Add(Me.PnContent)
        Me.Controls.Add(Me.ChartPrice)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("FormStockDetails.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FormStockDetails"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormStockDetails"
        CType(XyDiagram1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LineSeriesView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LineSeriesView6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartPrice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.aaAAAPriceSdfBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsSDFRateRef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnContent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnContent.ResumeLayout(False)
        Me.PnContent.PerformLayout()
        CType(Me.TxtPaidUpCapital.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtIntSector.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtISIN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSector.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtExchange.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCountry.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCurrency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtIssuerGrp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtIssuer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtIssuerSize.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ChartPrice As DevExpress.XtraCharts.ChartControl
    Friend WithEvents aaAAAPriceSdfBindingSource As BindingSource
    Friend WithEvents DsSDFRateRef As FendarenServiceRef.RS_SDFRateRef.dsSDFRateRef
    Friend WithEvents PnContent As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblStockDesc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtPaidUpCapital As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblPaidUpCapital As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblInternalSector As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtIntSector As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtISIN As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblISIN As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblSector As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtSector As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtExchange As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblExchange As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtCountry As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblCountry As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtCurrency As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblCurrency As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblIssuerGroup As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtIssuerGrp As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblIssuer As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtIssuer As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtIssuerSize As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblIssuerSize As DevExpress.XtraEditors.LabelControl
End Class
