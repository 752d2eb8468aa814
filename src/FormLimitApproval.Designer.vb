<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormLimitApproval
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
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormLimitApproval))
        Me.GrpLimitTransaction = New DevExpress.XtraEditors.GroupControl()
        Me.CmbCAClass = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LblCompany = New DevExpress.XtraEditors.LabelControl()
        Me.CmbCompany = New FendarenControls.FendarenLookUpEdit()
        Me.LblActive = New DevExpress.XtraEditors.LabelControl()
        Me.ChkActive = New DevExpress.XtraEditors.CheckEdit()
        Me.LblLimit = New DevExpress.XtraEditors.LabelControl()
        Me.TxtLimit = New DevExpress.XtraEditors.TextEdit()
        Me.LblCAClass = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.dvpSave = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        CType(Me.GrpLimitTransaction, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpLimitTransaction.SuspendLayout()
        CType(Me.CmbCAClass.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbCompany.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkActive.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtLimit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.dvpSave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrpLimitTransaction
        '
        Me.GrpLimitTransaction.Controls.Add(Me.CmbCAClass)
        Me.GrpLimitTransaction.Controls.Add(Me.LblCompany)
        Me.GrpLimitTransaction.Controls.Add(Me.CmbCompany)
        Me.GrpLimitTransaction.Controls.Add(Me.LblActive)
        Me.GrpLimitTransaction.Controls.Add(Me.ChkActive)
        Me.GrpLimitTransaction.Controls.Add(Me.LblLimit)
        Me.GrpLimitTransaction.Controls.Add(Me.TxtLimit)
        Me.GrpLimitTransaction.Controls.Add(Me.LblCAClass)
        Me.GrpLimitTransaction.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpLimitTransaction.Location = New System.Drawing.Point(0, 50)
        Me.GrpLimitTransaction.Name = "GrpLimitTransaction"
        Me.GrpLimitTransaction.Size = New System.Drawing.Size(434, 186)
        Me.GrpLimitTransaction.TabIndex = 62
        Me.GrpLimitTransaction.Text = "GrpLimitTransaction"
        '
        'CmbCAClass
        '
        Me.CmbCAClass.Location = New System.Drawing.Point(206, 46)
        Me.CmbCAClass.Name = "CmbCAClass"
        Me.CmbCAClass.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbCAClass.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCAClass.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbCAClass.Properties.Items.AddRange(New Object() {"BND", "CSH", "EQT", "GG", "MMO"})
        Me.CmbCAClass.Size = New System.Drawing.Size(150, 20)
        Me.CmbCAClass.TabIndex = 0
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.CmbCAClass, ConditionValidationRule1)
        '
        'LblCompany
        '
        Me.LblCompany.Location = New System.Drawing.Point(69, 75)
        Me.LblCompany.Name = "LblCompany"
        Me.LblCompany.Size = New System.Drawing.Size(58, 13)
        Me.LblCompany.TabIndex = 9
        Me.LblCompany.Text = "LblCompany"
        '
        'CmbCompany
        '
        Me.CmbCompany.Location = New System.Drawing.Point(206, 72)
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
        Me.CmbCompany.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbCompany.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCompany.Size = New System.Drawing.Size(150, 20)
        Me.CmbCompany.TabIndex = 1
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.CmbCompany, ConditionValidationRule2)
        '
        'LblActive
        '
        Me.LblActive.Location = New System.Drawing.Point(69, 127)
        Me.LblActive.Name = "LblActive"
        Me.LblActive.Size = New System.Drawing.Size(43, 13)
        Me.LblActive.TabIndex = 7
        Me.LblActive.Text = "LblActive"
        '
        'ChkActive
        '
        Me.ChkActive.Location = New System.Drawing.Point(206, 124)
        Me.ChkActive.Name = "ChkActive"
        Me.ChkActive.Properties.Caption = ""
        Me.ChkActive.Size = New System.Drawing.Size(22, 19)
        Me.ChkActive.TabIndex = 6
        '
        'LblLimit
        '
        Me.LblLimit.Location = New System.Drawing.Point(69, 101)
        Me.LblLimit.Name = "LblLimit"
        Me.LblLimit.Size = New System.Drawing.Size(34, 13)
        Me.LblLimit.TabIndex = 6
        Me.LblLimit.Text = "LblLimit"
        '
        'TxtLimit
        '
        Me.TxtLimit.Location = New System.Drawing.Point(206, 98)
        Me.TxtLimit.Name = "TxtLimit"
        Me.TxtLimit.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtLimit.Properties.Appearance.Options.UseBackColor = True
        Me.TxtLimit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TxtLimit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtLimit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TxtLimit.Size = New System.Drawing.Size(150, 20)
        Me.TxtLimit.TabIndex = 2
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.TxtLimit, ConditionValidationRule3)
        '
        'LblCAClass
        '
        Me.LblCAClass.Location = New System.Drawing.Point(69, 49)
        Me.LblCAClass.Name = "LblCAClass"
        Me.LblCAClass.Size = New System.Drawing.Size(52, 13)
        Me.LblCAClass.TabIndex = 4
        Me.LblCAClass.Text = "LblCAClass"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.BtnSave)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 236)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(434, 50)
        Me.PanelControl1.TabIndex = 63
        '
        'BtnSave
        '
        Me.BtnSave.ImageOptions.Image = CType(resources.GetObject("BtnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSave.Location = New System.Drawing.Point(329, 5)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(100, 40)
        Me.BtnSave.TabIndex = 7
        Me.BtnSave.Text = "BtnSave"
        '
        'dvpSave
        '
        Me.dvpSave.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(434, 50)
        Me.PnHeader.TabIndex = 64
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
        'FormLimitApproval
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(434, 286)
        Me.Controls.Add(Me.GrpLimitTransaction)
        Me.Controls.Add(Me.PnHeader)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FormLimitApproval"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormLimitApproval"
        CType(Me.GrpLimitTransaction, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpLimitTransaction.ResumeLayout(False)
        Me.GrpLimitTransaction.PerformLayout()
        CType(Me.CmbCAClass.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCompany.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkActive.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtLimit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.dvpSave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GrpLimitTransaction As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LblCompany As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbCompany As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblActive As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ChkActive As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LblLimit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtLimit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblCAClass As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dvpSave As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents CmbCAClass As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
End Class
