<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormImpureRatio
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
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormImpureRatio))
        Me.PanelControl = New System.Windows.Forms.Panel()
        Me.lblDeleteInstruc = New DevExpress.XtraEditors.LabelControl()
        Me.btnSaveToGrid = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.LblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewImpRatio = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumnStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnStockName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnImpRatio = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnBatchUpload = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl.SuspendLayout()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewImpRatio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl
        '
        Me.PanelControl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelControl.Controls.Add(Me.btnBatchUpload)
        Me.PanelControl.Controls.Add(Me.lblDeleteInstruc)
        Me.PanelControl.Controls.Add(Me.btnSaveToGrid)
        Me.PanelControl.Controls.Add(Me.cmbStockCode)
        Me.PanelControl.Controls.Add(Me.lblStockCode)
        Me.PanelControl.Controls.Add(Me.cmbFundCode)
        Me.PanelControl.Controls.Add(Me.LblFundCode)
        Me.PanelControl.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl.Name = "PanelControl"
        Me.PanelControl.Size = New System.Drawing.Size(1303, 94)
        Me.PanelControl.TabIndex = 2
        '
        'lblDeleteInstruc
        '
        Me.lblDeleteInstruc.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblDeleteInstruc.Appearance.Image = My.Resources.Resources.Fendaren_Delete_S
        Me.lblDeleteInstruc.Appearance.Options.UseForeColor = True
        Me.lblDeleteInstruc.Appearance.Options.UseImage = True
        Me.lblDeleteInstruc.Appearance.Options.UseTextOptions = True
        Me.lblDeleteInstruc.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblDeleteInstruc.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblDeleteInstruc.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblDeleteInstruc.Location = New System.Drawing.Point(785, 50)
        Me.lblDeleteInstruc.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblDeleteInstruc.Name = "lblDeleteInstruc"
        Me.lblDeleteInstruc.Size = New System.Drawing.Size(503, 33)
        Me.lblDeleteInstruc.TabIndex = 13
        Me.lblDeleteInstruc.Text = "lblDeleteInstruc"
        '
        'btnSaveToGrid
        '
        Me.btnSaveToGrid.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnSaveToGrid.ImageOptions.Image = My.Resources.Resources.Fendaren_Add
        Me.btnSaveToGrid.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnSaveToGrid.Location = New System.Drawing.Point(370, 15)
        Me.btnSaveToGrid.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSaveToGrid.Name = "btnSaveToGrid"
        Me.btnSaveToGrid.Size = New System.Drawing.Size(117, 69)
        Me.btnSaveToGrid.TabIndex = 2
        Me.btnSaveToGrid.Text = "btnSaveToGrid"
        Me.btnSaveToGrid.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'cmbStockCode
        '
        Me.cmbStockCode.Location = New System.Drawing.Point(170, 47)
        Me.cmbStockCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbStockCode.Name = "cmbStockCode"
        Me.cmbStockCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbStockCode.Properties.Appearance.Options.UseBackColor = True
        EditorButtonImageOptions2.EnableTransparency = False
        Me.cmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "...", -1, True, True, False, EditorButtonImageOptions2)})
        Me.cmbStockCode.Properties.DropDownRows = 8
        Me.cmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbStockCode.Properties.HotTrackItems = False
        Me.cmbStockCode.Properties.NullText = ""
        Me.cmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbStockCode.Size = New System.Drawing.Size(175, 22)
        ToolTipTitleItem2.Text = "Stock Code"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Please select the stock code"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.cmbStockCode.SuperTip = SuperToolTip2
        Me.cmbStockCode.TabIndex = 1
        '
        'lblStockCode
        '
        Me.lblStockCode.Location = New System.Drawing.Point(28, 50)
        Me.lblStockCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblStockCode.Name = "lblStockCode"
        Me.lblStockCode.Size = New System.Drawing.Size(73, 16)
        Me.lblStockCode.TabIndex = 12
        Me.lblStockCode.Text = "lblStockCode"
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(170, 15)
        Me.cmbFundCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFundCode.Properties.Appearance.Options.UseBackColor = True
        EditorButtonImageOptions1.EnableTransparency = False
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "...", -1, True, True, False, EditorButtonImageOptions1)})
        Me.cmbFundCode.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name1", "...")})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(175, 22)
        ToolTipTitleItem1.Text = "Fund Code"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Keyin fund code or click the button to select"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.cmbFundCode.SuperTip = SuperToolTip1
        Me.cmbFundCode.TabIndex = 0
        Me.cmbFundCode.ToolTip = "Please select fund code"
        '
        'LblFundCode
        '
        Me.LblFundCode.Appearance.Image = My.Resources.Resources.Fendaren_Search_S
        Me.LblFundCode.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblFundCode.Appearance.Options.UseImage = True
        Me.LblFundCode.Appearance.Options.UseImageAlign = True
        Me.LblFundCode.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LblFundCode.Location = New System.Drawing.Point(28, 18)
        Me.LblFundCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblFundCode.Name = "LblFundCode"
        Me.LblFundCode.Size = New System.Drawing.Size(120, 21)
        Me.LblFundCode.TabIndex = 11
        Me.LblFundCode.Text = "LblFundCode"
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControl1.Location = New System.Drawing.Point(0, 94)
        Me.GridControl1.MainView = Me.GridViewImpRatio
        Me.GridControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(1303, 610)
        Me.GridControl1.TabIndex = 4
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewImpRatio})
        '
        'GridViewImpRatio
        '
        Me.GridViewImpRatio.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnFundCode, Me.GridColumnStockCode, Me.GridColumnStockName, Me.GridColumnImpRatio})
        Me.GridViewImpRatio.GridControl = Me.GridControl1
        Me.GridViewImpRatio.Name = "GridViewImpRatio"
        Me.GridViewImpRatio.OptionsView.ShowGroupPanel = False
        '
        'GridColumnStockCode
        '
        Me.GridColumnStockCode.Caption = "GridColumnStockCode"
        Me.GridColumnStockCode.FieldName = "qStockCode"
        Me.GridColumnStockCode.Name = "GridColumnStockCode"
        Me.GridColumnStockCode.OptionsColumn.AllowEdit = False
        Me.GridColumnStockCode.Visible = True
        Me.GridColumnStockCode.VisibleIndex = 1
        Me.GridColumnStockCode.Width = 156
        '
        'GridColumnStockName
        '
        Me.GridColumnStockName.Caption = "GridColumnStockName"
        Me.GridColumnStockName.FieldName = "StockName"
        Me.GridColumnStockName.Name = "GridColumnStockName"
        Me.GridColumnStockName.OptionsColumn.AllowEdit = False
        Me.GridColumnStockName.Visible = True
        Me.GridColumnStockName.VisibleIndex = 2
        Me.GridColumnStockName.Width = 470
        '
        'GridColumnImpRatio
        '
        Me.GridColumnImpRatio.Caption = "GridColumnImpRatio"
        Me.GridColumnImpRatio.FieldName = "ImpRatio"
        Me.GridColumnImpRatio.Name = "GridColumnImpRatio"
        Me.GridColumnImpRatio.Visible = True
        Me.GridColumnImpRatio.VisibleIndex = 3
        Me.GridColumnImpRatio.Width = 196
        '
        'GridColumnFundCode
        '
        Me.GridColumnFundCode.Caption = "GridColumnFundCode"
        Me.GridColumnFundCode.FieldName = "qFundCode"
        Me.GridColumnFundCode.Name = "GridColumnFundCode"
        Me.GridColumnFundCode.Visible = True
        Me.GridColumnFundCode.VisibleIndex = 0
        '
        'btnBatchUpload
        '
        Me.btnBatchUpload.ImageOptions.Image = CType(resources.GetObject("SimpleButton1.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBatchUpload.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnBatchUpload.Location = New System.Drawing.Point(514, 16)
        Me.btnBatchUpload.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnBatchUpload.Name = "btnBatchUpload"
        Me.btnBatchUpload.Size = New System.Drawing.Size(117, 69)
        Me.btnBatchUpload.TabIndex = 15
        Me.btnBatchUpload.Text = "btnBatchUpload"
        '
        'FormImpureRatio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1303, 704)
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.PanelControl)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "FormImpureRatio"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormImpureRatio"
        Me.PanelControl.ResumeLayout(False)
        Me.PanelControl.PerformLayout()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewImpRatio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl As Panel
    Friend WithEvents btnSaveToGrid As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbStockCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblStockCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewImpRatio As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumnStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnStockName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnImpRatio As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblDeleteInstruc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridColumnFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnBatchUpload As DevExpress.XtraEditors.SimpleButton
End Class
