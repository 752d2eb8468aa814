Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRUPExportFile
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.LblPricingMethod = New DevExpress.XtraEditors.LabelControl()
        Me.cboPricingMode = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.BtnUTPrice = New DevExpress.XtraEditors.SimpleButton()
        Me.LblDate = New DevExpress.XtraEditors.LabelControl()
        Me.txtSelectedPath = New DevExpress.XtraEditors.ButtonEdit()
        Me.LblSelectedPath = New DevExpress.XtraEditors.LabelControl()
        Me.btnForeignFile = New DevExpress.XtraEditors.SimpleButton()
        Me.btnLocalFile = New DevExpress.XtraEditors.SimpleButton()
        Me.dtpDate = New DevExpress.XtraEditors.DateEdit()
        Me.GrpControlTypeOfExp = New DevExpress.XtraEditors.GroupControl()
        Me.txtType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LblType = New DevExpress.XtraEditors.LabelControl()
        Me.LblExcelDate = New DevExpress.XtraEditors.LabelControl()
        Me.BtnGenerateFMS = New DevExpress.XtraEditors.SimpleButton()
        Me.dtpExcelDate = New DevExpress.XtraEditors.DateEdit()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.lblLastvaldate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpLastValDate = New DevExpress.XtraEditors.DateEdit()
        Me.BtnGenerateExcel = New DevExpress.XtraEditors.SimpleButton()
        Me.DxValidationProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.cboPricingMode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSelectedPath.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpControlTypeOfExp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpControlTypeOfExp.SuspendLayout()
        CType(Me.txtType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpExcelDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpExcelDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.dtpLastValDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpLastValDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.LblPricingMethod)
        Me.GroupControl1.Controls.Add(Me.cboPricingMode)
        Me.GroupControl1.Controls.Add(Me.BtnUTPrice)
        Me.GroupControl1.Controls.Add(Me.LblDate)
        Me.GroupControl1.Controls.Add(Me.txtSelectedPath)
        Me.GroupControl1.Controls.Add(Me.LblSelectedPath)
        Me.GroupControl1.Controls.Add(Me.btnForeignFile)
        Me.GroupControl1.Controls.Add(Me.btnLocalFile)
        Me.GroupControl1.Controls.Add(Me.dtpDate)
        Me.GroupControl1.Location = New System.Drawing.Point(19, 177)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(1262, 325)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "TOMs Export File"
        Me.GroupControl1.Visible = False
        '
        'LblPricingMethod
        '
        Me.LblPricingMethod.Location = New System.Drawing.Point(33, 124)
        Me.LblPricingMethod.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblPricingMethod.Name = "LblPricingMethod"
        Me.LblPricingMethod.Size = New System.Drawing.Size(96, 16)
        Me.LblPricingMethod.TabIndex = 32
        Me.LblPricingMethod.Text = "LblPricingMethod"
        Me.LblPricingMethod.Visible = False
        '
        'cboPricingMode
        '
        Me.cboPricingMode.EditValue = "Overview Mode"
        Me.cboPricingMode.Location = New System.Drawing.Point(199, 118)
        Me.cboPricingMode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboPricingMode.Name = "cboPricingMode"
        Me.cboPricingMode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cboPricingMode.Properties.Appearance.Options.UseBackColor = True
        Me.cboPricingMode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.cboPricingMode.Properties.DropDownRows = 3
        Me.cboPricingMode.Properties.Items.AddRange(New Object() {"Overview Mode", "Multi Class (MCR) Mode"})
        Me.cboPricingMode.Size = New System.Drawing.Size(231, 22)
        Me.cboPricingMode.TabIndex = 31
        Me.cboPricingMode.Visible = False
        '
        'BtnUTPrice
        '
        Me.BtnUTPrice.Location = New System.Drawing.Point(317, 228)
        Me.BtnUTPrice.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnUTPrice.Name = "BtnUTPrice"
        Me.BtnUTPrice.Size = New System.Drawing.Size(113, 28)
        Me.BtnUTPrice.TabIndex = 30
        Me.BtnUTPrice.Text = "Generate"
        '
        'LblDate
        '
        Me.LblDate.Location = New System.Drawing.Point(33, 87)
        Me.LblDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblDate.Name = "LblDate"
        Me.LblDate.Size = New System.Drawing.Size(42, 16)
        Me.LblDate.TabIndex = 28
        Me.LblDate.Text = "LblDate"
        '
        'txtSelectedPath
        '
        Me.txtSelectedPath.Location = New System.Drawing.Point(199, 157)
        Me.txtSelectedPath.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtSelectedPath.Name = "txtSelectedPath"
        Me.txtSelectedPath.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtSelectedPath.Properties.Appearance.Options.UseBackColor = True
        Me.txtSelectedPath.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtSelectedPath.Size = New System.Drawing.Size(231, 22)
        Me.txtSelectedPath.TabIndex = 27
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "Please key in the path"
        Me.DxValidationProvider1.SetValidationRule(Me.txtSelectedPath, ConditionValidationRule1)
        '
        'LblSelectedPath
        '
        Me.LblSelectedPath.Location = New System.Drawing.Point(33, 165)
        Me.LblSelectedPath.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblSelectedPath.Name = "LblSelectedPath"
        Me.LblSelectedPath.Size = New System.Drawing.Size(90, 16)
        Me.LblSelectedPath.TabIndex = 26
        Me.LblSelectedPath.Text = "LblSelectedPath"
        '
        'btnForeignFile
        '
        Me.btnForeignFile.Location = New System.Drawing.Point(317, 228)
        Me.btnForeignFile.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnForeignFile.Name = "btnForeignFile"
        Me.btnForeignFile.Size = New System.Drawing.Size(113, 28)
        Me.btnForeignFile.TabIndex = 2
        Me.btnForeignFile.Text = "btnForeignFile"
        '
        'btnLocalFile
        '
        Me.btnLocalFile.Location = New System.Drawing.Point(199, 228)
        Me.btnLocalFile.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnLocalFile.Name = "btnLocalFile"
        Me.btnLocalFile.Size = New System.Drawing.Size(101, 28)
        Me.btnLocalFile.TabIndex = 1
        Me.btnLocalFile.Text = "btnLocalFile"
        '
        'dtpDate
        '
        Me.dtpDate.EditValue = Nothing
        Me.dtpDate.Location = New System.Drawing.Point(199, 79)
        Me.dtpDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.dtpDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpDate.Properties.Mask.EditMask = ""
        Me.dtpDate.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.dtpDate.Size = New System.Drawing.Size(231, 22)
        Me.dtpDate.TabIndex = 29
        '
        'GrpControlTypeOfExp
        '
        Me.GrpControlTypeOfExp.Controls.Add(Me.txtType)
        Me.GrpControlTypeOfExp.Controls.Add(Me.LblType)
        Me.GrpControlTypeOfExp.Location = New System.Drawing.Point(19, 4)
        Me.GrpControlTypeOfExp.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GrpControlTypeOfExp.Name = "GrpControlTypeOfExp"
        Me.GrpControlTypeOfExp.Size = New System.Drawing.Size(1262, 166)
        Me.GrpControlTypeOfExp.TabIndex = 2
        Me.GrpControlTypeOfExp.Text = "GrpControlTypeOfExp"
        '
        'txtType
        '
        Me.txtType.Location = New System.Drawing.Point(199, 84)
        Me.txtType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtType.Name = "txtType"
        Me.txtType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtType.Properties.Appearance.Options.UseBackColor = True
        Me.txtType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtType.Properties.Items.AddRange(New Object() {"TOM's Export File", "Generate FMS File", "Generate Excel File", "TOM's (TA) Export File", "Price Feed (DRAVAREL Format)", "UT Price (Web Upload)"})
        Me.txtType.Size = New System.Drawing.Size(231, 22)
        Me.txtType.TabIndex = 29
        '
        'LblType
        '
        Me.LblType.Location = New System.Drawing.Point(33, 87)
        Me.LblType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblType.Name = "LblType"
        Me.LblType.Size = New System.Drawing.Size(44, 16)
        Me.LblType.TabIndex = 28
        Me.LblType.Text = "LblType"
        '
        'LblExcelDate
        '
        Me.LblExcelDate.Location = New System.Drawing.Point(29, 55)
        Me.LblExcelDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblExcelDate.Name = "LblExcelDate"
        Me.LblExcelDate.Size = New System.Drawing.Size(71, 16)
        Me.LblExcelDate.TabIndex = 32
        Me.LblExcelDate.Text = "LblExcelDate"
        '
        'BtnGenerateFMS
        '
        Me.BtnGenerateFMS.Location = New System.Drawing.Point(329, 181)
        Me.BtnGenerateFMS.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnGenerateFMS.Name = "BtnGenerateFMS"
        Me.BtnGenerateFMS.Size = New System.Drawing.Size(101, 28)
        Me.BtnGenerateFMS.TabIndex = 31
        Me.BtnGenerateFMS.Text = "BtnGenerateFMS"
        Me.BtnGenerateFMS.Visible = False
        '
        'dtpExcelDate
        '
        Me.dtpExcelDate.EditValue = Nothing
        Me.dtpExcelDate.Location = New System.Drawing.Point(199, 47)
        Me.dtpExcelDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpExcelDate.Name = "dtpExcelDate"
        Me.dtpExcelDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpExcelDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpExcelDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.dtpExcelDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpExcelDate.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.dtpExcelDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpExcelDate.Properties.Mask.EditMask = ""
        Me.dtpExcelDate.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.dtpExcelDate.Size = New System.Drawing.Size(231, 22)
        Me.dtpExcelDate.TabIndex = 33
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.lblLastvaldate)
        Me.GroupControl2.Controls.Add(Me.dtpLastValDate)
        Me.GroupControl2.Controls.Add(Me.BtnGenerateExcel)
        Me.GroupControl2.Controls.Add(Me.BtnGenerateFMS)
        Me.GroupControl2.Controls.Add(Me.LblExcelDate)
        Me.GroupControl2.Controls.Add(Me.dtpExcelDate)
        Me.GroupControl2.Location = New System.Drawing.Point(19, 177)
        Me.GroupControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(1262, 325)
        Me.GroupControl2.TabIndex = 30
        Me.GroupControl2.Visible = False
        '
        'lblLastvaldate
        '
        Me.lblLastvaldate.Location = New System.Drawing.Point(29, 82)
        Me.lblLastvaldate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblLastvaldate.Name = "lblLastvaldate"
        Me.lblLastvaldate.Size = New System.Drawing.Size(77, 16)
        Me.lblLastvaldate.TabIndex = 37
        Me.lblLastvaldate.Text = "lblLastvaldate"
        '
        'dtpLastValDate
        '
        Me.dtpLastValDate.EditValue = Nothing
        Me.dtpLastValDate.Location = New System.Drawing.Point(199, 79)
        Me.dtpLastValDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpLastValDate.Name = "dtpLastValDate"
        Me.dtpLastValDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpLastValDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpLastValDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.dtpLastValDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpLastValDate.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.dtpLastValDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpLastValDate.Properties.Mask.EditMask = ""
        Me.dtpLastValDate.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.dtpLastValDate.Size = New System.Drawing.Size(231, 22)
        Me.dtpLastValDate.TabIndex = 38
        '
        'BtnGenerateExcel
        '
        Me.BtnGenerateExcel.Location = New System.Drawing.Point(329, 181)
        Me.BtnGenerateExcel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnGenerateExcel.Name = "BtnGenerateExcel"
        Me.BtnGenerateExcel.Size = New System.Drawing.Size(101, 28)
        Me.BtnGenerateExcel.TabIndex = 35
        Me.BtnGenerateExcel.Text = "BtnGenerateExcel"
        Me.BtnGenerateExcel.Visible = False
        '
        'UcRUPExportFile
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.GrpControlTypeOfExp)
        Me.Controls.Add(Me.GroupControl1)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "UcRUPExportFile"
        Me.Size = New System.Drawing.Size(1343, 533)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.cboPricingMode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSelectedPath.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpControlTypeOfExp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpControlTypeOfExp.ResumeLayout(False)
        Me.GrpControlTypeOfExp.PerformLayout()
        CType(Me.txtType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpExcelDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpExcelDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.dtpLastValDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpLastValDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents GroupControl1 As GroupControl
    Friend WithEvents btnForeignFile As SimpleButton
    Friend WithEvents btnLocalFile As SimpleButton
    Friend WithEvents LblSelectedPath As LabelControl
    Friend WithEvents txtSelectedPath As ButtonEdit
    Friend WithEvents LblDate As LabelControl
    Friend WithEvents dtpDate As DateEdit
    Friend WithEvents GrpControlTypeOfExp As GroupControl
    Friend WithEvents LblType As LabelControl
    Friend WithEvents txtType As ComboBoxEdit
    Friend WithEvents LblExcelDate As LabelControl
    Friend WithEvents BtnGenerateFMS As SimpleButton
    Friend WithEvents dtpExcelDate As DateEdit
    Friend WithEvents GroupControl2 As GroupControl
    Friend WithEvents BtnGenerateExcel As SimpleButton
    Friend WithEvents lblLastvaldate As LabelControl
    Friend WithEvents dtpLastValDate As DateEdit
    Friend WithEvents BtnUTPrice As SimpleButton
    Friend WithEvents LblPricingMethod As LabelControl
    Friend WithEvents cboPricingMode As ComboBoxEdit

    Friend WithEvents DxValidationProvider1 As DXValidationProvider

End Class
