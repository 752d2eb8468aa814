<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormRadarStockSecuritySelection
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRadarStockSecuritySelection))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.BtnAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.GrpStockSelection = New DevExpress.XtraEditors.GroupControl()
        Me.TxtSecName = New DevExpress.XtraEditors.TextEdit()
        Me.lblSecName = New System.Windows.Forms.Label()
        Me.TxtSecCurrency = New DevExpress.XtraEditors.TextEdit()
        Me.lblSecCurrency = New System.Windows.Forms.Label()
        Me.lblExchange = New DevExpress.XtraEditors.LabelControl()
        Me.CmbExchange = New FendarenControls.FendarenLookUpEdit()
        Me.CmbSecCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblSecCode = New DevExpress.XtraEditors.LabelControl()
        Me.pHeader = New System.Windows.Forms.Panel()
        Me.LbSubTitle = New System.Windows.Forms.Label()
        Me.LbTitle = New System.Windows.Forms.Label()
        Me.dvpSec = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.GrpStockSelection, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpStockSelection.SuspendLayout()
        CType(Me.TxtSecName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSecCurrency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbExchange.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbSecCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pHeader.SuspendLayout()
        CType(Me.dvpSec, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.BtnAdd)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 220)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(434, 60)
        Me.PanelControl1.TabIndex = 53
        '
        'BtnAdd
        '
        Me.BtnAdd.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnAdd.Image = My.Resources.Resources.Fendaren_Add
        Me.BtnAdd.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnAdd.Location = New System.Drawing.Point(332, 2)
        Me.BtnAdd.Name = "BtnAdd"
        Me.BtnAdd.Size = New System.Drawing.Size(100, 56)
        Me.BtnAdd.TabIndex = 4
        Me.BtnAdd.Text = "BtnAdd"
        '
        'GrpStockSelection
        '
        Me.GrpStockSelection.Controls.Add(Me.TxtSecName)
        Me.GrpStockSelection.Controls.Add(Me.lblSecName)
        Me.GrpStockSelection.Controls.Add(Me.TxtSecCurrency)
        Me.GrpStockSelection.Controls.Add(Me.lblSecCurrency)
        Me.GrpStockSelection.Controls.Add(Me.lblExchange)
        Me.GrpStockSelection.Controls.Add(Me.CmbExchange)
        Me.GrpStockSelection.Controls.Add(Me.CmbSecCode)
        Me.GrpStockSelection.Controls.Add(Me.lblSecCode)
        Me.GrpStockSelection.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpStockSelection.Location = New System.Drawing.Point(0, 51)
        Me.GrpStockSelection.Name = "GrpStockSelection"
        Me.GrpStockSelection.Size = New System.Drawing.Size(434, 229)
        Me.GrpStockSelection.TabIndex = 52
        Me.GrpStockSelection.Text = "GrpStockSelection"
        '
        'TxtSecName
        '
        Me.TxtSecName.Location = New System.Drawing.Point(141, 92)
        Me.TxtSecName.Name = "TxtSecName"
        Me.TxtSecName.Properties.AllowFocused = False
        Me.TxtSecName.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSecName.Properties.Appearance.Options.UseFont = True
        Me.TxtSecName.Properties.ReadOnly = True
        Me.TxtSecName.Size = New System.Drawing.Size(275, 20)
        Me.TxtSecName.TabIndex = 2
        '
        'lblSecName
        '
        Me.lblSecName.AutoSize = True
        Me.lblSecName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSecName.ForeColor = System.Drawing.Color.Black
        Me.lblSecName.Location = New System.Drawing.Point(28, 95)
        Me.lblSecName.Name = "lblSecName"
        Me.lblSecName.Size = New System.Drawing.Size(61, 13)
        Me.lblSecName.TabIndex = 121
        Me.lblSecName.Text = "lblSecName"
        '
        'TxtSecCurrency
        '
        Me.TxtSecCurrency.Location = New System.Drawing.Point(141, 118)
        Me.TxtSecCurrency.Name = "TxtSecCurrency"
        Me.TxtSecCurrency.Properties.AllowFocused = False
        Me.TxtSecCurrency.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSecCurrency.Properties.Appearance.Options.UseFont = True
        Me.TxtSecCurrency.Properties.ReadOnly = True
        Me.TxtSecCurrency.Size = New System.Drawing.Size(125, 20)
        Me.TxtSecCurrency.TabIndex = 3
        '
        'lblSecCurrency
        '
        Me.lblSecCurrency.AutoSize = True
        Me.lblSecCurrency.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSecCurrency.ForeColor = System.Drawing.Color.Black
        Me.lblSecCurrency.Location = New System.Drawing.Point(27, 121)
        Me.lblSecCurrency.Name = "lblSecCurrency"
        Me.lblSecCurrency.Size = New System.Drawing.Size(78, 13)
        Me.lblSecCurrency.TabIndex = 119
        Me.lblSecCurrency.Text = "lblSecCurrency"
        '
        'lblExchange
        '
        Me.lblExchange.Location = New System.Drawing.Point(31, 43)
        Me.lblExchange.Name = "lblExchange"
        Me.lblExchange.Size = New System.Drawing.Size(57, 13)
        Me.lblExchange.TabIndex = 12
        Me.lblExchange.Text = "lblExchange"
        '
        'CmbExchange
        '
        Me.CmbExchange.Location = New System.Drawing.Point(141, 40)
        Me.CmbExchange.Name = "CmbExchange"
        Me.CmbExchange.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbExchange.Properties.Appearance.Options.UseBackColor = True
        Me.CmbExchange.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines)), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbExchange.Properties.DropDownRows = 8
        Me.CmbExchange.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbExchange.Properties.HotTrackItems = False
        Me.CmbExchange.Properties.NullText = ""
        Me.CmbExchange.Properties.PopupWidth = 350
        Me.CmbExchange.Properties.SearchMode = CType(0, DevExpress.XtraEditors.Controls.SearchMode)
        Me.CmbExchange.Properties.ShowDropDown = CType(0, DevExpress.XtraEditors.Controls.ShowDropDown)
        Me.CmbExchange.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbExchange.Size = New System.Drawing.Size(150, 20)
        Me.CmbExchange.TabIndex = 0
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpSec.SetValidationRule(Me.CmbExchange, ConditionValidationRule1)
        '
        'CmbSecCode
        '
        Me.CmbSecCode.Location = New System.Drawing.Point(141, 66)
        Me.CmbSecCode.Name = "CmbSecCode"
        Me.CmbSecCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbSecCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbSecCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines)), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbSecCode.Properties.DropDownRows = 8
        Me.CmbSecCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbSecCode.Properties.HotTrackItems = False
        Me.CmbSecCode.Properties.NullText = ""
        Me.CmbSecCode.Properties.PopupWidth = 350
        Me.CmbSecCode.Properties.SearchMode = CType(0, DevExpress.XtraEditors.Controls.SearchMode)
        Me.CmbSecCode.Properties.ShowDropDown = CType(0, DevExpress.XtraEditors.Controls.ShowDropDown)
        Me.CmbSecCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbSecCode.Size = New System.Drawing.Size(150, 20)
        Me.CmbSecCode.TabIndex = 1
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpSec.SetValidationRule(Me.CmbSecCode, ConditionValidationRule2)
        '
        'lblSecCode
        '
        Me.lblSecCode.Location = New System.Drawing.Point(31, 69)
        Me.lblSecCode.Name = "lblSecCode"
        Me.lblSecCode.Size = New System.Drawing.Size(52, 13)
        Me.lblSecCode.TabIndex = 0
        Me.lblSecCode.Text = "lblSecCode"
        '
        'pHeader
        '
        Me.pHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(132, Byte), Integer), CType(CType(195, Byte), Integer))
        Me.pHeader.Controls.Add(Me.LbSubTitle)
        Me.pHeader.Controls.Add(Me.LbTitle)
        Me.pHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pHeader.Location = New System.Drawing.Point(0, 0)
        Me.pHeader.Margin = New System.Windows.Forms.Padding(0)
        Me.pHeader.Name = "pHeader"
        Me.pHeader.Size = New System.Drawing.Size(434, 51)
        Me.pHeader.TabIndex = 54
        '
        'LbSubTitle
        '
        Me.LbSubTitle.AutoSize = True
        Me.LbSubTitle.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbSubTitle.ForeColor = System.Drawing.Color.White
        Me.LbSubTitle.Location = New System.Drawing.Point(23, 27)
        Me.LbSubTitle.Name = "LbSubTitle"
        Me.LbSubTitle.Size = New System.Drawing.Size(56, 13)
        Me.LbSubTitle.TabIndex = 1
        Me.LbSubTitle.Text = "LbSubTitle"
        '
        'LbTitle
        '
        Me.LbTitle.AutoSize = True
        Me.LbTitle.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LbTitle.ForeColor = System.Drawing.Color.White
        Me.LbTitle.Location = New System.Drawing.Point(23, 6)
        Me.LbTitle.Name = "LbTitle"
        Me.LbTitle.Size = New System.Drawing.Size(56, 21)
        Me.LbTitle.TabIndex = 0
        Me.LbTitle.Text = "LbTitle"
        '
        'dvpSec
        '
        Me.dvpSec.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'FormRadarStockSecuritySelection
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(434, 280)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.GrpStockSelection)
        Me.Controls.Add(Me.pHeader)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FormRadarStockSecuritySelection"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormRadarStockSecuritySelection"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.GrpStockSelection, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpStockSelection.ResumeLayout(False)
        Me.GrpStockSelection.PerformLayout()
        CType(Me.TxtSecName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSecCurrency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbExchange.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbSecCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pHeader.ResumeLayout(False)
        Me.pHeader.PerformLayout()
        CType(Me.dvpSec, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GrpStockSelection As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CmbSecCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblSecCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pHeader As Panel
    Friend WithEvents LbSubTitle As Label
    Friend WithEvents LbTitle As Label
    Friend WithEvents BtnAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblExchange As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbExchange As FendarenControls.FendarenLookUpEdit
    Friend WithEvents TxtSecCurrency As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblSecCurrency As Label
    Friend WithEvents TxtSecName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblSecName As Label
    Friend WithEvents dvpSec As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
End Class
