<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRAGGlobalSetting
    Inherits DevExpress.XtraEditors.XtraForm

    'Form mewakili Windows Form dispose daripada komponen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Diperlukan oleh Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'CATATAN: Prosedur berikut diperlukan oleh Windows Form Designer
    'Mungkin diubah menggunakan Windows Form Designer.  
    'Jangan mengubahnya menggunakan editor kod.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRAGGlobalSetting))
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.PcHeader = New DevExpress.XtraEditors.PanelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.cmbSalesChrgCalcMethod = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblSalesChrgCalcMethod = New DevExpress.XtraEditors.LabelControl()
        Me.lblWTHTax = New DevExpress.XtraEditors.LabelControl()
        Me.CalcWTHTaxRate = New DevExpress.XtraEditors.CalcEdit()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.CmbCloseCurrSequence = New FendarenControls.FendarenLookUpEdit()
        Me.dtCloseDate = New DevExpress.XtraEditors.DateEdit()
        Me.dvpGlobal = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.PcHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PcHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.cmbSalesChrgCalcMethod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcWTHTaxRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbCloseCurrSequence.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtCloseDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtCloseDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpGlobal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PcHeader
        '
        Me.PcHeader.Controls.Add(Me.PicHeader)
        Me.PcHeader.Controls.Add(Me.LblTitle)
        Me.PcHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PcHeader.Location = New System.Drawing.Point(0, 0)
        Me.PcHeader.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.PcHeader.Name = "PcHeader"
        Me.PcHeader.Size = New System.Drawing.Size(949, 125)
        Me.PcHeader.TabIndex = 86
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = resources.GetObject("PicHeader.EditValue")
        Me.PicHeader.Location = New System.Drawing.Point(55, 9)
        Me.PicHeader.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PicHeader.Size = New System.Drawing.Size(113, 106)
        Me.PicHeader.TabIndex = 4
        '
        'LblTitle
        '
        Me.LblTitle.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.Appearance.Options.UseFont = True
        Me.LblTitle.Location = New System.Drawing.Point(207, 19)
        Me.LblTitle.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(188, 45)
        Me.LblTitle.TabIndex = 1
        Me.LblTitle.Text = "Global Setting"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.cmbSalesChrgCalcMethod)
        Me.GroupControl1.Controls.Add(Me.lblSalesChrgCalcMethod)
        Me.GroupControl1.Controls.Add(Me.lblWTHTax)
        Me.GroupControl1.Controls.Add(Me.CalcWTHTaxRate)
        Me.GroupControl1.Controls.Add(Me.btnSave)
        Me.GroupControl1.Controls.Add(Me.LabelControl15)
        Me.GroupControl1.Controls.Add(Me.LabelControl16)
        Me.GroupControl1.Controls.Add(Me.CmbCloseCurrSequence)
        Me.GroupControl1.Controls.Add(Me.dtCloseDate)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 125)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(949, 519)
        Me.GroupControl1.TabIndex = 87
        Me.GroupControl1.Text = "Global Setting Details"
        '
        'cmbSalesChrgCalcMethod
        '
        Me.cmbSalesChrgCalcMethod.Location = New System.Drawing.Point(474, 240)
        Me.cmbSalesChrgCalcMethod.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.cmbSalesChrgCalcMethod.Name = "cmbSalesChrgCalcMethod"
        Me.cmbSalesChrgCalcMethod.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbSalesChrgCalcMethod.Properties.Appearance.Options.UseBackColor = True
        Me.cmbSalesChrgCalcMethod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSalesChrgCalcMethod.Properties.Items.AddRange(New Object() {"0 - Gross Amount * Rate", "1 - Gross Amount * (1-1/(1+Rate))"})
        Me.cmbSalesChrgCalcMethod.Size = New System.Drawing.Size(393, 40)
        Me.cmbSalesChrgCalcMethod.TabIndex = 4
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpGlobal.SetValidationRule(Me.cmbSalesChrgCalcMethod, ConditionValidationRule1)
        '
        'lblSalesChrgCalcMethod
        '
        Me.lblSalesChrgCalcMethod.Location = New System.Drawing.Point(65, 245)
        Me.lblSalesChrgCalcMethod.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.lblSalesChrgCalcMethod.Name = "lblSalesChrgCalcMethod"
        Me.lblSalesChrgCalcMethod.Size = New System.Drawing.Size(344, 25)
        Me.lblSalesChrgCalcMethod.TabIndex = 92
        Me.lblSalesChrgCalcMethod.Text = "Sales Charge Calc. Method (Capital):"
        '
        'lblWTHTax
        '
        Me.lblWTHTax.Location = New System.Drawing.Point(65, 198)
        Me.lblWTHTax.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.lblWTHTax.Name = "lblWTHTax"
        Me.lblWTHTax.Size = New System.Drawing.Size(208, 25)
        Me.lblWTHTax.TabIndex = 90
        Me.lblWTHTax.Text = "Withholding Tax Rate:"
        '
        'CalcWTHTaxRate
        '
        Me.CalcWTHTaxRate.Location = New System.Drawing.Point(474, 194)
        Me.CalcWTHTaxRate.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.CalcWTHTaxRate.Name = "CalcWTHTaxRate"
        Me.CalcWTHTaxRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcWTHTaxRate.Properties.Appearance.Options.UseBackColor = True
        Me.CalcWTHTaxRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcWTHTaxRate.Properties.Mask.EditMask = "p4"
        Me.CalcWTHTaxRate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CalcWTHTaxRate.Size = New System.Drawing.Size(281, 40)
        ToolTipTitleItem1.Text = "Withholding Tax Rate"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Please Enter Withholding Tax Rate"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.CalcWTHTaxRate.SuperTip = SuperToolTip1
        Me.CalcWTHTaxRate.TabIndex = 3
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpGlobal.SetValidationRule(Me.CalcWTHTaxRate, ConditionValidationRule2)
        '
        'btnSave
        '
        Me.btnSave.ImageOptions.Image = CType(resources.GetObject("btnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSave.Location = New System.Drawing.Point(678, 343)
        Me.btnSave.LookAndFeel.SkinName = "Money Twins"
        Me.btnSave.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.btnSave.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(189, 114)
        ToolTipTitleItem2.Text = "Save"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Click To Save Issuer."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.btnSave.SuperTip = SuperToolTip2
        Me.btnSave.TabIndex = 5
        Me.btnSave.Text = "&Save"
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(65, 152)
        Me.LabelControl15.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(232, 25)
        Me.LabelControl15.TabIndex = 89
        Me.LabelControl15.Text = "Current Close Sequence:"
        '
        'LabelControl16
        '
        Me.LabelControl16.Location = New System.Drawing.Point(65, 105)
        Me.LabelControl16.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(106, 25)
        Me.LabelControl16.TabIndex = 88
        Me.LabelControl16.Text = "Close Date:"
        '
        'CmbCloseCurrSequence
        '
        Me.CmbCloseCurrSequence.Location = New System.Drawing.Point(474, 143)
        Me.CmbCloseCurrSequence.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.CmbCloseCurrSequence.Name = "CmbCloseCurrSequence"
        Me.CmbCloseCurrSequence.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbCloseCurrSequence.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCloseCurrSequence.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbCloseCurrSequence.Properties.DropDownRows = 8
        Me.CmbCloseCurrSequence.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbCloseCurrSequence.Properties.HotTrackItems = False
        Me.CmbCloseCurrSequence.Properties.NullText = ""
        Me.CmbCloseCurrSequence.Properties.PopupWidth = 699
        Me.CmbCloseCurrSequence.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbCloseCurrSequence.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbCloseCurrSequence.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCloseCurrSequence.Size = New System.Drawing.Size(281, 40)
        Me.CmbCloseCurrSequence.TabIndex = 2
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpGlobal.SetValidationRule(Me.CmbCloseCurrSequence, ConditionValidationRule3)
        '
        'dtCloseDate
        '
        Me.dtCloseDate.EditValue = Nothing
        Me.dtCloseDate.Location = New System.Drawing.Point(474, 99)
        Me.dtCloseDate.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.dtCloseDate.Name = "dtCloseDate"
        Me.dtCloseDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtCloseDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtCloseDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtCloseDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtCloseDate.Size = New System.Drawing.Size(281, 40)
        Me.dtCloseDate.TabIndex = 1
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpGlobal.SetValidationRule(Me.dtCloseDate, ConditionValidationRule4)
        '
        'FormRAGGlobalSetting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(949, 644)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.PcHeader)
        Me.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.Name = "FormRAGGlobalSetting"
        Me.Text = "FormRAGGlobalSetting"
        CType(Me.PcHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PcHeader.ResumeLayout(False)
        Me.PcHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.cmbSalesChrgCalcMethod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcWTHTaxRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCloseCurrSequence.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtCloseDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtCloseDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpGlobal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PcHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbCloseCurrSequence As FendarenControls.FendarenLookUpEdit
    Friend WithEvents dtCloseDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblWTHTax As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CalcWTHTaxRate As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblSalesChrgCalcMethod As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbSalesChrgCalcMethod As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents dvpGlobal As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
End Class
