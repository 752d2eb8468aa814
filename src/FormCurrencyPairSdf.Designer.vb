<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormCurrencyPairSdf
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
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormCurrencyPairSdf))
        Me.dvpCurrencyPair = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.cmbQuoteCurrency = New FendarenControls.FendarenLookUpEdit()
        Me.cmbBaseCurrency = New FendarenControls.FendarenLookUpEdit()
        Me.txtDescription = New DevExpress.XtraEditors.TextEdit()
        Me.lblDescription = New DevExpress.XtraEditors.LabelControl()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.lblQuoteCurrency = New DevExpress.XtraEditors.LabelControl()
        Me.lblBaseCurrency = New DevExpress.XtraEditors.LabelControl()
        Me.lblCurrencyPair = New DevExpress.XtraEditors.LabelControl()
        Me.grpCurrencyPairInfo = New DevExpress.XtraEditors.GroupControl()
        Me.PnFooter = New DevExpress.XtraEditors.PanelControl()
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        CType(Me.dvpCurrencyPair, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbQuoteCurrency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBaseCurrency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpCurrencyPairInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpCurrencyPairInfo.SuspendLayout()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnFooter.SuspendLayout()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmbQuoteCurrency
        '
        Me.cmbQuoteCurrency.Location = New System.Drawing.Point(182, 67)
        Me.cmbQuoteCurrency.Name = "cmbQuoteCurrency"
        Me.cmbQuoteCurrency.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbQuoteCurrency.Properties.Appearance.Options.UseBackColor = True
        Me.cmbQuoteCurrency.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus)})
        Me.cmbQuoteCurrency.Properties.DropDownRows = 8
        Me.cmbQuoteCurrency.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbQuoteCurrency.Properties.HotTrackItems = False
        Me.cmbQuoteCurrency.Properties.NullText = ""
        Me.cmbQuoteCurrency.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbQuoteCurrency.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbQuoteCurrency.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbQuoteCurrency.Size = New System.Drawing.Size(150, 20)
        Me.cmbQuoteCurrency.TabIndex = 2
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpCurrencyPair.SetValidationRule(Me.cmbQuoteCurrency, ConditionValidationRule1)
        '
        'cmbBaseCurrency
        '
        Me.cmbBaseCurrency.Location = New System.Drawing.Point(182, 41)
        Me.cmbBaseCurrency.Name = "cmbBaseCurrency"
        Me.cmbBaseCurrency.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbBaseCurrency.Properties.Appearance.Options.UseBackColor = True
        Me.cmbBaseCurrency.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus)})
        Me.cmbBaseCurrency.Properties.DropDownRows = 8
        Me.cmbBaseCurrency.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbBaseCurrency.Properties.HotTrackItems = False
        Me.cmbBaseCurrency.Properties.NullText = ""
        Me.cmbBaseCurrency.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbBaseCurrency.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbBaseCurrency.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbBaseCurrency.Size = New System.Drawing.Size(150, 20)
        Me.cmbBaseCurrency.TabIndex = 1
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpCurrencyPair.SetValidationRule(Me.cmbBaseCurrency, ConditionValidationRule2)
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(182, 93)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(292, 20)
        Me.txtDescription.TabIndex = 4
        '
        'lblDescription
        '
        Me.lblDescription.Location = New System.Drawing.Point(24, 96)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(63, 13)
        Me.lblDescription.TabIndex = 86
        Me.lblDescription.Text = "lblDescription"
        '
        'btnSave
        '
        Me.btnSave.ImageOptions.Image = CType(resources.GetObject("btnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSave.Location = New System.Drawing.Point(400, 5)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(100, 40)
        Me.btnSave.TabIndex = 5
        Me.btnSave.Text = "btnSave"
        '
        'lblQuoteCurrency
        '
        Me.lblQuoteCurrency.Location = New System.Drawing.Point(24, 70)
        Me.lblQuoteCurrency.Name = "lblQuoteCurrency"
        Me.lblQuoteCurrency.Size = New System.Drawing.Size(84, 13)
        Me.lblQuoteCurrency.TabIndex = 84
        Me.lblQuoteCurrency.Text = "lblQuoteCurrency"
        '
        'lblBaseCurrency
        '
        Me.lblBaseCurrency.Location = New System.Drawing.Point(24, 44)
        Me.lblBaseCurrency.Name = "lblBaseCurrency"
        Me.lblBaseCurrency.Size = New System.Drawing.Size(77, 13)
        Me.lblBaseCurrency.TabIndex = 83
        Me.lblBaseCurrency.Text = "lblBaseCurrency"
        '
        'lblCurrencyPair
        '
        Me.lblCurrencyPair.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblCurrencyPair.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.lblCurrencyPair.Appearance.Options.UseFont = True
        Me.lblCurrencyPair.Appearance.Options.UseForeColor = True
        Me.lblCurrencyPair.Location = New System.Drawing.Point(376, 45)
        Me.lblCurrencyPair.Name = "lblCurrencyPair"
        Me.lblCurrencyPair.Size = New System.Drawing.Size(98, 16)
        Me.lblCurrencyPair.TabIndex = 85
        Me.lblCurrencyPair.Text = "lblCurrencyPair"
        '
        'grpCurrencyPairInfo
        '
        Me.grpCurrencyPairInfo.Controls.Add(Me.PnFooter)
        Me.grpCurrencyPairInfo.Controls.Add(Me.lblBaseCurrency)
        Me.grpCurrencyPairInfo.Controls.Add(Me.txtDescription)
        Me.grpCurrencyPairInfo.Controls.Add(Me.lblQuoteCurrency)
        Me.grpCurrencyPairInfo.Controls.Add(Me.lblDescription)
        Me.grpCurrencyPairInfo.Controls.Add(Me.lblCurrencyPair)
        Me.grpCurrencyPairInfo.Controls.Add(Me.cmbBaseCurrency)
        Me.grpCurrencyPairInfo.Controls.Add(Me.cmbQuoteCurrency)
        Me.grpCurrencyPairInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpCurrencyPairInfo.Location = New System.Drawing.Point(0, 50)
        Me.grpCurrencyPairInfo.Name = "grpCurrencyPairInfo"
        Me.grpCurrencyPairInfo.Size = New System.Drawing.Size(509, 241)
        Me.grpCurrencyPairInfo.TabIndex = 87
        Me.grpCurrencyPairInfo.Text = "grpCurrencyPairInfo"
        '
        'PnFooter
        '
        Me.PnFooter.Controls.Add(Me.btnSave)
        Me.PnFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnFooter.Location = New System.Drawing.Point(2, 189)
        Me.PnFooter.Name = "PnFooter"
        Me.PnFooter.Size = New System.Drawing.Size(505, 50)
        Me.PnFooter.TabIndex = 87
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(509, 50)
        Me.PnHeader.TabIndex = 88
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
        Me.PicHeader.EditValue = My.Resources.Resources.CurrencyPair
        Me.PicHeader.Location = New System.Drawing.Point(25, 5)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(40, 40)
        Me.PicHeader.TabIndex = 0
        '
        'FormCurrencyPairSdf
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(509, 291)
        Me.Controls.Add(Me.grpCurrencyPairInfo)
        Me.Controls.Add(Me.PnHeader)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FormCurrencyPairSdf"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FormCurrencyPairSdf"
        CType(Me.dvpCurrencyPair, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbQuoteCurrency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBaseCurrency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpCurrencyPairInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpCurrencyPairInfo.ResumeLayout(False)
        Me.grpCurrencyPairInfo.PerformLayout()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnFooter.ResumeLayout(False)
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents dvpCurrencyPair As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents txtDescription As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblDescription As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbQuoteCurrency As FendarenControls.FendarenLookUpEdit
    Friend WithEvents cmbBaseCurrency As FendarenControls.FendarenLookUpEdit
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblQuoteCurrency As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBaseCurrency As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCurrencyPair As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grpCurrencyPairInfo As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PnFooter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
End Class
