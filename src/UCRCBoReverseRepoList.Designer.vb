Partial Class UCRCBoReverseRepoList
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UCRCBoReverseRepoList))
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.gcReverseRepo = New DevExpress.XtraEditors.GroupControl()
        Me.ceAutoSettle = New DevExpress.XtraEditors.CheckEdit()
        Me.ceBackDate = New DevExpress.XtraEditors.CheckEdit()
        Me.deAccDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblAccDate = New DevExpress.XtraEditors.LabelControl()
        Me.ceHairCut = New DevExpress.XtraEditors.CalcEdit()
        Me.lblHairCut = New DevExpress.XtraEditors.LabelControl()
        Me.lblEditMode = New DevExpress.XtraEditors.LabelControl()
        Me.ceAmount = New DevExpress.XtraEditors.CalcEdit()
        Me.ceMaturityDate = New DevExpress.XtraEditors.CheckEdit()
        Me.cePlacementDate = New DevExpress.XtraEditors.CheckEdit()
        Me.ceRate = New DevExpress.XtraEditors.CalcEdit()
        Me.cmbSourceBankAcc = New FendarenControls.FendarenLookUpEdit()
        Me.peLogo = New DevExpress.XtraEditors.PictureEdit()
        Me.deMaturityDate = New DevExpress.XtraEditors.DateEdit()
        Me.rgRROD = New DevExpress.XtraEditors.RadioGroup()
        Me.dePlacementDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblFund = New DevExpress.XtraEditors.LabelControl()
        Me.cmbFI = New FendarenControls.FendarenLookUpEdit()
        Me.lblCurrency = New DevExpress.XtraEditors.LabelControl()
        Me.lblAmount = New DevExpress.XtraEditors.LabelControl()
        Me.cmbCurrency = New FendarenControls.FendarenLookUpEdit()
        Me.lblFI = New DevExpress.XtraEditors.LabelControl()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblPlacementDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblSourceBankAcc = New DevExpress.XtraEditors.LabelControl()
        Me.lblMaturityDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblRate = New DevExpress.XtraEditors.LabelControl()
        Me.pcDown = New DevExpress.XtraEditors.PanelControl()
        Me.ceThreshold = New DevExpress.XtraEditors.CalcEdit()
        Me.lblThreshold = New DevExpress.XtraEditors.LabelControl()
        Me.txtTotal = New DevExpress.XtraEditors.TextEdit()
        Me.pcButton = New DevExpress.XtraEditors.PanelControl()
        Me.btnThreshold = New DevExpress.XtraEditors.SimpleButton()
        Me.btnFreezeControl = New DevExpress.XtraEditors.SimpleButton()
        Me.btnEdit = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.gcRR = New DevExpress.XtraGrid.GridControl()
        Me.gvRR = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.pcGridControl = New DevExpress.XtraEditors.PanelControl()
        Me.deValueDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblValueDate = New DevExpress.XtraEditors.LabelControl()
        CType(Me.gcReverseRepo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcReverseRepo.SuspendLayout()
        CType(Me.ceAutoSettle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceBackDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deAccDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceHairCut.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceMaturityDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cePlacementDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSourceBankAcc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.peLogo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deMaturityDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deMaturityDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rgRROD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dePlacementDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dePlacementDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCurrency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcDown.SuspendLayout()
        CType(Me.ceThreshold.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcButton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcButton.SuspendLayout()
        CType(Me.gcRR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvRR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcGridControl.SuspendLayout()
        CType(Me.deValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deValueDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gcReverseRepo
        '
        Me.gcReverseRepo.Controls.Add(Me.deValueDate)
        Me.gcReverseRepo.Controls.Add(Me.lblValueDate)
        Me.gcReverseRepo.Controls.Add(Me.ceAutoSettle)
        Me.gcReverseRepo.Controls.Add(Me.ceBackDate)
        Me.gcReverseRepo.Controls.Add(Me.deAccDate)
        Me.gcReverseRepo.Controls.Add(Me.lblAccDate)
        Me.gcReverseRepo.Controls.Add(Me.ceHairCut)
        Me.gcReverseRepo.Controls.Add(Me.lblHairCut)
        Me.gcReverseRepo.Controls.Add(Me.lblEditMode)
        Me.gcReverseRepo.Controls.Add(Me.ceAmount)
        Me.gcReverseRepo.Controls.Add(Me.ceMaturityDate)
        Me.gcReverseRepo.Controls.Add(Me.cePlacementDate)
        Me.gcReverseRepo.Controls.Add(Me.ceRate)
        Me.gcReverseRepo.Controls.Add(Me.cmbSourceBankAcc)
        Me.gcReverseRepo.Controls.Add(Me.peLogo)
        Me.gcReverseRepo.Controls.Add(Me.deMaturityDate)
        Me.gcReverseRepo.Controls.Add(Me.rgRROD)
        Me.gcReverseRepo.Controls.Add(Me.dePlacementDate)
        Me.gcReverseRepo.Controls.Add(Me.lblFund)
        Me.gcReverseRepo.Controls.Add(Me.cmbFI)
        Me.gcReverseRepo.Controls.Add(Me.lblCurrency)
        Me.gcReverseRepo.Controls.Add(Me.lblAmount)
        Me.gcReverseRepo.Controls.Add(Me.cmbCurrency)
        Me.gcReverseRepo.Controls.Add(Me.lblFI)
        Me.gcReverseRepo.Controls.Add(Me.cmbFundCode)
        Me.gcReverseRepo.Controls.Add(Me.lblPlacementDate)
        Me.gcReverseRepo.Controls.Add(Me.lblSourceBankAcc)
        Me.gcReverseRepo.Controls.Add(Me.lblMaturityDate)
        Me.gcReverseRepo.Controls.Add(Me.lblRate)
        Me.gcReverseRepo.Dock = System.Windows.Forms.DockStyle.Top
        Me.gcReverseRepo.Location = New System.Drawing.Point(0, 0)
        Me.gcReverseRepo.Name = "gcReverseRepo"
        Me.gcReverseRepo.Size = New System.Drawing.Size(1130, 211)
        Me.gcReverseRepo.TabIndex = 0
        Me.gcReverseRepo.Text = "gcReverseRepo"
        '
        'ceAutoSettle
        '
        Me.ceAutoSettle.Location = New System.Drawing.Point(1017, 168)
        Me.ceAutoSettle.Name = "ceAutoSettle"
        Me.ceAutoSettle.Properties.Caption = "ceAutoSettle"
        Me.ceAutoSettle.Size = New System.Drawing.Size(239, 18)
        Me.ceAutoSettle.TabIndex = 28
        '
        'ceBackDate
        '
        Me.ceBackDate.Location = New System.Drawing.Point(1017, 145)
        Me.ceBackDate.Name = "ceBackDate"
        Me.ceBackDate.Properties.Caption = "ceBackDate"
        Me.ceBackDate.Size = New System.Drawing.Size(239, 18)
        Me.ceBackDate.TabIndex = 25
        '
        'deAccDate
        '
        Me.deAccDate.EditValue = Nothing
        Me.deAccDate.Location = New System.Drawing.Point(861, 144)
        Me.deAccDate.Name = "deAccDate"
        Me.deAccDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deAccDate.Properties.CalendarTimeEditing = DevExpress.Utils.DefaultBoolean.[False]
        Me.deAccDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deAccDate.Properties.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.deAccDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.deAccDate.Properties.EditFormat.FormatString = "dd-MMM-yyyy"
        Me.deAccDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.deAccDate.Properties.Mask.EditMask = "dd-MMM-yyyy"
        Me.deAccDate.Size = New System.Drawing.Size(150, 20)
        Me.deAccDate.TabIndex = 27
        '
        'lblAccDate
        '
        Me.lblAccDate.Location = New System.Drawing.Point(738, 147)
        Me.lblAccDate.Name = "lblAccDate"
        Me.lblAccDate.Size = New System.Drawing.Size(50, 13)
        Me.lblAccDate.TabIndex = 26
        Me.lblAccDate.Text = "lblAccDate"
        '
        'ceHairCut
        '
        Me.ceHairCut.Location = New System.Drawing.Point(862, 170)
        Me.ceHairCut.Name = "ceHairCut"
        Me.ceHairCut.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ceHairCut.Properties.Appearance.Options.UseBackColor = True
        Me.ceHairCut.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ceHairCut.Properties.Mask.EditMask = "f8"
        Me.ceHairCut.Size = New System.Drawing.Size(150, 20)
        Me.ceHairCut.TabIndex = 9
        '
        'lblHairCut
        '
        Me.lblHairCut.Location = New System.Drawing.Point(738, 173)
        Me.lblHairCut.Name = "lblHairCut"
        Me.lblHairCut.Size = New System.Drawing.Size(46, 13)
        Me.lblHairCut.TabIndex = 24
        Me.lblHairCut.Text = "lblHairCut"
        '
        'lblEditMode
        '
        Me.lblEditMode.Appearance.BackColor = System.Drawing.Color.Red
        Me.lblEditMode.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.lblEditMode.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblEditMode.Appearance.Options.UseBackColor = True
        Me.lblEditMode.Appearance.Options.UseFont = True
        Me.lblEditMode.Appearance.Options.UseForeColor = True
        Me.lblEditMode.Location = New System.Drawing.Point(37, 132)
        Me.lblEditMode.Name = "lblEditMode"
        Me.lblEditMode.Size = New System.Drawing.Size(70, 19)
        Me.lblEditMode.TabIndex = 22
        Me.lblEditMode.Text = "Edit Mode"
        '
        'ceAmount
        '
        Me.ceAmount.Location = New System.Drawing.Point(246, 144)
        Me.ceAmount.Name = "ceAmount"
        Me.ceAmount.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ceAmount.Properties.Appearance.Options.UseBackColor = True
        Me.ceAmount.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ceAmount.Size = New System.Drawing.Size(150, 20)
        Me.ceAmount.TabIndex = 4
        '
        'ceMaturityDate
        '
        Me.ceMaturityDate.Location = New System.Drawing.Point(696, 119)
        Me.ceMaturityDate.Name = "ceMaturityDate"
        Me.ceMaturityDate.Properties.Caption = "ceMaturityDate"
        Me.ceMaturityDate.Size = New System.Drawing.Size(315, 18)
        Me.ceMaturityDate.TabIndex = 22
        '
        'cePlacementDate
        '
        Me.cePlacementDate.Location = New System.Drawing.Point(696, 67)
        Me.cePlacementDate.Name = "cePlacementDate"
        Me.cePlacementDate.Properties.Caption = "cePlacementDate"
        Me.cePlacementDate.Size = New System.Drawing.Size(315, 18)
        Me.cePlacementDate.TabIndex = 5
        '
        'ceRate
        '
        Me.ceRate.Location = New System.Drawing.Point(540, 144)
        Me.ceRate.Name = "ceRate"
        Me.ceRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ceRate.Properties.Appearance.Options.UseBackColor = True
        Me.ceRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ceRate.Properties.Mask.EditMask = "f8"
        Me.ceRate.Size = New System.Drawing.Size(150, 20)
        Me.ceRate.TabIndex = 7
        '
        'cmbSourceBankAcc
        '
        Me.cmbSourceBankAcc.Location = New System.Drawing.Point(540, 170)
        Me.cmbSourceBankAcc.Name = "cmbSourceBankAcc"
        Me.cmbSourceBankAcc.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbSourceBankAcc.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem1.Text = "Fund Code"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Click to view Fund Code." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.cmbSourceBankAcc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip1, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.cmbSourceBankAcc.Properties.DropDownRows = 8
        Me.cmbSourceBankAcc.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbSourceBankAcc.Properties.HotTrackItems = False
        Me.cmbSourceBankAcc.Properties.NullText = ""
        Me.cmbSourceBankAcc.Properties.PopupWidth = 350
        Me.cmbSourceBankAcc.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbSourceBankAcc.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbSourceBankAcc.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbSourceBankAcc.Size = New System.Drawing.Size(150, 20)
        Me.cmbSourceBankAcc.TabIndex = 8
        '
        'peLogo
        '
        Me.peLogo.Cursor = System.Windows.Forms.Cursors.Default
        Me.peLogo.EditValue = CType(resources.GetObject("peLogo.EditValue"), Object)
        Me.peLogo.Location = New System.Drawing.Point(23, 29)
        Me.peLogo.Name = "peLogo"
        Me.peLogo.Properties.AllowFocused = False
        Me.peLogo.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.peLogo.Properties.Appearance.Options.UseBackColor = True
        Me.peLogo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.peLogo.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.peLogo.Size = New System.Drawing.Size(98, 93)
        Me.peLogo.TabIndex = 0
        '
        'deMaturityDate
        '
        Me.deMaturityDate.EditValue = Nothing
        Me.deMaturityDate.Location = New System.Drawing.Point(540, 118)
        Me.deMaturityDate.Name = "deMaturityDate"
        Me.deMaturityDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deMaturityDate.Properties.CalendarTimeEditing = DevExpress.Utils.DefaultBoolean.[False]
        Me.deMaturityDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deMaturityDate.Properties.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.deMaturityDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.deMaturityDate.Properties.EditFormat.FormatString = "dd-MMM-yyyy"
        Me.deMaturityDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.deMaturityDate.Size = New System.Drawing.Size(150, 20)
        Me.deMaturityDate.TabIndex = 6
        '
        'rgRROD
        '
        Me.rgRROD.Location = New System.Drawing.Point(186, 29)
        Me.rgRROD.Name = "rgRROD"
        Me.rgRROD.Properties.AllowFocused = False
        Me.rgRROD.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.rgRROD.Properties.Appearance.Options.UseBackColor = True
        Me.rgRROD.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.rgRROD.Properties.Columns = 2
        Me.rgRROD.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("REPO", "Repo (Borrow)"), New DevExpress.XtraEditors.Controls.RadioGroupItem("REVERSEREPO", "Reverse Repo (Lend)")})
        Me.rgRROD.Size = New System.Drawing.Size(480, 26)
        Me.rgRROD.TabIndex = 0
        '
        'dePlacementDate
        '
        Me.dePlacementDate.EditValue = Nothing
        Me.dePlacementDate.Location = New System.Drawing.Point(540, 66)
        Me.dePlacementDate.Name = "dePlacementDate"
        Me.dePlacementDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dePlacementDate.Properties.CalendarTimeEditing = DevExpress.Utils.DefaultBoolean.[False]
        Me.dePlacementDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dePlacementDate.Properties.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.dePlacementDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dePlacementDate.Properties.EditFormat.FormatString = "dd-MMM-yyyy"
        Me.dePlacementDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dePlacementDate.Properties.Mask.EditMask = "dd-MMM-yyyy"
        Me.dePlacementDate.Size = New System.Drawing.Size(150, 20)
        Me.dePlacementDate.TabIndex = 14
        '
        'lblFund
        '
        Me.lblFund.Location = New System.Drawing.Point(138, 69)
        Me.lblFund.Name = "lblFund"
        Me.lblFund.Size = New System.Drawing.Size(34, 13)
        Me.lblFund.TabIndex = 2
        Me.lblFund.Text = "lblFund"
        '
        'cmbFI
        '
        Me.cmbFI.Location = New System.Drawing.Point(246, 118)
        Me.cmbFI.Name = "cmbFI"
        Me.cmbFI.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFI.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem2.Text = "Fund Code"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Click to view Fund Code." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.cmbFI.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, SuperToolTip2, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.cmbFI.Properties.DropDownRows = 8
        Me.cmbFI.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbFI.Properties.HotTrackItems = False
        Me.cmbFI.Properties.NullText = ""
        Me.cmbFI.Properties.PopupWidth = 350
        Me.cmbFI.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFI.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFI.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFI.Size = New System.Drawing.Size(150, 20)
        Me.cmbFI.TabIndex = 3
        '
        'lblCurrency
        '
        Me.lblCurrency.Location = New System.Drawing.Point(138, 95)
        Me.lblCurrency.Name = "lblCurrency"
        Me.lblCurrency.Size = New System.Drawing.Size(54, 13)
        Me.lblCurrency.TabIndex = 3
        Me.lblCurrency.Text = "lblCurrency"
        '
        'lblAmount
        '
        Me.lblAmount.Location = New System.Drawing.Point(138, 147)
        Me.lblAmount.Name = "lblAmount"
        Me.lblAmount.Size = New System.Drawing.Size(47, 13)
        Me.lblAmount.TabIndex = 4
        Me.lblAmount.Text = "lblAmount"
        '
        'cmbCurrency
        '
        Me.cmbCurrency.Location = New System.Drawing.Point(246, 92)
        Me.cmbCurrency.Name = "cmbCurrency"
        Me.cmbCurrency.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCurrency.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem3.Text = "Fund Code"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Click to view Fund Code." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.cmbCurrency.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, SuperToolTip3, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.cmbCurrency.Properties.DropDownRows = 8
        Me.cmbCurrency.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbCurrency.Properties.HotTrackItems = False
        Me.cmbCurrency.Properties.NullText = ""
        Me.cmbCurrency.Properties.PopupWidth = 350
        Me.cmbCurrency.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbCurrency.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbCurrency.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCurrency.Size = New System.Drawing.Size(150, 20)
        Me.cmbCurrency.TabIndex = 2
        '
        'lblFI
        '
        Me.lblFI.Location = New System.Drawing.Point(138, 121)
        Me.lblFI.Name = "lblFI"
        Me.lblFI.Size = New System.Drawing.Size(20, 13)
        Me.lblFI.TabIndex = 5
        Me.lblFI.Text = "lblFI"
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(246, 66)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFundCode.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem4.Text = "Fund Code"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Click to view Fund Code." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, SuperToolTip4, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.PopupWidth = 350
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(150, 20)
        Me.cmbFundCode.TabIndex = 1
        '
        'lblPlacementDate
        '
        Me.lblPlacementDate.Location = New System.Drawing.Point(424, 69)
        Me.lblPlacementDate.Name = "lblPlacementDate"
        Me.lblPlacementDate.Size = New System.Drawing.Size(82, 13)
        Me.lblPlacementDate.TabIndex = 6
        Me.lblPlacementDate.Text = "lblPlacementDate"
        '
        'lblSourceBankAcc
        '
        Me.lblSourceBankAcc.Location = New System.Drawing.Point(424, 173)
        Me.lblSourceBankAcc.Name = "lblSourceBankAcc"
        Me.lblSourceBankAcc.Size = New System.Drawing.Size(83, 13)
        Me.lblSourceBankAcc.TabIndex = 9
        Me.lblSourceBankAcc.Text = "lblSourceBankAcc"
        '
        'lblMaturityDate
        '
        Me.lblMaturityDate.Location = New System.Drawing.Point(424, 121)
        Me.lblMaturityDate.Name = "lblMaturityDate"
        Me.lblMaturityDate.Size = New System.Drawing.Size(73, 13)
        Me.lblMaturityDate.TabIndex = 7
        Me.lblMaturityDate.Text = "lblMaturityDate"
        '
        'lblRate
        '
        Me.lblRate.Location = New System.Drawing.Point(424, 147)
        Me.lblRate.Name = "lblRate"
        Me.lblRate.Size = New System.Drawing.Size(33, 13)
        Me.lblRate.TabIndex = 8
        Me.lblRate.Text = "lblRate"
        '
        'pcDown
        '
        Me.pcDown.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pcDown.Appearance.Options.UseBackColor = True
        Me.pcDown.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pcDown.Controls.Add(Me.ceThreshold)
        Me.pcDown.Controls.Add(Me.lblThreshold)
        Me.pcDown.Controls.Add(Me.txtTotal)
        Me.pcDown.Controls.Add(Me.pcButton)
        Me.pcDown.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pcDown.Location = New System.Drawing.Point(0, 432)
        Me.pcDown.Name = "pcDown"
        Me.pcDown.Size = New System.Drawing.Size(1130, 89)
        Me.pcDown.TabIndex = 22
        '
        'ceThreshold
        '
        Me.ceThreshold.Location = New System.Drawing.Point(138, 42)
        Me.ceThreshold.Name = "ceThreshold"
        Me.ceThreshold.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ceThreshold.Properties.Appearance.Options.UseBackColor = True
        Me.ceThreshold.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ceThreshold.Properties.MaskSettings.Set("mask", "f8")
        Me.ceThreshold.Size = New System.Drawing.Size(150, 20)
        Me.ceThreshold.TabIndex = 22
        '
        'lblThreshold
        '
        Me.lblThreshold.Location = New System.Drawing.Point(22, 45)
        Me.lblThreshold.Name = "lblThreshold"
        Me.lblThreshold.Size = New System.Drawing.Size(57, 13)
        Me.lblThreshold.TabIndex = 23
        Me.lblThreshold.Text = "lblThreshold"
        '
        'txtTotal
        '
        Me.txtTotal.Location = New System.Drawing.Point(23, 16)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.Properties.ReadOnly = True
        Me.txtTotal.Size = New System.Drawing.Size(581, 20)
        Me.txtTotal.TabIndex = 21
        '
        'pcButton
        '
        Me.pcButton.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pcButton.Controls.Add(Me.btnThreshold)
        Me.pcButton.Controls.Add(Me.btnFreezeControl)
        Me.pcButton.Controls.Add(Me.btnEdit)
        Me.pcButton.Controls.Add(Me.btnSave)
        Me.pcButton.Dock = System.Windows.Forms.DockStyle.Right
        Me.pcButton.Location = New System.Drawing.Point(679, 0)
        Me.pcButton.Name = "pcButton"
        Me.pcButton.Size = New System.Drawing.Size(451, 89)
        Me.pcButton.TabIndex = 20
        '
        'btnThreshold
        '
        Me.btnThreshold.ImageOptions.Image = CType(resources.GetObject("btnThreshold.ImageOptions.Image"), System.Drawing.Image)
        Me.btnThreshold.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnThreshold.Location = New System.Drawing.Point(19, 6)
        Me.btnThreshold.Name = "btnThreshold"
        Me.btnThreshold.Size = New System.Drawing.Size(100, 74)
        Me.btnThreshold.TabIndex = 12
        Me.btnThreshold.Text = "btnThreshold"
        '
        'btnFreezeControl
        '
        Me.btnFreezeControl.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnFreezeControl.ImageOptions.SvgImage = CType(resources.GetObject("btnFreezeControl.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnFreezeControl.Location = New System.Drawing.Point(125, 6)
        Me.btnFreezeControl.Name = "btnFreezeControl"
        Me.btnFreezeControl.Size = New System.Drawing.Size(100, 74)
        Me.btnFreezeControl.TabIndex = 11
        Me.btnFreezeControl.Text = "btnFreezeControl"
        '
        'btnEdit
        '
        Me.btnEdit.ImageOptions.Image = CType(resources.GetObject("btnEdit.ImageOptions.Image"), System.Drawing.Image)
        Me.btnEdit.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnEdit.Location = New System.Drawing.Point(337, 6)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(100, 74)
        Me.btnEdit.TabIndex = 10
        Me.btnEdit.Text = "btnEdit"
        '
        'btnSave
        '
        Me.btnSave.ImageOptions.Image = CType(resources.GetObject("btnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSave.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnSave.Location = New System.Drawing.Point(231, 6)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(100, 74)
        Me.btnSave.TabIndex = 9
        Me.btnSave.Text = "btnSave"
        '
        'gcRR
        '
        Me.gcRR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcRR.Location = New System.Drawing.Point(2, 2)
        Me.gcRR.MainView = Me.gvRR
        Me.gcRR.Name = "gcRR"
        Me.gcRR.Size = New System.Drawing.Size(1126, 217)
        Me.gcRR.TabIndex = 0
        Me.gcRR.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvRR})
        '
        'gvRR
        '
        Me.gvRR.GridControl = Me.gcRR
        Me.gvRR.Name = "gvRR"
        Me.gvRR.OptionsSelection.MultiSelect = True
        Me.gvRR.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.gvRR.OptionsView.ShowGroupPanel = False
        '
        'pcGridControl
        '
        Me.pcGridControl.Controls.Add(Me.gcRR)
        Me.pcGridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pcGridControl.Location = New System.Drawing.Point(0, 211)
        Me.pcGridControl.Name = "pcGridControl"
        Me.pcGridControl.Size = New System.Drawing.Size(1130, 221)
        Me.pcGridControl.TabIndex = 1
        '
        'deValueDate
        '
        Me.deValueDate.EditValue = Nothing
        Me.deValueDate.Location = New System.Drawing.Point(540, 92)
        Me.deValueDate.Name = "deValueDate"
        Me.deValueDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deValueDate.Properties.CalendarTimeEditing = DevExpress.Utils.DefaultBoolean.[False]
        Me.deValueDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deValueDate.Properties.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.deValueDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.deValueDate.Properties.EditFormat.FormatString = "dd-MMM-yyyy"
        Me.deValueDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.deValueDate.Properties.MaskSettings.Set("mask", "dd-MMM-yyyy")
        Me.deValueDate.Size = New System.Drawing.Size(150, 20)
        Me.deValueDate.TabIndex = 5
        '
        'lblValueDate
        '
        Me.lblValueDate.Location = New System.Drawing.Point(424, 95)
        Me.lblValueDate.Name = "lblValueDate"
        Me.lblValueDate.Size = New System.Drawing.Size(59, 13)
        Me.lblValueDate.TabIndex = 29
        Me.lblValueDate.Text = "lblValueDate"
        '
        'UCRCBoReverseRepoList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pcGridControl)
        Me.Controls.Add(Me.pcDown)
        Me.Controls.Add(Me.gcReverseRepo)
        Me.Name = "UCRCBoReverseRepoList"
        Me.Size = New System.Drawing.Size(1130, 521)
        CType(Me.gcReverseRepo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcReverseRepo.ResumeLayout(False)
        Me.gcReverseRepo.PerformLayout()
        CType(Me.ceAutoSettle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceBackDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deAccDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceHairCut.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceMaturityDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cePlacementDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSourceBankAcc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.peLogo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deMaturityDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deMaturityDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rgRROD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dePlacementDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dePlacementDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCurrency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcDown.ResumeLayout(False)
        Me.pcDown.PerformLayout()
        CType(Me.ceThreshold.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcButton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcButton.ResumeLayout(False)
        CType(Me.gcRR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvRR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcGridControl.ResumeLayout(False)
        CType(Me.deValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deValueDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
