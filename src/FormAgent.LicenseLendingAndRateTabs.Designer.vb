Partial Class FormAgent
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormAgent))
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions7 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject25 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject26 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject27 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject28 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions8 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject29 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject30 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject31 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject32 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        TxtSecDesignation.Size = New System.Drawing.Size(250, 22)
        TxtSecDesignation.TabIndex = 62
        TxtSecConPerson.Location = New System.Drawing.Point(194, 54)
        TxtSecConPerson.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        TxtSecConPerson.Name = "TxtSecConPerson"
        TxtSecConPerson.Properties.Appearance.BackColor = System.Drawing.Color.White
        TxtSecConPerson.Properties.Appearance.Options.UseBackColor = True
        TxtSecConPerson.Properties.MaxLength = 100
        TxtSecConPerson.Size = New System.Drawing.Size(250, 22)
        TxtSecConPerson.TabIndex = 61
        LblSecMobile.Location = New System.Drawing.Point(40, 171)
        LblSecMobile.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        LblSecMobile.Name = "LblSecMobile"
        LblSecMobile.Size = New System.Drawing.Size(42, 16)
        LblSecMobile.TabIndex = 70
        LblSecMobile.Text = "Mobile:"
        LblSecTel.Location = New System.Drawing.Point(40, 143)
        LblSecTel.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        LblSecTel.Name = "LblSecTel"
        LblSecTel.Size = New System.Drawing.Size(23, 16)
        LblSecTel.TabIndex = 69
        LblSecTel.Text = "Tel:"
        LblSecICNo.Location = New System.Drawing.Point(40, 115)
        LblSecICNo.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        LblSecICNo.Name = "LblSecICNo"
        LblSecICNo.Size = New System.Drawing.Size(66, 16)
        LblSecICNo.TabIndex = 68
        LblSecICNo.Text = "IC Number:"
        LblSecDesignation.Location = New System.Drawing.Point(40, 85)
        LblSecDesignation.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        LblSecDesignation.Name = "LblSecDesignation"
        LblSecDesignation.Size = New System.Drawing.Size(71, 16)
        LblSecDesignation.TabIndex = 67
        LblSecDesignation.Text = "Designation:"
        LblSecContactPerson.Location = New System.Drawing.Point(40, 58)
        LblSecContactPerson.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        LblSecContactPerson.Name = "LblSecContactPerson"
        LblSecContactPerson.Size = New System.Drawing.Size(91, 16)
        LblSecContactPerson.TabIndex = 66
        LblSecContactPerson.Text = "Contact Person:"
        XtraTabPage3.Controls.Add(GroupControl2)
        XtraTabPage3.Name = "XtraTabPage3"
        XtraTabPage3.Size = New System.Drawing.Size(1083, 653)
        XtraTabPage3.Text = "License Information"
        GroupControl2.Controls.Add(gcAgentLicense)
        GroupControl2.Controls.Add(ToolStrip1)
        GroupControl2.Dock = System.Windows.Forms.DockStyle.Fill
        GroupControl2.Location = New System.Drawing.Point(0, 0)
        GroupControl2.Name = "GroupControl2"
        GroupControl2.Size = New System.Drawing.Size(1083, 653)
        GroupControl2.TabIndex = 0
        GroupControl2.Text = "Agent/Referral's License Information"
        gcAgentLicense.Dock = System.Windows.Forms.DockStyle.Fill
        gcAgentLicense.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        gcAgentLicense.Location = New System.Drawing.Point(2, 55)
        gcAgentLicense.MainView = gvAgentLicense
        gcAgentLicense.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        gcAgentLicense.Name = "gcAgentLicense"
        gcAgentLicense.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RBtnEditChange})
        gcAgentLicense.Size = New System.Drawing.Size(1079, 596)
        gcAgentLicense.TabIndex = 26
        gcAgentLicense.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvAgentLicense})
        gvAgentLicense.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {gccLicenseType, gccLicenseNo, gccLicenseEffectiveDate, gccLicenseSuspendedDate, gccLicenseRenewalDate, gccLicenseTerminationDate})
        gvAgentLicense.DetailHeight = 431
        gvAgentLicense.GridControl = gcAgentLicense
        gvAgentLicense.Name = "gvAgentLicense"
        gvAgentLicense.OptionsBehavior.Editable = False
        gvAgentLicense.OptionsBehavior.ReadOnly = True
        gvAgentLicense.OptionsEditForm.PopupEditFormWidth = 621
        gvAgentLicense.OptionsView.ShowGroupPanel = False
        gccLicenseType.Caption = "License Type"
        gccLicenseType.FieldName = "LicenseType"
        gccLicenseType.MinWidth = 24
        gccLicenseType.Name = "gccLicenseType"
        gccLicenseType.Visible = True
        gccLicenseType.VisibleIndex = 0
        gccLicenseType.Width = 94
        gccLicenseNo.Caption = "License No"
        gccLicenseNo.FieldName = "LicenseNo"
        gccLicenseNo.MinWidth = 24
        gccLicenseNo.Name = "gccLicenseNo"
        gccLicenseNo.Visible = True
        gccLicenseNo.VisibleIndex = 1
        gccLicenseNo.Width = 94
        gccLicenseEffectiveDate.Caption = "Effective Date"
        gccLicenseEffectiveDate.FieldName = "EffectiveDate"
        gccLicenseEffectiveDate.MinWidth = 24
        gccLicenseEffectiveDate.Name = "gccLicenseEffectiveDate"
        gccLicenseEffectiveDate.Visible = True
        gccLicenseEffectiveDate.VisibleIndex = 2
        gccLicenseEffectiveDate.Width = 94
        gccLicenseSuspendedDate.Caption = "Suspended Date"
        gccLicenseSuspendedDate.FieldName = "SuspendedDate"
        gccLicenseSuspendedDate.MinWidth = 24
        gccLicenseSuspendedDate.Name = "gccLicenseSuspendedDate"
        gccLicenseSuspendedDate.Visible = True
        gccLicenseSuspendedDate.VisibleIndex = 3
        gccLicenseSuspendedDate.Width = 94
        gccLicenseRenewalDate.Caption = "Renewal Date"
        gccLicenseRenewalDate.FieldName = "RenewalDate"
        gccLicenseRenewalDate.MinWidth = 24
        gccLicenseRenewalDate.Name = "gccLicenseRenewalDate"
        gccLicenseRenewalDate.Visible = True
        gccLicenseRenewalDate.VisibleIndex = 4
        gccLicenseRenewalDate.Width = 94
        gccLicenseTerminationDate.Caption = "Termination Date"
        gccLicenseTerminationDate.FieldName = "TerminationDate"
        gccLicenseTerminationDate.MinWidth = 24
        gccLicenseTerminationDate.Name = "gccLicenseTerminationDate"
        gccLicenseTerminationDate.Visible = True
        gccLicenseTerminationDate.VisibleIndex = 5
        gccLicenseTerminationDate.Width = 94
        RBtnEditChange.AutoHeight = False
        ToolTipTitleItem7.Text = "Promote/Demote"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Click to change the Agent Rank"
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem3)
        RBtnEditChange.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Change", 38, True, True, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, SuperToolTip7, DevExpress.Utils.ToolTipAnchor.Default)})
        RBtnEditChange.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        RBtnEditChange.Name = "RBtnEditChange"
        ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {BtnNew, ToolStripSeparator1, ToolStripSeparator2, BtnEdit, BtnRefresh, BtnDelete, BtnExcel, ToolStripSeparator3})
        ToolStrip1.Location = New System.Drawing.Point(2, 28)
        ToolStrip1.Name = "ToolStrip1"
        ToolStrip1.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        ToolStrip1.Size = New System.Drawing.Size(1079, 27)
        ToolStrip1.TabIndex = 15
        ToolStrip1.Text = "ToolStrip1"
        BtnNew.ForeColor = System.Drawing.Color.Black
        BtnNew.Image = CType(resources.GetObject("BtnNew.Image"), System.Drawing.Image)
        BtnNew.ImageTransparentColor = System.Drawing.Color.Magenta
        BtnNew.Name = "BtnNew"
        BtnNew.Size = New System.Drawing.Size(63, 24)
        BtnNew.Text = "New"
        ToolStripSeparator1.Name = "ToolStripSeparator1"
        ToolStripSeparator1.Size = New System.Drawing.Size(6, 27)
        ToolStripSeparator2.Name = "ToolStripSeparator2"
        ToolStripSeparator2.Size = New System.Drawing.Size(6, 27)
        BtnEdit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        BtnEdit.Image = My.Resources.Resources.Fendaren_Edit_S
        BtnEdit.ImageTransparentColor = System.Drawing.Color.Magenta
        BtnEdit.Name = "BtnEdit"
        BtnEdit.Size = New System.Drawing.Size(29, 24)
        BtnEdit.Text = "Edit"
        BtnRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        BtnRefresh.Image = My.Resources.Resources.Fendaren_Refresh_S
        BtnRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        BtnRefresh.Name = "BtnRefresh"
        BtnRefresh.Size = New System.Drawing.Size(29, 24)
        BtnDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        BtnDelete.Image = My.Resources.Resources.Fendaren_Delete_S
        BtnDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        BtnDelete.Name = "BtnDelete"
        BtnDelete.Size = New System.Drawing.Size(29, 24)
        BtnDelete.Text = "Delete"
        BtnExcel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        BtnExcel.Image = My.Resources.Resources.Fendaren_Excel_S
        BtnExcel.ImageTransparentColor = System.Drawing.Color.Magenta
        BtnExcel.Name = "BtnExcel"
        BtnExcel.Size = New System.Drawing.Size(29, 24)
        BtnExcel.Text = "Export to Excel"
        ToolStripSeparator3.Name = "ToolStripSeparator3"
        ToolStripSeparator3.Size = New System.Drawing.Size(6, 27)
        XtraTabPage5.Controls.Add(GroupControl3)
        XtraTabPage5.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        XtraTabPage5.Name = "XtraTabPage5"
        XtraTabPage5.Size = New System.Drawing.Size(1083, 653)
        XtraTabPage5.Text = "Lending Info"
        GroupControl3.Controls.Add(gcAgentLending)
        GroupControl3.Controls.Add(ToolStrip2)
        GroupControl3.Dock = System.Windows.Forms.DockStyle.Fill
        GroupControl3.Location = New System.Drawing.Point(0, 0)
        GroupControl3.Name = "GroupControl3"
        GroupControl3.Size = New System.Drawing.Size(1083, 653)
        GroupControl3.TabIndex = 1
        GroupControl3.Text = "Referral Licence Tagging Information"
        gcAgentLending.Dock = System.Windows.Forms.DockStyle.Fill
        gcAgentLending.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        gcAgentLending.Location = New System.Drawing.Point(2, 55)
        gcAgentLending.MainView = gvAgentLending
        gcAgentLending.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        gcAgentLending.Name = "gcAgentLending"
        gcAgentLending.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RepositoryItemButtonEdit1})
        gcAgentLending.Size = New System.Drawing.Size(1079, 596)
        gcAgentLending.TabIndex = 26
        gcAgentLending.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvAgentLending})
        gvAgentLending.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {gccLendingLicenseType, gccqLicenseAgent, gccSharingRate})
        gvAgentLending.DetailHeight = 431
        gvAgentLending.GridControl = gcAgentLending
        gvAgentLending.Name = "gvAgentLending"
        gvAgentLending.OptionsBehavior.Editable = False
        gvAgentLending.OptionsBehavior.ReadOnly = True
        gvAgentLending.OptionsEditForm.PopupEditFormWidth = 621
        gvAgentLending.OptionsView.ShowGroupPanel = False
        gccLendingLicenseType.Caption = "License Type"
        gccLendingLicenseType.FieldName = "LicenseType"
        gccLendingLicenseType.MinWidth = 24
        gccLendingLicenseType.Name = "gccLendingLicenseType"
        gccLendingLicenseType.Visible = True
        gccLendingLicenseType.VisibleIndex = 0
        gccLendingLicenseType.Width = 94
        gccqLicenseAgent.Caption = "License Agent"
        gccqLicenseAgent.FieldName = "qLicenseAgent"
        gccqLicenseAgent.MinWidth = 24
        gccqLicenseAgent.Name = "gccqLicenseAgent"
        gccqLicenseAgent.Visible = True
        gccqLicenseAgent.VisibleIndex = 1
        gccqLicenseAgent.Width = 94
        gccSharingRate.Caption = "Sharing Rate"
        gccSharingRate.FieldName = "SharingRate"
        gccSharingRate.MinWidth = 24
        gccSharingRate.Name = "gccSharingRate"
        gccSharingRate.Visible = True
        gccSharingRate.VisibleIndex = 2
        gccSharingRate.Width = 94
        RepositoryItemButtonEdit1.AutoHeight = False
        ToolTipTitleItem8.Text = "Promote/Demote"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Click to change the Agent Rank"
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        SuperToolTip8.Items.Add(ToolTipItem4)
        RepositoryItemButtonEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Change", 38, True, True, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, SuperToolTip8, DevExpress.Utils.ToolTipAnchor.Default)})
        RepositoryItemButtonEdit1.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        RepositoryItemButtonEdit1.Name = "RepositoryItemButtonEdit1"
        ToolStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        ToolStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
        ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {BtnNewLending, ToolStripSeparator4, ToolStripSeparator5, BtnEditLending, BtnRefreshLending, BtnDeleteLending, BtnExcelLending, ToolStripSeparator6})
        ToolStrip2.Location = New System.Drawing.Point(2, 28)
        ToolStrip2.Name = "ToolStrip2"
        ToolStrip2.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        ToolStrip2.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        ToolStrip2.Size = New System.Drawing.Size(1079, 27)
        ToolStrip2.TabIndex = 15
        ToolStrip2.Text = "ToolStrip2"
        BtnNewLending.ForeColor = System.Drawing.Color.Black
        BtnNewLending.Image = CType(resources.GetObject("BtnNewLending.Image"), System.Drawing.Image)
        BtnNewLending.ImageTransparentColor = System.Drawing.Color.Magenta
        BtnNewLending.Name = "BtnNewLending"
        BtnNewLending.Size = New System.Drawing.Size(63, 24)
        BtnNewLending.Text = "New"
        ToolStripSeparator4.Name = "ToolStripSeparator4"
        ToolStripSeparator4.Size = New System.Drawing.Size(6, 27)
        ToolStripSeparator5.Name = "ToolStripSeparator5"
        ToolStripSeparator5.Size = New System.Drawing.Size(6, 27)
        BtnEditLending.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        BtnEditLending.Image = My.Resources.Resources.Fendaren_Edit_S
        BtnEditLending.ImageTransparentColor = System.Drawing.Color.Magenta
        BtnEditLending.Name = "BtnEditLending"
        BtnEditLending.Size = New System.Drawing.Size(29, 24)
        BtnEditLending.Text = "Edit"
        BtnRefreshLending.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        BtnRefreshLending.Image = My.Resources.Resources.Fendaren_Refresh_S
        BtnRefreshLending.ImageTransparentColor = System.Drawing.Color.Magenta
        BtnRefreshLending.Name = "BtnRefreshLending"
        BtnRefreshLending.Size = New System.Drawing.Size(29, 24)
        BtnDeleteLending.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        BtnDeleteLending.Image = My.Resources.Resources.Fendaren_Delete_S
        BtnDeleteLending.ImageTransparentColor = System.Drawing.Color.Magenta
        BtnDeleteLending.Name = "BtnDeleteLending"
        BtnDeleteLending.Size = New System.Drawing.Size(29, 24)
        BtnDeleteLending.Text = "Delete"
        BtnExcelLending.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        BtnExcelLending.Image = My.Resources.Resources.Fendaren_Excel_S
        BtnExcelLending.ImageTransparentColor = System.Drawing.Color.Magenta
        BtnExcelLending.Name = "BtnExcelLending"
        BtnExcelLending.Size = New System.Drawing.Size(29, 24)
        BtnExcelLending.Text = "Export to Excel"
        ToolStripSeparator6.Name = "ToolStripSeparator6"
        ToolStripSeparator6.Size = New System.Drawing.Size(6, 27)
        XtraTabPage2.Controls.Add(GroupControl1)
        XtraTabPage2.Controls.Add(PanelControl1)
        XtraTabPage2.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        XtraTabPage2.Name = "XtraTabPage2"
        XtraTabPage2.Size = New System.Drawing.Size(1083, 653)
        XtraTabPage2.Text = "Commission Class Setting"
        GroupControl1.Controls.Add(gcAgtProduct)
        GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        GroupControl1.Location = New System.Drawing.Point(0, 0)
        GroupControl1.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        GroupControl1.Name = "GroupControl1"
        GroupControl1.Size = New System.Drawing.Size(1083, 600)
        GroupControl1.TabIndex = 45
        GroupControl1.Text = "Agent/Referral's Com Asset Class Listing"
        gcAgtProduct.Dock = System.Windows.Forms.DockStyle.Fill
        gcAgtProduct.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        gcAgtProduct.Location = New System.Drawing.Point(2, 28)
        gcAgtProduct.MainView = gvAgtProduct
        gcAgtProduct.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        gcAgtProduct.Name = "gcAgtProduct"
        gcAgtProduct.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {chkEligible, txtRate})
        gcAgtProduct.Size = New System.Drawing.Size(1079, 570)
        gcAgtProduct.TabIndex = 0
        gcAgtProduct.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvAgtProduct})
        gvAgtProduct.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {gccAssetClass, gccCommAssetClassDesc, gccEligible, gccEffectiveDate, gccBaseRate})
        gvAgtProduct.DetailHeight = 224
        gvAgtProduct.GridControl = gcAgtProduct
        gvAgtProduct.Name = "gvAgtProduct"
        gvAgtProduct.OptionsEditForm.PopupEditFormWidth = 621
        gccAssetClass.Caption = "Comm Asset Class"
        gccAssetClass.FieldName = "qCommAssetClass"
        gccAssetClass.MinWidth = 23
        gccAssetClass.Name = "gccAssetClass"
        gccAssetClass.OptionsColumn.AllowEdit = False
        gccAssetClass.Visible = True
        gccAssetClass.VisibleIndex = 0
        gccAssetClass.Width = 87
        gccCommAssetClassDesc.Caption = "Description"
        gccCommAssetClassDesc.FieldName = "CommAssetClassDesc"
        gccCommAssetClassDesc.MinWidth = 23
        gccCommAssetClassDesc.Name = "gccCommAssetClassDesc"
        gccCommAssetClassDesc.OptionsColumn.AllowEdit = False
        gccCommAssetClassDesc.Visible = True
        gccCommAssetClassDesc.VisibleIndex = 1
        gccCommAssetClassDesc.Width = 87
        gccEligible.Caption = "Eligible"
        gccEligible.ColumnEdit = chkEligible
        gccEligible.FieldName = "Eligible"
        gccEligible.MinWidth = 23
        gccEligible.Name = "gccEligible"
        gccEligible.Visible = True
        gccEligible.VisibleIndex = 2
        gccEligible.Width = 87
        chkEligible.AutoHeight = False
        chkEligible.Name = "chkEligible"
        gccEffectiveDate.Caption = "Effective Date"
        gccEffectiveDate.FieldName = "EffectiveDate"
        gccEffectiveDate.MinWidth = 23
        gccEffectiveDate.Name = "gccEffectiveDate"
        gccEffectiveDate.Visible = True
        gccEffectiveDate.VisibleIndex = 3
        gccEffectiveDate.Width = 58
        gccBaseRate.Caption = "BaseRate"
        gccBaseRate.ColumnEdit = txtRate
        gccBaseRate.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;0.00%"
        gccBaseRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        gccBaseRate.FieldName = "BaseRate"
        gccBaseRate.MinWidth = 23
        gccBaseRate.Name = "gccBaseRate"
        gccBaseRate.Visible = True
        gccBaseRate.VisibleIndex = 4
        gccBaseRate.Width = 58
        txtRate.AutoHeight = False
        txtRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtRate.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtRate.MaskSettings.Set("mask", "p")
        txtRate.Name = "txtRate"
        txtRate.UseMaskAsDisplayFormat = True
        PanelControl1.Controls.Add(chkAll)
        PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        PanelControl1.Location = New System.Drawing.Point(0, 600)
        PanelControl1.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        PanelControl1.Name = "PanelControl1"
        PanelControl1.Size = New System.Drawing.Size(1083, 53)
        PanelControl1.TabIndex = 46
        chkAll.Location = New System.Drawing.Point(25, 13)
        chkAll.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        chkAll.Name = "chkAll"
        chkAll.Properties.Caption = "Check All"
        chkAll.Size = New System.Drawing.Size(152, 21)
        chkAll.TabIndex = 45
        XtraTabPage6.Controls.Add(GroupControl4)
        XtraTabPage6.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        XtraTabPage6.Name = "XtraTabPage6"
        XtraTabPage6.Size = New System.Drawing.Size(1083, 653)
        XtraTabPage6.Text = "Other Code Mapping"
        GroupControl4.Controls.Add(gcAgentOthCode)
        GroupControl4.Controls.Add(ToolStrip3)
        GroupControl4.Dock = System.Windows.Forms.DockStyle.Fill
        GroupControl4.Location = New System.Drawing.Point(0, 0)
        GroupControl4.Name = "GroupControl4"
        GroupControl4.Size = New System.Drawing.Size(1083, 653)
        GroupControl4.TabIndex = 2
        GroupControl4.Text = "Agent/Referral Other Code Mapping"
        gcAgentOthCode.Dock = System.Windows.Forms.DockStyle.Fill
        gcAgentOthCode.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        gcAgentOthCode.Location = New System.Drawing.Point(2, 55)
        gcAgentOthCode.MainView = gvAgentOthCode
        gcAgentOthCode.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        gcAgentOthCode.Name = "gcAgentOthCode"
        gcAgentOthCode.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RepositoryItemButtonEdit2})
        gcAgentOthCode.Size = New System.Drawing.Size(1079, 596)
        gcAgentOthCode.TabIndex = 26
        gcAgentOthCode.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvAgentOthCode})
        gvAgentOthCode.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {gccSourceType, gccqAgentCodeMap})
        gvAgentOthCode.DetailHeight = 431
        gvAgentOthCode.GridControl = gcAgentOthCode
        gvAgentOthCode.Name = "gvAgentOthCode"
        gvAgentOthCode.OptionsBehavior.Editable = False
        gvAgentOthCode.OptionsBehavior.ReadOnly = True
        gvAgentOthCode.OptionsEditForm.PopupEditFormWidth = 621
        gvAgentOthCode.OptionsView.ShowGroupPanel = False
        gccSourceType.Caption = "Source Type"
        gccSourceType.FieldName = "SourceType"
        gccSourceType.MinWidth = 24
        gccSourceType.Name = "gccSourceType"
        gccSourceType.Visible = True
        gccSourceType.VisibleIndex = 0
        gccSourceType.Width = 94
        gccqAgentCodeMap.Caption = "Agent Code Mapping"
        gccqAgentCodeMap.FieldName = "qAgentCodeMap"
        gccqAgentCodeMap.MinWidth = 24
        gccqAgentCodeMap.Name = "gccqAgentCodeMap"
        gccqAgentCodeMap.Visible = True
        gccqAgentCodeMap.VisibleIndex = 1
        gccqAgentCodeMap.Width = 94
        RepositoryItemButtonEdit2.AutoHeight = False
        ToolTipTitleItem9.Text = "Promote/Demote"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Click to change the Agent Rank"
        SuperToolTip9.Items.Add(ToolTipTitleItem9)
        SuperToolTip9.Items.Add(ToolTipItem5)
        RepositoryItemButtonEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Change", 38, True, True, False, EditorButtonImageOptions7, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject25, SerializableAppearanceObject26, SerializableAppearanceObject27, SerializableAppearanceObject28, "", Nothing, SuperToolTip9, DevExpress.Utils.ToolTipAnchor.Default)})
        RepositoryItemButtonEdit2.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        RepositoryItemButtonEdit2.Name = "RepositoryItemButtonEdit2"
        ToolStrip3.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        ToolStrip3.ImageScalingSize = New System.Drawing.Size(20, 20)
        ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {BtnNewOthCode, ToolStripSeparator7, ToolStripSeparator8, BtnEditOthCode, BtnRefreshOthCode, BtnDeleteOthCode, BtnExcelOthCode, ToolStripSeparator9})
        ToolStrip3.Location = New System.Drawing.Point(2, 28)
        ToolStrip3.Name = "ToolStrip3"
        ToolStrip3.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        ToolStrip3.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        ToolStrip3.Size = New System.Drawing.Size(1079, 27)
        ToolStrip3.TabIndex = 15
        ToolStrip3.Text = "ToolStrip3"
        BtnNewOthCode.ForeColor = System.Drawing.Color.Black
        BtnNewOthCode.Image = CType(resources.GetObject("BtnNewOthCode.Image"), System.Drawing.Image)
        BtnNewOthCode.ImageTransparentColor = System.Drawing.Color.Magenta
        BtnNewOthCode.Name = "BtnNewOthCode"
        BtnNewOthCode.Size = New System.Drawing.Size(63, 24)
        BtnNewOthCode.Text = "New"
        ToolStripSeparator7.Name = "ToolStripSeparator7"
        ToolStripSeparator7.Size = New System.Drawing.Size(6, 27)
        ToolStripSeparator8.Name = "ToolStripSeparator8"
        ToolStripSeparator8.Size = New System.Drawing.Size(6, 27)
        BtnEditOthCode.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        BtnEditOthCode.Image = My.Resources.Resources.Fendaren_Edit_S
        BtnEditOthCode.ImageTransparentColor = System.Drawing.Color.Magenta
        BtnEditOthCode.Name = "BtnEditOthCode"
        BtnEditOthCode.Size = New System.Drawing.Size(29, 24)
        BtnEditOthCode.Text = "Edit"
        BtnRefreshOthCode.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        BtnRefreshOthCode.Image = My.Resources.Resources.Fendaren_Refresh_S
        BtnRefreshOthCode.ImageTransparentColor = System.Drawing.Color.Magenta
        BtnRefreshOthCode.Name = "BtnRefreshOthCode"
        BtnRefreshOthCode.Size = New System.Drawing.Size(29, 24)
        BtnDeleteOthCode.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        BtnDeleteOthCode.Image = My.Resources.Resources.Fendaren_Delete_S
        BtnDeleteOthCode.ImageTransparentColor = System.Drawing.Color.Magenta
        BtnDeleteOthCode.Name = "BtnDeleteOthCode"
        BtnDeleteOthCode.Size = New System.Drawing.Size(29, 24)
        BtnDeleteOthCode.Text = "Delete"
        BtnExcelOthCode.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        BtnExcelOthCode.Image = My.Resources.Resources.Fendaren_Excel_S
        BtnExcelOthCode.ImageTransparentColor = System.Drawing.Color.Magenta
        BtnExcelOthCode.Name = "BtnExcelOthCode"
        BtnExcelOthCode.Size = New System.Drawing.Size(29, 24)
        BtnExcelOthCode.Text = "Export to Excel"
        ToolStripSeparator9.Name = "ToolStripSeparator9"
        ToolStripSeparator9.Size = New System.Drawing.Size(6, 27)
        XtraTabPage7.Controls.Add(GroupControl5)
        XtraTabPage7.Name = "XtraTabPage7"
        XtraTabPage7.Size = New System.Drawing.Size(1083, 653)
        XtraTabPage7.Text = "Special Comm Base Rate"
        GroupControl5.Controls.Add(gcSpecialRate)
        GroupControl5.Controls.Add(ToolStrip4)
        GroupControl5.Dock = System.Windows.Forms.DockStyle.Fill
        GroupControl5.Location = New System.Drawing.Point(0, 0)
        GroupControl5.Name = "GroupControl5"
        GroupControl5.Size = New System.Drawing.Size(1083, 653)
        GroupControl5.TabIndex = 3
        GroupControl5.Text = "Agent/Referral Special Base Rate"
        gcSpecialRate.Dock = System.Windows.Forms.DockStyle.Fill
        gcSpecialRate.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        gcSpecialRate.Location = New System.Drawing.Point(2, 55)
        gcSpecialRate.MainView = gvSpecialRate
        gcSpecialRate.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        gcSpecialRate.Name = "gcSpecialRate"
        gcSpecialRate.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RepositoryItemButtonEdit3, RepositoryItemTextEdit1, txtSpecialRate})
        gcSpecialRate.Size = New System.Drawing.Size(1079, 596)
        gcSpecialRate.TabIndex = 26
        gcSpecialRate.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvSpecialRate})
        gvSpecialRate.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {gccSEffectiveDate, gccqCommAssetClass, gccAccountCAT, gccSBaseRate})
        gvSpecialRate.DetailHeight = 431
        gvSpecialRate.GridControl = gcSpecialRate
        gvSpecialRate.Name = "gvSpecialRate"
        gvSpecialRate.OptionsBehavior.Editable = False
        gvSpecialRate.OptionsBehavior.ReadOnly = True
        gvSpecialRate.OptionsEditForm.PopupEditFormWidth = 621
        gvSpecialRate.OptionsView.ShowGroupPanel = False
        gccSEffectiveDate.Caption = "Effective Date"
        gccSEffectiveDate.FieldName = "EffectiveDate"
        gccSEffectiveDate.MinWidth = 24
        gccSEffectiveDate.Name = "gccSEffectiveDate"
        gccSEffectiveDate.Visible = True
        gccSEffectiveDate.VisibleIndex = 0
        gccSEffectiveDate.Width = 94
        gccqCommAssetClass.Caption = "Comm Asset Class"
        gccqCommAssetClass.FieldName = "qCommAssetClass"
        gccqCommAssetClass.MinWidth = 24
        gccqCommAssetClass.Name = "gccqCommAssetClass"
        gccqCommAssetClass.Visible = True
        gccqCommAssetClass.VisibleIndex = 1
        gccqCommAssetClass.Width = 94
        gccAccountCAT.Caption = "Account Category"
        gccAccountCAT.FieldName = "AccountCAT"
        gccAccountCAT.MinWidth = 23
        gccAccountCAT.Name = "gccAccountCAT"
        gccAccountCAT.Visible = True
        gccAccountCAT.VisibleIndex = 2
        gccAccountCAT.Width = 87
        gccSBaseRate.Caption = "Base Rate"
        gccSBaseRate.ColumnEdit = txtSpecialRate
        gccSBaseRate.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;0.00%"
        gccSBaseRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        gccSBaseRate.FieldName = "BaseRate"
        gccSBaseRate.MinWidth = 23
        gccSBaseRate.Name = "gccSBaseRate"
        gccSBaseRate.Visible = True
        gccSBaseRate.VisibleIndex = 3
        gccSBaseRate.Width = 87
        txtSpecialRate.AutoHeight = False
        txtSpecialRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtSpecialRate.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtSpecialRate.MaskSettings.Set("mask", "p")
        txtSpecialRate.Name = "txtSpecialRate"
        txtSpecialRate.UseMaskAsDisplayFormat = True
        RepositoryItemButtonEdit3.AutoHeight = False
        ToolTipTitleItem10.Text = "Promote/Demote"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Click to change the Agent Rank"
        SuperToolTip10.Items.Add(ToolTipTitleItem10)
        SuperToolTip10.Items.Add(ToolTipItem6)
        RepositoryItemButtonEdit3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Change", 38, True, True, False, EditorButtonImageOptions8, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject29, SerializableAppearanceObject30, SerializableAppearanceObject31, SerializableAppearanceObject32, "", Nothing, SuperToolTip10, DevExpress.Utils.ToolTipAnchor.Default)})
        RepositoryItemButtonEdit3.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        RepositoryItemButtonEdit3.Name = "RepositoryItemButtonEdit3"
        RepositoryItemTextEdit1.AutoHeight = False
        RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        ToolStrip4.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        ToolStrip4.ImageScalingSize = New System.Drawing.Size(20, 20)
        ToolStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {BtnNewBaseRate, ToolStripSeparator10, ToolStripSeparator11, BtnEditBaseRate, BtnRefreshBaseRate, BtnDeleteBaseRate, BtnExcelBaseRate, ToolStripSeparator12})
        ToolStrip4.Location = New System.Drawing.Point(2, 28)
        ToolStrip4.Name = "ToolStrip4"
        ToolStrip4.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        ToolStrip4.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        ToolStrip4.Size = New System.Drawing.Size(1079, 27)
        ToolStrip4.TabIndex = 15
        ToolStrip4.Text = "ToolStrip4"
        BtnNewBaseRate.ForeColor = System.Drawing.Color.Black
        BtnNewBaseRate.Image = CType(resources.GetObject("BtnNewBaseRate.Image"), System.Drawing.Image)
        BtnNewBaseRate.ImageTransparentColor = System.Drawing.Color.Magenta
        BtnNewBaseRate.Name = "BtnNewBaseRate"
        BtnNewBaseRate.Size = New System.Drawing.Size(63, 24)
        BtnNewBaseRate.Text = "New"
        ToolStripSeparator10.Name = "ToolStripSeparator10"
        ToolStripSeparator10.Size = New System.Drawing.Size(6, 27)
        ToolStripSeparator11.Name = "ToolStripSeparator11"
        ToolStripSeparator11.Size = New System.Drawing.Size(6, 27)
        BtnEditBaseRate.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        BtnEditBaseRate.Image = My.Resources.Resources.Fendaren_Edit_S
        BtnEditBaseRate.ImageTransparentColor = System.Drawing.Color.Magenta
        BtnEditBaseRate.Name = "BtnEditBaseRate"
        BtnEditBaseRate.Size = New System.Drawing.Size(29, 24)
        BtnEditBaseRate.Text = "Edit"
        BtnRefreshBaseRate.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        BtnRefreshBaseRate.Image = My.Resources.Resources.Fendaren_Refresh_S
        BtnRefreshBaseRate.ImageTransparentColor = System.Drawing.Color.Magenta
        BtnRefreshBaseRate.Name = "BtnRefreshBaseRate"
        BtnRefreshBaseRate.Size = New System.Drawing.Size(29, 24)
        BtnDeleteBaseRate.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        BtnDeleteBaseRate.Image = My.Resources.Resources.Fendaren_Delete_S
        BtnDeleteBaseRate.ImageTransparentColor = System.Drawing.Color.Magenta
        BtnDeleteBaseRate.Name = "BtnDeleteBaseRate"
        BtnDeleteBaseRate.Size = New System.Drawing.Size(29, 24)
        BtnDeleteBaseRate.Text = "Delete"
        BtnExcelBaseRate.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        BtnExcelBaseRate.Image = My.Resources.Resources.Fendaren_Excel_S
        BtnExcelBaseRate.ImageTransparentColor = System.Drawing.Color.Magenta
        BtnExcelBaseRate.Name = "BtnExcelBaseRate"
        BtnExcelBaseRate.Size = New System.Drawing.Size(29, 24)
        BtnExcelBaseRate.Text = "Export to Excel"
        ToolStripSeparator12.Name = "ToolStripSeparator12"
        ToolStripSeparator12.Size = New System.Drawing.Size(6, 27)
        PanelControl2.Controls.Add(BtnSave)
        PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        PanelControl2.Location = New System.Drawing.Point(0, 753)
        PanelControl2.Name = "PanelControl2"
        PanelControl2.Size = New System.Drawing.Size(1085, 79)
    End Sub

End Class
