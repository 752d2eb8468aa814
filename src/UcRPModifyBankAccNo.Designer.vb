Imports DevExpress.XtraEditors.TextEdit
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class UcRPModifyBankAccNo
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRPModifyBankAccNo))
        Me.grpBankAccNo = New DevExpress.XtraEditors.GroupControl()
        Me.lblBankAccName = New DevExpress.XtraEditors.LabelControl()
        Me.txtBankType = New DevExpress.XtraEditors.TextEdit()
        Me.lblBankType = New DevExpress.XtraEditors.LabelControl()
        Me.txtForeignDBank = New DevExpress.XtraEditors.TextEdit()
        Me.lblForeignDBank = New DevExpress.XtraEditors.LabelControl()
        Me.txtLocalDBank = New DevExpress.XtraEditors.TextEdit()
        Me.lblLocalDBank = New DevExpress.XtraEditors.LabelControl()
        Me.txtDBank = New DevExpress.XtraEditors.TextEdit()
        Me.lblDBank = New DevExpress.XtraEditors.LabelControl()
        Me.txtCurrencyCode = New DevExpress.XtraEditors.TextEdit()
        Me.lblCurrencyCode = New DevExpress.XtraEditors.LabelControl()
        Me.txtBankGLCode = New DevExpress.XtraEditors.TextEdit()
        Me.lblBankGLCode = New DevExpress.XtraEditors.LabelControl()
        Me.txtPymtEntity = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCounterParty = New DevExpress.XtraEditors.TextEdit()
        Me.lblStartDate = New DevExpress.XtraEditors.LabelControl()
        Me.CMBBankAccNo = New FendarenControls.FendarenLookUpEdit()
        Me.txtBankAccNo = New DevExpress.XtraEditors.TextEdit()
        Me.lblBankAccNo = New DevExpress.XtraEditors.LabelControl()
        Me.txtBankAccName = New DevExpress.XtraEditors.MemoEdit()
        Me.pFooter = New DevExpress.XtraEditors.PanelControl()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnEdit = New DevExpress.XtraEditors.SimpleButton()
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.txtDistDBank = New DevExpress.XtraEditors.TextEdit()
        Me.lblDistDBank = New DevExpress.XtraEditors.LabelControl()
        CType(Me.grpBankAccNo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBankAccNo.SuspendLayout()
        CType(Me.txtBankType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtForeignDBank.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLocalDBank.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDBank.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCurrencyCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBankGLCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPymtEntity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCounterParty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CMBBankAccNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBankAccNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBankAccName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pFooter.SuspendLayout()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDistDBank.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpBankAccNo
        '
        Me.grpBankAccNo.Controls.Add(Me.txtDistDBank)
        Me.grpBankAccNo.Controls.Add(Me.lblDistDBank)
        Me.grpBankAccNo.Controls.Add(Me.lblBankAccName)
        Me.grpBankAccNo.Controls.Add(Me.txtBankType)
        Me.grpBankAccNo.Controls.Add(Me.lblBankType)
        Me.grpBankAccNo.Controls.Add(Me.txtForeignDBank)
        Me.grpBankAccNo.Controls.Add(Me.lblForeignDBank)
        Me.grpBankAccNo.Controls.Add(Me.txtLocalDBank)
        Me.grpBankAccNo.Controls.Add(Me.lblLocalDBank)
        Me.grpBankAccNo.Controls.Add(Me.txtDBank)
        Me.grpBankAccNo.Controls.Add(Me.lblDBank)
        Me.grpBankAccNo.Controls.Add(Me.txtCurrencyCode)
        Me.grpBankAccNo.Controls.Add(Me.lblCurrencyCode)
        Me.grpBankAccNo.Controls.Add(Me.txtBankGLCode)
        Me.grpBankAccNo.Controls.Add(Me.lblBankGLCode)
        Me.grpBankAccNo.Controls.Add(Me.txtPymtEntity)
        Me.grpBankAccNo.Controls.Add(Me.LabelControl1)
        Me.grpBankAccNo.Controls.Add(Me.txtCounterParty)
        Me.grpBankAccNo.Controls.Add(Me.lblStartDate)
        Me.grpBankAccNo.Controls.Add(Me.CMBBankAccNo)
        Me.grpBankAccNo.Controls.Add(Me.txtBankAccNo)
        Me.grpBankAccNo.Controls.Add(Me.lblBankAccNo)
        Me.grpBankAccNo.Controls.Add(Me.txtBankAccName)
        Me.grpBankAccNo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpBankAccNo.Location = New System.Drawing.Point(0, 62)
        Me.grpBankAccNo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grpBankAccNo.Name = "grpBankAccNo"
        Me.grpBankAccNo.Size = New System.Drawing.Size(771, 413)
        Me.grpBankAccNo.TabIndex = 63
        Me.grpBankAccNo.Text = "Main Bank Account No."
        '
        'lblBankAccName
        '
        Me.lblBankAccName.Location = New System.Drawing.Point(58, 347)
        Me.lblBankAccName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblBankAccName.Name = "lblBankAccName"
        Me.lblBankAccName.Size = New System.Drawing.Size(113, 16)
        Me.lblBankAccName.TabIndex = 42
        Me.lblBankAccName.Text = "Bank Account Name"
        '
        'txtBankType
        '
        Me.txtBankType.EditValue = ""
        Me.txtBankType.Enabled = False
        Me.txtBankType.Location = New System.Drawing.Point(233, 318)
        Me.txtBankType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtBankType.Name = "txtBankType"
        Me.txtBankType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtBankType.Properties.Appearance.Options.UseBackColor = True
        Me.txtBankType.Size = New System.Drawing.Size(175, 22)
        Me.txtBankType.TabIndex = 41
        '
        'lblBankType
        '
        Me.lblBankType.Location = New System.Drawing.Point(58, 322)
        Me.lblBankType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblBankType.Name = "lblBankType"
        Me.lblBankType.Size = New System.Drawing.Size(87, 16)
        Me.lblBankType.TabIndex = 40
        Me.lblBankType.Text = "Bank Type Flag"
        '
        'txtForeignDBank
        '
        Me.txtForeignDBank.EditValue = ""
        Me.txtForeignDBank.Enabled = False
        Me.txtForeignDBank.Location = New System.Drawing.Point(233, 258)
        Me.txtForeignDBank.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtForeignDBank.Name = "txtForeignDBank"
        Me.txtForeignDBank.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtForeignDBank.Properties.Appearance.Options.UseBackColor = True
        Me.txtForeignDBank.Size = New System.Drawing.Size(175, 22)
        Me.txtForeignDBank.TabIndex = 39
        '
        'lblForeignDBank
        '
        Me.lblForeignDBank.Location = New System.Drawing.Point(58, 262)
        Me.lblForeignDBank.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblForeignDBank.Name = "lblForeignDBank"
        Me.lblForeignDBank.Size = New System.Drawing.Size(133, 16)
        Me.lblForeignDBank.TabIndex = 38
        Me.lblForeignDBank.Text = "Foreign Defaulted Bank"
        '
        'txtLocalDBank
        '
        Me.txtLocalDBank.EditValue = ""
        Me.txtLocalDBank.Enabled = False
        Me.txtLocalDBank.Location = New System.Drawing.Point(233, 226)
        Me.txtLocalDBank.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtLocalDBank.Name = "txtLocalDBank"
        Me.txtLocalDBank.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtLocalDBank.Properties.Appearance.Options.UseBackColor = True
        Me.txtLocalDBank.Size = New System.Drawing.Size(175, 22)
        Me.txtLocalDBank.TabIndex = 37
        '
        'lblLocalDBank
        '
        Me.lblLocalDBank.Location = New System.Drawing.Point(59, 230)
        Me.lblLocalDBank.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblLocalDBank.Name = "lblLocalDBank"
        Me.lblLocalDBank.Size = New System.Drawing.Size(119, 16)
        Me.lblLocalDBank.TabIndex = 36
        Me.lblLocalDBank.Text = "Local Defaulted Bank"
        '
        'txtDBank
        '
        Me.txtDBank.EditValue = ""
        Me.txtDBank.Enabled = False
        Me.txtDBank.Location = New System.Drawing.Point(233, 194)
        Me.txtDBank.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtDBank.Name = "txtDBank"
        Me.txtDBank.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtDBank.Properties.Appearance.Options.UseBackColor = True
        Me.txtDBank.Size = New System.Drawing.Size(175, 22)
        Me.txtDBank.TabIndex = 35
        '
        'lblDBank
        '
        Me.lblDBank.Location = New System.Drawing.Point(59, 198)
        Me.lblDBank.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblDBank.Name = "lblDBank"
        Me.lblDBank.Size = New System.Drawing.Size(88, 16)
        Me.lblDBank.TabIndex = 34
        Me.lblDBank.Text = "Dedicated Bank"
        '
        'txtCurrencyCode
        '
        Me.txtCurrencyCode.EditValue = ""
        Me.txtCurrencyCode.Enabled = False
        Me.txtCurrencyCode.Location = New System.Drawing.Point(233, 162)
        Me.txtCurrencyCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtCurrencyCode.Name = "txtCurrencyCode"
        Me.txtCurrencyCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtCurrencyCode.Properties.Appearance.Options.UseBackColor = True
        Me.txtCurrencyCode.Size = New System.Drawing.Size(175, 22)
        Me.txtCurrencyCode.TabIndex = 33
        '
        'lblCurrencyCode
        '
        Me.lblCurrencyCode.Location = New System.Drawing.Point(58, 166)
        Me.lblCurrencyCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblCurrencyCode.Name = "lblCurrencyCode"
        Me.lblCurrencyCode.Size = New System.Drawing.Size(84, 16)
        Me.lblCurrencyCode.TabIndex = 32
        Me.lblCurrencyCode.Text = "Currency Code"
        '
        'txtBankGLCode
        '
        Me.txtBankGLCode.EditValue = ""
        Me.txtBankGLCode.Enabled = False
        Me.txtBankGLCode.Location = New System.Drawing.Point(233, 130)
        Me.txtBankGLCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtBankGLCode.Name = "txtBankGLCode"
        Me.txtBankGLCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtBankGLCode.Properties.Appearance.Options.UseBackColor = True
        Me.txtBankGLCode.Size = New System.Drawing.Size(175, 22)
        Me.txtBankGLCode.TabIndex = 31
        '
        'lblBankGLCode
        '
        Me.lblBankGLCode.Location = New System.Drawing.Point(59, 134)
        Me.lblBankGLCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblBankGLCode.Name = "lblBankGLCode"
        Me.lblBankGLCode.Size = New System.Drawing.Size(78, 16)
        Me.lblBankGLCode.TabIndex = 30
        Me.lblBankGLCode.Text = "Bank GL Code"
        '
        'txtPymtEntity
        '
        Me.txtPymtEntity.EditValue = ""
        Me.txtPymtEntity.Enabled = False
        Me.txtPymtEntity.Location = New System.Drawing.Point(233, 98)
        Me.txtPymtEntity.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtPymtEntity.Name = "txtPymtEntity"
        Me.txtPymtEntity.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtPymtEntity.Properties.Appearance.Options.UseBackColor = True
        Me.txtPymtEntity.Size = New System.Drawing.Size(175, 22)
        Me.txtPymtEntity.TabIndex = 29
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(58, 102)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(84, 16)
        Me.LabelControl1.TabIndex = 28
        Me.LabelControl1.Text = "Payment Entity"
        '
        'txtCounterParty
        '
        Me.txtCounterParty.EditValue = ""
        Me.txtCounterParty.Enabled = False
        Me.txtCounterParty.Location = New System.Drawing.Point(233, 66)
        Me.txtCounterParty.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtCounterParty.Name = "txtCounterParty"
        Me.txtCounterParty.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtCounterParty.Properties.Appearance.Options.UseBackColor = True
        Me.txtCounterParty.Size = New System.Drawing.Size(175, 22)
        Me.txtCounterParty.TabIndex = 27
        '
        'lblStartDate
        '
        Me.lblStartDate.Location = New System.Drawing.Point(58, 70)
        Me.lblStartDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblStartDate.Name = "lblStartDate"
        Me.lblStartDate.Size = New System.Drawing.Size(111, 16)
        Me.lblStartDate.TabIndex = 26
        Me.lblStartDate.Text = "Counter Party Code"
        '
        'CMBBankAccNo
        '
        Me.CMBBankAccNo.Location = New System.Drawing.Point(233, 34)
        Me.CMBBankAccNo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CMBBankAccNo.Name = "CMBBankAccNo"
        Me.CMBBankAccNo.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CMBBankAccNo.Properties.Appearance.Options.UseBackColor = True
        Me.CMBBankAccNo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CMBBankAccNo.Properties.DropDownRows = 8
        Me.CMBBankAccNo.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CMBBankAccNo.Properties.HotTrackItems = False
        Me.CMBBankAccNo.Properties.NullText = ""
        Me.CMBBankAccNo.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CMBBankAccNo.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CMBBankAccNo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CMBBankAccNo.Size = New System.Drawing.Size(175, 22)
        ToolTipTitleItem7.Text = "Price Currency"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Option-1. Key in Currency and Press Enter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Option-2. Click the ... f" &
    "or Currency List."
        SuperToolTip4.Items.Add(ToolTipTitleItem7)
        SuperToolTip4.Items.Add(ToolTipItem7)
        Me.CMBBankAccNo.SuperTip = SuperToolTip4
        Me.CMBBankAccNo.TabIndex = 21
        '
        'txtBankAccNo
        '
        Me.txtBankAccNo.EditValue = ""
        Me.txtBankAccNo.Enabled = False
        Me.txtBankAccNo.Location = New System.Drawing.Point(415, 34)
        Me.txtBankAccNo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtBankAccNo.Name = "txtBankAccNo"
        Me.txtBankAccNo.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtBankAccNo.Properties.Appearance.Options.UseBackColor = True
        Me.txtBankAccNo.Size = New System.Drawing.Size(175, 22)
        Me.txtBankAccNo.TabIndex = 4
        '
        'lblBankAccNo
        '
        Me.lblBankAccNo.Location = New System.Drawing.Point(59, 38)
        Me.lblBankAccNo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblBankAccNo.Name = "lblBankAccNo"
        Me.lblBankAccNo.Size = New System.Drawing.Size(99, 16)
        Me.lblBankAccNo.TabIndex = 20
        Me.lblBankAccNo.Text = "Bank Account No."
        '
        'txtBankAccName
        '
        Me.txtBankAccName.EditValue = ""
        Me.txtBankAccName.Enabled = False
        Me.txtBankAccName.Location = New System.Drawing.Point(233, 347)
        Me.txtBankAccName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtBankAccName.Name = "txtBankAccName"
        Me.txtBankAccName.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtBankAccName.Properties.Appearance.Options.UseBackColor = True
        Me.txtBankAccName.Properties.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtBankAccName.Size = New System.Drawing.Size(175, 62)
        Me.txtBankAccName.TabIndex = 43
        '
        'pFooter
        '
        Me.pFooter.Controls.Add(Me.btnSave)
        Me.pFooter.Controls.Add(Me.btnEdit)
        Me.pFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pFooter.Location = New System.Drawing.Point(0, 475)
        Me.pFooter.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pFooter.Name = "pFooter"
        Me.pFooter.Size = New System.Drawing.Size(771, 79)
        Me.pFooter.TabIndex = 75
        '
        'btnSave
        '
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.ImageOptions.Image = CType(resources.GetObject("btnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSave.Location = New System.Drawing.Point(561, 2)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(104, 75)
        Me.btnSave.TabIndex = 69
        Me.btnSave.Text = "Save"
        Me.btnSave.Visible = False
        '
        'btnEdit
        '
        Me.btnEdit.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnEdit.Enabled = False
        Me.btnEdit.ImageOptions.Image = CType(resources.GetObject("btnEdit.ImageOptions.Image"), System.Drawing.Image)
        Me.btnEdit.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnEdit.Location = New System.Drawing.Point(665, 2)
        Me.btnEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(104, 75)
        Me.btnEdit.TabIndex = 67
        Me.btnEdit.Text = "Edit"
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(771, 62)
        Me.PnHeader.TabIndex = 76
        '
        'LblTitle
        '
        Me.LblTitle.Location = New System.Drawing.Point(87, 18)
        Me.LblTitle.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(41, 16)
        Me.LblTitle.TabIndex = 3
        Me.LblTitle.Text = "LblTitle"
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = My.Resources.Resources.CashBankCharges
        Me.PicHeader.Location = New System.Drawing.Point(29, 6)
        Me.PicHeader.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(47, 49)
        Me.PicHeader.TabIndex = 0
        '
        'txtDistDBank
        '
        Me.txtDistDBank.EditValue = ""
        Me.txtDistDBank.Enabled = False
        Me.txtDistDBank.Location = New System.Drawing.Point(233, 288)
        Me.txtDistDBank.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtDistDBank.Name = "txtDistDBank"
        Me.txtDistDBank.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtDistDBank.Properties.Appearance.Options.UseBackColor = True
        Me.txtDistDBank.Size = New System.Drawing.Size(175, 22)
        Me.txtDistDBank.TabIndex = 45
        '
        'lblDistDBank
        '
        Me.lblDistDBank.Location = New System.Drawing.Point(58, 292)
        Me.lblDistDBank.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblDistDBank.Name = "lblDistDBank"
        Me.lblDistDBank.Size = New System.Drawing.Size(115, 16)
        Me.lblDistDBank.TabIndex = 44
        Me.lblDistDBank.Text = "Dist. Defaulted Bank"
        '
        'UcRPModifyBankAccNo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grpBankAccNo)
        Me.Controls.Add(Me.PnHeader)
        Me.Controls.Add(Me.pFooter)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "UcRPModifyBankAccNo"
        Me.Size = New System.Drawing.Size(771, 554)
        CType(Me.grpBankAccNo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBankAccNo.ResumeLayout(False)
        Me.grpBankAccNo.PerformLayout()
        CType(Me.txtBankType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtForeignDBank.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLocalDBank.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDBank.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCurrencyCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBankGLCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPymtEntity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCounterParty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CMBBankAccNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBankAccNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBankAccName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pFooter.ResumeLayout(False)
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDistDBank.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grpBankAccNo As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtBankAccNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblBankAccNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CMBBankAccNo As FendarenControls.FendarenLookUpEdit
    Friend WithEvents pFooter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnEdit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtBankType As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblBankType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtForeignDBank As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblForeignDBank As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtLocalDBank As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblLocalDBank As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDBank As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblDBank As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCurrencyCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblCurrencyCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtBankGLCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblBankGLCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPymtEntity As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCounterParty As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblStartDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents lblBankAccName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtBankAccName As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents txtDistDBank As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblDistDBank As DevExpress.XtraEditors.LabelControl
End Class
