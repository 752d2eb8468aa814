<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRPCustodianSDF
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRPCustodianSDF))
        Me.pRsOrderBanner = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PicLogoStock = New System.Windows.Forms.PictureBox()
        Me.LbSubTitle = New System.Windows.Forms.Label()
        Me.LbTitle = New System.Windows.Forms.Label()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnNew = New DevExpress.XtraEditors.SimpleButton()
        Me.btnEdit = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.lblTranFee = New DevExpress.XtraEditors.LabelControl()
        Me.lblSettleCode = New DevExpress.XtraEditors.LabelControl()
        Me.lblSettCurrency = New DevExpress.XtraEditors.LabelControl()
        Me.lblCountryID = New DevExpress.XtraEditors.LabelControl()
        Me.lblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.lblCPCode = New DevExpress.XtraEditors.LabelControl()
        Me.CMBCustodian = New FendarenControls.FendarenLookUpEdit()
        Me.CMBCPCode = New FendarenControls.FendarenLookUpEdit()
        Me.txtTransFee = New DevExpress.XtraEditors.TextEdit()
        Me.CMBSettCode = New FendarenControls.FendarenLookUpEdit()
        Me.CMBSettCurrency = New FendarenControls.FendarenLookUpEdit()
        Me.CMBCountryID = New FendarenControls.FendarenLookUpEdit()
        Me.CMBFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.grdCustodian = New DevExpress.XtraGrid.GridControl()
        Me.gcCustodian = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.col_Country = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.col_SettCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.col_TranFee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lblFundCodeS = New DevExpress.XtraEditors.LabelControl()
        Me.lblCPCodeS = New DevExpress.XtraEditors.LabelControl()
        Me.CMBCPCodeS = New FendarenControls.FendarenLookUpEdit()
        Me.CMBFundCodeS = New FendarenControls.FendarenLookUpEdit()
        Me.pRsOrderBanner.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicLogoStock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.CMBCustodian.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CMBCPCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTransFee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CMBSettCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CMBSettCurrency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CMBCountryID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CMBFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.grdCustodian, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcCustodian, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CMBCPCodeS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CMBFundCodeS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pRsOrderBanner
        '
        Me.pRsOrderBanner.BackColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(132, Byte), Integer), CType(CType(195, Byte), Integer))
        Me.pRsOrderBanner.Controls.Add(Me.PictureBox1)
        Me.pRsOrderBanner.Controls.Add(Me.PicLogoStock)
        Me.pRsOrderBanner.Controls.Add(Me.LbSubTitle)
        Me.pRsOrderBanner.Controls.Add(Me.LbTitle)
        Me.pRsOrderBanner.Dock = System.Windows.Forms.DockStyle.Top
        Me.pRsOrderBanner.Location = New System.Drawing.Point(0, 0)
        Me.pRsOrderBanner.Margin = New System.Windows.Forms.Padding(0)
        Me.pRsOrderBanner.Name = "pRsOrderBanner"
        Me.pRsOrderBanner.Size = New System.Drawing.Size(932, 75)
        Me.pRsOrderBanner.TabIndex = 45
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(368, 75)
        Me.PictureBox1.TabIndex = 3
        Me.PictureBox1.TabStop = False
        '
        'PicLogoStock
        '
        Me.PicLogoStock.Image = CType(resources.GetObject("PicLogoStock.Image"), System.Drawing.Image)
        Me.PicLogoStock.Location = New System.Drawing.Point(376, 7)
        Me.PicLogoStock.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PicLogoStock.Name = "PicLogoStock"
        Me.PicLogoStock.Size = New System.Drawing.Size(84, 75)
        Me.PicLogoStock.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicLogoStock.TabIndex = 0
        Me.PicLogoStock.TabStop = False
        '
        'LbSubTitle
        '
        Me.LbSubTitle.AutoSize = True
        Me.LbSubTitle.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LbSubTitle.ForeColor = System.Drawing.Color.White
        Me.LbSubTitle.Location = New System.Drawing.Point(470, 35)
        Me.LbSubTitle.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbSubTitle.Name = "LbSubTitle"
        Me.LbSubTitle.Size = New System.Drawing.Size(164, 24)
        Me.LbSubTitle.TabIndex = 1
        Me.LbSubTitle.Text = "Custodian Screen"
        '
        'LbTitle
        '
        Me.LbTitle.AutoSize = True
        Me.LbTitle.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LbTitle.ForeColor = System.Drawing.Color.White
        Me.LbTitle.Location = New System.Drawing.Point(468, 7)
        Me.LbTitle.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbTitle.Name = "LbTitle"
        Me.LbTitle.Size = New System.Drawing.Size(194, 29)
        Me.LbTitle.TabIndex = 0
        Me.LbTitle.Text = "Radar Portfolio"
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Location = New System.Drawing.Point(4, 83)
        Me.XtraTabControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(927, 595)
        Me.XtraTabControl1.TabIndex = 48
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.PanelControl1)
        Me.XtraTabPage1.Controls.Add(Me.lblTranFee)
        Me.XtraTabPage1.Controls.Add(Me.lblSettleCode)
        Me.XtraTabPage1.Controls.Add(Me.lblSettCurrency)
        Me.XtraTabPage1.Controls.Add(Me.lblCountryID)
        Me.XtraTabPage1.Controls.Add(Me.lblFundCode)
        Me.XtraTabPage1.Controls.Add(Me.lblCPCode)
        Me.XtraTabPage1.Controls.Add(Me.CMBCustodian)
        Me.XtraTabPage1.Controls.Add(Me.CMBCPCode)
        Me.XtraTabPage1.Controls.Add(Me.txtTransFee)
        Me.XtraTabPage1.Controls.Add(Me.CMBSettCode)
        Me.XtraTabPage1.Controls.Add(Me.CMBSettCurrency)
        Me.XtraTabPage1.Controls.Add(Me.CMBCountryID)
        Me.XtraTabPage1.Controls.Add(Me.CMBFundCode)
        Me.XtraTabPage1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(925, 564)
        Me.XtraTabPage1.Text = "New / Edit"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.btnNew)
        Me.PanelControl1.Controls.Add(Me.btnEdit)
        Me.PanelControl1.Controls.Add(Me.btnCancel)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 482)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(925, 82)
        Me.PanelControl1.TabIndex = 67
        '
        'btnNew
        '
        Me.btnNew.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnNew.ImageOptions.Image = Global.ObreRo.My.Resources.Resources.Fendaren_New
        Me.btnNew.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnNew.Location = New System.Drawing.Point(520, 0)
        Me.btnNew.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(135, 82)
        Me.btnNew.TabIndex = 58
        Me.btnNew.Text = "New"
        '
        'btnEdit
        '
        Me.btnEdit.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnEdit.ImageOptions.Image = Global.ObreRo.My.Resources.Resources.Edit
        Me.btnEdit.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnEdit.Location = New System.Drawing.Point(655, 0)
        Me.btnEdit.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(135, 82)
        Me.btnEdit.TabIndex = 57
        Me.btnEdit.Text = "Edit"
        '
        'btnCancel
        '
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnCancel.ImageOptions.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Cancel
        Me.btnCancel.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnCancel.Location = New System.Drawing.Point(790, 0)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(135, 82)
        Me.btnCancel.TabIndex = 59
        Me.btnCancel.Text = "Cancel"
        '
        'lblTranFee
        '
        Me.lblTranFee.Location = New System.Drawing.Point(138, 339)
        Me.lblTranFee.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblTranFee.Name = "lblTranFee"
        Me.lblTranFee.Size = New System.Drawing.Size(111, 19)
        Me.lblTranFee.TabIndex = 65
        Me.lblTranFee.Text = "Transaction Fee"
        '
        'lblSettleCode
        '
        Me.lblSettleCode.Location = New System.Drawing.Point(134, 282)
        Me.lblSettleCode.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblSettleCode.Name = "lblSettleCode"
        Me.lblSettleCode.Size = New System.Drawing.Size(116, 19)
        Me.lblSettleCode.TabIndex = 64
        Me.lblSettleCode.Text = "Settlement Code"
        '
        'lblSettCurrency
        '
        Me.lblSettCurrency.Location = New System.Drawing.Point(105, 227)
        Me.lblSettCurrency.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblSettCurrency.Name = "lblSettCurrency"
        Me.lblSettCurrency.Size = New System.Drawing.Size(143, 19)
        Me.lblSettCurrency.TabIndex = 63
        Me.lblSettCurrency.Text = "Settlement Currency"
        '
        'lblCountryID
        '
        Me.lblCountryID.Location = New System.Drawing.Point(174, 148)
        Me.lblCountryID.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblCountryID.Name = "lblCountryID"
        Me.lblCountryID.Size = New System.Drawing.Size(78, 19)
        Me.lblCountryID.TabIndex = 62
        Me.lblCountryID.Text = "Country ID"
        '
        'lblFundCode
        '
        Me.lblFundCode.Location = New System.Drawing.Point(135, 94)
        Me.lblFundCode.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblFundCode.Name = "lblFundCode"
        Me.lblFundCode.Size = New System.Drawing.Size(115, 19)
        Me.lblFundCode.TabIndex = 61
        Me.lblFundCode.Text = "Port. Fund Code"
        '
        'lblCPCode
        '
        Me.lblCPCode.Location = New System.Drawing.Point(110, 45)
        Me.lblCPCode.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblCPCode.Name = "lblCPCode"
        Me.lblCPCode.Size = New System.Drawing.Size(138, 19)
        Me.lblCPCode.TabIndex = 60
        Me.lblCPCode.Text = "Counter Party Code"
        '
        'CMBCustodian
        '
        Me.CMBCustodian.Location = New System.Drawing.Point(297, 41)
        Me.CMBCustodian.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CMBCustodian.Name = "CMBCustodian"
        Me.CMBCustodian.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CMBCustodian.Properties.DropDownRows = 8
        Me.CMBCustodian.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CMBCustodian.Properties.HotTrackItems = False
        Me.CMBCustodian.Properties.NullText = ""
        Me.CMBCustodian.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CMBCustodian.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CMBCustodian.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CMBCustodian.Size = New System.Drawing.Size(284, 26)
        Me.CMBCustodian.TabIndex = 56
        '
        'CMBCPCode
        '
        Me.CMBCPCode.Location = New System.Drawing.Point(297, 41)
        Me.CMBCPCode.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CMBCPCode.Name = "CMBCPCode"
        Me.CMBCPCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CMBCPCode.Properties.DropDownRows = 8
        Me.CMBCPCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CMBCPCode.Properties.HotTrackItems = False
        Me.CMBCPCode.Properties.NullText = ""
        Me.CMBCPCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CMBCPCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CMBCPCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CMBCPCode.Size = New System.Drawing.Size(284, 26)
        Me.CMBCPCode.TabIndex = 55
        Me.CMBCPCode.Visible = False
        '
        'txtTransFee
        '
        Me.txtTransFee.EditValue = CType(0, Decimal)
        Me.txtTransFee.Enabled = False
        Me.txtTransFee.Location = New System.Drawing.Point(297, 335)
        Me.txtTransFee.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtTransFee.Name = "txtTransFee"
        Me.txtTransFee.Size = New System.Drawing.Size(284, 26)
        Me.txtTransFee.TabIndex = 54
        '
        'CMBSettCode
        '
        Me.CMBSettCode.Enabled = False
        Me.CMBSettCode.Location = New System.Drawing.Point(297, 278)
        Me.CMBSettCode.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CMBSettCode.Name = "CMBSettCode"
        Me.CMBSettCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CMBSettCode.Properties.DropDownRows = 8
        Me.CMBSettCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CMBSettCode.Properties.HotTrackItems = False
        Me.CMBSettCode.Properties.NullText = ""
        Me.CMBSettCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CMBSettCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CMBSettCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CMBSettCode.Size = New System.Drawing.Size(284, 26)
        Me.CMBSettCode.TabIndex = 50
        '
        'CMBSettCurrency
        '
        Me.CMBSettCurrency.Enabled = False
        Me.CMBSettCurrency.Location = New System.Drawing.Point(297, 222)
        Me.CMBSettCurrency.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CMBSettCurrency.Name = "CMBSettCurrency"
        Me.CMBSettCurrency.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CMBSettCurrency.Properties.DropDownRows = 8
        Me.CMBSettCurrency.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CMBSettCurrency.Properties.HotTrackItems = False
        Me.CMBSettCurrency.Properties.NullText = ""
        Me.CMBSettCurrency.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CMBSettCurrency.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CMBSettCurrency.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CMBSettCurrency.Size = New System.Drawing.Size(284, 26)
        Me.CMBSettCurrency.TabIndex = 51
        '
        'CMBCountryID
        '
        Me.CMBCountryID.Enabled = False
        Me.CMBCountryID.Location = New System.Drawing.Point(297, 143)
        Me.CMBCountryID.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CMBCountryID.Name = "CMBCountryID"
        Me.CMBCountryID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CMBCountryID.Properties.DropDownRows = 8
        Me.CMBCountryID.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CMBCountryID.Properties.HotTrackItems = False
        Me.CMBCountryID.Properties.NullText = ""
        Me.CMBCountryID.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CMBCountryID.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CMBCountryID.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CMBCountryID.Size = New System.Drawing.Size(284, 26)
        Me.CMBCountryID.TabIndex = 53
        '
        'CMBFundCode
        '
        Me.CMBFundCode.Enabled = False
        Me.CMBFundCode.Location = New System.Drawing.Point(297, 91)
        Me.CMBFundCode.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CMBFundCode.Name = "CMBFundCode"
        Me.CMBFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CMBFundCode.Properties.DropDownRows = 8
        Me.CMBFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CMBFundCode.Properties.HotTrackItems = False
        Me.CMBFundCode.Properties.NullText = ""
        Me.CMBFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CMBFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CMBFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CMBFundCode.Size = New System.Drawing.Size(284, 26)
        Me.CMBFundCode.TabIndex = 52
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.btnRefresh)
        Me.XtraTabPage2.Controls.Add(Me.btnSearch)
        Me.XtraTabPage2.Controls.Add(Me.grdCustodian)
        Me.XtraTabPage2.Controls.Add(Me.lblFundCodeS)
        Me.XtraTabPage2.Controls.Add(Me.lblCPCodeS)
        Me.XtraTabPage2.Controls.Add(Me.CMBCPCodeS)
        Me.XtraTabPage2.Controls.Add(Me.CMBFundCodeS)
        Me.XtraTabPage2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(925, 564)
        Me.XtraTabPage2.Text = "View"
        '
        'btnRefresh
        '
        Me.btnRefresh.ImageOptions.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Refresh_S
        Me.btnRefresh.Location = New System.Drawing.Point(712, 488)
        Me.btnRefresh.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(166, 45)
        Me.btnRefresh.TabIndex = 61
        Me.btnRefresh.Text = "Refresh"
        '
        'btnSearch
        '
        Me.btnSearch.ImageOptions.Image = CType(resources.GetObject("btnSearch.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSearch.Location = New System.Drawing.Point(712, 26)
        Me.btnSearch.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(166, 45)
        Me.btnSearch.TabIndex = 60
        Me.btnSearch.Text = "Search"
        '
        'grdCustodian
        '
        '
        '
        '
        Me.grdCustodian.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.grdCustodian.Location = New System.Drawing.Point(0, 104)
        Me.grdCustodian.MainView = Me.gcCustodian
        Me.grdCustodian.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.grdCustodian.Name = "grdCustodian"
        Me.grdCustodian.Size = New System.Drawing.Size(914, 376)
        Me.grdCustodian.TabIndex = 9
        Me.grdCustodian.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gcCustodian})
        '
        'gcCustodian
        '
        Me.gcCustodian.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.col_Country, Me.col_SettCurrency, Me.col_TranFee})
        Me.gcCustodian.DetailHeight = 512
        Me.gcCustodian.GridControl = Me.grdCustodian
        Me.gcCustodian.Name = "gcCustodian"
        Me.gcCustodian.OptionsView.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedCell
        '
        'col_Country
        '
        Me.col_Country.Caption = "Country"
        Me.col_Country.FieldName = "CountryName"
        Me.col_Country.MinWidth = 30
        Me.col_Country.Name = "col_Country"
        Me.col_Country.Visible = True
        Me.col_Country.VisibleIndex = 0
        Me.col_Country.Width = 112
        '
        'col_SettCurrency
        '
        Me.col_SettCurrency.Caption = "Settlement Currency"
        Me.col_SettCurrency.FieldName = "SettCurrency"
        Me.col_SettCurrency.MinWidth = 30
        Me.col_SettCurrency.Name = "col_SettCurrency"
        Me.col_SettCurrency.Visible = True
        Me.col_SettCurrency.VisibleIndex = 1
        Me.col_SettCurrency.Width = 112
        '
        'col_TranFee
        '
        Me.col_TranFee.Caption = "Transaction Fee"
        Me.col_TranFee.FieldName = "TranFee"
        Me.col_TranFee.MinWidth = 30
        Me.col_TranFee.Name = "col_TranFee"
        Me.col_TranFee.Visible = True
        Me.col_TranFee.VisibleIndex = 2
        Me.col_TranFee.Width = 112
        '
        'lblFundCodeS
        '
        Me.lblFundCodeS.Location = New System.Drawing.Point(63, 69)
        Me.lblFundCodeS.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblFundCodeS.Name = "lblFundCodeS"
        Me.lblFundCodeS.Size = New System.Drawing.Size(115, 19)
        Me.lblFundCodeS.TabIndex = 8
        Me.lblFundCodeS.Text = "Port. Fund Code"
        '
        'lblCPCodeS
        '
        Me.lblCPCodeS.Location = New System.Drawing.Point(40, 26)
        Me.lblCPCodeS.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblCPCodeS.Name = "lblCPCodeS"
        Me.lblCPCodeS.Size = New System.Drawing.Size(138, 19)
        Me.lblCPCodeS.TabIndex = 7
        Me.lblCPCodeS.Text = "Counter Party Code"
        '
        'CMBCPCodeS
        '
        Me.CMBCPCodeS.Location = New System.Drawing.Point(268, 22)
        Me.CMBCPCodeS.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CMBCPCodeS.Name = "CMBCPCodeS"
        Me.CMBCPCodeS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CMBCPCodeS.Properties.DropDownRows = 8
        Me.CMBCPCodeS.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CMBCPCodeS.Properties.HotTrackItems = False
        Me.CMBCPCodeS.Properties.NullText = ""
        Me.CMBCPCodeS.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CMBCPCodeS.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CMBCPCodeS.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CMBCPCodeS.Size = New System.Drawing.Size(278, 26)
        Me.CMBCPCodeS.TabIndex = 6
        '
        'CMBFundCodeS
        '
        Me.CMBFundCodeS.Location = New System.Drawing.Point(268, 66)
        Me.CMBFundCodeS.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CMBFundCodeS.Name = "CMBFundCodeS"
        Me.CMBFundCodeS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CMBFundCodeS.Properties.DropDownRows = 8
        Me.CMBFundCodeS.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CMBFundCodeS.Properties.HotTrackItems = False
        Me.CMBFundCodeS.Properties.NullText = ""
        Me.CMBFundCodeS.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CMBFundCodeS.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CMBFundCodeS.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CMBFundCodeS.Size = New System.Drawing.Size(278, 26)
        Me.CMBFundCodeS.TabIndex = 5
        '
        'UcRPCustodianSDF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.pRsOrderBanner)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "UcRPCustodianSDF"
        Me.Size = New System.Drawing.Size(932, 683)
        Me.pRsOrderBanner.ResumeLayout(False)
        Me.pRsOrderBanner.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicLogoStock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        Me.XtraTabPage1.PerformLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.CMBCustodian.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CMBCPCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTransFee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CMBSettCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CMBSettCurrency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CMBCountryID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CMBFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage2.ResumeLayout(False)
        Me.XtraTabPage2.PerformLayout()
        CType(Me.grdCustodian, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcCustodian, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CMBCPCodeS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CMBFundCodeS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pRsOrderBanner As Panel
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents PicLogoStock As PictureBox
    Friend WithEvents LbSubTitle As Label
    Friend WithEvents LbTitle As Label
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents btnNew As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnEdit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CMBCustodian As FendarenControls.FendarenLookUpEdit
    Friend WithEvents CMBCPCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents txtTransFee As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CMBSettCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents CMBSettCurrency As FendarenControls.FendarenLookUpEdit
    Friend WithEvents CMBCountryID As FendarenControls.FendarenLookUpEdit
    Friend WithEvents CMBFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblCPCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSettleCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSettCurrency As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCountryID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grdCustodian As DevExpress.XtraGrid.GridControl
    Friend WithEvents gcCustodian As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents col_Country As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents col_SettCurrency As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents col_TranFee As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblFundCodeS As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCPCodeS As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CMBCPCodeS As FendarenControls.FendarenLookUpEdit
    Friend WithEvents CMBFundCodeS As FendarenControls.FendarenLookUpEdit
    Friend WithEvents btnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSearch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblTranFee As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
End Class
