<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRCAddFundBankDetails
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.btnAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblFund = New DevExpress.XtraEditors.LabelControl()
        Me.GcAddFundBank = New DevExpress.XtraEditors.GroupControl()
        Me.CmbCurrency = New FendarenControls.FendarenLookUpEdit()
        Me.lblCurrency = New DevExpress.XtraEditors.LabelControl()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LbTitle = New System.Windows.Forms.Label()
        Me.dvpAdd = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcAddFundBank, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GcAddFundBank.SuspendLayout()
        CType(Me.CmbCurrency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpAdd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnAdd
        '
        Me.btnAdd.Image = Global.ObreRo.My.Resources.Resources.Add
        Me.btnAdd.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnAdd.Location = New System.Drawing.Point(279, 124)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(100, 56)
        Me.btnAdd.TabIndex = 2
        Me.btnAdd.Text = "btnAdd"
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(156, 37)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFundCode.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem1.Text = "Fund Code"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Click to view Fund Code." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, SuperToolTip1, True)})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.PopupWidth = 350
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(150, 20)
        Me.cmbFundCode.TabIndex = 0
        '
        'dvpAdd
        '
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpAdd.SetValidationRule(Me.cmbFundCode, ConditionValidationRule1)
        '
        'lblFund
        '
        Me.lblFund.Location = New System.Drawing.Point(57, 40)
        Me.lblFund.Name = "lblFund"
        Me.lblFund.Size = New System.Drawing.Size(34, 13)
        Me.lblFund.TabIndex = 59
        Me.lblFund.Text = "lblFund"
        '
        'GcAddFundBank
        '
        Me.GcAddFundBank.Controls.Add(Me.CmbCurrency)
        Me.GcAddFundBank.Controls.Add(Me.lblCurrency)
        Me.GcAddFundBank.Controls.Add(Me.btnAdd)
        Me.GcAddFundBank.Controls.Add(Me.cmbFundCode)
        Me.GcAddFundBank.Controls.Add(Me.lblFund)
        Me.GcAddFundBank.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GcAddFundBank.Location = New System.Drawing.Point(0, 51)
        Me.GcAddFundBank.Name = "GcAddFundBank"
        Me.GcAddFundBank.Size = New System.Drawing.Size(384, 185)
        Me.GcAddFundBank.TabIndex = 75
        Me.GcAddFundBank.Text = "GcAddFundBank"
        '
        'CmbCurrency
        '
        Me.CmbCurrency.Enabled = False
        Me.CmbCurrency.Location = New System.Drawing.Point(156, 63)
        Me.CmbCurrency.Name = "CmbCurrency"
        Me.CmbCurrency.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbCurrency.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem2.Text = "Fund Code"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Click to view Fund Code." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.CmbCurrency.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, "", Nothing, SuperToolTip2, True)})
        Me.CmbCurrency.Properties.DropDownRows = 8
        Me.CmbCurrency.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbCurrency.Properties.HotTrackItems = False
        Me.CmbCurrency.Properties.NullText = ""
        Me.CmbCurrency.Properties.PopupWidth = 350
        Me.CmbCurrency.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbCurrency.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.CmbCurrency.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCurrency.Size = New System.Drawing.Size(150, 20)
        Me.CmbCurrency.TabIndex = 1
        '
        'lblCurrency
        '
        Me.lblCurrency.Location = New System.Drawing.Point(57, 66)
        Me.lblCurrency.Name = "lblCurrency"
        Me.lblCurrency.Size = New System.Drawing.Size(54, 13)
        Me.lblCurrency.TabIndex = 66
        Me.lblCurrency.Text = "lblCurrency"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(132, Byte), Integer), CType(CType(195, Byte), Integer))
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.LbTitle)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(384, 51)
        Me.Panel1.TabIndex = 76
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.ObreRo.My.Resources.Resources.Add
        Me.PictureBox1.Location = New System.Drawing.Point(31, 11)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 5
        Me.PictureBox1.TabStop = False
        '
        'LbTitle
        '
        Me.LbTitle.AutoSize = True
        Me.LbTitle.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LbTitle.ForeColor = System.Drawing.Color.White
        Me.LbTitle.Location = New System.Drawing.Point(72, 14)
        Me.LbTitle.Name = "LbTitle"
        Me.LbTitle.Size = New System.Drawing.Size(56, 21)
        Me.LbTitle.TabIndex = 3
        Me.LbTitle.Text = "LbTitle"
        '
        'dvpAdd
        '
        Me.dvpAdd.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'FormRCAddFundBankDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 236)
        Me.Controls.Add(Me.GcAddFundBank)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "FormRCAddFundBankDetails"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormRCAddFundBankDetails"
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcAddFundBank, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GcAddFundBank.ResumeLayout(False)
        Me.GcAddFundBank.PerformLayout()
        CType(Me.CmbCurrency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpAdd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblFund As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GcAddFundBank As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CmbCurrency As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblCurrency As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Panel1 As Panel
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents LbTitle As Label
    Friend WithEvents dvpAdd As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
End Class
