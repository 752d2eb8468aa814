<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormCycleSequence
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormCycleSequence))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.GcCycleInformation = New DevExpress.XtraEditors.GroupControl()
        Me.PnFooter = New DevExpress.XtraEditors.PanelControl()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.cboEODLock = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LblLockEndDay = New DevExpress.XtraEditors.LabelControl()
        Me.cmbCurrSequence = New FendarenControls.FendarenLookUpEdit()
        Me.LblCurrentSequence = New DevExpress.XtraEditors.LabelControl()
        Me.cboSequence = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LblSequenceOption = New DevExpress.XtraEditors.LabelControl()
        Me.dtpLstLstBizDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblLLastBusinessDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpLstBizDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblLastBusinessDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpBizDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblBusinessDate = New DevExpress.XtraEditors.LabelControl()
        Me.CmbCycle = New FendarenControls.FendarenLookUpEdit()
        Me.LblCycle = New DevExpress.XtraEditors.LabelControl()
        Me.dvpCycle = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpCyc = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        CType(Me.GcCycleInformation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GcCycleInformation.SuspendLayout()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnFooter.SuspendLayout()
        CType(Me.cboEODLock.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCurrSequence.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSequence.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpLstLstBizDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpLstLstBizDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpLstBizDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpLstBizDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpBizDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpBizDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbCycle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpCycle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpCyc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GcCycleInformation
        '
        Me.GcCycleInformation.Controls.Add(Me.cboEODLock)
        Me.GcCycleInformation.Controls.Add(Me.LblLockEndDay)
        Me.GcCycleInformation.Controls.Add(Me.cmbCurrSequence)
        Me.GcCycleInformation.Controls.Add(Me.LblCurrentSequence)
        Me.GcCycleInformation.Controls.Add(Me.cboSequence)
        Me.GcCycleInformation.Controls.Add(Me.LblSequenceOption)
        Me.GcCycleInformation.Controls.Add(Me.dtpLstLstBizDate)
        Me.GcCycleInformation.Controls.Add(Me.LblLLastBusinessDate)
        Me.GcCycleInformation.Controls.Add(Me.dtpLstBizDate)
        Me.GcCycleInformation.Controls.Add(Me.LblLastBusinessDate)
        Me.GcCycleInformation.Controls.Add(Me.dtpBizDate)
        Me.GcCycleInformation.Controls.Add(Me.LblBusinessDate)
        Me.GcCycleInformation.Controls.Add(Me.CmbCycle)
        Me.GcCycleInformation.Controls.Add(Me.LblCycle)
        Me.GcCycleInformation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GcCycleInformation.Location = New System.Drawing.Point(0, 50)
        Me.GcCycleInformation.Name = "GcCycleInformation"
        Me.GcCycleInformation.Size = New System.Drawing.Size(484, 286)
        Me.GcCycleInformation.TabIndex = 49
        Me.GcCycleInformation.Text = "GcCycleInformation"
        '
        'PnFooter
        '
        Me.PnFooter.Controls.Add(Me.btnSave)
        Me.PnFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnFooter.Location = New System.Drawing.Point(0, 336)
        Me.PnFooter.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PnFooter.Name = "PnFooter"
        Me.PnFooter.Size = New System.Drawing.Size(484, 50)
        Me.PnFooter.TabIndex = 38
        '
        'btnSave
        '
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnSave.ImageOptions.Image = CType(resources.GetObject("btnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSave.Location = New System.Drawing.Point(375, 5)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(100, 40)
        ToolTipTitleItem1.Text = "Save"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Save Cycle Sequence."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.btnSave.SuperTip = SuperToolTip1
        Me.btnSave.TabIndex = 8
        Me.btnSave.Text = "btnSave"
        '
        'cboEODLock
        '
        Me.cboEODLock.Location = New System.Drawing.Point(241, 199)
        Me.cboEODLock.Name = "cboEODLock"
        Me.cboEODLock.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cboEODLock.Properties.Appearance.Options.UseBackColor = True
        Me.cboEODLock.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboEODLock.Properties.Items.AddRange(New Object() {"True", "False"})
        Me.cboEODLock.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboEODLock.Size = New System.Drawing.Size(125, 20)
        Me.cboEODLock.TabIndex = 7
        Me.cboEODLock.ToolTip = "Lock End of Day Process?"
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpCycle.SetValidationRule(Me.cboEODLock, ConditionValidationRule1)
        '
        'LblLockEndDay
        '
        Me.LblLockEndDay.Location = New System.Drawing.Point(102, 202)
        Me.LblLockEndDay.Name = "LblLockEndDay"
        Me.LblLockEndDay.Size = New System.Drawing.Size(71, 13)
        Me.LblLockEndDay.TabIndex = 37
        Me.LblLockEndDay.Text = "LblLockEndDay"
        '
        'cmbCurrSequence
        '
        Me.cmbCurrSequence.Location = New System.Drawing.Point(241, 170)
        Me.cmbCurrSequence.Name = "cmbCurrSequence"
        Me.cmbCurrSequence.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCurrSequence.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCurrSequence.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbCurrSequence.Properties.DropDownRows = 8
        Me.cmbCurrSequence.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbCurrSequence.Properties.HotTrackItems = False
        Me.cmbCurrSequence.Properties.NullText = ""
        Me.cmbCurrSequence.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbCurrSequence.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbCurrSequence.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCurrSequence.Size = New System.Drawing.Size(125, 20)
        Me.cmbCurrSequence.TabIndex = 6
        Me.cmbCurrSequence.ToolTip = "Please select the sequence"
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpCycle.SetValidationRule(Me.cmbCurrSequence, ConditionValidationRule2)
        '
        'LblCurrentSequence
        '
        Me.LblCurrentSequence.Location = New System.Drawing.Point(102, 173)
        Me.LblCurrentSequence.Name = "LblCurrentSequence"
        Me.LblCurrentSequence.Size = New System.Drawing.Size(97, 13)
        Me.LblCurrentSequence.TabIndex = 34
        Me.LblCurrentSequence.Text = "LblCurrentSequence"
        '
        'cboSequence
        '
        Me.cboSequence.Location = New System.Drawing.Point(241, 144)
        Me.cboSequence.Name = "cboSequence"
        Me.cboSequence.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cboSequence.Properties.Appearance.Options.UseBackColor = True
        Me.cboSequence.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboSequence.Properties.Items.AddRange(New Object() {"Sequence 1", "Sequence 2"})
        Me.cboSequence.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboSequence.Size = New System.Drawing.Size(125, 20)
        Me.cboSequence.TabIndex = 5
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpCycle.SetValidationRule(Me.cboSequence, ConditionValidationRule3)
        '
        'LblSequenceOption
        '
        Me.LblSequenceOption.Location = New System.Drawing.Point(102, 147)
        Me.LblSequenceOption.Name = "LblSequenceOption"
        Me.LblSequenceOption.Size = New System.Drawing.Size(92, 13)
        Me.LblSequenceOption.TabIndex = 32
        Me.LblSequenceOption.Text = "LblSequenceOption"
        '
        'dtpLstLstBizDate
        '
        Me.dtpLstLstBizDate.EditValue = Nothing
        Me.dtpLstLstBizDate.Location = New System.Drawing.Point(241, 118)
        Me.dtpLstLstBizDate.Name = "dtpLstLstBizDate"
        Me.dtpLstLstBizDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpLstLstBizDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpLstLstBizDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpLstLstBizDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpLstLstBizDate.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dtpLstLstBizDate.Size = New System.Drawing.Size(125, 20)
        Me.dtpLstLstBizDate.TabIndex = 4
        '
        'LblLLastBusinessDate
        '
        Me.LblLLastBusinessDate.Location = New System.Drawing.Point(102, 121)
        Me.LblLLastBusinessDate.Name = "LblLLastBusinessDate"
        Me.LblLLastBusinessDate.Size = New System.Drawing.Size(102, 13)
        Me.LblLLastBusinessDate.TabIndex = 30
        Me.LblLLastBusinessDate.Text = "LblLLastBusinessDate"
        '
        'dtpLstBizDate
        '
        Me.dtpLstBizDate.EditValue = Nothing
        Me.dtpLstBizDate.Location = New System.Drawing.Point(241, 92)
        Me.dtpLstBizDate.Name = "dtpLstBizDate"
        Me.dtpLstBizDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpLstBizDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpLstBizDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpLstBizDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpLstBizDate.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dtpLstBizDate.Size = New System.Drawing.Size(125, 20)
        Me.dtpLstBizDate.TabIndex = 3
        '
        'LblLastBusinessDate
        '
        Me.LblLastBusinessDate.Location = New System.Drawing.Point(102, 95)
        Me.LblLastBusinessDate.Name = "LblLastBusinessDate"
        Me.LblLastBusinessDate.Size = New System.Drawing.Size(97, 13)
        Me.LblLastBusinessDate.TabIndex = 28
        Me.LblLastBusinessDate.Text = "LblLastBusinessDate"
        '
        'dtpBizDate
        '
        Me.dtpBizDate.EditValue = Nothing
        Me.dtpBizDate.Location = New System.Drawing.Point(241, 66)
        Me.dtpBizDate.Name = "dtpBizDate"
        Me.dtpBizDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpBizDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpBizDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpBizDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpBizDate.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dtpBizDate.Size = New System.Drawing.Size(125, 20)
        Me.dtpBizDate.TabIndex = 2
        Me.dtpBizDate.ToolTip = "Please enter the Business Date"
        '
        'LblBusinessDate
        '
        Me.LblBusinessDate.Location = New System.Drawing.Point(102, 69)
        Me.LblBusinessDate.Name = "LblBusinessDate"
        Me.LblBusinessDate.Size = New System.Drawing.Size(77, 13)
        Me.LblBusinessDate.TabIndex = 26
        Me.LblBusinessDate.Text = "LblBusinessDate"
        '
        'CmbCycle
        '
        Me.CmbCycle.Location = New System.Drawing.Point(241, 40)
        Me.CmbCycle.Name = "CmbCycle"
        Me.CmbCycle.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbCycle.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCycle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbCycle.Properties.DropDownRows = 8
        Me.CmbCycle.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbCycle.Properties.HotTrackItems = False
        Me.CmbCycle.Properties.NullText = ""
        Me.CmbCycle.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbCycle.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbCycle.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCycle.Size = New System.Drawing.Size(100, 20)
        Me.CmbCycle.TabIndex = 1
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpCyc.SetValidationRule(Me.CmbCycle, ConditionValidationRule4)
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpCycle.SetValidationRule(Me.CmbCycle, ConditionValidationRule5)
        '
        'LblCycle
        '
        Me.LblCycle.Location = New System.Drawing.Point(102, 43)
        Me.LblCycle.Name = "LblCycle"
        Me.LblCycle.Size = New System.Drawing.Size(39, 13)
        Me.LblCycle.TabIndex = 0
        Me.LblCycle.Text = "LblCycle"
        '
        'dvpCycle
        '
        Me.dvpCycle.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'dvpCyc
        '
        Me.dvpCyc.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(484, 50)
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
        Me.PicHeader.EditValue = My.Resources.Resources.CycleSequence
        Me.PicHeader.Location = New System.Drawing.Point(25, 5)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(40, 40)
        Me.PicHeader.TabIndex = 0
        '
        'FormCycleSequence
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(484, 386)
        Me.Controls.Add(Me.GcCycleInformation)
        Me.Controls.Add(Me.PnFooter)
        Me.Controls.Add(Me.PnHeader)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FormCycleSequence"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormCycleSequence"
        CType(Me.GcCycleInformation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GcCycleInformation.ResumeLayout(False)
        Me.GcCycleInformation.PerformLayout()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnFooter.ResumeLayout(False)
        CType(Me.cboEODLock.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCurrSequence.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSequence.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpLstLstBizDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpLstLstBizDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpLstBizDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpLstBizDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpBizDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpBizDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCycle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpCycle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpCyc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GcCycleInformation As DevExpress.XtraEditors.GroupControl
    Friend WithEvents dtpLstLstBizDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LblLLastBusinessDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpLstBizDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LblLastBusinessDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpBizDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LblBusinessDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbCycle As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblCycle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblSequenceOption As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboSequence As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbCurrSequence As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblCurrentSequence As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dvpCycle As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents dvpCyc As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents cboEODLock As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LblLockEndDay As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PnFooter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
End Class
