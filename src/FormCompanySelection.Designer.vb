<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormCompanySelection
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
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.gcCompanySelection = New DevExpress.XtraEditors.GroupControl()
        Me.CmbVirtualCompany = New FendarenControls.FendarenLookUpEdit()
        Me.lblPassword = New DevExpress.XtraEditors.LabelControl()
        Me.BtnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.picSideBanner = New System.Windows.Forms.PictureBox()
        Me.dvpSwitch = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.Panel4.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcCompanySelection, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcCompanySelection.SuspendLayout()
        CType(Me.CmbVirtualCompany.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSideBanner, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpSwitch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(132, Byte), Integer), CType(CType(195, Byte), Integer))
        Me.Panel4.Controls.Add(Me.PictureBox1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(423, 51)
        Me.Panel4.TabIndex = 6
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Logo
        Me.PictureBox1.Location = New System.Drawing.Point(1, 2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(245, 48)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'gcCompanySelection
        '
        Me.gcCompanySelection.Controls.Add(Me.CmbVirtualCompany)
        Me.gcCompanySelection.Controls.Add(Me.lblPassword)
        Me.gcCompanySelection.Controls.Add(Me.BtnOK)
        Me.gcCompanySelection.Controls.Add(Me.picSideBanner)
        Me.gcCompanySelection.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcCompanySelection.Location = New System.Drawing.Point(0, 51)
        Me.gcCompanySelection.Name = "gcCompanySelection"
        Me.gcCompanySelection.Size = New System.Drawing.Size(423, 172)
        Me.gcCompanySelection.TabIndex = 7
        Me.gcCompanySelection.Text = "Please Select Virtual Company"
        '
        'CmbVirtualCompany
        '
        Me.CmbVirtualCompany.Location = New System.Drawing.Point(226, 42)
        Me.CmbVirtualCompany.Name = "CmbVirtualCompany"
        Me.CmbVirtualCompany.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbVirtualCompany.Properties.Appearance.Options.UseBackColor = True
        Me.CmbVirtualCompany.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbVirtualCompany.Properties.DropDownRows = 8
        Me.CmbVirtualCompany.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbVirtualCompany.Properties.HotTrackItems = False
        Me.CmbVirtualCompany.Properties.NullText = ""
        Me.CmbVirtualCompany.Properties.PopupWidth = 350
        Me.CmbVirtualCompany.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbVirtualCompany.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbVirtualCompany.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbVirtualCompany.Size = New System.Drawing.Size(185, 20)
        ToolTipTitleItem1.Text = "Fund Code"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Please Select Fund"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.CmbVirtualCompany.SuperTip = SuperToolTip1
        Me.CmbVirtualCompany.TabIndex = 18
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpSwitch.SetValidationRule(Me.CmbVirtualCompany, ConditionValidationRule1)
        '
        'lblPassword
        '
        Me.lblPassword.Location = New System.Drawing.Point(135, 45)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(85, 13)
        Me.lblPassword.TabIndex = 17
        Me.lblPassword.Text = "Virtual Company: "
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.Image = Global.ObreRo.My.Resources.Resources.RollTransaction
        Me.BtnOK.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.BtnOK.Location = New System.Drawing.Point(318, 111)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(100, 56)
        ToolTipTitleItem2.Text = "Virtual Company"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Apply a Virtual Company"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem6)
        Me.BtnOK.SuperTip = SuperToolTip2
        Me.BtnOK.TabIndex = 2
        Me.BtnOK.Text = "&Switch Now"
        '
        'picSideBanner
        '
        Me.picSideBanner.Dock = System.Windows.Forms.DockStyle.Left
        Me.picSideBanner.Image = Global.ObreRo.My.Resources.Resources.Fendaren_SideBanner
        Me.picSideBanner.Location = New System.Drawing.Point(2, 20)
        Me.picSideBanner.Name = "picSideBanner"
        Me.picSideBanner.Size = New System.Drawing.Size(107, 150)
        Me.picSideBanner.TabIndex = 16
        Me.picSideBanner.TabStop = False
        '
        'dvpSwitch
        '
        Me.dvpSwitch.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'FormCompanySelection
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(423, 223)
        Me.Controls.Add(Me.gcCompanySelection)
        Me.Controls.Add(Me.Panel4)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormCompanySelection"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Switch Virtual Company"
        Me.Panel4.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcCompanySelection, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcCompanySelection.ResumeLayout(False)
        Me.gcCompanySelection.PerformLayout()
        CType(Me.CmbVirtualCompany.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSideBanner, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpSwitch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel4 As Panel
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents gcCompanySelection As DevExpress.XtraEditors.GroupControl
    Friend WithEvents BtnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents picSideBanner As PictureBox
    Friend WithEvents lblPassword As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbVirtualCompany As FendarenControls.FendarenLookUpEdit
    Friend WithEvents dvpSwitch As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
End Class
