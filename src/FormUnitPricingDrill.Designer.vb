<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormUnitPricingDrill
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormUnitPricingDrill))
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridBand2 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridDrill = New DevExpress.XtraGrid.GridControl()
        Me.GridViewDrill = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.pTop = New DevExpress.XtraEditors.PanelControl()
        Me.btnExportToExcel = New DevExpress.XtraEditors.SimpleButton()
        Me.grpMCR = New DevExpress.XtraEditors.GroupControl()
        Me.lblTextTotValue = New DevExpress.XtraEditors.LabelControl()
        Me.lblTotValue = New DevExpress.XtraEditors.LabelControl()
        Me.lblTextMCValue = New DevExpress.XtraEditors.LabelControl()
        Me.lblMCValue = New DevExpress.XtraEditors.LabelControl()
        Me.lblTextMCR = New DevExpress.XtraEditors.LabelControl()
        Me.lblBaseParValue = New DevExpress.XtraEditors.LabelControl()
        Me.lblTextMCBaseValue = New DevExpress.XtraEditors.LabelControl()
        Me.lblTextBaseParValue = New DevExpress.XtraEditors.LabelControl()
        Me.lblTextExchgRate = New DevExpress.XtraEditors.LabelControl()
        Me.lblExchgRate = New DevExpress.XtraEditors.LabelControl()
        Me.lblMCBaseValue = New DevExpress.XtraEditors.LabelControl()
        Me.lblMCR = New DevExpress.XtraEditors.LabelControl()
        CType(Me.GridDrill, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewDrill, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pTop.SuspendLayout()
        CType(Me.grpMCR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpMCR.SuspendLayout()
        Me.SuspendLayout()
        '
        'GridBand1
        '
        Me.GridBand1.Caption = "GridBand1"
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.VisibleIndex = -1
        '
        'GridBand2
        '
        Me.GridBand2.Caption = "GridBand2"
        Me.GridBand2.Name = "GridBand2"
        Me.GridBand2.VisibleIndex = -1
        '
        'GridDrill
        '
        Me.GridDrill.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridDrill.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridDrill.Location = New System.Drawing.Point(0, 74)
        Me.GridDrill.MainView = Me.GridViewDrill
        Me.GridDrill.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridDrill.Name = "GridDrill"
        Me.GridDrill.Size = New System.Drawing.Size(1108, 492)
        Me.GridDrill.TabIndex = 0
        Me.GridDrill.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewDrill})
        '
        'GridViewDrill
        '
        Me.GridViewDrill.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1})
        Me.GridViewDrill.DetailHeight = 431
        Me.GridViewDrill.GridControl = Me.GridDrill
        Me.GridViewDrill.Name = "GridViewDrill"
        Me.GridViewDrill.OptionsPrint.AutoWidth = False
        Me.GridViewDrill.OptionsView.ColumnAutoWidth = False
        Me.GridViewDrill.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "GridColumn1"
        Me.GridColumn1.MinWidth = 23
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 87
        '
        'pTop
        '
        Me.pTop.Controls.Add(Me.btnExportToExcel)
        Me.pTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pTop.Location = New System.Drawing.Point(0, 0)
        Me.pTop.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pTop.Name = "pTop"
        Me.pTop.Size = New System.Drawing.Size(1108, 74)
        Me.pTop.TabIndex = 1
        '
        'btnExportToExcel
        '
        Me.btnExportToExcel.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnExportToExcel.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnExportToExcel.ImageOptions.Image = CType(resources.GetObject("btnExportToExcel.ImageOptions.Image"), System.Drawing.Image)
        Me.btnExportToExcel.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnExportToExcel.Location = New System.Drawing.Point(989, 2)
        Me.btnExportToExcel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnExportToExcel.Name = "btnExportToExcel"
        Me.btnExportToExcel.Size = New System.Drawing.Size(117, 70)
        Me.btnExportToExcel.TabIndex = 0
        Me.btnExportToExcel.Text = "btnExportToExcel"
        '
        'grpMCR
        '
        Me.grpMCR.Controls.Add(Me.lblTextTotValue)
        Me.grpMCR.Controls.Add(Me.lblTotValue)
        Me.grpMCR.Controls.Add(Me.lblTextMCValue)
        Me.grpMCR.Controls.Add(Me.lblMCValue)
        Me.grpMCR.Controls.Add(Me.lblTextMCR)
        Me.grpMCR.Controls.Add(Me.lblBaseParValue)
        Me.grpMCR.Controls.Add(Me.lblTextMCBaseValue)
        Me.grpMCR.Controls.Add(Me.lblTextBaseParValue)
        Me.grpMCR.Controls.Add(Me.lblTextExchgRate)
        Me.grpMCR.Controls.Add(Me.lblExchgRate)
        Me.grpMCR.Controls.Add(Me.lblMCBaseValue)
        Me.grpMCR.Controls.Add(Me.lblMCR)
        Me.grpMCR.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.grpMCR.Location = New System.Drawing.Point(0, 566)
        Me.grpMCR.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grpMCR.Name = "grpMCR"
        Me.grpMCR.Size = New System.Drawing.Size(1108, 133)
        Me.grpMCR.TabIndex = 8
        Me.grpMCR.Text = "grpMCR"
        Me.grpMCR.Visible = False
        '
        'lblTextTotValue
        '
        Me.lblTextTotValue.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblTextTotValue.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.lblTextTotValue.Appearance.Options.UseFont = True
        Me.lblTextTotValue.Appearance.Options.UseForeColor = True
        Me.lblTextTotValue.Location = New System.Drawing.Point(369, 87)
        Me.lblTextTotValue.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblTextTotValue.Name = "lblTextTotValue"
        Me.lblTextTotValue.Size = New System.Drawing.Size(108, 17)
        Me.lblTextTotValue.TabIndex = 10
        Me.lblTextTotValue.Text = "lblTextTotValue"
        '
        'lblTotValue
        '
        Me.lblTotValue.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblTotValue.Appearance.Options.UseFont = True
        Me.lblTotValue.Location = New System.Drawing.Point(503, 87)
        Me.lblTotValue.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblTotValue.Name = "lblTotValue"
        Me.lblTotValue.Size = New System.Drawing.Size(77, 17)
        Me.lblTotValue.TabIndex = 11
        Me.lblTotValue.Text = "lblTotValue"
        '
        'lblTextMCValue
        '
        Me.lblTextMCValue.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblTextMCValue.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.lblTextMCValue.Appearance.Options.UseFont = True
        Me.lblTextMCValue.Appearance.Options.UseForeColor = True
        Me.lblTextMCValue.Location = New System.Drawing.Point(369, 64)
        Me.lblTextMCValue.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblTextMCValue.Name = "lblTextMCValue"
        Me.lblTextMCValue.Size = New System.Drawing.Size(106, 17)
        Me.lblTextMCValue.TabIndex = 8
        Me.lblTextMCValue.Text = "lblTextMCValue"
        '
        'lblMCValue
        '
        Me.lblMCValue.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblMCValue.Appearance.Options.UseFont = True
        Me.lblMCValue.Location = New System.Drawing.Point(503, 64)
        Me.lblMCValue.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblMCValue.Name = "lblMCValue"
        Me.lblMCValue.Size = New System.Drawing.Size(75, 17)
        Me.lblMCValue.TabIndex = 9
        Me.lblMCValue.Text = "lblMCValue"
        '
        'lblTextMCR
        '
        Me.lblTextMCR.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblTextMCR.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.lblTextMCR.Appearance.Options.UseFont = True
        Me.lblTextMCR.Appearance.Options.UseForeColor = True
        Me.lblTextMCR.Location = New System.Drawing.Point(54, 64)
        Me.lblTextMCR.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblTextMCR.Name = "lblTextMCR"
        Me.lblTextMCR.Size = New System.Drawing.Size(79, 17)
        Me.lblTextMCR.TabIndex = 1
        Me.lblTextMCR.Text = "lblTextMCR"
        '
        'lblBaseParValue
        '
        Me.lblBaseParValue.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblBaseParValue.Appearance.Options.UseFont = True
        Me.lblBaseParValue.Location = New System.Drawing.Point(188, 41)
        Me.lblBaseParValue.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblBaseParValue.Name = "lblBaseParValue"
        Me.lblBaseParValue.Size = New System.Drawing.Size(109, 17)
        Me.lblBaseParValue.TabIndex = 7
        Me.lblBaseParValue.Text = "lblBaseParValue"
        '
        'lblTextMCBaseValue
        '
        Me.lblTextMCBaseValue.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblTextMCBaseValue.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.lblTextMCBaseValue.Appearance.Options.UseFont = True
        Me.lblTextMCBaseValue.Appearance.Options.UseForeColor = True
        Me.lblTextMCBaseValue.Location = New System.Drawing.Point(369, 41)
        Me.lblTextMCBaseValue.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblTextMCBaseValue.Name = "lblTextMCBaseValue"
        Me.lblTextMCBaseValue.Size = New System.Drawing.Size(139, 17)
        Me.lblTextMCBaseValue.TabIndex = 0
        Me.lblTextMCBaseValue.Text = "lblTextMCBaseValue"
        '
        'lblTextBaseParValue
        '
        Me.lblTextBaseParValue.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblTextBaseParValue.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.lblTextBaseParValue.Appearance.Options.UseFont = True
        Me.lblTextBaseParValue.Appearance.Options.UseForeColor = True
        Me.lblTextBaseParValue.Location = New System.Drawing.Point(54, 41)
        Me.lblTextBaseParValue.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblTextBaseParValue.Name = "lblTextBaseParValue"
        Me.lblTextBaseParValue.Size = New System.Drawing.Size(140, 17)
        Me.lblTextBaseParValue.TabIndex = 6
        Me.lblTextBaseParValue.Text = "lblTextBaseParValue"
        '
        'lblTextExchgRate
        '
        Me.lblTextExchgRate.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblTextExchgRate.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.lblTextExchgRate.Appearance.Options.UseFont = True
        Me.lblTextExchgRate.Appearance.Options.UseForeColor = True
        Me.lblTextExchgRate.Location = New System.Drawing.Point(54, 87)
        Me.lblTextExchgRate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblTextExchgRate.Name = "lblTextExchgRate"
        Me.lblTextExchgRate.Size = New System.Drawing.Size(120, 17)
        Me.lblTextExchgRate.TabIndex = 2
        Me.lblTextExchgRate.Text = "lblTextExchgRate"
        '
        'lblExchgRate
        '
        Me.lblExchgRate.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblExchgRate.Appearance.Options.UseFont = True
        Me.lblExchgRate.Location = New System.Drawing.Point(189, 87)
        Me.lblExchgRate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblExchgRate.Name = "lblExchgRate"
        Me.lblExchgRate.Size = New System.Drawing.Size(89, 17)
        Me.lblExchgRate.TabIndex = 5
        Me.lblExchgRate.Text = "lblExchgRate"
        '
        'lblMCBaseValue
        '
        Me.lblMCBaseValue.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblMCBaseValue.Appearance.Options.UseFont = True
        Me.lblMCBaseValue.Location = New System.Drawing.Point(503, 41)
        Me.lblMCBaseValue.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblMCBaseValue.Name = "lblMCBaseValue"
        Me.lblMCBaseValue.Size = New System.Drawing.Size(108, 17)
        Me.lblMCBaseValue.TabIndex = 3
        Me.lblMCBaseValue.Text = "lblMCBaseValue"
        '
        'lblMCR
        '
        Me.lblMCR.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblMCR.Appearance.Options.UseFont = True
        Me.lblMCR.Location = New System.Drawing.Point(189, 64)
        Me.lblMCR.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblMCR.Name = "lblMCR"
        Me.lblMCR.Size = New System.Drawing.Size(48, 17)
        Me.lblMCR.TabIndex = 4
        Me.lblMCR.Text = "lblMCR"
        '
        'FormUnitPricingDrill
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1108, 699)
        Me.Controls.Add(Me.GridDrill)
        Me.Controls.Add(Me.pTop)
        Me.Controls.Add(Me.grpMCR)
        Me.IconOptions.Icon = CType(resources.GetObject("FormUnitPricingDrill.IconOptions.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "FormUnitPricingDrill"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FormUnitPricingDrill"
        CType(Me.GridDrill, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewDrill, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pTop.ResumeLayout(False)
        CType(Me.grpMCR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpMCR.ResumeLayout(False)
        Me.grpMCR.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand2 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridDrill As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewDrill As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents pTop As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnExportToExcel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grpMCR As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblTextMCR As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBaseParValue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTextMCBaseValue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTextBaseParValue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTextExchgRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblExchgRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblMCBaseValue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblMCR As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTextTotValue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTotValue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTextMCValue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblMCValue As DevExpress.XtraEditors.LabelControl
End Class
