<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSecurityMarginCat
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSecurityMarginCat))
        Me.Information = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.calcLimit = New DevExpress.XtraEditors.CalcEdit()
        Me.LblLimit = New DevExpress.XtraEditors.LabelControl()
        Me.LblCurrency = New DevExpress.XtraEditors.LabelControl()
        Me.CmbCurrency = New FendarenControls.FendarenLookUpEdit()
        Me.dtpDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblDate = New DevExpress.XtraEditors.LabelControl()
        Me.LblCategory = New DevExpress.XtraEditors.LabelControl()
        Me.CmbCategory = New FendarenControls.FendarenLookUpEdit()
        Me.LblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.CmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.DxValidationProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.Information, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Information.SuspendLayout()
        Me.XtraScrollableControl1.SuspendLayout()
        CType(Me.calcLimit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbCurrency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbCategory.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Information
        '
        Me.Information.Controls.Add(Me.XtraScrollableControl1)
        Me.Information.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Information.Location = New System.Drawing.Point(0, 0)
        Me.Information.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Information.Name = "Information"
        Me.Information.Size = New System.Drawing.Size(512, 480)
        Me.Information.TabIndex = 66
        Me.Information.Text = "Margin Category Details"
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Controls.Add(Me.calcLimit)
        Me.XtraScrollableControl1.Controls.Add(Me.LblLimit)
        Me.XtraScrollableControl1.Controls.Add(Me.LblCurrency)
        Me.XtraScrollableControl1.Controls.Add(Me.CmbCurrency)
        Me.XtraScrollableControl1.Controls.Add(Me.dtpDate)
        Me.XtraScrollableControl1.Controls.Add(Me.LblDate)
        Me.XtraScrollableControl1.Controls.Add(Me.LblCategory)
        Me.XtraScrollableControl1.Controls.Add(Me.CmbCategory)
        Me.XtraScrollableControl1.Controls.Add(Me.LblStockCode)
        Me.XtraScrollableControl1.Controls.Add(Me.CmbStockCode)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(2, 28)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(508, 450)
        Me.XtraScrollableControl1.TabIndex = 51
        '
        'calcLimit
        '
        Me.calcLimit.Enabled = False
        Me.calcLimit.Location = New System.Drawing.Point(139, 199)
        Me.calcLimit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.calcLimit.Name = "calcLimit"
        Me.calcLimit.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcLimit.Properties.Appearance.Options.UseBackColor = True
        Me.calcLimit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.calcLimit.Properties.DisplayFormat.FormatString = "##,##0.#0;(##,##0.#0)"
        Me.calcLimit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcLimit.Properties.Mask.BeepOnError = True
        Me.calcLimit.Size = New System.Drawing.Size(296, 22)
        ToolTipTitleItem9.Text = "Max Limit"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "Max Limit"
        SuperToolTip5.Items.Add(ToolTipTitleItem9)
        SuperToolTip5.Items.Add(ToolTipItem9)
        Me.calcLimit.SuperTip = SuperToolTip5
        Me.calcLimit.TabIndex = 49
        '
        'LblLimit
        '
        Me.LblLimit.Location = New System.Drawing.Point(20, 202)
        Me.LblLimit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblLimit.Name = "LblLimit"
        Me.LblLimit.Size = New System.Drawing.Size(43, 16)
        Me.LblLimit.TabIndex = 48
        Me.LblLimit.Text = "LblLimit"
        '
        'LblCurrency
        '
        Me.LblCurrency.Location = New System.Drawing.Point(20, 162)
        Me.LblCurrency.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblCurrency.Name = "LblCurrency"
        Me.LblCurrency.Size = New System.Drawing.Size(67, 16)
        Me.LblCurrency.TabIndex = 46
        Me.LblCurrency.Text = "LblCurrency"
        '
        'CmbCurrency
        '
        Me.CmbCurrency.Location = New System.Drawing.Point(139, 156)
        Me.CmbCurrency.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbCurrency.Name = "CmbCurrency"
        Me.CmbCurrency.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbCurrency.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCurrency.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbCurrency.Properties.DropDownRows = 8
        Me.CmbCurrency.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbCurrency.Properties.HotTrackItems = False
        Me.CmbCurrency.Properties.NullText = ""
        Me.CmbCurrency.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbCurrency.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbCurrency.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCurrency.Size = New System.Drawing.Size(298, 22)
        Me.CmbCurrency.TabIndex = 47
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is blank"
        Me.DxValidationProvider1.SetValidationRule(Me.CmbCurrency, ConditionValidationRule4)
        '
        'dtpDate
        '
        Me.dtpDate.EditValue = Nothing
        Me.dtpDate.Location = New System.Drawing.Point(141, 30)
        Me.dtpDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.dtpDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpDate.Size = New System.Drawing.Size(298, 22)
        ToolTipTitleItem10.Text = "Trade Date"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "Please select the Trade date."
        SuperToolTip6.Items.Add(ToolTipTitleItem10)
        SuperToolTip6.Items.Add(ToolTipItem10)
        Me.dtpDate.SuperTip = SuperToolTip6
        Me.dtpDate.TabIndex = 45
        '
        'LblDate
        '
        Me.LblDate.Location = New System.Drawing.Point(20, 34)
        Me.LblDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblDate.Name = "LblDate"
        Me.LblDate.Size = New System.Drawing.Size(42, 16)
        Me.LblDate.TabIndex = 5
        Me.LblDate.Text = "LblDate"
        '
        'LblCategory
        '
        Me.LblCategory.Location = New System.Drawing.Point(20, 119)
        Me.LblCategory.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblCategory.Name = "LblCategory"
        Me.LblCategory.Size = New System.Drawing.Size(67, 16)
        Me.LblCategory.TabIndex = 0
        Me.LblCategory.Text = "LblCategory"
        '
        'CmbCategory
        '
        Me.CmbCategory.Location = New System.Drawing.Point(141, 115)
        Me.CmbCategory.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbCategory.Name = "CmbCategory"
        Me.CmbCategory.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbCategory.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCategory.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbCategory.Properties.DropDownRows = 8
        Me.CmbCategory.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbCategory.Properties.HotTrackItems = False
        Me.CmbCategory.Properties.NullText = ""
        Me.CmbCategory.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbCategory.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbCategory.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCategory.Size = New System.Drawing.Size(298, 22)
        Me.CmbCategory.TabIndex = 1
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is blank"
        Me.DxValidationProvider1.SetValidationRule(Me.CmbCategory, ConditionValidationRule5)
        '
        'LblStockCode
        '
        Me.LblStockCode.Location = New System.Drawing.Point(20, 74)
        Me.LblStockCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblStockCode.Name = "LblStockCode"
        Me.LblStockCode.Size = New System.Drawing.Size(76, 16)
        Me.LblStockCode.TabIndex = 7
        Me.LblStockCode.Text = "LblStockCode"
        '
        'CmbStockCode
        '
        Me.CmbStockCode.Location = New System.Drawing.Point(141, 70)
        Me.CmbStockCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbStockCode.Name = "CmbStockCode"
        Me.CmbStockCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbStockCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbStockCode.Properties.DropDownRows = 8
        Me.CmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbStockCode.Properties.HotTrackItems = False
        Me.CmbStockCode.Properties.NullText = ""
        Me.CmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbStockCode.Size = New System.Drawing.Size(298, 22)
        Me.CmbStockCode.TabIndex = 43
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is blank"
        Me.DxValidationProvider1.SetValidationRule(Me.CmbStockCode, ConditionValidationRule6)
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.BtnSave)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 480)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl1.MaximumSize = New System.Drawing.Size(925, 600)
        Me.PanelControl1.MinimumSize = New System.Drawing.Size(925, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(925, 49)
        Me.PanelControl1.TabIndex = 65
        '
        'BtnSave
        '
        Me.BtnSave.ImageOptions.Image = CType(resources.GetObject("BtnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSave.Location = New System.Drawing.Point(393, 3)
        Me.BtnSave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(117, 46)
        Me.BtnSave.TabIndex = 3
        Me.BtnSave.Text = "BtnSave"
        '
        'FormSecurityMarginCat
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(512, 529)
        Me.Controls.Add(Me.Information)
        Me.Controls.Add(Me.PanelControl1)
        Me.MaximumSize = New System.Drawing.Size(530, 576)
        Me.MinimumSize = New System.Drawing.Size(530, 576)
        Me.Name = "FormSecurityMarginCat"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormSecurityMarginCat"
        CType(Me.Information, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Information.ResumeLayout(False)
        Me.XtraScrollableControl1.ResumeLayout(False)
        Me.XtraScrollableControl1.PerformLayout()
        CType(Me.calcLimit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCurrency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCategory.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Information As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents LblDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblCategory As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbCategory As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblStockCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbStockCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dtpDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents DxValidationProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents LblLimit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblCurrency As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbCurrency As FendarenControls.FendarenLookUpEdit
    Friend WithEvents calcLimit As DevExpress.XtraEditors.CalcEdit
End Class
