<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormBloombergAIM_FENNODEX_CAVC_Input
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
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.PnBody = New DevExpress.XtraEditors.PanelControl()
        Me.LblFundGrp = New DevExpress.XtraEditors.LabelControl()
        Me.CmbFundGroup = New FendarenControls.FendarenLookUpEdit()
        Me.CmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.LblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.BtnGenerate = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.DvpSave = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.PnBody, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnBody.SuspendLayout()
        CType(Me.CmbFundGroup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DvpSave, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PnBody
        '
        Me.PnBody.Controls.Add(Me.LabelControl1)
        Me.PnBody.Controls.Add(Me.BtnGenerate)
        Me.PnBody.Controls.Add(Me.LblStockCode)
        Me.PnBody.Controls.Add(Me.CmbStockCode)
        Me.PnBody.Controls.Add(Me.CmbFundGroup)
        Me.PnBody.Controls.Add(Me.LblFundGrp)
        Me.PnBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnBody.Location = New System.Drawing.Point(0, 0)
        Me.PnBody.Name = "PnBody"
        Me.PnBody.Size = New System.Drawing.Size(398, 218)
        Me.PnBody.TabIndex = 0
        '
        'LblFundGrp
        '
        Me.LblFundGrp.Location = New System.Drawing.Point(67, 31)
        Me.LblFundGrp.Name = "LblFundGrp"
        Me.LblFundGrp.Size = New System.Drawing.Size(60, 13)
        Me.LblFundGrp.TabIndex = 16
        Me.LblFundGrp.Text = "Fund Group:"
        '
        'CmbFundGroup
        '
        Me.CmbFundGroup.Location = New System.Drawing.Point(169, 28)
        Me.CmbFundGroup.Name = "CmbFundGroup"
        Me.CmbFundGroup.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbFundGroup.Properties.Appearance.Options.UseBackColor = True
        Me.CmbFundGroup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbFundGroup.Properties.DropDownRows = 8
        Me.CmbFundGroup.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbFundGroup.Properties.HotTrackItems = False
        Me.CmbFundGroup.Properties.NullText = ""
        Me.CmbFundGroup.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbFundGroup.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbFundGroup.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbFundGroup.Size = New System.Drawing.Size(150, 20)
        ToolTipTitleItem1.Text = "Portfolio Fund Group"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Option-1. Key in Portfolio Fund Group Code and Press Enter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Option-2. Click the ... for Portfolio Fund " &
    "Group List."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.CmbFundGroup.SuperTip = SuperToolTip1
        Me.CmbFundGroup.TabIndex = 0
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.DvpSave.SetValidationRule(Me.CmbFundGroup, ConditionValidationRule3)
        '
        'CmbStockCode
        '
        Me.CmbStockCode.Location = New System.Drawing.Point(169, 54)
        Me.CmbStockCode.Name = "CmbStockCode"
        Me.CmbStockCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbStockCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbStockCode.Properties.DropDownRows = 8
        Me.CmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbStockCode.Properties.HotTrackItems = False
        Me.CmbStockCode.Properties.NullText = ""
        Me.CmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbStockCode.Size = New System.Drawing.Size(150, 20)
        ToolTipTitleItem2.Text = "Stock Code"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Option-1. Key in Stock Code and Press Enter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Option-2. Click the ... for Stock Code List."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.CmbStockCode.SuperTip = SuperToolTip2
        Me.CmbStockCode.TabIndex = 1
        '
        'LblStockCode
        '
        Me.LblStockCode.Location = New System.Drawing.Point(67, 57)
        Me.LblStockCode.Name = "LblStockCode"
        Me.LblStockCode.Size = New System.Drawing.Size(58, 13)
        Me.LblStockCode.TabIndex = 18
        Me.LblStockCode.Text = "Stock Code:"
        '
        'BtnGenerate
        '
        Me.BtnGenerate.ImageOptions.Image = My.Resources.Resources.IconProcess32
        Me.BtnGenerate.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnGenerate.Location = New System.Drawing.Point(169, 118)
        Me.BtnGenerate.Name = "BtnGenerate"
        Me.BtnGenerate.Size = New System.Drawing.Size(101, 56)
        Me.BtnGenerate.TabIndex = 2
        Me.BtnGenerate.Text = "Generate"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(169, 80)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(149, 13)
        Me.LabelControl1.TabIndex = 19
        Me.LabelControl1.Text = "* Leave stock code blank if ALL"
        '
        'FormBloombergAIM_FENNODEX_CAVC_Input
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(398, 218)
        Me.Controls.Add(Me.PnBody)
        Me.IconOptions.ShowIcon = False
        Me.Name = "FormBloombergAIM_FENNODEX_CAVC_Input"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CAVC Parameter Input"
        CType(Me.PnBody, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnBody.ResumeLayout(False)
        Me.PnBody.PerformLayout()
        CType(Me.CmbFundGroup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DvpSave, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PnBody As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblFundGrp As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbFundGroup As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblStockCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbStockCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents BtnGenerate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DvpSave As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
End Class
