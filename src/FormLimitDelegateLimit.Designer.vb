<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormLimitDelegateLimit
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
        Dim CompareAgainstControlValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.CompareAgainstControlValidationRule = New DevExpress.XtraEditors.DXErrorProvider.CompareAgainstControlValidationRule()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim CompareAgainstControlValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.CompareAgainstControlValidationRule = New DevExpress.XtraEditors.DXErrorProvider.CompareAgainstControlValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormLimitDelegateLimit))
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.DtEndDate = New DevExpress.XtraEditors.DateEdit()
        Me.DtStartDate = New DevExpress.XtraEditors.DateEdit()
        Me.PnFooter = New DevExpress.XtraEditors.PanelControl()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.GrpLimitDelegation = New DevExpress.XtraEditors.GroupControl()
        Me.CmbCAClass = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LblCompanyID = New DevExpress.XtraEditors.LabelControl()
        Me.CmbCompany = New FendarenControls.FendarenLookUpEdit()
        Me.LblCAClass = New DevExpress.XtraEditors.LabelControl()
        Me.LblStartDate = New DevExpress.XtraEditors.LabelControl()
        Me.LblDelegationAmt = New DevExpress.XtraEditors.LabelControl()
        Me.LblEndDate = New DevExpress.XtraEditors.LabelControl()
        Me.TxtLimit = New DevExpress.XtraEditors.TextEdit()
        Me.CmbUser = New FendarenControls.FendarenLookUpEdit()
        Me.LblUser = New DevExpress.XtraEditors.LabelControl()
        Me.DvpSave = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.DvpDate = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        CType(Me.DtEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtEndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtStartDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnFooter.SuspendLayout()
        CType(Me.GrpLimitDelegation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpLimitDelegation.SuspendLayout()
        CType(Me.CmbCAClass.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbCompany.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtLimit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbUser.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DvpSave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DvpDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DtEndDate
        '
        Me.DtEndDate.EditValue = Nothing
        Me.DtEndDate.Location = New System.Drawing.Point(206, 95)
        Me.DtEndDate.Name = "DtEndDate"
        Me.DtEndDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DtEndDate.Properties.Appearance.Options.UseBackColor = True
        Me.DtEndDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtEndDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtEndDate.Size = New System.Drawing.Size(100, 20)
        Me.DtEndDate.TabIndex = 2
        CompareAgainstControlValidationRule1.CompareControlOperator = DevExpress.XtraEditors.DXErrorProvider.CompareControlOperator.GreaterOrEqual
        CompareAgainstControlValidationRule1.Control = Me.DtStartDate
        CompareAgainstControlValidationRule1.ErrorText = "End Date Must Greater Than Start Date"
        Me.DvpDate.SetValidationRule(Me.DtEndDate, CompareAgainstControlValidationRule1)
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.DvpSave.SetValidationRule(Me.DtEndDate, ConditionValidationRule1)
        '
        'DtStartDate
        '
        Me.DtStartDate.EditValue = Nothing
        Me.DtStartDate.Location = New System.Drawing.Point(206, 69)
        Me.DtStartDate.Name = "DtStartDate"
        Me.DtStartDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DtStartDate.Properties.Appearance.Options.UseBackColor = True
        Me.DtStartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtStartDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtStartDate.Size = New System.Drawing.Size(100, 20)
        Me.DtStartDate.TabIndex = 1
        CompareAgainstControlValidationRule2.CompareControlOperator = DevExpress.XtraEditors.DXErrorProvider.CompareControlOperator.LessOrEqual
        CompareAgainstControlValidationRule2.Control = Me.DtEndDate
        CompareAgainstControlValidationRule2.ErrorText = "Start Date Must Less Than End Date."
        Me.DvpDate.SetValidationRule(Me.DtStartDate, CompareAgainstControlValidationRule2)
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.DvpSave.SetValidationRule(Me.DtStartDate, ConditionValidationRule2)
        '
        'PnFooter
        '
        Me.PnFooter.Controls.Add(Me.BtnSave)
        Me.PnFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnFooter.Location = New System.Drawing.Point(0, 286)
        Me.PnFooter.Name = "PnFooter"
        Me.PnFooter.Size = New System.Drawing.Size(434, 50)
        Me.PnFooter.TabIndex = 64
        '
        'BtnSave
        '
        Me.BtnSave.ImageOptions.Image = CType(resources.GetObject("BtnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSave.Location = New System.Drawing.Point(329, 5)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(100, 40)
        Me.BtnSave.TabIndex = 6
        Me.BtnSave.Text = "BtnSave"
        '
        'GrpLimitDelegation
        '
        Me.GrpLimitDelegation.Controls.Add(Me.CmbCAClass)
        Me.GrpLimitDelegation.Controls.Add(Me.LblCompanyID)
        Me.GrpLimitDelegation.Controls.Add(Me.CmbCompany)
        Me.GrpLimitDelegation.Controls.Add(Me.LblCAClass)
        Me.GrpLimitDelegation.Controls.Add(Me.DtEndDate)
        Me.GrpLimitDelegation.Controls.Add(Me.DtStartDate)
        Me.GrpLimitDelegation.Controls.Add(Me.LblStartDate)
        Me.GrpLimitDelegation.Controls.Add(Me.LblDelegationAmt)
        Me.GrpLimitDelegation.Controls.Add(Me.LblEndDate)
        Me.GrpLimitDelegation.Controls.Add(Me.TxtLimit)
        Me.GrpLimitDelegation.Controls.Add(Me.CmbUser)
        Me.GrpLimitDelegation.Controls.Add(Me.LblUser)
        Me.GrpLimitDelegation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpLimitDelegation.Location = New System.Drawing.Point(0, 50)
        Me.GrpLimitDelegation.Name = "GrpLimitDelegation"
        Me.GrpLimitDelegation.Size = New System.Drawing.Size(434, 236)
        Me.GrpLimitDelegation.TabIndex = 65
        Me.GrpLimitDelegation.Text = "GrpLimitDelegation"
        '
        'CmbCAClass
        '
        Me.CmbCAClass.Location = New System.Drawing.Point(206, 121)
        Me.CmbCAClass.Name = "CmbCAClass"
        Me.CmbCAClass.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbCAClass.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCAClass.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbCAClass.Properties.Items.AddRange(New Object() {"BND", "CSH", "EQT", "GG", "MMO"})
        Me.CmbCAClass.Size = New System.Drawing.Size(150, 20)
        Me.CmbCAClass.TabIndex = 3
        '
        'LblCompanyID
        '
        Me.LblCompanyID.Location = New System.Drawing.Point(69, 150)
        Me.LblCompanyID.Name = "LblCompanyID"
        Me.LblCompanyID.Size = New System.Drawing.Size(69, 13)
        Me.LblCompanyID.TabIndex = 13
        Me.LblCompanyID.Text = "LblCompanyID"
        '
        'CmbCompany
        '
        Me.CmbCompany.Location = New System.Drawing.Point(206, 147)
        Me.CmbCompany.Name = "CmbCompany"
        Me.CmbCompany.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbCompany.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCompany.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbCompany.Properties.DropDownRows = 8
        Me.CmbCompany.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbCompany.Properties.HotTrackItems = False
        Me.CmbCompany.Properties.NullText = ""
        Me.CmbCompany.Properties.PopupWidth = 350
        Me.CmbCompany.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbCompany.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.CmbCompany.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCompany.Size = New System.Drawing.Size(150, 20)
        Me.CmbCompany.TabIndex = 4
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.DvpSave.SetValidationRule(Me.CmbCompany, ConditionValidationRule3)
        '
        'LblCAClass
        '
        Me.LblCAClass.Location = New System.Drawing.Point(69, 124)
        Me.LblCAClass.Name = "LblCAClass"
        Me.LblCAClass.Size = New System.Drawing.Size(52, 13)
        Me.LblCAClass.TabIndex = 11
        Me.LblCAClass.Text = "LblCAClass"
        '
        'LblStartDate
        '
        Me.LblStartDate.Location = New System.Drawing.Point(69, 72)
        Me.LblStartDate.Name = "LblStartDate"
        Me.LblStartDate.Size = New System.Drawing.Size(60, 13)
        Me.LblStartDate.TabIndex = 9
        Me.LblStartDate.Text = "LblStartDate"
        '
        'LblDelegationAmt
        '
        Me.LblDelegationAmt.Location = New System.Drawing.Point(69, 176)
        Me.LblDelegationAmt.Name = "LblDelegationAmt"
        Me.LblDelegationAmt.Size = New System.Drawing.Size(83, 13)
        Me.LblDelegationAmt.TabIndex = 7
        Me.LblDelegationAmt.Text = "LblDelegationAmt"
        '
        'LblEndDate
        '
        Me.LblEndDate.Location = New System.Drawing.Point(69, 98)
        Me.LblEndDate.Name = "LblEndDate"
        Me.LblEndDate.Size = New System.Drawing.Size(54, 13)
        Me.LblEndDate.TabIndex = 6
        Me.LblEndDate.Text = "LblEndDate"
        '
        'TxtLimit
        '
        Me.TxtLimit.Enabled = False
        Me.TxtLimit.Location = New System.Drawing.Point(206, 173)
        Me.TxtLimit.Name = "TxtLimit"
        Me.TxtLimit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TxtLimit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtLimit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TxtLimit.Size = New System.Drawing.Size(150, 20)
        Me.TxtLimit.TabIndex = 5
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.Greater
        ConditionValidationRule4.ErrorText = "This value is not valid"
        ConditionValidationRule4.Value1 = "0"
        Me.DvpSave.SetValidationRule(Me.TxtLimit, ConditionValidationRule4)
        '
        'CmbUser
        '
        Me.CmbUser.Location = New System.Drawing.Point(206, 43)
        Me.CmbUser.Name = "CmbUser"
        Me.CmbUser.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbUser.Properties.Appearance.Options.UseBackColor = True
        Me.CmbUser.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbUser.Properties.DropDownRows = 8
        Me.CmbUser.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbUser.Properties.HotTrackItems = False
        Me.CmbUser.Properties.NullText = ""
        Me.CmbUser.Properties.PopupWidth = 350
        Me.CmbUser.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbUser.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.CmbUser.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbUser.Size = New System.Drawing.Size(150, 20)
        Me.CmbUser.TabIndex = 0
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.DvpSave.SetValidationRule(Me.CmbUser, ConditionValidationRule5)
        '
        'LblUser
        '
        Me.LblUser.Location = New System.Drawing.Point(69, 46)
        Me.LblUser.Name = "LblUser"
        Me.LblUser.Size = New System.Drawing.Size(35, 13)
        Me.LblUser.TabIndex = 4
        Me.LblUser.Text = "LblUser"
        '
        'DvpSave
        '
        Me.DvpSave.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'DvpDate
        '
        Me.DvpDate.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(434, 50)
        Me.PnHeader.TabIndex = 66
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
        Me.PicHeader.EditValue = resources.GetObject("PicHeader.EditValue")
        Me.PicHeader.Location = New System.Drawing.Point(25, 5)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(40, 40)
        Me.PicHeader.TabIndex = 0
        '
        'FormLimitDelegateLimit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(434, 336)
        Me.Controls.Add(Me.GrpLimitDelegation)
        Me.Controls.Add(Me.PnHeader)
        Me.Controls.Add(Me.PnFooter)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FormLimitDelegateLimit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormLimitDelegateLimit"
        CType(Me.DtEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtEndDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtStartDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnFooter.ResumeLayout(False)
        CType(Me.GrpLimitDelegation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpLimitDelegation.ResumeLayout(False)
        Me.GrpLimitDelegation.PerformLayout()
        CType(Me.CmbCAClass.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCompany.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtLimit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbUser.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DvpSave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DvpDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PnFooter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GrpLimitDelegation As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LblStartDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblDelegationAmt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblEndDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbUser As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblUser As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtLimit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DtEndDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents DtStartDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LblCAClass As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DvpSave As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents LblCompanyID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbCompany As FendarenControls.FendarenLookUpEdit
    Friend WithEvents DvpDate As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents CmbCAClass As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
End Class
