<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormRAAMLCompositeRule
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
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRAAMLCompositeRule))
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.grpAMLCompositeRule = New DevExpress.XtraEditors.GroupControl()
        Me.txtDescription = New DevExpress.XtraEditors.TextEdit()
        Me.MemoEdit1 = New DevExpress.XtraEditors.MemoEdit()
        Me.chkIsActive = New DevExpress.XtraEditors.CheckEdit()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.BtnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.txtCompositeRuleCode = New DevExpress.XtraEditors.TextEdit()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dvpAMLCompositeRule = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpAMLCompositeRule, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpAMLCompositeRule.SuspendLayout()
        CType(Me.txtDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MemoEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIsActive.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.txtCompositeRuleCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpAMLCompositeRule, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(548, 54)
        Me.PnHeader.TabIndex = 80
        '
        'LblTitle
        '
        Me.LblTitle.Location = New System.Drawing.Point(87, 18)
        Me.LblTitle.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(41, 16)
        Me.LblTitle.TabIndex = 3
        Me.LblTitle.Text = "LblTitle"
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = My.Resources.Resources.Derivative_Benchmark
        Me.PicHeader.Location = New System.Drawing.Point(29, 6)
        Me.PicHeader.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(47, 49)
        Me.PicHeader.TabIndex = 0
        '
        'grpAMLCompositeRule
        '
        Me.grpAMLCompositeRule.Controls.Add(Me.txtDescription)
        Me.grpAMLCompositeRule.Controls.Add(Me.MemoEdit1)
        Me.grpAMLCompositeRule.Controls.Add(Me.chkIsActive)
        Me.grpAMLCompositeRule.Controls.Add(Me.Label10)
        Me.grpAMLCompositeRule.Controls.Add(Me.PanelControl1)
        Me.grpAMLCompositeRule.Controls.Add(Me.txtCompositeRuleCode)
        Me.grpAMLCompositeRule.Controls.Add(Me.Label3)
        Me.grpAMLCompositeRule.Controls.Add(Me.Label2)
        Me.grpAMLCompositeRule.Controls.Add(Me.Label1)
        Me.grpAMLCompositeRule.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpAMLCompositeRule.Location = New System.Drawing.Point(0, 54)
        Me.grpAMLCompositeRule.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grpAMLCompositeRule.Name = "grpAMLCompositeRule"
        Me.grpAMLCompositeRule.Size = New System.Drawing.Size(548, 351)
        Me.grpAMLCompositeRule.TabIndex = 81
        Me.grpAMLCompositeRule.Text = "AML Rules Combination"
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(221, 67)
        Me.txtDescription.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtDescription.Properties.Appearance.Options.UseBackColor = True
        Me.txtDescription.Properties.MaxLength = 20
        Me.txtDescription.Size = New System.Drawing.Size(308, 22)
        ToolTipTitleItem1.Text = "Composite Rule Code"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Please Key In Composite Rule Code"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.txtDescription.SuperTip = SuperToolTip1
        Me.txtDescription.TabIndex = 22
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpAMLCompositeRule.SetValidationRule(Me.txtDescription, ConditionValidationRule1)
        '
        'MemoEdit1
        '
        Me.MemoEdit1.Location = New System.Drawing.Point(221, 97)
        Me.MemoEdit1.Name = "MemoEdit1"
        Me.MemoEdit1.Size = New System.Drawing.Size(308, 141)
        Me.MemoEdit1.TabIndex = 21
        '
        'chkIsActive
        '
        Me.chkIsActive.Location = New System.Drawing.Point(221, 253)
        Me.chkIsActive.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.chkIsActive.Name = "chkIsActive"
        Me.chkIsActive.Properties.Caption = "Active"
        Me.chkIsActive.Size = New System.Drawing.Size(87, 21)
        Me.chkIsActive.TabIndex = 20
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(48, 255)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(60, 16)
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "IsActive :"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.BtnOK)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(2, 290)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(544, 59)
        Me.PanelControl1.TabIndex = 7
        '
        'BtnOK
        '
        Me.BtnOK.ImageOptions.Image = CType(resources.GetObject("BtnOK.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnOK.Location = New System.Drawing.Point(424, 6)
        Me.BtnOK.LookAndFeel.SkinName = "Money Twins"
        Me.BtnOK.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.BtnOK.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(117, 49)
        ToolTipTitleItem2.Text = "Save"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Click To Save Issuer."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.BtnOK.SuperTip = SuperToolTip2
        Me.BtnOK.TabIndex = 6
        Me.BtnOK.Text = "&Save"
        '
        'txtCompositeRuleCode
        '
        Me.txtCompositeRuleCode.Location = New System.Drawing.Point(221, 37)
        Me.txtCompositeRuleCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtCompositeRuleCode.Name = "txtCompositeRuleCode"
        Me.txtCompositeRuleCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtCompositeRuleCode.Properties.Appearance.Options.UseBackColor = True
        Me.txtCompositeRuleCode.Properties.MaxLength = 20
        Me.txtCompositeRuleCode.Size = New System.Drawing.Size(308, 22)
        ToolTipTitleItem3.Text = "Composite Rule Code"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Please Key In Composite Rule Code"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.txtCompositeRuleCode.SuperTip = SuperToolTip3
        Me.txtCompositeRuleCode.TabIndex = 0
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpAMLCompositeRule.SetValidationRule(Me.txtCompositeRuleCode, ConditionValidationRule2)
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(48, 99)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(122, 16)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Rules Combination :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(48, 70)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(79, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Description :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(48, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(138, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Composite Rule Code :"
        '
        'dvpAMLCompositeRule
        '
        '
        'FormRAAMLCompositeRule
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(548, 405)
        Me.Controls.Add(Me.grpAMLCompositeRule)
        Me.Controls.Add(Me.PnHeader)
        Me.IconOptions.Image = My.Resources.Resources.Fendaren_Company_Diamond
        Me.Name = "FormRAAMLCompositeRule"
        Me.Text = "AML Rules Combination"
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpAMLCompositeRule, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpAMLCompositeRule.ResumeLayout(False)
        Me.grpAMLCompositeRule.PerformLayout()
        CType(Me.txtDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MemoEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIsActive.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.txtCompositeRuleCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpAMLCompositeRule, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents grpAMLCompositeRule As DevExpress.XtraEditors.GroupControl
    Friend WithEvents chkIsActive As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Label10 As Label
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtCompositeRuleCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents dvpAMLCompositeRule As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents MemoEdit1 As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents txtDescription As DevExpress.XtraEditors.TextEdit
End Class
