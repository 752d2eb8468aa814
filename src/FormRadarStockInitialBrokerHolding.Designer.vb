<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRadarStockInitialBrokerHolding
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
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.GrpHoldingInfo = New DevExpress.XtraEditors.GroupControl()
        Me.BtnAddToGrid = New DevExpress.XtraEditors.SimpleButton()
        Me.LblUnit = New DevExpress.XtraEditors.LabelControl()
        Me.TxtUnit = New DevExpress.XtraEditors.TextEdit()
        Me.LblCpCode = New DevExpress.XtraEditors.LabelControl()
        Me.CmbCpCode = New FendarenControls.FendarenLookUpEdit()
        Me.LblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.CmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.LblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.CmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColCpCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColUnit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DvpHoldingInfo = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.GrpHoldingInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpHoldingInfo.SuspendLayout()
        CType(Me.TxtUnit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbCpCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DvpHoldingInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrpHoldingInfo
        '
        Me.GrpHoldingInfo.Controls.Add(Me.BtnAddToGrid)
        Me.GrpHoldingInfo.Controls.Add(Me.LblUnit)
        Me.GrpHoldingInfo.Controls.Add(Me.TxtUnit)
        Me.GrpHoldingInfo.Controls.Add(Me.LblCpCode)
        Me.GrpHoldingInfo.Controls.Add(Me.CmbCpCode)
        Me.GrpHoldingInfo.Controls.Add(Me.LblFundCode)
        Me.GrpHoldingInfo.Controls.Add(Me.CmbFundCode)
        Me.GrpHoldingInfo.Controls.Add(Me.LblStockCode)
        Me.GrpHoldingInfo.Controls.Add(Me.CmbStockCode)
        Me.GrpHoldingInfo.Dock = System.Windows.Forms.DockStyle.Top
        Me.GrpHoldingInfo.Location = New System.Drawing.Point(0, 0)
        Me.GrpHoldingInfo.Name = "GrpHoldingInfo"
        Me.GrpHoldingInfo.Size = New System.Drawing.Size(584, 158)
        Me.GrpHoldingInfo.TabIndex = 0
        Me.GrpHoldingInfo.Text = "GrpHoldingInfo"
        '
        'BtnAddToGrid
        '
        Me.BtnAddToGrid.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnAddToGrid.Image = My.Resources.Resources.Fendaren_Add
        Me.BtnAddToGrid.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnAddToGrid.Location = New System.Drawing.Point(324, 90)
        Me.BtnAddToGrid.Name = "BtnAddToGrid"
        Me.BtnAddToGrid.Size = New System.Drawing.Size(100, 56)
        Me.BtnAddToGrid.TabIndex = 4
        Me.BtnAddToGrid.Text = "BtnAddToGrid"
        Me.BtnAddToGrid.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'LblUnit
        '
        Me.LblUnit.Location = New System.Drawing.Point(26, 117)
        Me.LblUnit.Name = "LblUnit"
        Me.LblUnit.Size = New System.Drawing.Size(29, 13)
        Me.LblUnit.TabIndex = 22
        Me.LblUnit.Text = "lblUnit"
        '
        'TxtUnit
        '
        Me.TxtUnit.EditValue = ""
        Me.TxtUnit.Location = New System.Drawing.Point(108, 114)
        Me.TxtUnit.Name = "TxtUnit"
        Me.TxtUnit.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtUnit.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 14.0!)
        Me.TxtUnit.Properties.Appearance.Options.UseBackColor = True
        Me.TxtUnit.Properties.Appearance.Options.UseFont = True
        Me.TxtUnit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtUnit.Size = New System.Drawing.Size(200, 32)
        Me.TxtUnit.TabIndex = 3
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.DvpHoldingInfo.SetValidationRule(Me.TxtUnit, ConditionValidationRule1)
        '
        'LblCpCode
        '
        Me.LblCpCode.Location = New System.Drawing.Point(26, 91)
        Me.LblCpCode.Name = "LblCpCode"
        Me.LblCpCode.Size = New System.Drawing.Size(51, 13)
        Me.LblCpCode.TabIndex = 16
        Me.LblCpCode.Text = "LblCpCode"
        '
        'CmbCpCode
        '
        Me.CmbCpCode.Location = New System.Drawing.Point(108, 88)
        Me.CmbCpCode.Name = "CmbCpCode"
        Me.CmbCpCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbCpCode.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem1.Text = "List All"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Click To Retrive Full List Of Stock"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.CmbCpCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Down, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleLeft, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, SuperToolTip1, True)})
        Me.CmbCpCode.Properties.DropDownRows = 8
        Me.CmbCpCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbCpCode.Properties.HotTrackItems = False
        Me.CmbCpCode.Properties.NullText = ""
        Me.CmbCpCode.Properties.PopupWidth = 350
        Me.CmbCpCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.CmbCpCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbCpCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCpCode.Size = New System.Drawing.Size(150, 20)
        Me.CmbCpCode.TabIndex = 2
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.DvpHoldingInfo.SetValidationRule(Me.CmbCpCode, ConditionValidationRule2)
        '
        'LblFundCode
        '
        Me.LblFundCode.Location = New System.Drawing.Point(26, 39)
        Me.LblFundCode.Name = "LblFundCode"
        Me.LblFundCode.Size = New System.Drawing.Size(62, 13)
        Me.LblFundCode.TabIndex = 14
        Me.LblFundCode.Text = "LblFundCode"
        '
        'CmbFundCode
        '
        Me.CmbFundCode.Location = New System.Drawing.Point(108, 36)
        Me.CmbFundCode.Name = "CmbFundCode"
        Me.CmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbFundCode.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem2.Text = "List All"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Click To Retrive Full List Of Stock"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.CmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Down, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleLeft, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, "", Nothing, SuperToolTip2, True)})
        Me.CmbFundCode.Properties.DropDownRows = 8
        Me.CmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbFundCode.Properties.HotTrackItems = False
        Me.CmbFundCode.Properties.NullText = ""
        Me.CmbFundCode.Properties.PopupWidth = 350
        Me.CmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.CmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbFundCode.Size = New System.Drawing.Size(150, 20)
        Me.CmbFundCode.TabIndex = 0
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.DvpHoldingInfo.SetValidationRule(Me.CmbFundCode, ConditionValidationRule3)
        '
        'LblStockCode
        '
        Me.LblStockCode.Location = New System.Drawing.Point(26, 65)
        Me.LblStockCode.Name = "LblStockCode"
        Me.LblStockCode.Size = New System.Drawing.Size(64, 13)
        Me.LblStockCode.TabIndex = 12
        Me.LblStockCode.Text = "LblStockCode"
        '
        'CmbStockCode
        '
        Me.CmbStockCode.Location = New System.Drawing.Point(108, 62)
        Me.CmbStockCode.Name = "CmbStockCode"
        Me.CmbStockCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbStockCode.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem3.Text = "List All"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Click To Retrive Full List Of Stock"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.CmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Down, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleLeft, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject3, "", Nothing, SuperToolTip3, True)})
        Me.CmbStockCode.Properties.DropDownRows = 8
        Me.CmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbStockCode.Properties.HotTrackItems = False
        Me.CmbStockCode.Properties.NullText = ""
        Me.CmbStockCode.Properties.PopupWidth = 350
        Me.CmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.CmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbStockCode.Size = New System.Drawing.Size(150, 20)
        Me.CmbStockCode.TabIndex = 1
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.DvpHoldingInfo.SetValidationRule(Me.CmbStockCode, ConditionValidationRule4)
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.BtnSave)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 494)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(584, 67)
        Me.PanelControl1.TabIndex = 1
        '
        'BtnSave
        '
        Me.BtnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnSave.Enabled = False
        Me.BtnSave.Image = My.Resources.Resources.Fendaren_Save
        Me.BtnSave.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnSave.Location = New System.Drawing.Point(479, 5)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(100, 56)
        Me.BtnSave.TabIndex = 6
        Me.BtnSave.Text = "BtnSave"
        Me.BtnSave.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'GridControl
        '
        Me.GridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl.Location = New System.Drawing.Point(0, 158)
        Me.GridControl.MainView = Me.GridView
        Me.GridControl.Name = "GridControl"
        Me.GridControl.Size = New System.Drawing.Size(584, 336)
        Me.GridControl.TabIndex = 5
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColFundCode, Me.gvColStockCode, Me.gvColCpCode, Me.gvColUnit})
        Me.GridView.GridControl = Me.GridControl
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsBehavior.Editable = False
        Me.GridView.OptionsView.ColumnAutoWidth = False
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'gvColFundCode
        '
        Me.gvColFundCode.Caption = "gvColFundCode"
        Me.gvColFundCode.FieldName = "qFundCode"
        Me.gvColFundCode.MinWidth = 100
        Me.gvColFundCode.Name = "gvColFundCode"
        Me.gvColFundCode.Visible = True
        Me.gvColFundCode.VisibleIndex = 0
        Me.gvColFundCode.Width = 100
        '
        'gvColStockCode
        '
        Me.gvColStockCode.Caption = "gvColStockCode"
        Me.gvColStockCode.FieldName = "qStockCode"
        Me.gvColStockCode.MinWidth = 100
        Me.gvColStockCode.Name = "gvColStockCode"
        Me.gvColStockCode.Visible = True
        Me.gvColStockCode.VisibleIndex = 1
        Me.gvColStockCode.Width = 100
        '
        'gvColCpCode
        '
        Me.gvColCpCode.Caption = "gvColCpCode"
        Me.gvColCpCode.FieldName = "qCpCode"
        Me.gvColCpCode.MinWidth = 100
        Me.gvColCpCode.Name = "gvColCpCode"
        Me.gvColCpCode.Visible = True
        Me.gvColCpCode.VisibleIndex = 2
        Me.gvColCpCode.Width = 100
        '
        'gvColUnit
        '
        Me.gvColUnit.Caption = "gvColUnit"
        Me.gvColUnit.DisplayFormat.FormatString = "n"
        Me.gvColUnit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColUnit.FieldName = "Unit"
        Me.gvColUnit.MinWidth = 250
        Me.gvColUnit.Name = "gvColUnit"
        Me.gvColUnit.Visible = True
        Me.gvColUnit.VisibleIndex = 3
        Me.gvColUnit.Width = 250
        '
        'DvpHoldingInfo
        '
        Me.DvpHoldingInfo.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'FormRadarStockInitialBrokerHolding
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(584, 561)
        Me.Controls.Add(Me.GridControl)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.GrpHoldingInfo)
        Me.MaximizeBox = False
        Me.Name = "FormRadarStockInitialBrokerHolding"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormRadarStockInitialBrokerHolding"
        CType(Me.GrpHoldingInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpHoldingInfo.ResumeLayout(False)
        Me.GrpHoldingInfo.PerformLayout()
        CType(Me.TxtUnit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCpCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DvpHoldingInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GrpHoldingInfo As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LblFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblStockCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbStockCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblCpCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbCpCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblUnit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtUnit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BtnAddToGrid As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DvpHoldingInfo As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents gvColFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColCpCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColUnit As DevExpress.XtraGrid.Columns.GridColumn
End Class
