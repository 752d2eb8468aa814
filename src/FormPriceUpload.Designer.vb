<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormPriceUpload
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormPriceUpload))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule7 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.grpPriceUpload = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbUseFlag = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbSequence = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbCycle = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbActive = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbProcess = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPath = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtFunctionName = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.dvpPriceUpload = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.grpPriceUpload, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpPriceUpload.SuspendLayout()
        CType(Me.cmbUseFlag.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSequence.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCycle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbActive.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbProcess.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPath.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFunctionName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpPriceUpload, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.btnSave)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 286)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(494, 50)
        Me.PanelControl1.TabIndex = 49
        '
        'btnSave
        '
        Me.btnSave.ImageOptions.Image = CType(resources.GetObject("btnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSave.Location = New System.Drawing.Point(389, 6)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(100, 40)
        ToolTipTitleItem1.Text = "Save"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Click To Save Current Price Upload Source."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.btnSave.SuperTip = SuperToolTip1
        Me.btnSave.TabIndex = 7
        Me.btnSave.Text = "&Save"
        '
        'grpPriceUpload
        '
        Me.grpPriceUpload.Controls.Add(Me.LabelControl7)
        Me.grpPriceUpload.Controls.Add(Me.cmbUseFlag)
        Me.grpPriceUpload.Controls.Add(Me.LabelControl5)
        Me.grpPriceUpload.Controls.Add(Me.cmbSequence)
        Me.grpPriceUpload.Controls.Add(Me.cmbCycle)
        Me.grpPriceUpload.Controls.Add(Me.LabelControl4)
        Me.grpPriceUpload.Controls.Add(Me.cmbActive)
        Me.grpPriceUpload.Controls.Add(Me.LabelControl3)
        Me.grpPriceUpload.Controls.Add(Me.cmbProcess)
        Me.grpPriceUpload.Controls.Add(Me.LabelControl2)
        Me.grpPriceUpload.Controls.Add(Me.txtPath)
        Me.grpPriceUpload.Controls.Add(Me.LabelControl1)
        Me.grpPriceUpload.Controls.Add(Me.txtFunctionName)
        Me.grpPriceUpload.Controls.Add(Me.LabelControl6)
        Me.grpPriceUpload.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpPriceUpload.Location = New System.Drawing.Point(0, 50)
        Me.grpPriceUpload.Name = "grpPriceUpload"
        Me.grpPriceUpload.Size = New System.Drawing.Size(494, 236)
        Me.grpPriceUpload.TabIndex = 50
        Me.grpPriceUpload.Text = "fPrice Upload Information"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(49, 168)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(49, 13)
        Me.LabelControl7.TabIndex = 65
        Me.LabelControl7.Text = "fUse Flag:"
        '
        'cmbUseFlag
        '
        Me.cmbUseFlag.Location = New System.Drawing.Point(167, 165)
        Me.cmbUseFlag.Name = "cmbUseFlag"
        Me.cmbUseFlag.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbUseFlag.Properties.Appearance.Options.UseBackColor = True
        Me.cmbUseFlag.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbUseFlag.Properties.Items.AddRange(New Object() {"0", "1"})
        Me.cmbUseFlag.Size = New System.Drawing.Size(150, 20)
        ToolTipTitleItem2.Text = "fUse Flag"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "fPlease Select Use Flag."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.cmbUseFlag.SuperTip = SuperToolTip2
        Me.cmbUseFlag.TabIndex = 5
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpPriceUpload.SetValidationRule(Me.cmbUseFlag, ConditionValidationRule1)
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(49, 142)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(55, 13)
        Me.LabelControl5.TabIndex = 63
        Me.LabelControl5.Text = "fSequence:"
        '
        'cmbSequence
        '
        Me.cmbSequence.Location = New System.Drawing.Point(167, 139)
        Me.cmbSequence.Name = "cmbSequence"
        Me.cmbSequence.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbSequence.Properties.Appearance.Options.UseBackColor = True
        Me.cmbSequence.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSequence.Properties.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5"})
        Me.cmbSequence.Size = New System.Drawing.Size(150, 20)
        ToolTipTitleItem3.Text = "fSequence"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "fPlease Select Sequence."
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.cmbSequence.SuperTip = SuperToolTip3
        Me.cmbSequence.TabIndex = 4
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpPriceUpload.SetValidationRule(Me.cmbSequence, ConditionValidationRule5)
        '
        'cmbCycle
        '
        Me.cmbCycle.Location = New System.Drawing.Point(167, 87)
        Me.cmbCycle.Name = "cmbCycle"
        Me.cmbCycle.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCycle.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCycle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCycle.Properties.Items.AddRange(New Object() {"0 - Cycle 1", "1 - Cycle 2"})
        Me.cmbCycle.Size = New System.Drawing.Size(150, 20)
        ToolTipTitleItem4.Text = "Cycle"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Please Select Cycle."
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.cmbCycle.SuperTip = SuperToolTip4
        Me.cmbCycle.TabIndex = 2
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.dvpPriceUpload.SetValidationRule(Me.cmbCycle, ConditionValidationRule6)
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(49, 194)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(38, 13)
        Me.LabelControl4.TabIndex = 60
        Me.LabelControl4.Text = "fActive:"
        '
        'cmbActive
        '
        Me.cmbActive.Location = New System.Drawing.Point(167, 191)
        Me.cmbActive.Name = "cmbActive"
        Me.cmbActive.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbActive.Properties.Appearance.Options.UseBackColor = True
        Me.cmbActive.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbActive.Properties.Items.AddRange(New Object() {"0 - Active", "1 - Inactive"})
        Me.cmbActive.Size = New System.Drawing.Size(150, 20)
        ToolTipTitleItem5.Text = "Active"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "fPlease Set The Price Upload Source Active Or Unactive."
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.cmbActive.SuperTip = SuperToolTip5
        Me.cmbActive.TabIndex = 6
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpPriceUpload.SetValidationRule(Me.cmbActive, ConditionValidationRule2)
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(49, 116)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(45, 13)
        Me.LabelControl3.TabIndex = 58
        Me.LabelControl3.Text = "fProcess:"
        '
        'cmbProcess
        '
        Me.cmbProcess.Location = New System.Drawing.Point(167, 113)
        Me.cmbProcess.Name = "cmbProcess"
        Me.cmbProcess.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbProcess.Properties.Appearance.Options.UseBackColor = True
        Me.cmbProcess.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbProcess.Properties.Items.AddRange(New Object() {"0 - Abort", "1 - Skip This Process & Continue", "2 - Skip All Process"})
        Me.cmbProcess.Size = New System.Drawing.Size(150, 20)
        ToolTipTitleItem6.Text = "Process"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Please Select Type of Process."
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.cmbProcess.SuperTip = SuperToolTip6
        Me.cmbProcess.TabIndex = 3
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpPriceUpload.SetValidationRule(Me.cmbProcess, ConditionValidationRule3)
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(49, 90)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(34, 13)
        Me.LabelControl2.TabIndex = 56
        Me.LabelControl2.Text = "fCycle:"
        '
        'txtPath
        '
        Me.txtPath.Location = New System.Drawing.Point(167, 61)
        Me.txtPath.Name = "txtPath"
        Me.txtPath.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtPath.Properties.Appearance.Options.UseBackColor = True
        Me.txtPath.Size = New System.Drawing.Size(275, 20)
        ToolTipTitleItem7.Text = "fPath"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "fPlease Enter The Upload Path."
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.txtPath.SuperTip = SuperToolTip7
        Me.txtPath.TabIndex = 1
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpPriceUpload.SetValidationRule(Me.txtPath, ConditionValidationRule4)
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(49, 64)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl1.TabIndex = 53
        Me.LabelControl1.Text = "fUpload Path:"
        '
        'txtFunctionName
        '
        Me.txtFunctionName.Location = New System.Drawing.Point(167, 35)
        Me.txtFunctionName.Name = "txtFunctionName"
        Me.txtFunctionName.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtFunctionName.Properties.Appearance.Options.UseBackColor = True
        Me.txtFunctionName.Size = New System.Drawing.Size(150, 20)
        ToolTipTitleItem8.Text = "fFunction Name"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "fKey in Function Name."
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.txtFunctionName.SuperTip = SuperToolTip8
        Me.txtFunctionName.TabIndex = 0
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not valid"
        Me.dvpPriceUpload.SetValidationRule(Me.txtFunctionName, ConditionValidationRule7)
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(49, 38)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(79, 13)
        Me.LabelControl6.TabIndex = 52
        Me.LabelControl6.Text = "fFunction Name:"
        '
        'dvpPriceUpload
        '
        Me.dvpPriceUpload.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(494, 50)
        Me.PnHeader.TabIndex = 63
        '
        'LblTitle
        '
        Me.LblTitle.Location = New System.Drawing.Point(75, 15)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(33, 13)
        Me.LblTitle.TabIndex = 3
        Me.LblTitle.Text = "LblTitle"
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = My.Resources.Resources.PriceUpload
        Me.PicHeader.Location = New System.Drawing.Point(25, 5)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(40, 40)
        Me.PicHeader.TabIndex = 0
        '
        'FormPriceUpload
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(494, 336)
        Me.Controls.Add(Me.grpPriceUpload)
        Me.Controls.Add(Me.PnHeader)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FormPriceUpload"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Price Upload Source"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.grpPriceUpload, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpPriceUpload.ResumeLayout(False)
        Me.grpPriceUpload.PerformLayout()
        CType(Me.cmbUseFlag.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSequence.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCycle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbActive.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbProcess.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPath.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFunctionName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpPriceUpload, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents grpPriceUpload As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbActive As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbProcess As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPath As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtFunctionName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dvpPriceUpload As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbSequence As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbCycle As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbUseFlag As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
End Class
