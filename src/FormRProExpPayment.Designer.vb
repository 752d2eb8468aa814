<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRProExpPayment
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
        Dim BoStockDealComRow_ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim BoStockDealComRow_ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim BoStockDealComRow_ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim BoStockDealComRow_ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim BoStockDealComRow_ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.pRsOrderBanner = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LbTitle = New System.Windows.Forms.Label()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.GrpPayment = New DevExpress.XtraEditors.GroupControl()
        Me.lblAmount = New DevExpress.XtraEditors.LabelControl()
        Me.TxtAmount = New DevExpress.XtraEditors.TextEdit()
        Me.lblAccDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtAccDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblPayDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtPayDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblExpensesType = New DevExpress.XtraEditors.LabelControl()
        Me.CmbExpensesType = New FendarenControls.FendarenLookUpEdit()
        Me.TxtStockCode = New DevExpress.XtraEditors.TextEdit()
        Me.lblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.dvpPayment = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.pRsOrderBanner.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.GrpPayment, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpPayment.SuspendLayout()
        CType(Me.TxtAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtAccDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtPayDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtPayDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbExpensesType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpPayment, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pRsOrderBanner
        '
        Me.pRsOrderBanner.BackColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(132, Byte), Integer), CType(CType(195, Byte), Integer))
        Me.pRsOrderBanner.Controls.Add(Me.PictureBox1)
        Me.pRsOrderBanner.Controls.Add(Me.LbTitle)
        Me.pRsOrderBanner.Dock = System.Windows.Forms.DockStyle.Top
        Me.pRsOrderBanner.Location = New System.Drawing.Point(0, 0)
        Me.pRsOrderBanner.Margin = New System.Windows.Forms.Padding(0)
        Me.pRsOrderBanner.Name = "pRsOrderBanner"
        Me.pRsOrderBanner.Size = New System.Drawing.Size(434, 51)
        Me.pRsOrderBanner.TabIndex = 54
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.Fendaren_Icon_ProposeDeal
        Me.PictureBox1.Location = New System.Drawing.Point(23, 9)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'LbTitle
        '
        Me.LbTitle.AutoSize = True
        Me.LbTitle.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LbTitle.ForeColor = System.Drawing.Color.White
        Me.LbTitle.Location = New System.Drawing.Point(68, 14)
        Me.LbTitle.Name = "LbTitle"
        Me.LbTitle.Size = New System.Drawing.Size(56, 21)
        Me.LbTitle.TabIndex = 0
        Me.LbTitle.Text = "LbTitle"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.BtnSave)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 248)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(434, 60)
        Me.PanelControl1.TabIndex = 56
        '
        'BtnSave
        '
        Me.BtnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSave.Image = My.Resources.Resources.Fendaren_Save
        Me.BtnSave.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnSave.Location = New System.Drawing.Point(332, 2)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(100, 56)
        Me.BtnSave.TabIndex = 5
        Me.BtnSave.Text = "BtnSave"
        '
        'GrpPayment
        '
        Me.GrpPayment.Controls.Add(Me.lblAmount)
        Me.GrpPayment.Controls.Add(Me.TxtAmount)
        Me.GrpPayment.Controls.Add(Me.lblAccDate)
        Me.GrpPayment.Controls.Add(Me.dtAccDate)
        Me.GrpPayment.Controls.Add(Me.lblPayDate)
        Me.GrpPayment.Controls.Add(Me.dtPayDate)
        Me.GrpPayment.Controls.Add(Me.lblExpensesType)
        Me.GrpPayment.Controls.Add(Me.CmbExpensesType)
        Me.GrpPayment.Controls.Add(Me.TxtStockCode)
        Me.GrpPayment.Controls.Add(Me.lblStockCode)
        Me.GrpPayment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpPayment.Location = New System.Drawing.Point(0, 51)
        Me.GrpPayment.Name = "GrpPayment"
        Me.GrpPayment.Size = New System.Drawing.Size(434, 197)
        Me.GrpPayment.TabIndex = 57
        Me.GrpPayment.Text = "GrpPayment"
        '
        'lblAmount
        '
        Me.lblAmount.Location = New System.Drawing.Point(52, 149)
        Me.lblAmount.Name = "lblAmount"
        Me.lblAmount.Size = New System.Drawing.Size(47, 13)
        Me.lblAmount.TabIndex = 124
        Me.lblAmount.Text = "lblAmount"
        '
        'TxtAmount
        '
        Me.TxtAmount.Location = New System.Drawing.Point(181, 146)
        Me.TxtAmount.Name = "TxtAmount"
        Me.TxtAmount.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtAmount.Properties.Appearance.Options.UseBackColor = True
        Me.TxtAmount.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtAmount.Size = New System.Drawing.Size(150, 20)
        Me.TxtAmount.TabIndex = 4
        BoStockDealComRow_ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        BoStockDealComRow_ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpPayment.SetValidationRule(Me.TxtAmount, BoStockDealComRow_ConditionValidationRule1)
        '
        'lblAccDate
        '
        Me.lblAccDate.Location = New System.Drawing.Point(52, 123)
        Me.lblAccDate.Name = "lblAccDate"
        Me.lblAccDate.Size = New System.Drawing.Size(50, 13)
        Me.lblAccDate.TabIndex = 118
        Me.lblAccDate.Text = "lblAccDate"
        '
        'dtAccDate
        '
        Me.dtAccDate.EditValue = Nothing
        Me.dtAccDate.Location = New System.Drawing.Point(181, 120)
        Me.dtAccDate.Name = "dtAccDate"
        Me.dtAccDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtAccDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtAccDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtAccDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtAccDate.Size = New System.Drawing.Size(125, 20)
        Me.dtAccDate.TabIndex = 3
        BoStockDealComRow_ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        BoStockDealComRow_ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpPayment.SetValidationRule(Me.dtAccDate, BoStockDealComRow_ConditionValidationRule2)
        '
        'lblPayDate
        '
        Me.lblPayDate.Location = New System.Drawing.Point(52, 97)
        Me.lblPayDate.Name = "lblPayDate"
        Me.lblPayDate.Size = New System.Drawing.Size(51, 13)
        Me.lblPayDate.TabIndex = 116
        Me.lblPayDate.Text = "lblPayDate"
        '
        'dtPayDate
        '
        Me.dtPayDate.EditValue = Nothing
        Me.dtPayDate.Location = New System.Drawing.Point(181, 94)
        Me.dtPayDate.Name = "dtPayDate"
        Me.dtPayDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtPayDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtPayDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtPayDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtPayDate.Size = New System.Drawing.Size(125, 20)
        Me.dtPayDate.TabIndex = 2
        BoStockDealComRow_ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        BoStockDealComRow_ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpPayment.SetValidationRule(Me.dtPayDate, BoStockDealComRow_ConditionValidationRule3)
        '
        'lblExpensesType
        '
        Me.lblExpensesType.Location = New System.Drawing.Point(52, 71)
        Me.lblExpensesType.Name = "lblExpensesType"
        Me.lblExpensesType.Size = New System.Drawing.Size(80, 13)
        Me.lblExpensesType.TabIndex = 114
        Me.lblExpensesType.Text = "lblExpensesType"
        '
        'CmbExpensesType
        '
        Me.CmbExpensesType.Location = New System.Drawing.Point(181, 68)
        Me.CmbExpensesType.Name = "CmbExpensesType"
        Me.CmbExpensesType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbExpensesType.Properties.Appearance.Options.UseBackColor = True
        Me.CmbExpensesType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbExpensesType.Properties.DropDownRows = 8
        Me.CmbExpensesType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbExpensesType.Properties.HotTrackItems = False
        Me.CmbExpensesType.Properties.NullText = ""
        Me.CmbExpensesType.Properties.PopupWidth = 350
        Me.CmbExpensesType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbExpensesType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbExpensesType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbExpensesType.Size = New System.Drawing.Size(200, 20)
        Me.CmbExpensesType.TabIndex = 1
        BoStockDealComRow_ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        BoStockDealComRow_ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpPayment.SetValidationRule(Me.CmbExpensesType, BoStockDealComRow_ConditionValidationRule4)
        '
        'TxtStockCode
        '
        Me.TxtStockCode.Location = New System.Drawing.Point(181, 42)
        Me.TxtStockCode.Name = "TxtStockCode"
        Me.TxtStockCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtStockCode.Properties.Appearance.Options.UseBackColor = True
        Me.TxtStockCode.Size = New System.Drawing.Size(150, 20)
        Me.TxtStockCode.TabIndex = 0
        BoStockDealComRow_ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        BoStockDealComRow_ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpPayment.SetValidationRule(Me.TxtStockCode, BoStockDealComRow_ConditionValidationRule5)
        '
        'lblStockCode
        '
        Me.lblStockCode.Location = New System.Drawing.Point(52, 45)
        Me.lblStockCode.Name = "lblStockCode"
        Me.lblStockCode.Size = New System.Drawing.Size(61, 13)
        Me.lblStockCode.TabIndex = 113
        Me.lblStockCode.Text = "lblStockCode"
        '
        'dvpPayment
        '
        Me.dvpPayment.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'FormRProExpPayment
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(434, 308)
        Me.Controls.Add(Me.GrpPayment)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.pRsOrderBanner)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "FormRProExpPayment"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormRProExpPayment"
        Me.pRsOrderBanner.ResumeLayout(False)
        Me.pRsOrderBanner.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.GrpPayment, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpPayment.ResumeLayout(False)
        Me.GrpPayment.PerformLayout()
        CType(Me.TxtAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtAccDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtPayDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtPayDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbExpensesType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpPayment, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pRsOrderBanner As Panel
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents LbTitle As Label
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GrpPayment As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblExpensesType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbExpensesType As FendarenControls.FendarenLookUpEdit
    Friend WithEvents TxtStockCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblStockCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPayDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtPayDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblAccDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtAccDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblAmount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtAmount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dvpPayment As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
End Class
