<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormUnitPricingChangeValDate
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormUnitPricingChangeValDate))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.pFooter = New DevExpress.XtraEditors.PanelControl()
        Me.BtnOk = New DevExpress.XtraEditors.SimpleButton()
        Me.LblNewValueDate = New System.Windows.Forms.Label()
        Me.DateEditNewValueDate = New DevExpress.XtraEditors.DateEdit()
        Me.grpUPTDetails = New DevExpress.XtraEditors.GroupControl()
        Me.cmbFund = New FendarenControls.FendarenLookUpEdit()
        Me.LblFundCode = New System.Windows.Forms.Label()
        Me.BtnSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.DateEditValueDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblValueDate = New System.Windows.Forms.Label()
        Me.gcUnitPricing = New DevExpress.XtraGrid.GridControl()
        Me.gcUnitPricingView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColFundName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckedComboBoxEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.grpFundList = New DevExpress.XtraEditors.GroupControl()
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        CType(Me.pFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pFooter.SuspendLayout()
        CType(Me.DateEditNewValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditNewValueDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpUPTDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpUPTDetails.SuspendLayout()
        CType(Me.cmbFund.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditValueDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcUnitPricing, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcUnitPricingView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckedComboBoxEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpFundList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpFundList.SuspendLayout()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pFooter
        '
        Me.pFooter.Controls.Add(Me.BtnOk)
        Me.pFooter.Controls.Add(Me.LblNewValueDate)
        Me.pFooter.Controls.Add(Me.DateEditNewValueDate)
        Me.pFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pFooter.Location = New System.Drawing.Point(0, 340)
        Me.pFooter.Name = "pFooter"
        Me.pFooter.Size = New System.Drawing.Size(589, 60)
        Me.pFooter.TabIndex = 30
        '
        'BtnOk
        '
        Me.BtnOk.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnOk.ImageOptions.Image = CType(resources.GetObject("BtnOk.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnOk.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnOk.Location = New System.Drawing.Point(491, 2)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(96, 56)
        Me.BtnOk.TabIndex = 10
        Me.BtnOk.Text = "BtnOk"
        '
        'LblNewValueDate
        '
        Me.LblNewValueDate.AutoSize = True
        Me.LblNewValueDate.Location = New System.Drawing.Point(22, 19)
        Me.LblNewValueDate.Name = "LblNewValueDate"
        Me.LblNewValueDate.Size = New System.Drawing.Size(90, 13)
        Me.LblNewValueDate.TabIndex = 23
        Me.LblNewValueDate.Text = "LblNewValueDate"
        '
        'DateEditNewValueDate
        '
        Me.DateEditNewValueDate.EditValue = Nothing
        Me.DateEditNewValueDate.Location = New System.Drawing.Point(147, 16)
        Me.DateEditNewValueDate.Name = "DateEditNewValueDate"
        Me.DateEditNewValueDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DateEditNewValueDate.Properties.Appearance.Options.UseBackColor = True
        Me.DateEditNewValueDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEditNewValueDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateEditNewValueDate.Size = New System.Drawing.Size(150, 20)
        Me.DateEditNewValueDate.TabIndex = 22
        '
        'grpUPTDetails
        '
        Me.grpUPTDetails.Controls.Add(Me.cmbFund)
        Me.grpUPTDetails.Controls.Add(Me.LblFundCode)
        Me.grpUPTDetails.Controls.Add(Me.BtnSearch)
        Me.grpUPTDetails.Controls.Add(Me.DateEditValueDate)
        Me.grpUPTDetails.Controls.Add(Me.LblValueDate)
        Me.grpUPTDetails.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpUPTDetails.Location = New System.Drawing.Point(0, 50)
        Me.grpUPTDetails.Name = "grpUPTDetails"
        Me.grpUPTDetails.Size = New System.Drawing.Size(589, 85)
        Me.grpUPTDetails.TabIndex = 28
        Me.grpUPTDetails.Text = "grpUPTDetails"
        '
        'cmbFund
        '
        Me.cmbFund.Location = New System.Drawing.Point(147, 57)
        Me.cmbFund.Name = "cmbFund"
        Me.cmbFund.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFund.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFund.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbFund.Properties.DropDownRows = 8
        Me.cmbFund.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbFund.Properties.HotTrackItems = False
        Me.cmbFund.Properties.NullText = ""
        Me.cmbFund.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbFund.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbFund.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFund.Size = New System.Drawing.Size(150, 20)
        Me.cmbFund.TabIndex = 26
        '
        'LblFundCode
        '
        Me.LblFundCode.AutoSize = True
        Me.LblFundCode.Location = New System.Drawing.Point(22, 60)
        Me.LblFundCode.Name = "LblFundCode"
        Me.LblFundCode.Size = New System.Drawing.Size(69, 13)
        Me.LblFundCode.TabIndex = 27
        Me.LblFundCode.Text = "LblFundCode"
        '
        'BtnSearch
        '
        Me.BtnSearch.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSearch.ImageOptions.Image = CType(resources.GetObject("BtnSearch.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSearch.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnSearch.Location = New System.Drawing.Point(491, 20)
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(96, 63)
        ToolTipTitleItem1.Text = "Search" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Click To Search and List Price Data By Selected Date Range."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.BtnSearch.SuperTip = SuperToolTip1
        Me.BtnSearch.TabIndex = 25
        Me.BtnSearch.Text = "l&Search"
        '
        'DateEditValueDate
        '
        Me.DateEditValueDate.EditValue = Nothing
        Me.DateEditValueDate.Location = New System.Drawing.Point(147, 31)
        Me.DateEditValueDate.Name = "DateEditValueDate"
        Me.DateEditValueDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DateEditValueDate.Properties.Appearance.Options.UseBackColor = True
        Me.DateEditValueDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEditValueDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateEditValueDate.Size = New System.Drawing.Size(150, 20)
        Me.DateEditValueDate.TabIndex = 0
        '
        'LblValueDate
        '
        Me.LblValueDate.AutoSize = True
        Me.LblValueDate.Location = New System.Drawing.Point(22, 34)
        Me.LblValueDate.Name = "LblValueDate"
        Me.LblValueDate.Size = New System.Drawing.Size(69, 13)
        Me.LblValueDate.TabIndex = 20
        Me.LblValueDate.Text = "LblValueDate"
        '
        'gcUnitPricing
        '
        Me.gcUnitPricing.Cursor = System.Windows.Forms.Cursors.Default
        Me.gcUnitPricing.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcUnitPricing.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.gcUnitPricing.Location = New System.Drawing.Point(2, 20)
        Me.gcUnitPricing.MainView = Me.gcUnitPricingView
        Me.gcUnitPricing.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.gcUnitPricing.Name = "gcUnitPricing"
        Me.gcUnitPricing.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckedComboBoxEdit1, Me.RepositoryItemCheckEdit1, Me.RepositoryItemComboBox1})
        Me.gcUnitPricing.Size = New System.Drawing.Size(585, 183)
        Me.gcUnitPricing.TabIndex = 24
        Me.gcUnitPricing.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gcUnitPricingView})
        '
        'gcUnitPricingView
        '
        Me.gcUnitPricingView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColFundCode, Me.gvColFundName})
        Me.gcUnitPricingView.GridControl = Me.gcUnitPricing
        Me.gcUnitPricingView.Name = "gcUnitPricingView"
        Me.gcUnitPricingView.OptionsSelection.MultiSelect = True
        Me.gcUnitPricingView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.gcUnitPricingView.OptionsView.ShowGroupPanel = False
        '
        'gvColFundCode
        '
        Me.gvColFundCode.Caption = "fFund Code"
        Me.gvColFundCode.FieldName = "qFundCode"
        Me.gvColFundCode.Name = "gvColFundCode"
        Me.gvColFundCode.OptionsColumn.AllowEdit = False
        Me.gvColFundCode.OptionsColumn.AllowMove = False
        Me.gvColFundCode.Visible = True
        Me.gvColFundCode.VisibleIndex = 1
        Me.gvColFundCode.Width = 76
        '
        'gvColFundName
        '
        Me.gvColFundName.Caption = "fFund Name"
        Me.gvColFundName.FieldName = "FundName"
        Me.gvColFundName.Name = "gvColFundName"
        Me.gvColFundName.OptionsColumn.AllowEdit = False
        Me.gvColFundName.OptionsColumn.AllowMove = False
        Me.gvColFundName.Visible = True
        Me.gvColFundName.VisibleIndex = 2
        Me.gvColFundName.Width = 516
        '
        'RepositoryItemCheckedComboBoxEdit1
        '
        Me.RepositoryItemCheckedComboBoxEdit1.AutoHeight = False
        Me.RepositoryItemCheckedComboBoxEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCheckedComboBoxEdit1.Name = "RepositoryItemCheckedComboBoxEdit1"
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        Me.RepositoryItemCheckEdit1.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        '
        'RepositoryItemComboBox1
        '
        Me.RepositoryItemComboBox1.AutoHeight = False
        Me.RepositoryItemComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        '
        'grpFundList
        '
        Me.grpFundList.Controls.Add(Me.gcUnitPricing)
        Me.grpFundList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpFundList.Location = New System.Drawing.Point(0, 135)
        Me.grpFundList.Name = "grpFundList"
        Me.grpFundList.Size = New System.Drawing.Size(589, 205)
        Me.grpFundList.TabIndex = 31
        Me.grpFundList.Text = "grpFundList"
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(589, 50)
        Me.PnHeader.TabIndex = 63
        '
        'LblTitle
        '
        Me.LblTitle.Location = New System.Drawing.Point(75, 15)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(110, 13)
        Me.LblTitle.TabIndex = 3
        Me.LblTitle.Text = "Change Valuation Date"
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = CType(resources.GetObject("PicHeader.EditValue"), Object)
        Me.PicHeader.Location = New System.Drawing.Point(25, 5)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(40, 40)
        Me.PicHeader.TabIndex = 0
        '
        'FormUnitPricingChangeValDate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(589, 400)
        Me.Controls.Add(Me.grpFundList)
        Me.Controls.Add(Me.grpUPTDetails)
        Me.Controls.Add(Me.pFooter)
        Me.Controls.Add(Me.PnHeader)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FormUnitPricingChangeValDate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormUnitPricingChangeValDate"
        CType(Me.pFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pFooter.ResumeLayout(False)
        Me.pFooter.PerformLayout()
        CType(Me.DateEditNewValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditNewValueDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpUPTDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpUPTDetails.ResumeLayout(False)
        Me.grpUPTDetails.PerformLayout()
        CType(Me.cmbFund.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditValueDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcUnitPricing, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcUnitPricingView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckedComboBoxEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpFundList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpFundList.ResumeLayout(False)
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pFooter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnOk As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grpUPTDetails As DevExpress.XtraEditors.GroupControl
    Friend WithEvents DateEditNewValueDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LblNewValueDate As System.Windows.Forms.Label
    Friend WithEvents DateEditValueDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LblValueDate As System.Windows.Forms.Label
    Friend WithEvents gcUnitPricing As DevExpress.XtraGrid.GridControl
    Friend WithEvents gcUnitPricingView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gvColFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckedComboBoxEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit
    Friend WithEvents BtnSearch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepositoryItemComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents gvColFundName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents grpFundList As DevExpress.XtraEditors.GroupControl
    Friend WithEvents cmbFund As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblFundCode As System.Windows.Forms.Label
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
End Class
