<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormQuotationEntryScreen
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
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormQuotationEntryScreen))
        Me.lblProductType = New DevExpress.XtraEditors.LabelControl()
        Me.lblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.lblCPCode = New DevExpress.XtraEditors.LabelControl()
        Me.lblPrice = New DevExpress.XtraEditors.LabelControl()
        Me.cmbProductType = New FendarenControls.FendarenLookUpEdit()
        Me.cmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.cmbCPCode = New FendarenControls.FendarenLookUpEdit()
        Me.txtPrice = New DevExpress.XtraEditors.TextEdit()
        Me.BtnNew = New DevExpress.XtraEditors.SimpleButton()
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.PnFooter = New DevExpress.XtraEditors.PanelControl()
        Me.DvpInput = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.cmbProductType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCPCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnFooter.SuspendLayout()
        CType(Me.DvpInput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblProductType
        '
        Me.lblProductType.Location = New System.Drawing.Point(64, 71)
        Me.lblProductType.Name = "lblProductType"
        Me.lblProductType.Size = New System.Drawing.Size(71, 13)
        Me.lblProductType.TabIndex = 0
        Me.lblProductType.Text = "lblProductType"
        '
        'lblStockCode
        '
        Me.lblStockCode.Location = New System.Drawing.Point(64, 97)
        Me.lblStockCode.Name = "lblStockCode"
        Me.lblStockCode.Size = New System.Drawing.Size(61, 13)
        Me.lblStockCode.TabIndex = 1
        Me.lblStockCode.Text = "lblStockCode"
        '
        'lblCPCode
        '
        Me.lblCPCode.Location = New System.Drawing.Point(64, 123)
        Me.lblCPCode.Name = "lblCPCode"
        Me.lblCPCode.Size = New System.Drawing.Size(48, 13)
        Me.lblCPCode.TabIndex = 2
        Me.lblCPCode.Text = "lblCPCode"
        '
        'lblPrice
        '
        Me.lblPrice.Location = New System.Drawing.Point(64, 149)
        Me.lblPrice.Name = "lblPrice"
        Me.lblPrice.Size = New System.Drawing.Size(33, 13)
        Me.lblPrice.TabIndex = 4
        Me.lblPrice.Text = "lblPrice"
        '
        'cmbProductType
        '
        Me.cmbProductType.Location = New System.Drawing.Point(182, 68)
        Me.cmbProductType.Name = "cmbProductType"
        Me.cmbProductType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbProductType.Properties.Appearance.Options.UseBackColor = True
        Me.cmbProductType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.cmbProductType.Properties.DropDownRows = 8
        Me.cmbProductType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbProductType.Properties.HotTrackItems = False
        Me.cmbProductType.Properties.NullText = ""
        Me.cmbProductType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbProductType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbProductType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbProductType.Size = New System.Drawing.Size(175, 20)
        Me.cmbProductType.TabIndex = 0
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.DvpInput.SetValidationRule(Me.cmbProductType, ConditionValidationRule1)
        '
        'cmbStockCode
        '
        Me.cmbStockCode.Location = New System.Drawing.Point(182, 94)
        Me.cmbStockCode.Name = "cmbStockCode"
        Me.cmbStockCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbStockCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.cmbStockCode.Properties.DropDownRows = 8
        Me.cmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbStockCode.Properties.HotTrackItems = False
        Me.cmbStockCode.Properties.NullText = ""
        Me.cmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbStockCode.Size = New System.Drawing.Size(175, 20)
        Me.cmbStockCode.TabIndex = 1
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.DvpInput.SetValidationRule(Me.cmbStockCode, ConditionValidationRule2)
        '
        'cmbCPCode
        '
        Me.cmbCPCode.Location = New System.Drawing.Point(182, 120)
        Me.cmbCPCode.Name = "cmbCPCode"
        Me.cmbCPCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCPCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCPCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.cmbCPCode.Properties.DropDownRows = 8
        Me.cmbCPCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbCPCode.Properties.HotTrackItems = False
        Me.cmbCPCode.Properties.NullText = ""
        Me.cmbCPCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbCPCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbCPCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCPCode.Size = New System.Drawing.Size(175, 20)
        Me.cmbCPCode.TabIndex = 2
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.DvpInput.SetValidationRule(Me.cmbCPCode, ConditionValidationRule3)
        '
        'txtPrice
        '
        Me.txtPrice.Location = New System.Drawing.Point(182, 146)
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtPrice.Properties.Appearance.Options.UseBackColor = True
        Me.txtPrice.Properties.DisplayFormat.FormatString = "N2"
        Me.txtPrice.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtPrice.Properties.EditFormat.FormatString = "N2"
        Me.txtPrice.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtPrice.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtPrice.Size = New System.Drawing.Size(175, 20)
        Me.txtPrice.TabIndex = 3
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.DvpInput.SetValidationRule(Me.txtPrice, ConditionValidationRule4)
        '
        'BtnNew
        '
        Me.BtnNew.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnNew.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnNew.ImageOptions.Image = CType(resources.GetObject("BtnNew.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnNew.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnNew.Location = New System.Drawing.Point(332, 2)
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(100, 56)
        Me.BtnNew.TabIndex = 4
        Me.BtnNew.Text = "BtnNew"
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(434, 50)
        Me.PnHeader.TabIndex = 78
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
        Me.PicHeader.EditValue = My.Resources.Resources.PropertyList
        Me.PicHeader.Location = New System.Drawing.Point(25, 5)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(40, 40)
        Me.PicHeader.TabIndex = 0
        '
        'PnFooter
        '
        Me.PnFooter.Controls.Add(Me.BtnNew)
        Me.PnFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnFooter.Location = New System.Drawing.Point(0, 201)
        Me.PnFooter.Name = "PnFooter"
        Me.PnFooter.Size = New System.Drawing.Size(434, 60)
        Me.PnFooter.TabIndex = 79
        '
        'DvpInput
        '
        Me.DvpInput.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'FormQuotationEntryScreen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(434, 261)
        Me.Controls.Add(Me.PnFooter)
        Me.Controls.Add(Me.PnHeader)
        Me.Controls.Add(Me.txtPrice)
        Me.Controls.Add(Me.cmbCPCode)
        Me.Controls.Add(Me.cmbStockCode)
        Me.Controls.Add(Me.cmbProductType)
        Me.Controls.Add(Me.lblPrice)
        Me.Controls.Add(Me.lblCPCode)
        Me.Controls.Add(Me.lblStockCode)
        Me.Controls.Add(Me.lblProductType)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FormQuotationEntryScreen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FormQuotationEntryScreen"
        CType(Me.cmbProductType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCPCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnFooter.ResumeLayout(False)
        CType(Me.DvpInput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblProductType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblStockCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCPCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPrice As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbProductType As FendarenControls.FendarenLookUpEdit
    Friend WithEvents cmbStockCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents cmbCPCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents txtPrice As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BtnNew As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PnFooter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents DvpInput As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
End Class
