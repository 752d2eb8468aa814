<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRCBoCashReCreate
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Control Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Control Designer
    'It can be modified using the Control Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip13 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip14 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem14 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip15 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem15 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem15 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip16 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem16 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem16 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip17 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem17 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem17 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip18 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem18 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem18 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.pRsOrderBanner = New System.Windows.Forms.Panel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LbSubTitle = New System.Windows.Forms.Label()
        Me.LbTitle = New System.Windows.Forms.Label()
        Me.gcPlacement = New DevExpress.XtraEditors.GroupControl()
        Me.gcCommand = New DevExpress.XtraEditors.GroupControl()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNew = New DevExpress.XtraEditors.SimpleButton()
        Me.txtCustodianCode = New DevExpress.XtraEditors.TextEdit()
        Me.cmbSourceBankAcc = New FendarenControls.FendarenLookUpEdit()
        Me.cmbSettCur = New FendarenControls.FendarenLookUpEdit()
        Me.cmbMMType = New FendarenControls.FendarenLookUpEdit()
        Me.CmdTranCode = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCustodianFee = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.dtMaturityDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.dtTradeDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtAmount = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.CmbFI = New FendarenControls.FendarenLookUpEdit()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.txtRate = New DevExpress.XtraEditors.TextEdit()
        Me.picBuySell = New System.Windows.Forms.PictureBox()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.pRsOrderBanner.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcPlacement, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcPlacement.SuspendLayout()
        CType(Me.gcCommand, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcCommand.SuspendLayout()
        CType(Me.txtCustodianCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSourceBankAcc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSettCur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbMMType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmdTranCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCustodianFee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtMaturityDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtMaturityDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtTradeDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbFI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBuySell, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pRsOrderBanner
        '
        Me.pRsOrderBanner.BackColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(132, Byte), Integer), CType(CType(195, Byte), Integer))
        Me.pRsOrderBanner.Controls.Add(Me.PictureBox2)
        Me.pRsOrderBanner.Controls.Add(Me.PictureBox1)
        Me.pRsOrderBanner.Controls.Add(Me.LbSubTitle)
        Me.pRsOrderBanner.Controls.Add(Me.LbTitle)
        Me.pRsOrderBanner.Dock = System.Windows.Forms.DockStyle.Top
        Me.pRsOrderBanner.Location = New System.Drawing.Point(0, 0)
        Me.pRsOrderBanner.Margin = New System.Windows.Forms.Padding(0)
        Me.pRsOrderBanner.Name = "pRsOrderBanner"
        Me.pRsOrderBanner.Size = New System.Drawing.Size(1200, 82)
        Me.pRsOrderBanner.TabIndex = 11
        '
        'PictureBox2
        '
        Me.PictureBox2.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox2.Image = My.Resources.Resources.Fendaren_Logo
        Me.PictureBox2.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(368, 82)
        Me.PictureBox2.TabIndex = 8
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.Fendaren_Default
        Me.PictureBox1.Location = New System.Drawing.Point(376, 3)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(84, 75)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'LbSubTitle
        '
        Me.LbSubTitle.AutoSize = True
        Me.LbSubTitle.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LbSubTitle.ForeColor = System.Drawing.Color.White
        Me.LbSubTitle.Location = New System.Drawing.Point(471, 50)
        Me.LbSubTitle.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbSubTitle.Name = "LbSubTitle"
        Me.LbSubTitle.Size = New System.Drawing.Size(273, 24)
        Me.LbSubTitle.TabIndex = 1
        Me.LbSubTitle.Text = "Placement ReCreation Screen"
        '
        'LbTitle
        '
        Me.LbTitle.AutoSize = True
        Me.LbTitle.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LbTitle.ForeColor = System.Drawing.Color.White
        Me.LbTitle.Location = New System.Drawing.Point(470, 22)
        Me.LbTitle.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbTitle.Name = "LbTitle"
        Me.LbTitle.Size = New System.Drawing.Size(147, 29)
        Me.LbTitle.TabIndex = 0
        Me.LbTitle.Text = "Radar Cash"
        '
        'gcPlacement
        '
        Me.gcPlacement.Controls.Add(Me.gcCommand)
        Me.gcPlacement.Controls.Add(Me.txtCustodianCode)
        Me.gcPlacement.Controls.Add(Me.cmbSourceBankAcc)
        Me.gcPlacement.Controls.Add(Me.cmbSettCur)
        Me.gcPlacement.Controls.Add(Me.cmbMMType)
        Me.gcPlacement.Controls.Add(Me.CmdTranCode)
        Me.gcPlacement.Controls.Add(Me.cmbFundCode)
        Me.gcPlacement.Controls.Add(Me.LabelControl9)
        Me.gcPlacement.Controls.Add(Me.txtCustodianFee)
        Me.gcPlacement.Controls.Add(Me.LabelControl8)
        Me.gcPlacement.Controls.Add(Me.LabelControl7)
        Me.gcPlacement.Controls.Add(Me.dtMaturityDate)
        Me.gcPlacement.Controls.Add(Me.LabelControl6)
        Me.gcPlacement.Controls.Add(Me.dtTradeDate)
        Me.gcPlacement.Controls.Add(Me.LabelControl14)
        Me.gcPlacement.Controls.Add(Me.LabelControl5)
        Me.gcPlacement.Controls.Add(Me.txtAmount)
        Me.gcPlacement.Controls.Add(Me.LabelControl4)
        Me.gcPlacement.Controls.Add(Me.CmbFI)
        Me.gcPlacement.Controls.Add(Me.LabelControl18)
        Me.gcPlacement.Controls.Add(Me.txtRate)
        Me.gcPlacement.Controls.Add(Me.picBuySell)
        Me.gcPlacement.Controls.Add(Me.LabelControl13)
        Me.gcPlacement.Controls.Add(Me.LabelControl3)
        Me.gcPlacement.Controls.Add(Me.LabelControl2)
        Me.gcPlacement.Controls.Add(Me.LabelControl1)
        Me.gcPlacement.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcPlacement.Location = New System.Drawing.Point(0, 82)
        Me.gcPlacement.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.gcPlacement.Name = "gcPlacement"
        Me.gcPlacement.Size = New System.Drawing.Size(1200, 795)
        Me.gcPlacement.TabIndex = 12
        Me.gcPlacement.Text = "Placement Details"
        '
        'gcCommand
        '
        Me.gcCommand.Controls.Add(Me.btnSave)
        Me.gcCommand.Controls.Add(Me.btnNew)
        Me.gcCommand.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.gcCommand.Location = New System.Drawing.Point(2, 682)
        Me.gcCommand.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.gcCommand.Name = "gcCommand"
        Me.gcCommand.Size = New System.Drawing.Size(1196, 111)
        Me.gcCommand.TabIndex = 101
        '
        'btnSave
        '
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnSave.ImageOptions.Image = My.Resources.Resources.Save
        Me.btnSave.Location = New System.Drawing.Point(602, 39)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(171, 64)
        ToolTipTitleItem1.Text = "Save Placement" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Click To This Placement."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.btnSave.SuperTip = SuperToolTip1
        Me.btnSave.TabIndex = 14
        Me.btnSave.Text = "Upload"
        '
        'btnNew
        '
        Me.btnNew.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnNew.ImageOptions.Image = My.Resources.Resources.Add
        Me.btnNew.Location = New System.Drawing.Point(422, 39)
        Me.btnNew.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(171, 64)
        ToolTipTitleItem2.Text = "New Placement" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Click To Start New Placement, clear all data field. "
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.btnNew.SuperTip = SuperToolTip2
        Me.btnNew.TabIndex = 13
        Me.btnNew.Text = "New Tran"
        '
        'txtCustodianCode
        '
        Me.txtCustodianCode.Enabled = False
        Me.txtCustodianCode.Location = New System.Drawing.Point(314, 414)
        Me.txtCustodianCode.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtCustodianCode.Name = "txtCustodianCode"
        Me.txtCustodianCode.Properties.ReadOnly = True
        Me.txtCustodianCode.Size = New System.Drawing.Size(225, 26)
        Me.txtCustodianCode.TabIndex = 68
        '
        'cmbSourceBankAcc
        '
        Me.cmbSourceBankAcc.Location = New System.Drawing.Point(314, 376)
        Me.cmbSourceBankAcc.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmbSourceBankAcc.Name = "cmbSourceBankAcc"
        Me.cmbSourceBankAcc.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbSourceBankAcc.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem3.Text = "Source Bank Account"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Click to view Source Bank Account."
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.cmbSourceBankAcc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip3, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.cmbSourceBankAcc.Properties.DropDownRows = 8
        Me.cmbSourceBankAcc.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbSourceBankAcc.Properties.HotTrackItems = False
        Me.cmbSourceBankAcc.Properties.NullText = ""
        Me.cmbSourceBankAcc.Properties.PopupWidth = 900
        Me.cmbSourceBankAcc.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbSourceBankAcc.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbSourceBankAcc.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbSourceBankAcc.Size = New System.Drawing.Size(225, 26)
        ToolTipTitleItem4.Text = "Source Bank Account"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Please Key In and Press ""Enter"""
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.cmbSourceBankAcc.SuperTip = SuperToolTip4
        Me.cmbSourceBankAcc.TabIndex = 9
        '
        'cmbSettCur
        '
        Me.cmbSettCur.Location = New System.Drawing.Point(314, 183)
        Me.cmbSettCur.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmbSettCur.Name = "cmbSettCur"
        Me.cmbSettCur.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbSettCur.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem5.Text = "Settlement Currency"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Click to view Settlement Currency."
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.cmbSettCur.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, SuperToolTip5, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.cmbSettCur.Properties.DropDownRows = 8
        Me.cmbSettCur.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbSettCur.Properties.HotTrackItems = False
        Me.cmbSettCur.Properties.NullText = ""
        Me.cmbSettCur.Properties.PopupWidth = 525
        Me.cmbSettCur.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbSettCur.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbSettCur.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbSettCur.Size = New System.Drawing.Size(225, 26)
        ToolTipTitleItem6.Text = "Settlement Currency"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Please Key In and Press ""Enter"""
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.cmbSettCur.SuperTip = SuperToolTip6
        Me.cmbSettCur.TabIndex = 4
        '
        'cmbMMType
        '
        Me.cmbMMType.Location = New System.Drawing.Point(314, 148)
        Me.cmbMMType.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmbMMType.Name = "cmbMMType"
        Me.cmbMMType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbMMType.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem7.Text = "Financial Institution"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Click to view Financial Institution."
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.cmbMMType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, SuperToolTip7, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.cmbMMType.Properties.DropDownRows = 8
        Me.cmbMMType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbMMType.Properties.HotTrackItems = False
        Me.cmbMMType.Properties.NullText = ""
        Me.cmbMMType.Properties.PopupWidth = 525
        Me.cmbMMType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbMMType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbMMType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbMMType.Size = New System.Drawing.Size(225, 26)
        ToolTipTitleItem8.Text = "Money Market Type"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "Please Key In and Press ""Enter"""
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.cmbMMType.SuperTip = SuperToolTip8
        Me.cmbMMType.TabIndex = 3
        '
        'CmdTranCode
        '
        Me.CmdTranCode.EditValue = "RP - Repo Placement"
        Me.CmdTranCode.Location = New System.Drawing.Point(314, 72)
        Me.CmdTranCode.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CmdTranCode.Name = "CmdTranCode"
        Me.CmdTranCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmdTranCode.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.CmdTranCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmdTranCode.Properties.Appearance.Options.UseForeColor = True
        Me.CmdTranCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmdTranCode.Properties.Items.AddRange(New Object() {"RP - Repo Placement", "FD - FD Placement"})
        Me.CmdTranCode.Size = New System.Drawing.Size(225, 26)
        ToolTipTitleItem9.Text = "Transaction Code"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "Please select Transaction Code."
        SuperToolTip9.Items.Add(ToolTipTitleItem9)
        SuperToolTip9.Items.Add(ToolTipItem9)
        Me.CmdTranCode.SuperTip = SuperToolTip9
        Me.CmdTranCode.TabIndex = 1
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(314, 34)
        Me.cmbFundCode.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFundCode.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem10.Text = "Fund Code"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "Click to view Fund Code." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip10.Items.Add(ToolTipTitleItem10)
        SuperToolTip10.Items.Add(ToolTipItem10)
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, SuperToolTip10, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.PopupWidth = 525
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(225, 26)
        ToolTipTitleItem11.Text = "Fund Code"
        ToolTipItem11.LeftIndent = 6
        ToolTipItem11.Text = "Please Key in Fund Code." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip11.Items.Add(ToolTipTitleItem11)
        SuperToolTip11.Items.Add(ToolTipItem11)
        Me.cmbFundCode.SuperTip = SuperToolTip11
        Me.cmbFundCode.TabIndex = 0
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(142, 456)
        Me.LabelControl9.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(99, 19)
        Me.LabelControl9.TabIndex = 65
        Me.LabelControl9.Text = "Custodian Fee"
        '
        'txtCustodianFee
        '
        Me.txtCustodianFee.Enabled = False
        Me.txtCustodianFee.Location = New System.Drawing.Point(314, 452)
        Me.txtCustodianFee.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtCustodianFee.Name = "txtCustodianFee"
        Me.txtCustodianFee.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.txtCustodianFee.Properties.Appearance.Options.UseBackColor = True
        Me.txtCustodianFee.Properties.Mask.EditMask = "[0-9]*\.[0-9]*"
        Me.txtCustodianFee.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.txtCustodianFee.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtCustodianFee.Size = New System.Drawing.Size(202, 26)
        ToolTipTitleItem12.Text = "Custodian Fee"
        ToolTipItem12.LeftIndent = 6
        ToolTipItem12.Text = "Custodian Fee is Displayed if there is any."
        SuperToolTip12.Items.Add(ToolTipTitleItem12)
        SuperToolTip12.Items.Add(ToolTipItem12)
        Me.txtCustodianFee.SuperTip = SuperToolTip12
        Me.txtCustodianFee.TabIndex = 64
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(142, 418)
        Me.LabelControl8.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(111, 19)
        Me.LabelControl8.TabIndex = 63
        Me.LabelControl8.Text = "Custodian Code"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(142, 187)
        Me.LabelControl7.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(143, 19)
        Me.LabelControl7.TabIndex = 61
        Me.LabelControl7.Text = "Settlement Currency"
        '
        'dtMaturityDate
        '
        Me.dtMaturityDate.AllowDrop = True
        Me.dtMaturityDate.EditValue = Nothing
        Me.dtMaturityDate.Location = New System.Drawing.Point(314, 335)
        Me.dtMaturityDate.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dtMaturityDate.Name = "dtMaturityDate"
        Me.dtMaturityDate.Properties.AllowFocused = False
        Me.dtMaturityDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtMaturityDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtMaturityDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtMaturityDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtMaturityDate.Size = New System.Drawing.Size(150, 26)
        ToolTipTitleItem13.Text = "Maturity Date" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem13.LeftIndent = 6
        ToolTipItem13.Text = "Please select the Maturity Date."
        SuperToolTip13.Items.Add(ToolTipTitleItem13)
        SuperToolTip13.Items.Add(ToolTipItem13)
        Me.dtMaturityDate.SuperTip = SuperToolTip13
        Me.dtMaturityDate.TabIndex = 8
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(142, 339)
        Me.LabelControl6.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(94, 19)
        Me.LabelControl6.TabIndex = 58
        Me.LabelControl6.Text = "Maturity Date"
        '
        'dtTradeDate
        '
        Me.dtTradeDate.EditValue = Nothing
        Me.dtTradeDate.Location = New System.Drawing.Point(314, 297)
        Me.dtTradeDate.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dtTradeDate.Name = "dtTradeDate"
        Me.dtTradeDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtTradeDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtTradeDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtTradeDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtTradeDate.Size = New System.Drawing.Size(150, 26)
        ToolTipTitleItem14.Text = "Trade Date"
        ToolTipItem14.LeftIndent = 6
        ToolTipItem14.Text = "Please select the Trade date."
        SuperToolTip14.Items.Add(ToolTipTitleItem14)
        SuperToolTip14.Items.Add(ToolTipItem14)
        Me.dtTradeDate.SuperTip = SuperToolTip14
        Me.dtTradeDate.TabIndex = 7
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(142, 301)
        Me.LabelControl14.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(78, 19)
        Me.LabelControl14.TabIndex = 58
        Me.LabelControl14.Text = "Trade Date"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(142, 263)
        Me.LabelControl5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(134, 19)
        Me.LabelControl5.TabIndex = 29
        Me.LabelControl5.Text = "Placement Amount"
        '
        'txtAmount
        '
        Me.txtAmount.Location = New System.Drawing.Point(314, 259)
        Me.txtAmount.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtAmount.Properties.Appearance.Options.UseBackColor = True
        Me.txtAmount.Properties.Mask.EditMask = "n2"
        Me.txtAmount.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtAmount.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtAmount.Size = New System.Drawing.Size(225, 26)
        ToolTipTitleItem15.Text = "Placement Amount"
        ToolTipItem15.LeftIndent = 6
        ToolTipItem15.Text = "Please Enter Placement Amount." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip15.Items.Add(ToolTipTitleItem15)
        SuperToolTip15.Items.Add(ToolTipItem15)
        Me.txtAmount.SuperTip = SuperToolTip15
        Me.txtAmount.TabIndex = 6
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(142, 380)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(149, 19)
        Me.LabelControl4.TabIndex = 27
        Me.LabelControl4.Text = "Source Bank Account"
        '
        'CmbFI
        '
        Me.CmbFI.Location = New System.Drawing.Point(314, 110)
        Me.CmbFI.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CmbFI.Name = "CmbFI"
        Me.CmbFI.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbFI.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem16.Text = "Financial Institution"
        ToolTipItem16.LeftIndent = 6
        ToolTipItem16.Text = "Click to view Financial Institution."
        SuperToolTip16.Items.Add(ToolTipTitleItem16)
        SuperToolTip16.Items.Add(ToolTipItem16)
        Me.CmbFI.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, SuperToolTip16, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.CmbFI.Properties.DropDownRows = 8
        Me.CmbFI.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbFI.Properties.HotTrackItems = False
        Me.CmbFI.Properties.NullText = ""
        Me.CmbFI.Properties.PopupWidth = 525
        Me.CmbFI.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbFI.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbFI.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbFI.Size = New System.Drawing.Size(225, 26)
        ToolTipTitleItem17.Text = "Financial Institution"
        ToolTipItem17.LeftIndent = 6
        ToolTipItem17.Text = "Please Key In and Press ""Enter"""
        SuperToolTip17.Items.Add(ToolTipTitleItem17)
        SuperToolTip17.Items.Add(ToolTipItem17)
        Me.CmbFI.SuperTip = SuperToolTip17
        Me.CmbFI.TabIndex = 2
        '
        'LabelControl18
        '
        Me.LabelControl18.Location = New System.Drawing.Point(142, 225)
        Me.LabelControl18.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(31, 19)
        Me.LabelControl18.TabIndex = 25
        Me.LabelControl18.Text = "Rate"
        '
        'txtRate
        '
        Me.txtRate.Location = New System.Drawing.Point(314, 221)
        Me.txtRate.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtRate.Name = "txtRate"
        Me.txtRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtRate.Properties.Appearance.Options.UseBackColor = True
        Me.txtRate.Properties.DisplayFormat.FormatString = "#,#.####"
        Me.txtRate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtRate.Properties.Mask.EditMask = "[0-9]*\.[0-9]*"
        Me.txtRate.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.txtRate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtRate.Size = New System.Drawing.Size(150, 26)
        ToolTipTitleItem18.Text = "Interest  Rate"
        ToolTipItem18.LeftIndent = 6
        ToolTipItem18.Text = "Please Enter Interest  Rate For Placement."
        SuperToolTip18.Items.Add(ToolTipTitleItem18)
        SuperToolTip18.Items.Add(ToolTipItem18)
        Me.txtRate.SuperTip = SuperToolTip18
        Me.txtRate.TabIndex = 5
        '
        'picBuySell
        '
        Me.picBuySell.Image = My.Resources.Resources.Fendaren_Char_Cash
        Me.picBuySell.Location = New System.Drawing.Point(8, 53)
        Me.picBuySell.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picBuySell.Name = "picBuySell"
        Me.picBuySell.Size = New System.Drawing.Size(112, 117)
        Me.picBuySell.TabIndex = 11
        Me.picBuySell.TabStop = False
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(142, 152)
        Me.LabelControl13.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(141, 19)
        Me.LabelControl13.TabIndex = 21
        Me.LabelControl13.Text = "MM Placement Type"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(142, 114)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(138, 19)
        Me.LabelControl3.TabIndex = 4
        Me.LabelControl3.Text = "Financial Institution"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(142, 76)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(123, 19)
        Me.LabelControl2.TabIndex = 2
        Me.LabelControl2.Text = "Transaction Code"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(142, 38)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(115, 19)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Port. Fund Code"
        '
        'UcRCBoCashReCreate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.gcPlacement)
        Me.Controls.Add(Me.pRsOrderBanner)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "UcRCBoCashReCreate"
        Me.Size = New System.Drawing.Size(1200, 877)
        Me.pRsOrderBanner.ResumeLayout(False)
        Me.pRsOrderBanner.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcPlacement, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcPlacement.ResumeLayout(False)
        Me.gcPlacement.PerformLayout()
        CType(Me.gcCommand, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcCommand.ResumeLayout(False)
        CType(Me.txtCustodianCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSourceBankAcc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSettCur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbMMType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmdTranCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCustodianFee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtMaturityDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtMaturityDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtTradeDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbFI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBuySell, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pRsOrderBanner As Panel
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents LbSubTitle As Label
    Friend WithEvents LbTitle As Label
    Friend WithEvents gcPlacement As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtCustodianCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmbSourceBankAcc As FendarenControls.FendarenLookUpEdit
    Friend WithEvents cmbSettCur As FendarenControls.FendarenLookUpEdit
    Friend WithEvents cmbMMType As FendarenControls.FendarenLookUpEdit
    Friend WithEvents CmdTranCode As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCustodianFee As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtMaturityDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtTradeDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAmount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbFI As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents picBuySell As PictureBox
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gcCommand As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNew As DevExpress.XtraEditors.SimpleButton
End Class
