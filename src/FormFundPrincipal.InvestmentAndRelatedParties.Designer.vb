Partial Class FormFundPrincipal
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormFundPrincipal))
        LblTagRank.Name = "LblTagRank"
        LblTagRank.Size = New System.Drawing.Size(67, 16)
        LblTagRank.TabIndex = 147
        LblTagRank.Text = "LblTagRank"
        CmbBeneficialFlag.EditValue = "0"
        CmbBeneficialFlag.Location = New System.Drawing.Point(176, 100)
        CmbBeneficialFlag.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        CmbBeneficialFlag.Name = "CmbBeneficialFlag"
        CmbBeneficialFlag.Properties.Appearance.BackColor = System.Drawing.Color.White
        CmbBeneficialFlag.Properties.Appearance.Options.UseBackColor = True
        CmbBeneficialFlag.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        CmbBeneficialFlag.Properties.Items.AddRange(New Object() {"0", "1"})
        CmbBeneficialFlag.Size = New System.Drawing.Size(250, 22)
        CmbBeneficialFlag.TabIndex = 146
        LblBeneficialFlag.Location = New System.Drawing.Point(24, 106)
        LblBeneficialFlag.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        LblBeneficialFlag.Name = "LblBeneficialFlag"
        LblBeneficialFlag.Size = New System.Drawing.Size(94, 16)
        LblBeneficialFlag.TabIndex = 144
        LblBeneficialFlag.Text = "LblBeneficialFlag"
        TxtOthersInvestment.Location = New System.Drawing.Point(10, 289)
        TxtOthersInvestment.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        TxtOthersInvestment.Name = "TxtOthersInvestment"
        TxtOthersInvestment.Size = New System.Drawing.Size(860, 22)
        TxtOthersInvestment.TabIndex = 131
        ChkOthers.Location = New System.Drawing.Point(10, 262)
        ChkOthers.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        ChkOthers.Name = "ChkOthers"
        ChkOthers.Properties.Caption = "Others (please specify any other investment objective, limitations, instructions " &
    "or restrictions)"
        ChkOthers.Size = New System.Drawing.Size(845, 21)
        ChkOthers.TabIndex = 8
        ChkIPO.Location = New System.Drawing.Point(10, 236)
        ChkIPO.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        ChkIPO.Name = "ChkIPO"
        ChkIPO.Properties.Caption = "Initial Public Offering (IPO) and Private Placement (Local & Foreign Securities) " &
    "only"
        ChkIPO.Size = New System.Drawing.Size(845, 21)
        ChkIPO.TabIndex = 7
        ChkSyariahStock.Location = New System.Drawing.Point(10, 209)
        ChkSyariahStock.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        ChkSyariahStock.Name = "ChkSyariahStock"
        ChkSyariahStock.Properties.Caption = "Syariah Stocks (as defined by the Securities Commission)"
        ChkSyariahStock.Size = New System.Drawing.Size(845, 21)
        ChkSyariahStock.TabIndex = 6
        ChkEthicalFund.Location = New System.Drawing.Point(10, 182)
        ChkEthicalFund.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        ChkEthicalFund.Name = "ChkEthicalFund"
        ChkEthicalFund.Properties.Caption = "Ethical Fund"
        ChkEthicalFund.Size = New System.Drawing.Size(845, 21)
        ChkEthicalFund.TabIndex = 5
        ChkForeignSec.Location = New System.Drawing.Point(10, 155)
        ChkForeignSec.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        ChkForeignSec.Name = "ChkForeignSec"
        ChkForeignSec.Properties.Caption = "Foreign Securities"
        ChkForeignSec.Size = New System.Drawing.Size(845, 21)
        ChkForeignSec.TabIndex = 4
        ChkUnitTrust.Location = New System.Drawing.Point(10, 128)
        ChkUnitTrust.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        ChkUnitTrust.Name = "ChkUnitTrust"
        ChkUnitTrust.Properties.Caption = "Unit Trusts"
        ChkUnitTrust.Size = New System.Drawing.Size(845, 21)
        ChkUnitTrust.TabIndex = 3
        ChkStock.Location = New System.Drawing.Point(10, 101)
        ChkStock.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        ChkStock.Name = "ChkStock"
        ChkStock.Properties.Caption = "Stock and shares (including their derivatives) (Local Only)"
        ChkStock.Size = New System.Drawing.Size(845, 21)
        ChkStock.TabIndex = 2
        ChkBond.Location = New System.Drawing.Point(10, 74)
        ChkBond.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        ChkBond.Name = "ChkBond"
        ChkBond.Properties.Caption = "Bond and debentures (Local Only)"
        ChkBond.Size = New System.Drawing.Size(845, 21)
        ChkBond.TabIndex = 1
        ChkCash.Location = New System.Drawing.Point(10, 47)
        ChkCash.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        ChkCash.Name = "ChkCash"
        ChkCash.Properties.Caption = "Cash and other money market instruments (Local Only)"
        ChkCash.Size = New System.Drawing.Size(845, 21)
        ChkCash.TabIndex = 0
        TextBox9.BorderStyle = System.Windows.Forms.BorderStyle.None
        TextBox9.Location = New System.Drawing.Point(204, 113)
        TextBox9.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        TextBox9.Name = "TextBox9"
        TextBox9.Size = New System.Drawing.Size(41, 16)
        TextBox9.TabIndex = 131
        TextBox9.Text = "MYR:"
        TxtInitialInvesmentAmt.Location = New System.Drawing.Point(251, 111)
        TxtInitialInvesmentAmt.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        TxtInitialInvesmentAmt.Name = "TxtInitialInvesmentAmt"
        TxtInitialInvesmentAmt.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        TxtInitialInvesmentAmt.Properties.MaxLength = 32
        TxtInitialInvesmentAmt.Size = New System.Drawing.Size(188, 22)
        TxtInitialInvesmentAmt.TabIndex = 130
        TextBox8.BorderStyle = System.Windows.Forms.BorderStyle.None
        TextBox8.Location = New System.Drawing.Point(16, 113)
        TextBox8.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        TextBox8.Name = "TextBox8"
        TextBox8.Size = New System.Drawing.Size(170, 16)
        TextBox8.TabIndex = 129
        TextBox8.Text = "Initial Investment Amount"
        TextBox7.BorderStyle = System.Windows.Forms.BorderStyle.None
        TextBox7.Location = New System.Drawing.Point(16, 43)
        TextBox7.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        TextBox7.Name = "TextBox7"
        TextBox7.Size = New System.Drawing.Size(593, 16)
        TextBox7.TabIndex = 128
        TextBox7.Text = "Investment Mandate"
        RadioGroup2.Location = New System.Drawing.Point(16, 65)
        RadioGroup2.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        RadioGroup2.Name = "RadioGroup2"
        RadioGroup2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        RadioGroup2.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Discretionary"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Non-Discretionary")})
        RadioGroup2.Size = New System.Drawing.Size(471, 32)
        RadioGroup2.TabIndex = 0
        PgRelatedParties.Controls.Add(XtraScrollableControl4)
        PgRelatedParties.DescriptionText = "Please Fill In the Details of Corporate"
        PgRelatedParties.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        PgRelatedParties.Name = "PgRelatedParties"
        PgRelatedParties.Size = New System.Drawing.Size(971, 675)
        PgRelatedParties.Text = "Fund Amla Corporate Page"
        XtraScrollableControl4.Controls.Add(GCSignatory)
        XtraScrollableControl4.Controls.Add(GCShareHolders)
        XtraScrollableControl4.Controls.Add(GCRelatedParties)
        XtraScrollableControl4.Location = New System.Drawing.Point(3, 2)
        XtraScrollableControl4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        XtraScrollableControl4.Name = "XtraScrollableControl4"
        XtraScrollableControl4.Size = New System.Drawing.Size(965, 670)
        XtraScrollableControl4.TabIndex = 0
        GCSignatory.Controls.Add(GridSignatoryControl)
        GCSignatory.Controls.Add(ToolStripSignatory)
        GCSignatory.Location = New System.Drawing.Point(0, 634)
        GCSignatory.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        GCSignatory.Name = "GCSignatory"
        GCSignatory.Size = New System.Drawing.Size(1177, 257)
        GCSignatory.TabIndex = 2
        GCSignatory.Text = "GCSignatory"
        GridSignatoryControl.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        GridSignatoryControl.Location = New System.Drawing.Point(2, 65)
        GridSignatoryControl.MainView = GridView7
        GridSignatoryControl.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        GridSignatoryControl.Name = "GridSignatoryControl"
        GridSignatoryControl.Size = New System.Drawing.Size(933, 161)
        GridSignatoryControl.TabIndex = 183
        GridSignatoryControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {GridView7})
        GridView7.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {gvSigFullname, gvSigNRIC, gvSigDesignation, gvSigEffectiveDate})
        GridView7.DetailHeight = 431
        GridView7.GridControl = GridSignatoryControl
        GridView7.Name = "GridView7"
        GridView7.OptionsBehavior.Editable = False
        GridView7.OptionsEditForm.PopupEditFormWidth = 933
        GridView7.OptionsView.ShowGroupPanel = False
        gvSigFullname.Caption = "Full Name"
        gvSigFullname.FieldName = "Fullname"
        gvSigFullname.MinWidth = 23
        gvSigFullname.Name = "gvSigFullname"
        gvSigFullname.Visible = True
        gvSigFullname.VisibleIndex = 0
        gvSigFullname.Width = 87
        gvSigNRIC.Caption = "NRIC/Passport No"
        gvSigNRIC.FieldName = "nric"
        gvSigNRIC.MinWidth = 23
        gvSigNRIC.Name = "gvSigNRIC"
        gvSigNRIC.Visible = True
        gvSigNRIC.VisibleIndex = 1
        gvSigNRIC.Width = 87
        gvSigDesignation.Caption = "Designation"
        gvSigDesignation.FieldName = "Designation"
        gvSigDesignation.MinWidth = 23
        gvSigDesignation.Name = "gvSigDesignation"
        gvSigDesignation.Visible = True
        gvSigDesignation.VisibleIndex = 2
        gvSigDesignation.Width = 87
        gvSigEffectiveDate.Caption = "Effective Date"
        gvSigEffectiveDate.FieldName = "EffectiveDate"
        gvSigEffectiveDate.MinWidth = 23
        gvSigEffectiveDate.Name = "gvSigEffectiveDate"
        gvSigEffectiveDate.Visible = True
        gvSigEffectiveDate.VisibleIndex = 3
        gvSigEffectiveDate.Width = 87
        ToolStripSignatory.Dock = System.Windows.Forms.DockStyle.None
        ToolStripSignatory.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        ToolStripSignatory.ImageScalingSize = New System.Drawing.Size(20, 20)
        ToolStripSignatory.ImeMode = System.Windows.Forms.ImeMode.NoControl
        ToolStripSignatory.Items.AddRange(New System.Windows.Forms.ToolStripItem() {btnNewSignatory, ToolStripSeparator10, btnRefreshSignatory, ToolStripSeparator11, btnEditSignatory, btnDeleteSignatory, ToolStripSeparator12, btnExportSignatory})
        ToolStripSignatory.Location = New System.Drawing.Point(2, 28)
        ToolStripSignatory.Name = "ToolStripSignatory"
        ToolStripSignatory.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        ToolStripSignatory.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        ToolStripSignatory.Size = New System.Drawing.Size(201, 27)
        ToolStripSignatory.TabIndex = 182
        ToolStripSignatory.Text = "ToolStrip1"
        btnNewSignatory.Image = CType(resources.GetObject("btnNewSignatory.Image"), System.Drawing.Image)
        btnNewSignatory.ImageTransparentColor = System.Drawing.Color.Magenta
        btnNewSignatory.Name = "btnNewSignatory"
        btnNewSignatory.Size = New System.Drawing.Size(63, 24)
        btnNewSignatory.Text = "New"
        ToolStripSeparator10.Name = "ToolStripSeparator10"
        ToolStripSeparator10.Size = New System.Drawing.Size(6, 27)
        btnRefreshSignatory.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        btnRefreshSignatory.Image = My.Resources.Resources.Fendaren_Refresh_S
        btnRefreshSignatory.ImageTransparentColor = System.Drawing.Color.Magenta
        btnRefreshSignatory.Name = "btnRefreshSignatory"
        btnRefreshSignatory.Size = New System.Drawing.Size(29, 24)
        btnRefreshSignatory.Text = "Refresh"
        ToolStripSeparator11.Name = "ToolStripSeparator11"
        ToolStripSeparator11.Size = New System.Drawing.Size(6, 27)
        btnEditSignatory.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        btnEditSignatory.Image = My.Resources.Resources.Fendaren_Edit_S
        btnEditSignatory.ImageTransparentColor = System.Drawing.Color.Magenta
        btnEditSignatory.Name = "btnEditSignatory"
        btnEditSignatory.Size = New System.Drawing.Size(29, 24)
        btnEditSignatory.Text = "Edit"
        btnDeleteSignatory.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        btnDeleteSignatory.Image = My.Resources.Resources.Fendaren_Delete_S
        btnDeleteSignatory.ImageTransparentColor = System.Drawing.Color.Magenta
        btnDeleteSignatory.Name = "btnDeleteSignatory"
        btnDeleteSignatory.Size = New System.Drawing.Size(29, 24)
        btnDeleteSignatory.Text = "Delete"
        ToolStripSeparator12.Name = "ToolStripSeparator12"
        ToolStripSeparator12.Size = New System.Drawing.Size(6, 27)
        btnExportSignatory.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        btnExportSignatory.Image = My.Resources.Resources.Fendaren_Excel_S
        btnExportSignatory.ImageTransparentColor = System.Drawing.Color.Magenta
        btnExportSignatory.Name = "btnExportSignatory"
        btnExportSignatory.Size = New System.Drawing.Size(29, 24)
        btnExportSignatory.Text = "Excel"
        btnExportSignatory.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        btnExportSignatory.ToolTipText = "Export To Excel"
        GCShareHolders.Controls.Add(GridShareholderControl)
        GCShareHolders.Controls.Add(ToolStripShareholder)
        GCShareHolders.Location = New System.Drawing.Point(0, 347)
        GCShareHolders.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        GCShareHolders.Name = "GCShareHolders"
        GCShareHolders.Size = New System.Drawing.Size(1177, 281)
        GCShareHolders.TabIndex = 1
        GCShareHolders.Text = "GCShareHolders"
        GridShareholderControl.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        GridShareholderControl.Location = New System.Drawing.Point(3, 65)
        GridShareholderControl.MainView = GridView6
        GridShareholderControl.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        GridShareholderControl.Name = "GridShareholderControl"
        GridShareholderControl.Size = New System.Drawing.Size(932, 158)
        GridShareholderControl.TabIndex = 182
        GridShareholderControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {GridView6})
        GridView6.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {gvShaFullname, gvShaNRIC, gvShaEffectiveDate, gvShaShareHeld})
        GridView6.DetailHeight = 431
        GridView6.GridControl = GridShareholderControl
        GridView6.Name = "GridView6"
        GridView6.OptionsBehavior.Editable = False
        GridView6.OptionsEditForm.PopupEditFormWidth = 933
        GridView6.OptionsView.ShowGroupPanel = False
        gvShaFullname.Caption = "Full Name"
        gvShaFullname.FieldName = "Fullname"
        gvShaFullname.MinWidth = 23
        gvShaFullname.Name = "gvShaFullname"
        gvShaFullname.Visible = True
        gvShaFullname.VisibleIndex = 0
        gvShaFullname.Width = 87
        gvShaNRIC.Caption = "NRIC/Passport No"
        gvShaNRIC.FieldName = "nric"
        gvShaNRIC.MinWidth = 23
        gvShaNRIC.Name = "gvShaNRIC"
        gvShaNRIC.Visible = True
        gvShaNRIC.VisibleIndex = 1
        gvShaNRIC.Width = 87
        gvShaEffectiveDate.Caption = "Effective Date"
        gvShaEffectiveDate.FieldName = "EffectiveDate"
        gvShaEffectiveDate.MinWidth = 23
        gvShaEffectiveDate.Name = "gvShaEffectiveDate"
        gvShaEffectiveDate.Visible = True
        gvShaEffectiveDate.VisibleIndex = 2
        gvShaEffectiveDate.Width = 87
        gvShaShareHeld.Caption = "% of Share Held"
        gvShaShareHeld.FieldName = "ShareHeld"
        gvShaShareHeld.MinWidth = 23
        gvShaShareHeld.Name = "gvShaShareHeld"
        gvShaShareHeld.Visible = True
        gvShaShareHeld.VisibleIndex = 3
        gvShaShareHeld.Width = 87
        ToolStripShareholder.Dock = System.Windows.Forms.DockStyle.None
        ToolStripShareholder.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        ToolStripShareholder.ImageScalingSize = New System.Drawing.Size(20, 20)
        ToolStripShareholder.ImeMode = System.Windows.Forms.ImeMode.NoControl
        ToolStripShareholder.Items.AddRange(New System.Windows.Forms.ToolStripItem() {btnNewShareholder, ToolStripSeparator7, btnRefreshShareholder, ToolStripSeparator8, btnEditShareholder, btnDeleteShareholder, ToolStripSeparator9, btnExportShareholder})
        ToolStripShareholder.Location = New System.Drawing.Point(2, 28)
        ToolStripShareholder.Name = "ToolStripShareholder"
        ToolStripShareholder.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        ToolStripShareholder.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        ToolStripShareholder.Size = New System.Drawing.Size(201, 27)
        ToolStripShareholder.TabIndex = 181
        ToolStripShareholder.Text = "ToolStrip1"
        btnNewShareholder.Image = CType(resources.GetObject("btnNewShareholder.Image"), System.Drawing.Image)
        btnNewShareholder.ImageTransparentColor = System.Drawing.Color.Magenta
        btnNewShareholder.Name = "btnNewShareholder"
        btnNewShareholder.Size = New System.Drawing.Size(63, 24)
        btnNewShareholder.Text = "New"
        ToolStripSeparator7.Name = "ToolStripSeparator7"
        ToolStripSeparator7.Size = New System.Drawing.Size(6, 27)
        btnRefreshShareholder.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        btnRefreshShareholder.Image = My.Resources.Resources.Fendaren_Refresh_S
        btnRefreshShareholder.ImageTransparentColor = System.Drawing.Color.Magenta
        btnRefreshShareholder.Name = "btnRefreshShareholder"
        btnRefreshShareholder.Size = New System.Drawing.Size(29, 24)
        btnRefreshShareholder.Text = "Refresh"
        ToolStripSeparator8.Name = "ToolStripSeparator8"
        ToolStripSeparator8.Size = New System.Drawing.Size(6, 27)
        btnEditShareholder.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        btnEditShareholder.Image = My.Resources.Resources.Fendaren_Edit_S
        btnEditShareholder.ImageTransparentColor = System.Drawing.Color.Magenta
        btnEditShareholder.Name = "btnEditShareholder"
        btnEditShareholder.Size = New System.Drawing.Size(29, 24)
        btnEditShareholder.Text = "Edit"
        btnDeleteShareholder.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        btnDeleteShareholder.Image = My.Resources.Resources.Fendaren_Delete_S
        btnDeleteShareholder.ImageTransparentColor = System.Drawing.Color.Magenta
        btnDeleteShareholder.Name = "btnDeleteShareholder"
        btnDeleteShareholder.Size = New System.Drawing.Size(29, 24)
        btnDeleteShareholder.Text = "Delete"
        ToolStripSeparator9.Name = "ToolStripSeparator9"
        ToolStripSeparator9.Size = New System.Drawing.Size(6, 27)
        btnExportShareholder.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        btnExportShareholder.Image = My.Resources.Resources.Fendaren_Excel_S
        btnExportShareholder.ImageTransparentColor = System.Drawing.Color.Magenta
        btnExportShareholder.Name = "btnExportShareholder"
        btnExportShareholder.Size = New System.Drawing.Size(29, 24)
        btnExportShareholder.Text = "Excel"
        btnExportShareholder.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        btnExportShareholder.ToolTipText = "Export To Excel"
        GCRelatedParties.Controls.Add(GCDirector)
        GCRelatedParties.Location = New System.Drawing.Point(0, 0)
        GCRelatedParties.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        GCRelatedParties.Name = "GCRelatedParties"
        GCRelatedParties.Size = New System.Drawing.Size(1206, 841)
        GCRelatedParties.TabIndex = 0
        GCRelatedParties.Text = "GCRelatedParties"
        GCDirector.Controls.Add(GridDirectorControl)
        GCDirector.Controls.Add(ToolStripDirector)
        GCDirector.Location = New System.Drawing.Point(0, 31)
        GCDirector.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        GCDirector.Name = "GCDirector"
        GCDirector.Size = New System.Drawing.Size(941, 241)
        GCDirector.TabIndex = 0
        GCDirector.Text = "GCDirector"
        GridDirectorControl.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        GridDirectorControl.Location = New System.Drawing.Point(0, 58)
        GridDirectorControl.MainView = GridView5
        GridDirectorControl.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        GridDirectorControl.Name = "GridDirectorControl"
        GridDirectorControl.Size = New System.Drawing.Size(936, 178)
        GridDirectorControl.TabIndex = 181
        GridDirectorControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {GridView5})
        GridView5.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {gvDirFullName, gvDirIC, gvDirDesignation, gvDirEffectiveDate})
        GridView5.GridControl = GridDirectorControl
        GridView5.Name = "GridView5"
        GridView5.OptionsBehavior.Editable = False
        GridView5.OptionsView.ShowGroupPanel = False
        gvDirFullName.Caption = "Full Name"
        gvDirFullName.FieldName = "Fullname"
        gvDirFullName.MinWidth = 24
        gvDirFullName.Name = "gvDirFullName"
        gvDirFullName.Visible = True
        gvDirFullName.VisibleIndex = 0
        gvDirFullName.Width = 94
        gvDirIC.Caption = "NRIC/Passport No."
        gvDirIC.FieldName = "nric"
        gvDirIC.MinWidth = 24
        gvDirIC.Name = "gvDirIC"
        gvDirIC.Visible = True
        gvDirIC.VisibleIndex = 1
        gvDirIC.Width = 94
        gvDirDesignation.Caption = "Designation"
        gvDirDesignation.FieldName = "Designation"
        gvDirDesignation.MinWidth = 24
        gvDirDesignation.Name = "gvDirDesignation"
        gvDirDesignation.Visible = True
        gvDirDesignation.VisibleIndex = 2
        gvDirDesignation.Width = 94
        gvDirEffectiveDate.Caption = "Effective Date"
        gvDirEffectiveDate.FieldName = "EffectiveDate"
        gvDirEffectiveDate.MinWidth = 24
        gvDirEffectiveDate.Name = "gvDirEffectiveDate"
        gvDirEffectiveDate.Visible = True
        gvDirEffectiveDate.VisibleIndex = 3
        gvDirEffectiveDate.Width = 94
        ToolStripDirector.Dock = System.Windows.Forms.DockStyle.None
        ToolStripDirector.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        ToolStripDirector.ImageScalingSize = New System.Drawing.Size(20, 20)
        ToolStripDirector.ImeMode = System.Windows.Forms.ImeMode.NoControl
        ToolStripDirector.Items.AddRange(New System.Windows.Forms.ToolStripItem() {btnNewDirector, ToolStripSeparator4, btnRefreshDirector, ToolStripSeparator5, btnEditDirector, btnDeleteDirector, ToolStripSeparator6, btnExportDirector})
        ToolStripDirector.Location = New System.Drawing.Point(2, 28)
        ToolStripDirector.Name = "ToolStripDirector"
        ToolStripDirector.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        ToolStripDirector.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        ToolStripDirector.Size = New System.Drawing.Size(201, 27)
        ToolStripDirector.TabIndex = 180
        ToolStripDirector.Text = "ToolStrip1"
        btnNewDirector.Image = CType(resources.GetObject("btnNewDirector.Image"), System.Drawing.Image)
        btnNewDirector.ImageTransparentColor = System.Drawing.Color.Magenta
        btnNewDirector.Name = "btnNewDirector"
        btnNewDirector.Size = New System.Drawing.Size(63, 24)
        btnNewDirector.Text = "New"
        ToolStripSeparator4.Name = "ToolStripSeparator4"
        ToolStripSeparator4.Size = New System.Drawing.Size(6, 27)
        btnRefreshDirector.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        btnRefreshDirector.Image = My.Resources.Resources.Fendaren_Refresh_S
        btnRefreshDirector.ImageTransparentColor = System.Drawing.Color.Magenta
        btnRefreshDirector.Name = "btnRefreshDirector"
        btnRefreshDirector.Size = New System.Drawing.Size(29, 24)
        btnRefreshDirector.Text = "Refresh"
        ToolStripSeparator5.Name = "ToolStripSeparator5"
        ToolStripSeparator5.Size = New System.Drawing.Size(6, 27)
        btnEditDirector.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        btnEditDirector.Image = My.Resources.Resources.Fendaren_Edit_S
        btnEditDirector.ImageTransparentColor = System.Drawing.Color.Magenta
        btnEditDirector.Name = "btnEditDirector"
        btnEditDirector.Size = New System.Drawing.Size(29, 24)
        btnEditDirector.Text = "Edit"
        btnDeleteDirector.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        btnDeleteDirector.Image = My.Resources.Resources.Fendaren_Delete_S
        btnDeleteDirector.ImageTransparentColor = System.Drawing.Color.Magenta
        btnDeleteDirector.Name = "btnDeleteDirector"
        btnDeleteDirector.Size = New System.Drawing.Size(29, 24)
        btnDeleteDirector.Text = "Delete"
        ToolStripSeparator6.Name = "ToolStripSeparator6"
        ToolStripSeparator6.Size = New System.Drawing.Size(6, 27)
        btnExportDirector.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        btnExportDirector.Image = My.Resources.Resources.Fendaren_Excel_S
        btnExportDirector.ImageTransparentColor = System.Drawing.Color.Magenta
        btnExportDirector.Name = "btnExportDirector"
        btnExportDirector.Size = New System.Drawing.Size(29, 24)
        btnExportDirector.Text = "Excel"
        btnExportDirector.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        btnExportDirector.ToolTipText = "Export To Excel"
        dvpIndividual.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        dvpAmla.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        DxErrorProvider1.ContainerControl = Me
        AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        ClientSize = New System.Drawing.Size(1011, 853)
        Controls.Add(WizardControl1)
        FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        MaximizeBox = False
        Name = "FormFundPrincipal"
        StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Text = "FormFundPrincipal"
        CType(WizardControl1, System.ComponentModel.ISupportInitialize).EndInit()
        WizardControl1.ResumeLayout(False)
        PgCriteria.ResumeLayout(False)
        CType(GroupControlCriteria, System.ComponentModel.ISupportInitialize).EndInit()
        GroupControlCriteria.ResumeLayout(False)
        GroupControlCriteria.PerformLayout()
        CType(CmbClientType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        PgIndividual.ResumeLayout(False)
        CType(GroupControlIndividual, System.ComponentModel.ISupportInitialize).EndInit()
        GroupControlIndividual.ResumeLayout(False)
        XtraScrollableControl1.ResumeLayout(False)
        XtraScrollableControl1.PerformLayout()
        CType(CmbIndClientTier.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TxtEducationLevel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TxtNoOfDependent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TxtMResidenceType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtDomesticBorrow.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CMBNationality.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CheckIndivPrincipal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dtpIndivInceptionDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dtpIndivInceptionDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dtpEPFIslamicEffectiveDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dtpEPFIslamicEffectiveDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GroupControlMailingAdd, System.ComponentModel.ISupportInitialize).EndInit()
        GroupControlMailingAdd.ResumeLayout(False)
        GroupControlMailingAdd.PerformLayout()
        CType(CmbMailCity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CmbMailState.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CMBMailCountry.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TxtMailingPostcode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TxtMailingAddress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CheckEditSameAdd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GroupControlIndividualRelation, System.ComponentModel.ISupportInitialize).EndInit()
        GroupControlIndividualRelation.ResumeLayout(False)
        GroupControlIndividualRelation.PerformLayout()
        CType(TxtOtherRelation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CmbRelatedRelationship.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TxtRelatedName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RadioGroup1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GroupControlAdd, System.ComponentModel.ISupportInitialize).EndInit()
        GroupControlAdd.ResumeLayout(False)
        GroupControlAdd.PerformLayout()
        CType(CmbCity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CmbState.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CmbCountry.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TxtPostcode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TxtAddress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CmbRisk.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TxtOtherOccupation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TxtOtherSourceOfIncome.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TxtPrincipal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CmbGender.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TxtSurname.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CmbEPFIslamic.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CmbEstimatedNetWorth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CmbMaritalStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CmbAnnualIncome.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CmbOtherNationality.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CmbSalutation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CmbAutoEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TxtFirstname.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CmbRace.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dtDOB.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dtDOB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TxtIncomeTaxNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cmbSourceIncome.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CmbClientStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CmbBirthCountry.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TxtOthername.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TxtOtherRace.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TxtEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TxtKwspCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CmbCompanyID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CmbOccupation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CmbBirthTown.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TxtSecondIdentifierID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TxtMobile.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TxtICPassport.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CmbRelatedOrNot.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CmbReligion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TxtOtherMaritalStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dtpSecondIdentifierMaturityDT.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dtpSecondIdentifierMaturityDT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TxtTel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ceCoolingOffCount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        PgIndividual2.ResumeLayout(False)
        XtraScrollableControl2.ResumeLayout(False)
        CType(GroupControlIsVulnerable, System.ComponentModel.ISupportInitialize).EndInit()
        GroupControlIsVulnerable.ResumeLayout(False)
        GroupControlIsVulnerable.PerformLayout()
        CType(RadioGroup3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GroupControlTaxIndividual, System.ComponentModel.ISupportInitialize).EndInit()
        GroupControlTaxIndividual.ResumeLayout(False)
        GroupControlTaxIndividual.PerformLayout()
        CType(GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cmbReasonLookup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CmbTaxDeclare.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GroupControlMainDetails, System.ComponentModel.ISupportInitialize).EndInit()
        GroupControlMainDetails.ResumeLayout(False)
        GroupControlMainDetails.PerformLayout()
        CType(TxtTEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TxtTMobile.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TxtTTel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TxtTICNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TxtTDesignation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TxtTContactPerson.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GroupControlSecDetails, System.ComponentModel.ISupportInitialize).EndInit()
        GroupControlSecDetails.ResumeLayout(False)
        GroupControlSecDetails.PerformLayout()
        CType(TxtTSecEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TxtTSecMobile.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TxtTSecTel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TxtTSecICNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TxtTSecDesignation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TxtTSecContactPerson.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GroupControlEmployer, System.ComponentModel.ISupportInitialize).EndInit()
        GroupControlEmployer.ResumeLayout(False)
        GroupControlEmployer.PerformLayout()
        CType(TxtOtherBusinessDetails.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CmbEmployerCity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CmbEmployerState.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CmbEmployerCountry.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CmbEmployerBusinessDetails.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TxtEmployerFax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TxtEmployerContact.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TxtEmployerYearEmployed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TxtEmployerDesignation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TxtEmployerPostcode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TxtEmployerAddress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TxtEmployerNatureOfBusiness.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TxtEmployerName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        PgIndividual3.ResumeLayout(False)
        CType(CheckEditJointApplicant.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GroupControlJointApplicant, System.ComponentModel.ISupportInitialize).EndInit()
        GroupControlJointApplicant.ResumeLayout(False)
        GroupControlJointApplicant.PerformLayout()
        CType(TxtOtherJASourceOfIncome.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TxtJointApplicantPrincipal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GroupControlJointApplicantMailingAdd, System.ComponentModel.ISupportInitialize).EndInit()
        GroupControlJointApplicantMailingAdd.ResumeLayout(False)
        GroupControlJointApplicantMailingAdd.PerformLayout()
        CType(CmbJointApplicantMailCity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CmbJointApplicantMailState.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CmbJointApplicantMailCountry.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TxtJointApplicantMailPostcode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TxtJointApplicantMailAddress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GroupControlJointApplicantAdd, System.ComponentModel.ISupportInitialize).EndInit()
        GroupControlJointApplicantAdd.ResumeLayout(False)
        GroupControlJointApplicantAdd.PerformLayout()
        CType(CmbJointApplicantCity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CmbJointApplicantState.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CmbJointApplicantCountry.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TxtJointApplicantPostcode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TxtJointApplicantAddress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CheckEditSameAddJointApplicant.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CmbJointApplicantSourceOfIncome.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CmbJointApplicantAnnualIncome.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CmbJointApplicantGender.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dtJointApplicantDOB.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dtJointApplicantDOB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CmbJointApplicantSalutation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TxtJointApplicantEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TxtJointApplicantContact.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TxtJointApplicantOccupation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TxtJointApplicantRelation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TxtJointApplicantICPassport.Properties, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
