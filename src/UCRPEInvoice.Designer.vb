<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCRPEInvoice
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UCRPEInvoice))
        Me.grpEInvoice = New DevExpress.XtraEditors.GroupControl()
        Me.GCInvoice = New DevExpress.XtraGrid.GridControl()
        Me.GVInvoice = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelInput = New DevExpress.XtraEditors.PanelControl()
        Me.cmbPrintType = New FendarenControls.FendarenLookUpEdit()
        Me.lblPrintType = New DevExpress.XtraEditors.LabelControl()
        Me.cmbCompanyID = New FendarenControls.FendarenLookUpEdit()
        Me.lblCompanyID = New DevExpress.XtraEditors.LabelControl()
        Me.BtnEnquiry = New DevExpress.XtraEditors.SimpleButton()
        Me.rgAction = New DevExpress.XtraEditors.RadioGroup()
        Me.lblStartDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpStartDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblInvoiceType = New DevExpress.XtraEditors.LabelControl()
        Me.lblEndDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpEndDate = New DevExpress.XtraEditors.DateEdit()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.BtnResponse = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnExcel = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnSetting = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnGenerate = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()

        CType(Me.grpEInvoice, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpEInvoice.SuspendLayout()
        CType(Me.GCInvoice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GVInvoice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelInput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelInput.SuspendLayout()
        CType(Me.cmbPrintType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCompanyID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rgAction.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpStartDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpEInvoice
        '
        Me.grpEInvoice.Controls.Add(Me.GCInvoice)
        Me.grpEInvoice.Controls.Add(Me.PanelControl1)
        Me.grpEInvoice.Controls.Add(Me.PanelControl2)
        Me.grpEInvoice.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpEInvoice.Location = New System.Drawing.Point(0, 0)
        Me.grpEInvoice.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.grpEInvoice.Name = "grpEInvoice"
        Me.grpEInvoice.Size = New System.Drawing.Size(759, 462)
        Me.grpEInvoice.TabIndex = 17
        Me.grpEInvoice.Text = "grpEInvoice"
        '
        'GCInvoice
        '
        Me.GCInvoice.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GCInvoice.Location = New System.Drawing.Point(2, 237)
        Me.GCInvoice.MainView = Me.GVInvoice
        Me.GCInvoice.Name = "GCInvoice"
        Me.GCInvoice.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1})
        Me.GCInvoice.Size = New System.Drawing.Size(755, 199)
        Me.GCInvoice.TabIndex = 20
        Me.GCInvoice.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GVInvoice})
        '
        'GVInvoice
        '
        Me.GVInvoice.DetailHeight = 284
        Me.GVInvoice.GridControl = Me.GCInvoice
        Me.GVInvoice.Name = "GVInvoice"
        Me.GVInvoice.OptionsEditForm.PopupEditFormWidth = 686
        Me.GVInvoice.OptionsSelection.MultiSelect = True
        Me.GVInvoice.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.GVInvoice.OptionsSelection.UseIndicatorForSelection = False
        Me.GVInvoice.OptionsView.ColumnAutoWidth = False
        Me.GVInvoice.OptionsView.ShowGroupPanel = False
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Caption = "Check"
        Me.RepositoryItemCheckEdit1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.RepositoryItemCheckEdit1.DisplayValueChecked = "1"
        Me.RepositoryItemCheckEdit1.DisplayValueUnchecked = "0"
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        Me.RepositoryItemCheckEdit1.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.PanelInput)
        Me.PanelControl1.Controls.Add(Me.Panel2)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(2, 23)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(755, 214)
        Me.PanelControl1.TabIndex = 14
        '
        'PanelInput
        '
        Me.PanelInput.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelInput.Appearance.Options.UseBackColor = True
        Me.PanelInput.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelInput.Controls.Add(Me.cmbPrintType)
        Me.PanelInput.Controls.Add(Me.lblPrintType)
        Me.PanelInput.Controls.Add(Me.cmbCompanyID)
        Me.PanelInput.Controls.Add(Me.lblCompanyID)
        Me.PanelInput.Controls.Add(Me.BtnEnquiry)
        Me.PanelInput.Controls.Add(Me.rgAction)
        Me.PanelInput.Controls.Add(Me.lblStartDate)
        Me.PanelInput.Controls.Add(Me.dtpStartDate)
        Me.PanelInput.Controls.Add(Me.lblInvoiceType)
        Me.PanelInput.Controls.Add(Me.lblEndDate)
        Me.PanelInput.Controls.Add(Me.dtpEndDate)
        Me.PanelInput.Location = New System.Drawing.Point(3, 5)
        Me.PanelInput.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.PanelInput.Name = "PanelInput"
        Me.PanelInput.Size = New System.Drawing.Size(748, 158)
        Me.PanelInput.TabIndex = 34
        '
        'cmbPrintType
        '
        Me.cmbPrintType.Location = New System.Drawing.Point(113, 134)
        Me.cmbPrintType.Name = "cmbPrintType"
        Me.cmbPrintType.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmbPrintType.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem1.Text = "Fund Code"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Click to view Fund Code." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.cmbPrintType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip1, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.cmbPrintType.Properties.DropDownRows = 8
        Me.cmbPrintType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbPrintType.Properties.HotTrackItems = False
        Me.cmbPrintType.Properties.NullText = ""
        Me.cmbPrintType.Properties.PopupWidth = 350
        Me.cmbPrintType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbPrintType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbPrintType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbPrintType.Size = New System.Drawing.Size(137, 20)
        Me.cmbPrintType.TabIndex = 51
        '
        'lblPrintType
        '
        Me.lblPrintType.Location = New System.Drawing.Point(23, 137)
        Me.lblPrintType.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.lblPrintType.Name = "lblPrintType"
        Me.lblPrintType.Size = New System.Drawing.Size(56, 13)
        Me.lblPrintType.TabIndex = 50
        Me.lblPrintType.Text = "lblPrintType"
        '
        'cmbCompanyID
        '
        Me.cmbCompanyID.Location = New System.Drawing.Point(113, 108)
        Me.cmbCompanyID.Name = "cmbCompanyID"
        Me.cmbCompanyID.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmbCompanyID.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem2.Text = "Fund Code"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Click to view Fund Code." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.cmbCompanyID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, SuperToolTip2, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.cmbCompanyID.Properties.DropDownRows = 8
        Me.cmbCompanyID.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbCompanyID.Properties.HotTrackItems = False
        Me.cmbCompanyID.Properties.NullText = ""
        Me.cmbCompanyID.Properties.PopupWidth = 350
        Me.cmbCompanyID.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbCompanyID.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbCompanyID.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCompanyID.Size = New System.Drawing.Size(137, 20)
        Me.cmbCompanyID.TabIndex = 49
        '
        'lblCompanyID
        '
        Me.lblCompanyID.Location = New System.Drawing.Point(23, 111)
        Me.lblCompanyID.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.lblCompanyID.Name = "lblCompanyID"
        Me.lblCompanyID.Size = New System.Drawing.Size(66, 13)
        Me.lblCompanyID.TabIndex = 48
        Me.lblCompanyID.Text = "lblCompanyID"
        '
        'BtnEnquiry
        '
        Me.BtnEnquiry.ImageOptions.SvgImage = CType(resources.GetObject("BtnEnquiry.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BtnEnquiry.Location = New System.Drawing.Point(267, 58)
        Me.BtnEnquiry.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnEnquiry.Name = "BtnEnquiry"
        Me.BtnEnquiry.Size = New System.Drawing.Size(107, 45)
        Me.BtnEnquiry.TabIndex = 12
        Me.BtnEnquiry.Text = "BtnEnquiry"
        '
        'rgAction
        '
        Me.rgAction.Location = New System.Drawing.Point(113, 0)
        Me.rgAction.Name = "rgAction"
        Me.rgAction.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.rgAction.Properties.Columns = 4
        Me.rgAction.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("EInvGen", "Generate E-Invoice", True, "EInvGen", "EInvGen"), New DevExpress.XtraEditors.Controls.RadioGroupItem("EInvSelf", "Generate Self-Billed", True, "EInvSelf", "EInvSelf"), New DevExpress.XtraEditors.Controls.RadioGroupItem("EInvRev", "Credit Note(E-Invoice)", True, "EInvRev", "EInvRev"), New DevExpress.XtraEditors.Controls.RadioGroupItem("SelfRev", "Credit Note(Self-Billed)", True, "SelfRev", "SelfBillRev")})
        Me.rgAction.Size = New System.Drawing.Size(632, 54)
        Me.rgAction.TabIndex = 46
        '
        'lblStartDate
        '
        Me.lblStartDate.Location = New System.Drawing.Point(23, 61)
        Me.lblStartDate.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.lblStartDate.Name = "lblStartDate"
        Me.lblStartDate.Size = New System.Drawing.Size(57, 13)
        Me.lblStartDate.TabIndex = 45
        Me.lblStartDate.Text = "lblStartDate"
        '
        'dtpStartDate
        '
        Me.dtpStartDate.EditValue = Nothing
        Me.dtpStartDate.Location = New System.Drawing.Point(113, 59)
        Me.dtpStartDate.Margin = New System.Windows.Forms.Padding(2)
        Me.dtpStartDate.Name = "dtpStartDate"
        Me.dtpStartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpStartDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpStartDate.Size = New System.Drawing.Size(137, 20)
        Me.dtpStartDate.TabIndex = 44
        '
        'lblInvoiceType
        '
        Me.lblInvoiceType.Location = New System.Drawing.Point(20, 15)
        Me.lblInvoiceType.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.lblInvoiceType.Name = "lblInvoiceType"
        Me.lblInvoiceType.Size = New System.Drawing.Size(69, 13)
        Me.lblInvoiceType.TabIndex = 43
        Me.lblInvoiceType.Text = "lblInvoiceType"
        '
        'lblEndDate
        '
        Me.lblEndDate.Location = New System.Drawing.Point(23, 85)
        Me.lblEndDate.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.lblEndDate.Name = "lblEndDate"
        Me.lblEndDate.Size = New System.Drawing.Size(51, 13)
        Me.lblEndDate.TabIndex = 42
        Me.lblEndDate.Text = "lblEndDate"
        '
        'dtpEndDate
        '
        Me.dtpEndDate.EditValue = Nothing
        Me.dtpEndDate.Location = New System.Drawing.Point(113, 83)
        Me.dtpEndDate.Margin = New System.Windows.Forms.Padding(2)
        Me.dtpEndDate.Name = "dtpEndDate"
        Me.dtpEndDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpEndDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpEndDate.Size = New System.Drawing.Size(137, 20)
        Me.dtpEndDate.TabIndex = 2
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.BtnResponse)
        Me.Panel2.Controls.Add(Me.BtnExcel)
        Me.Panel2.Controls.Add(Me.BtnSetting)
        Me.Panel2.Controls.Add(Me.BtnGenerate)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(2, 163)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(751, 49)
        Me.Panel2.TabIndex = 30
        '
        'BtnResponse
        '
        Me.BtnResponse.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnResponse.ImageOptions.Image = My.Resources.Resources.Fendaren_Mapping
        Me.BtnResponse.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleTop
        Me.BtnResponse.Location = New System.Drawing.Point(316, 0)
        Me.BtnResponse.Name = "BtnResponse"
        Me.BtnResponse.Size = New System.Drawing.Size(116, 49)
        Me.BtnResponse.TabIndex = 13
        Me.BtnResponse.Text = "BtnResponse"
        '
        'BtnExcel
        '
        Me.BtnExcel.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnExcel.ImageOptions.Image = CType(resources.GetObject("BtnExcel.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnExcel.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleTop
        Me.BtnExcel.Location = New System.Drawing.Point(432, 0)
        Me.BtnExcel.Name = "BtnExcel"
        Me.BtnExcel.Size = New System.Drawing.Size(105, 49)
        Me.BtnExcel.TabIndex = 12
        Me.BtnExcel.Text = "BtnExcel"
        '
        'BtnSetting
        '
        Me.BtnSetting.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSetting.ImageOptions.SvgImage = CType(resources.GetObject("BtnSetting.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BtnSetting.Location = New System.Drawing.Point(537, 0)
        Me.BtnSetting.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnSetting.Name = "BtnSetting"
        Me.BtnSetting.Size = New System.Drawing.Size(107, 49)
        Me.BtnSetting.TabIndex = 11
        Me.BtnSetting.Text = "BtnSetting"
        '
        'BtnGenerate
        '
        Me.BtnGenerate.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnGenerate.ImageOptions.SvgImage = CType(resources.GetObject("BtnGenerate.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BtnGenerate.Location = New System.Drawing.Point(644, 0)
        Me.BtnGenerate.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnGenerate.Name = "BtnGenerate"
        Me.BtnGenerate.Size = New System.Drawing.Size(107, 49)
        Me.BtnGenerate.TabIndex = 10
        Me.BtnGenerate.Text = "BtnGenerate"
        '
        'PanelControl2
        '
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(2, 436)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(755, 24)
        Me.PanelControl2.TabIndex = 17
        '
        'UCRPEInvoice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grpEInvoice)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "UCRPEInvoice"
        Me.Size = New System.Drawing.Size(759, 462)
        CType(Me.grpEInvoice, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpEInvoice.ResumeLayout(False)
        CType(Me.GCInvoice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GVInvoice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelInput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelInput.ResumeLayout(False)
        Me.PanelInput.PerformLayout()
        CType(Me.cmbPrintType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCompanyID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rgAction.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpStartDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEndDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpEInvoice As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelInput As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblEndDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpEndDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents Panel2 As Panel
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblInvoiceType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BtnGenerate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FolderBrowserDialog1 As FolderBrowserDialog
    Friend WithEvents PanelCreditNote As DevExpress.XtraEditors.PanelControl
    Friend WithEvents CMBInvoiceNo As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblInvoiceNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GCInvoice As DevExpress.XtraGrid.GridControl
    Friend WithEvents GVInvoice As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents BtnSetting As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblStartDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpStartDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents rgAction As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents BtnEnquiry As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbCompanyID As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblCompanyID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbPrintType As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblPrintType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BtnExcel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnResponse As DevExpress.XtraEditors.SimpleButton
End Class
