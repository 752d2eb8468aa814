<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCRPBenchmarkRateEntry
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
        Dim XyDiagram3D1 As DevExpress.XtraCharts.XYDiagram3D = New DevExpress.XtraCharts.XYDiagram3D()
        Dim Series1 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Dim Spline3DSeriesView1 As DevExpress.XtraCharts.Spline3DSeriesView = New DevExpress.XtraCharts.Spline3DSeriesView()
        Dim Series2 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Dim Spline3DSeriesView2 As DevExpress.XtraCharts.Spline3DSeriesView = New DevExpress.XtraCharts.Spline3DSeriesView()
        Dim Spline3DSeriesView3 As DevExpress.XtraCharts.Spline3DSeriesView = New DevExpress.XtraCharts.Spline3DSeriesView()
        Dim ChartTitle1 As DevExpress.XtraCharts.ChartTitle = New DevExpress.XtraCharts.ChartTitle()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.RepCmb = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.RepCalcEdit = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.Chart = New DevExpress.XtraCharts.ChartControl()
        Me.grdRate = New DevExpress.XtraGrid.GridControl()
        Me.grdVRate = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.t = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Bid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Offer = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.RadioBenchMark = New DevExpress.XtraEditors.RadioGroup()
        Me.dtpDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.Dx = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.RepCmb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepCalcEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.Chart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(XyDiagram3D1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Spline3DSeriesView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Spline3DSeriesView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Spline3DSeriesView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdVRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.RadioBenchMark.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dx, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RepCmb
        '
        Me.RepCmb.AutoHeight = False
        Me.RepCmb.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepCmb.Items.AddRange(New Object() {"", "d1", "d7", "m1", "m2", "m3", "m4", "m5", "m6", "m7", "m8", "m9", "y1", "y2", "y3", "y4", "y5", "y7"})
        Me.RepCmb.Name = "RepCmb"
        '
        'RepCalcEdit
        '
        Me.RepCalcEdit.AutoHeight = False
        Me.RepCalcEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepCalcEdit.Name = "RepCalcEdit"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.GroupControl1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(902, 718)
        Me.PanelControl1.TabIndex = 0
        '
        'GroupControl1
        '
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.Controls.Add(Me.LabelControl3)
        Me.GroupControl1.Controls.Add(Me.Chart)
        Me.GroupControl1.Controls.Add(Me.grdRate)
        Me.GroupControl1.Controls.Add(Me.PanelControl5)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.RadioBenchMark)
        Me.GroupControl1.Controls.Add(Me.dtpDate)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(2, 2)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(898, 714)
        Me.GroupControl1.TabIndex = 1
        Me.GroupControl1.Text = "Price Curve Rate Entry"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Italic)
        Me.LabelControl3.Appearance.Options.UseBackColor = True
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.Location = New System.Drawing.Point(17, 132)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.ShowToolTips = False
        Me.LabelControl3.Size = New System.Drawing.Size(310, 27)
        Me.LabelControl3.TabIndex = 32
        Me.LabelControl3.Text = "To delete a row press ""Delete"""
        '
        'Chart
        '
        Me.Chart.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        XyDiagram3D1.AxisY.Label.TextPattern = "{V:N5}"
        XyDiagram3D1.BackImage.Stretch = True
        XyDiagram3D1.FillStyle.FillMode = DevExpress.XtraCharts.FillMode3D.Gradient
        XyDiagram3D1.RotationMatrixSerializable = "0.880677923427461;-0.0710466919541761;0.468357515953218;0;0.0864953322037438;0.9961855" & _
    "65881645;-0.0115271781471957;0;-0.465752029189851;0.0506624702461446;0.88346384273" & _
    "161;0;0;0;0;1"
        XyDiagram3D1.RuntimeRotation = True
        XyDiagram3D1.RuntimeScrolling = True
        XyDiagram3D1.RuntimeZooming = True
        Me.Chart.Diagram = XyDiagram3D1
        Me.Chart.Legend.AlignmentHorizontal = DevExpress.XtraCharts.LegendAlignmentHorizontal.LeftOutside
        Me.Chart.Legend.AlignmentVertical = DevExpress.XtraCharts.LegendAlignmentVertical.Bottom
        Me.Chart.Legend.FillStyle.FillMode = DevExpress.XtraCharts.FillMode.Gradient
        Me.Chart.Legend.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Chart.Legend.Name = "Default Legend"
        Me.Chart.Legend.Shadow.Visible = True
        Me.Chart.Location = New System.Drawing.Point(335, 32)
        Me.Chart.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Chart.Name = "Chart"
        Me.Chart.PaletteName = "In A Fog"
        Series1.Name = "Bid"
        Series1.SeriesPointsSorting = DevExpress.XtraCharts.SortingMode.Ascending
        Series1.View = Spline3DSeriesView1
        Series2.Name = "Offer"
        Series2.View = Spline3DSeriesView2
        Me.Chart.SeriesSerializable = New DevExpress.XtraCharts.Series() {Series1, Series2}
        Me.Chart.SeriesTemplate.View = Spline3DSeriesView3
        Me.Chart.Size = New System.Drawing.Size(557, 594)
        Me.Chart.TabIndex = 31
        ChartTitle1.Text = "Price Curve"
        Me.Chart.Titles.AddRange(New DevExpress.XtraCharts.ChartTitle() {ChartTitle1})
        '
        'grdRate
        '
        Me.grdRate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.grdRate.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grdRate.Location = New System.Drawing.Point(17, 166)
        Me.grdRate.MainView = Me.grdVRate
        Me.grdRate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grdRate.Name = "grdRate"
        Me.grdRate.Size = New System.Drawing.Size(310, 460)
        Me.grdRate.TabIndex = 30
        Me.grdRate.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdVRate})
        '
        'grdVRate
        '
        Me.grdVRate.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.t, Me.Bid, Me.Offer})
        Me.grdVRate.DetailHeight = 431
        Me.grdVRate.GridControl = Me.grdRate
        Me.grdVRate.Name = "grdVRate"
        Me.grdVRate.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.grdVRate.OptionsView.ShowGroupPanel = False
        Me.grdVRate.RowHeight = 37
        '
        't
        '
        Me.t.AppearanceCell.BackColor = System.Drawing.Color.LightBlue
        Me.t.AppearanceCell.BorderColor = System.Drawing.Color.White
        Me.t.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.t.AppearanceCell.Options.UseBackColor = True
        Me.t.AppearanceCell.Options.UseBorderColor = True
        Me.t.AppearanceCell.Options.UseFont = True
        Me.t.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.t.AppearanceHeader.Options.UseFont = True
        Me.t.Caption = "t"
        Me.t.FieldName = "t"
        Me.t.MinWidth = 23
        Me.t.Name = "t"
        Me.t.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedRow
        Me.t.Visible = True
        Me.t.VisibleIndex = 0
        Me.t.Width = 42
        '
        'Bid
        '
        Me.Bid.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Bid.AppearanceCell.BorderColor = System.Drawing.Color.White
        Me.Bid.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Bid.AppearanceCell.Options.UseBackColor = True
        Me.Bid.AppearanceCell.Options.UseBorderColor = True
        Me.Bid.AppearanceCell.Options.UseFont = True
        Me.Bid.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Bid.AppearanceHeader.Options.UseFont = True
        Me.Bid.Caption = "Bid (%)"
        Me.Bid.ColumnEdit = Me.RepCalcEdit
        Me.Bid.DisplayFormat.FormatString = "##.####0;(##.####0);-"
        Me.Bid.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Bid.FieldName = "Bid"
        Me.Bid.MinWidth = 23
        Me.Bid.Name = "Bid"
        Me.Bid.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedRow
        Me.Bid.Visible = True
        Me.Bid.VisibleIndex = 1
        Me.Bid.Width = 120
        '
        'Offer
        '
        Me.Offer.AppearanceCell.BackColor = System.Drawing.Color.Wheat
        Me.Offer.AppearanceCell.BorderColor = System.Drawing.Color.White
        Me.Offer.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Offer.AppearanceCell.Options.UseBackColor = True
        Me.Offer.AppearanceCell.Options.UseBorderColor = True
        Me.Offer.AppearanceCell.Options.UseFont = True
        Me.Offer.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Offer.AppearanceHeader.Options.UseFont = True
        Me.Offer.Caption = "Offer (%)"
        Me.Offer.ColumnEdit = Me.RepCalcEdit
        Me.Offer.DisplayFormat.FormatString = "##.####0;(##.####0);-"
        Me.Offer.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Offer.FieldName = "Offer"
        Me.Offer.MinWidth = 23
        Me.Offer.Name = "Offer"
        Me.Offer.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedRow
        Me.Offer.Visible = True
        Me.Offer.VisibleIndex = 2
        Me.Offer.Width = 146
        '
        'PanelControl5
        '
        Me.PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl5.Controls.Add(Me.btnSave)
        Me.PanelControl5.Controls.Add(Me.btnCancel)
        Me.PanelControl5.Controls.Add(Me.btnSearch)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl5.Location = New System.Drawing.Point(2, 643)
        Me.PanelControl5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(894, 69)
        Me.PanelControl5.TabIndex = 29
        '
        'btnSave
        '
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnSave.Appearance.ForeColor = System.Drawing.Color.Black
        Me.btnSave.Appearance.Options.UseForeColor = True
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.ImageOptions.Image = My.Resources.Resources.Fendaren_Save
        Me.btnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnSave.Location = New System.Drawing.Point(570, 0)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(108, 69)
        Me.btnSave.TabIndex = 1
        Me.btnSave.Text = "Save"
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnCancel.Appearance.ForeColor = System.Drawing.Color.Black
        Me.btnCancel.Appearance.Options.UseForeColor = True
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnCancel.ImageOptions.Image = My.Resources.Resources.Fendaren_Clear
        Me.btnCancel.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnCancel.Location = New System.Drawing.Point(678, 0)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(108, 69)
        Me.btnCancel.TabIndex = 28
        Me.btnCancel.Text = "Clear"
        '
        'btnSearch
        '
        Me.btnSearch.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSearch.ImageOptions.Image = My.Resources.Resources.Fendaren_Browse
        Me.btnSearch.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnSearch.Location = New System.Drawing.Point(786, 0)
        Me.btnSearch.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(108, 69)
        Me.btnSearch.TabIndex = 27
        Me.btnSearch.Tag = "CF"
        Me.btnSearch.Text = "Search"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(17, 73)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(67, 16)
        Me.LabelControl2.TabIndex = 3
        Me.LabelControl2.Text = "Bench Mark"
        '
        'RadioBenchMark
        '
        Me.RadioBenchMark.EditValue = "KLB"
        Me.RadioBenchMark.Location = New System.Drawing.Point(91, 73)
        Me.RadioBenchMark.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioBenchMark.Name = "RadioBenchMark"
        Me.RadioBenchMark.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("KLB", "KLIBOR"), New DevExpress.XtraEditors.Controls.RadioGroupItem("LIB", "LIBOR")})
        Me.RadioBenchMark.Size = New System.Drawing.Size(237, 31)
        Me.RadioBenchMark.TabIndex = 2
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.Dx.SetValidationRule(Me.RadioBenchMark, ConditionValidationRule1)
        '
        'dtpDate
        '
        Me.dtpDate.EditValue = Nothing
        Me.dtpDate.Location = New System.Drawing.Point(91, 41)
        Me.dtpDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtpDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpDate.Properties.Mask.EditMask = "dd-MMM-yyyy"
        Me.dtpDate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.dtpDate.Size = New System.Drawing.Size(129, 22)
        Me.dtpDate.TabIndex = 1
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "Please enter date"
        Me.Dx.SetValidationRule(Me.dtpDate, ConditionValidationRule2)
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(17, 44)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(26, 16)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Date"
        '
        'UCRPBenchmarkRateEntry
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PanelControl1)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "UCRPBenchmarkRateEntry"
        Me.Size = New System.Drawing.Size(902, 718)
        CType(Me.RepCmb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepCalcEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(XyDiagram3D1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Spline3DSeriesView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Spline3DSeriesView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Spline3DSeriesView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdVRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.RadioBenchMark.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dx, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents dtpDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RadioBenchMark As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSearch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdRate As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdVRate As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents t As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Bid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Offer As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Dx As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents Chart As DevExpress.XtraCharts.ChartControl
    Friend WithEvents RepCmb As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents RepCalcEdit As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl

End Class
