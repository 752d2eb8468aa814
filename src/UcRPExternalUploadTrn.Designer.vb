Imports DevExpress

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRPExternalUploadTrn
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
        Dim SuperToolTip19 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem19 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem19 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRPExternalUploadTrn))
        Dim SuperToolTip16 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem16 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem16 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.grpTransactionsUpload = New DevExpress.XtraEditors.GroupControl()
        Me.PanelExcelUpload = New System.Windows.Forms.Panel()
        Me.btnRunCashCheck = New DevExpress.XtraEditors.SimpleButton()
        Me.lblCashCheckStatus = New DevExpress.XtraEditors.LabelControl()
        Me.BtnGenUploadFile = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblUploadPath = New DevExpress.XtraEditors.LabelControl()
        Me.ButtonEditPath = New DevExpress.XtraEditors.ButtonEdit()
        Me.btnUploadNPreview = New DevExpress.XtraEditors.SimpleButton()
        Me.LblStatus = New DevExpress.XtraEditors.LabelControl()
        Me.XtraTabC = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPageUploadedTrns = New DevExpress.XtraTab.XtraTabPage()
        Me.gcUploaded = New DevExpress.XtraGrid.GridControl()
        Me.gvUploadedTrn = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccDelete = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptDelete = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.gccOrderID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTrnCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAgentCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCampaignCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccChargeCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTradeDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccValueDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccExpSettleDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSettleDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSettleMethod = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccBankAccountNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCPCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccReconKey = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccOrderCurr = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccOrderUnits = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccOrderProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTranPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTranUnit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccGrossProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTranCost = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccNetProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccNetInvAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccUpfrontRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccUpfrontCharge = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCpgUpFrAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccUpfrontRebate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccBankChargesAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccGSTAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccBaseCommRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccBaseCommAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCpgCommAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCommAdj = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSwitchFee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTransferFee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccExchgRateSF = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccThirdPartyRefId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccEPFTransactionCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccReleaseControl = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFullRedemption = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccRemarks = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccExcludeCost = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccPRSContributeType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txtInsufficientCash = New DevExpress.XtraEditors.MemoEdit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel1.SuspendLayout()
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel2.SuspendLayout()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.grpTransactionsUpload, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpTransactionsUpload.SuspendLayout()
        Me.PanelExcelUpload.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.ButtonEditPath.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabC.SuspendLayout()
        Me.XtraTabPageUploadedTrns.SuspendLayout()
        CType(Me.gcUploaded, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvUploadedTrn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.txtInsufficientCash.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.grpTransactionsUpload)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.XtraTabC)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1471, 756)
        Me.SplitContainerControl1.SplitterPosition = 422
        Me.SplitContainerControl1.TabIndex = 0
        '
        'grpTransactionsUpload
        '
        Me.grpTransactionsUpload.Controls.Add(Me.Panel1)
        Me.grpTransactionsUpload.Controls.Add(Me.PanelExcelUpload)
        Me.grpTransactionsUpload.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpTransactionsUpload.Location = New System.Drawing.Point(0, 0)
        Me.grpTransactionsUpload.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grpTransactionsUpload.Name = "grpTransactionsUpload"
        Me.grpTransactionsUpload.Size = New System.Drawing.Size(422, 756)
        Me.grpTransactionsUpload.TabIndex = 5
        Me.grpTransactionsUpload.Text = "grpTransactionsUpload"
        '
        'PanelExcelUpload
        '
        Me.PanelExcelUpload.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelExcelUpload.Controls.Add(Me.btnRunCashCheck)
        Me.PanelExcelUpload.Controls.Add(Me.lblCashCheckStatus)
        Me.PanelExcelUpload.Controls.Add(Me.BtnGenUploadFile)
        Me.PanelExcelUpload.Controls.Add(Me.BtnSave)
        Me.PanelExcelUpload.Controls.Add(Me.TableLayoutPanel1)
        Me.PanelExcelUpload.Controls.Add(Me.btnUploadNPreview)
        Me.PanelExcelUpload.Controls.Add(Me.LblStatus)
        Me.PanelExcelUpload.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelExcelUpload.Location = New System.Drawing.Point(2, 28)
        Me.PanelExcelUpload.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelExcelUpload.Name = "PanelExcelUpload"
        Me.PanelExcelUpload.Size = New System.Drawing.Size(418, 347)
        Me.PanelExcelUpload.TabIndex = 2
        '
        'btnRunCashCheck
        '
        Me.btnRunCashCheck.ImageOptions.Image = My.Resources.Resources.IconReasonableCheck16
        Me.btnRunCashCheck.Location = New System.Drawing.Point(19, 241)
        Me.btnRunCashCheck.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnRunCashCheck.Name = "btnRunCashCheck"
        Me.btnRunCashCheck.Size = New System.Drawing.Size(173, 38)
        ToolTipTitleItem19.Text = "Checking"
        ToolTipItem19.LeftIndent = 6
        ToolTipItem19.Text = "Click to Run Cash Balance Checking"
        SuperToolTip19.Items.Add(ToolTipTitleItem19)
        SuperToolTip19.Items.Add(ToolTipItem19)
        Me.btnRunCashCheck.SuperTip = SuperToolTip19
        Me.btnRunCashCheck.TabIndex = 75
        Me.btnRunCashCheck.Text = "btnRunCashCheck"
        '
        'lblCashCheckStatus
        '
        Me.lblCashCheckStatus.Appearance.BackColor = System.Drawing.Color.White
        Me.lblCashCheckStatus.Appearance.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCashCheckStatus.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblCashCheckStatus.Appearance.Options.UseBackColor = True
        Me.lblCashCheckStatus.Appearance.Options.UseFont = True
        Me.lblCashCheckStatus.Appearance.Options.UseForeColor = True
        Me.lblCashCheckStatus.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblCashCheckStatus.Location = New System.Drawing.Point(22, 299)
        Me.lblCashCheckStatus.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblCashCheckStatus.Name = "lblCashCheckStatus"
        Me.lblCashCheckStatus.Size = New System.Drawing.Size(200, 18)
        Me.lblCashCheckStatus.TabIndex = 74
        Me.lblCashCheckStatus.Text = "Cash Balance Checking Status:"
        '
        'BtnGenUploadFile
        '
        Me.BtnGenUploadFile.ImageOptions.Image = CType(resources.GetObject("BtnGenUploadFile.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnGenUploadFile.Location = New System.Drawing.Point(210, 92)
        Me.BtnGenUploadFile.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnGenUploadFile.Name = "BtnGenUploadFile"
        Me.BtnGenUploadFile.Size = New System.Drawing.Size(153, 38)
        ToolTipTitleItem16.Text = "Upload File"
        ToolTipItem16.LeftIndent = 6
        ToolTipItem16.Text = "Click to get Upload File"
        SuperToolTip16.Items.Add(ToolTipTitleItem16)
        SuperToolTip16.Items.Add(ToolTipItem16)
        Me.BtnGenUploadFile.SuperTip = SuperToolTip16
        Me.BtnGenUploadFile.TabIndex = 72
        Me.BtnGenUploadFile.Text = "Get Upload File"
        '
        'BtnSave
        '
        Me.BtnSave.ImageOptions.Image = CType(resources.GetObject("BtnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSave.Location = New System.Drawing.Point(19, 183)
        Me.BtnSave.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(173, 38)
        ToolTipTitleItem10.Text = "Approve"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "Click to Save Transactions to database"
        SuperToolTip10.Items.Add(ToolTipTitleItem10)
        SuperToolTip10.Items.Add(ToolTipItem10)
        Me.BtnSave.SuperTip = SuperToolTip10
        Me.BtnSave.TabIndex = 71
        Me.BtnSave.Text = "btnSave"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.57851!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 69.42149!))
        Me.TableLayoutPanel1.Controls.Add(Me.LblUploadPath, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.ButtonEditPath, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(19, 28)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 39.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(302, 29)
        Me.TableLayoutPanel1.TabIndex = 70
        '
        'LblUploadPath
        '
        Me.LblUploadPath.Location = New System.Drawing.Point(3, 4)
        Me.LblUploadPath.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblUploadPath.Name = "LblUploadPath"
        Me.LblUploadPath.Size = New System.Drawing.Size(80, 16)
        Me.LblUploadPath.TabIndex = 61
        Me.LblUploadPath.Text = "LblUploadPath"
        '
        'ButtonEditPath
        '
        Me.ButtonEditPath.Location = New System.Drawing.Point(95, 4)
        Me.ButtonEditPath.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ButtonEditPath.Name = "ButtonEditPath"
        Me.ButtonEditPath.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ButtonEditPath.Size = New System.Drawing.Size(202, 22)
        Me.ButtonEditPath.TabIndex = 69
        '
        'btnUploadNPreview
        '
        Me.btnUploadNPreview.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUploadNPreview.ImageOptions.Image = My.Resources.Resources.IconUpload16
        Me.btnUploadNPreview.Location = New System.Drawing.Point(19, 92)
        Me.btnUploadNPreview.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnUploadNPreview.Name = "btnUploadNPreview"
        Me.btnUploadNPreview.Size = New System.Drawing.Size(173, 38)
        ToolTipTitleItem5.Text = "Upload to Grid"
        ToolTipItem5.LeftIndent = 6
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.btnUploadNPreview.SuperTip = SuperToolTip5
        Me.btnUploadNPreview.TabIndex = 9
        Me.btnUploadNPreview.Text = "btnUploadNPreview"
        '
        'LblStatus
        '
        Me.LblStatus.Location = New System.Drawing.Point(19, 149)
        Me.LblStatus.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblStatus.Name = "LblStatus"
        Me.LblStatus.Size = New System.Drawing.Size(62, 16)
        Me.LblStatus.TabIndex = 64
        Me.LblStatus.Text = "Uploaded: "
        '
        'XtraTabC
        '
        Me.XtraTabC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabC.Location = New System.Drawing.Point(0, 0)
        Me.XtraTabC.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraTabC.Name = "XtraTabC"
        Me.XtraTabC.SelectedTabPage = Me.XtraTabPageUploadedTrns
        Me.XtraTabC.Size = New System.Drawing.Size(1037, 756)
        Me.XtraTabC.TabIndex = 67
        Me.XtraTabC.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPageUploadedTrns})
        '
        'XtraTabPageUploadedTrns
        '
        Me.XtraTabPageUploadedTrns.Appearance.PageClient.BackColor = System.Drawing.Color.WhiteSmoke
        Me.XtraTabPageUploadedTrns.Appearance.PageClient.Options.UseBackColor = True
        Me.XtraTabPageUploadedTrns.Controls.Add(Me.gcUploaded)
        Me.XtraTabPageUploadedTrns.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraTabPageUploadedTrns.Name = "XtraTabPageUploadedTrns"
        Me.XtraTabPageUploadedTrns.Size = New System.Drawing.Size(1035, 728)
        Me.XtraTabPageUploadedTrns.Text = "Uploaded Transaction(s)"
        '
        'gcUploaded
        '
        Me.gcUploaded.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcUploaded.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcUploaded.Location = New System.Drawing.Point(0, 0)
        Me.gcUploaded.MainView = Me.gvUploadedTrn
        Me.gcUploaded.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcUploaded.Name = "gcUploaded"
        Me.gcUploaded.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RptDelete})
        Me.gcUploaded.Size = New System.Drawing.Size(1035, 728)
        Me.gcUploaded.TabIndex = 5
        Me.gcUploaded.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvUploadedTrn})
        '
        'gvUploadedTrn
        '
        Me.gvUploadedTrn.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gvUploadedTrn.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.gvUploadedTrn.Appearance.EvenRow.BackColor = System.Drawing.Color.Azure
        Me.gvUploadedTrn.Appearance.EvenRow.Options.UseBackColor = True
        Me.gvUploadedTrn.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccDelete, Me.gccOrderID, Me.gccTrnCode, Me.gccFundCode, Me.gccStockCode, Me.gccAgentCode, Me.gccCampaignCode, Me.gccChargeCode, Me.gccTradeDate, Me.gccValueDate, Me.gccExpSettleDate, Me.gccSettleDate, Me.gccSettleMethod, Me.gccBankAccountNo, Me.gccCPCode, Me.gccReconKey, Me.gccOrderCurr, Me.gccOrderUnits, Me.gccOrderProceed, Me.gccTranPrice, Me.gccTranUnit, Me.gccGrossProceed, Me.gccTranCost, Me.gccNetProceed, Me.gccNetInvAmt, Me.gccUpfrontRate, Me.gccUpfrontCharge, Me.gccCpgUpFrAmt, Me.gccUpfrontRebate, Me.gccBankChargesAmt, Me.gccGSTAmount, Me.gccBaseCommRate, Me.gccBaseCommAmt, Me.gccCpgCommAmt, Me.gccCommAdj, Me.gccSwitchFee, Me.gccTransferFee, Me.gccExchgRateSF, Me.gccThirdPartyRefId, Me.gccEPFTransactionCode, Me.gccReleaseControl, Me.gccFullRedemption, Me.gccRemarks, Me.gccExcludeCost, Me.gccPRSContributeType})
        Me.gvUploadedTrn.DetailHeight = 431
        Me.gvUploadedTrn.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1})
        Me.gvUploadedTrn.GridControl = Me.gcUploaded
        Me.gvUploadedTrn.Name = "gvUploadedTrn"
        Me.gvUploadedTrn.OptionsCustomization.AllowGroup = False
        Me.gvUploadedTrn.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvUploadedTrn.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvUploadedTrn.OptionsView.ColumnAutoWidth = False
        Me.gvUploadedTrn.OptionsView.ShowFooter = True
        Me.gvUploadedTrn.OptionsView.ShowGroupPanel = False
        '
        'gccDelete
        '
        Me.gccDelete.Caption = "Delete"
        Me.gccDelete.ColumnEdit = Me.RptDelete
        Me.gccDelete.MinWidth = 24
        Me.gccDelete.Name = "gccDelete"
        Me.gccDelete.Visible = True
        Me.gccDelete.VisibleIndex = 0
        Me.gccDelete.Width = 24
        '
        'RptDelete
        '
        Me.RptDelete.AutoHeight = False
        Me.RptDelete.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.RptDelete.Name = "RptDelete"
        Me.RptDelete.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'gccOrderID
        '
        Me.gccOrderID.Caption = "No"
        Me.gccOrderID.FieldName = "qUTFOrderID"
        Me.gccOrderID.MinWidth = 24
        Me.gccOrderID.Name = "gccOrderID"
        Me.gccOrderID.Visible = True
        Me.gccOrderID.VisibleIndex = 1
        Me.gccOrderID.Width = 24
        '
        'gccTrnCode
        '
        Me.gccTrnCode.Caption = "Tran Code"
        Me.gccTrnCode.FieldName = "qTrnCode"
        Me.gccTrnCode.MinWidth = 24
        Me.gccTrnCode.Name = "gccTrnCode"
        Me.gccTrnCode.OptionsColumn.AllowEdit = False
        Me.gccTrnCode.Visible = True
        Me.gccTrnCode.VisibleIndex = 4
        Me.gccTrnCode.Width = 87
        '
        'gccFundCode
        '
        Me.gccFundCode.Caption = "Fund Code"
        Me.gccFundCode.FieldName = "qFundCode"
        Me.gccFundCode.MinWidth = 24
        Me.gccFundCode.Name = "gccFundCode"
        Me.gccFundCode.OptionsColumn.AllowEdit = False
        Me.gccFundCode.Visible = True
        Me.gccFundCode.VisibleIndex = 2
        Me.gccFundCode.Width = 87
        '
        'gccStockCode
        '
        Me.gccStockCode.Caption = "Stock Code"
        Me.gccStockCode.FieldName = "qStockCode"
        Me.gccStockCode.MinWidth = 24
        Me.gccStockCode.Name = "gccStockCode"
        Me.gccStockCode.OptionsColumn.AllowEdit = False
        Me.gccStockCode.Visible = True
        Me.gccStockCode.VisibleIndex = 3
        Me.gccStockCode.Width = 87
        '
        'gccAgentCode
        '
        Me.gccAgentCode.Caption = "Agent Code"
        Me.gccAgentCode.FieldName = "qAgentCode"
        Me.gccAgentCode.MinWidth = 25
        Me.gccAgentCode.Name = "gccAgentCode"
        Me.gccAgentCode.Visible = True
        Me.gccAgentCode.VisibleIndex = 5
        Me.gccAgentCode.Width = 94
        '
        'gccCampaignCode
        '
        Me.gccCampaignCode.Caption = "Campaign Code"
        Me.gccCampaignCode.FieldName = "qCampaignCode"
        Me.gccCampaignCode.MinWidth = 25
        Me.gccCampaignCode.Name = "gccCampaignCode"
        Me.gccCampaignCode.Visible = True
        Me.gccCampaignCode.VisibleIndex = 6
        Me.gccCampaignCode.Width = 94
        '
        'gccChargeCode
        '
        Me.gccChargeCode.Caption = "Charge Code"
        Me.gccChargeCode.FieldName = "qChargeCode"
        Me.gccChargeCode.MinWidth = 25
        Me.gccChargeCode.Name = "gccChargeCode"
        Me.gccChargeCode.Visible = True
        Me.gccChargeCode.VisibleIndex = 7
        Me.gccChargeCode.Width = 94
        '
        'gccTradeDate
        '
        Me.gccTradeDate.Caption = "Trade Date"
        Me.gccTradeDate.FieldName = "TradeDate"
        Me.gccTradeDate.MinWidth = 24
        Me.gccTradeDate.Name = "gccTradeDate"
        Me.gccTradeDate.Visible = True
        Me.gccTradeDate.VisibleIndex = 17
        Me.gccTradeDate.Width = 87
        '
        'gccValueDate
        '
        Me.gccValueDate.Caption = "Value Date"
        Me.gccValueDate.FieldName = "ValueDate"
        Me.gccValueDate.MinWidth = 24
        Me.gccValueDate.Name = "gccValueDate"
        Me.gccValueDate.Visible = True
        Me.gccValueDate.VisibleIndex = 18
        Me.gccValueDate.Width = 87
        '
        'gccExpSettleDate
        '
        Me.gccExpSettleDate.Caption = "Exp Settle Date"
        Me.gccExpSettleDate.FieldName = "ExpSettleDate"
        Me.gccExpSettleDate.MinWidth = 25
        Me.gccExpSettleDate.Name = "gccExpSettleDate"
        Me.gccExpSettleDate.Visible = True
        Me.gccExpSettleDate.VisibleIndex = 10
        Me.gccExpSettleDate.Width = 94
        '
        'gccSettleDate
        '
        Me.gccSettleDate.Caption = "Settle Date"
        Me.gccSettleDate.FieldName = "SettleDate"
        Me.gccSettleDate.MinWidth = 25
        Me.gccSettleDate.Name = "gccSettleDate"
        Me.gccSettleDate.Visible = True
        Me.gccSettleDate.VisibleIndex = 11
        Me.gccSettleDate.Width = 94
        '
        'gccSettleMethod
        '
        Me.gccSettleMethod.Caption = "Settle Method"
        Me.gccSettleMethod.FieldName = "SettleMethod"
        Me.gccSettleMethod.MinWidth = 25
        Me.gccSettleMethod.Name = "gccSettleMethod"
        Me.gccSettleMethod.Visible = True
        Me.gccSettleMethod.VisibleIndex = 12
        Me.gccSettleMethod.Width = 94
        '
        'gccBankAccountNo
        '
        Me.gccBankAccountNo.Caption = "Bank Account No"
        Me.gccBankAccountNo.FieldName = "qBankAccNo"
        Me.gccBankAccountNo.MinWidth = 25
        Me.gccBankAccountNo.Name = "gccBankAccountNo"
        Me.gccBankAccountNo.Visible = True
        Me.gccBankAccountNo.VisibleIndex = 14
        Me.gccBankAccountNo.Width = 94
        '
        'gccCPCode
        '
        Me.gccCPCode.Caption = "CP Code"
        Me.gccCPCode.FieldName = "qCPCode"
        Me.gccCPCode.MinWidth = 24
        Me.gccCPCode.Name = "gccCPCode"
        Me.gccCPCode.OptionsColumn.AllowEdit = False
        Me.gccCPCode.Visible = True
        Me.gccCPCode.VisibleIndex = 19
        Me.gccCPCode.Width = 87
        '
        'gccReconKey
        '
        Me.gccReconKey.Caption = "Cheque No"
        Me.gccReconKey.FieldName = "ReconKey"
        Me.gccReconKey.MinWidth = 25
        Me.gccReconKey.Name = "gccReconKey"
        Me.gccReconKey.OptionsColumn.AllowEdit = False
        Me.gccReconKey.Visible = True
        Me.gccReconKey.VisibleIndex = 9
        Me.gccReconKey.Width = 94
        '
        'gccOrderCurr
        '
        Me.gccOrderCurr.Caption = "Order Currency"
        Me.gccOrderCurr.FieldName = "OrderCurr"
        Me.gccOrderCurr.MinWidth = 25
        Me.gccOrderCurr.Name = "gccOrderCurr"
        Me.gccOrderCurr.Visible = True
        Me.gccOrderCurr.VisibleIndex = 16
        Me.gccOrderCurr.Width = 94
        '
        'gccOrderUnits
        '
        Me.gccOrderUnits.Caption = "Order Units"
        Me.gccOrderUnits.FieldName = "OrderUnit"
        Me.gccOrderUnits.MinWidth = 24
        Me.gccOrderUnits.Name = "gccOrderUnits"
        Me.gccOrderUnits.Visible = True
        Me.gccOrderUnits.VisibleIndex = 8
        Me.gccOrderUnits.Width = 87
        '
        'gccOrderProceed
        '
        Me.gccOrderProceed.Caption = "Order Proceed"
        Me.gccOrderProceed.FieldName = "OrderProceed"
        Me.gccOrderProceed.MinWidth = 24
        Me.gccOrderProceed.Name = "gccOrderProceed"
        Me.gccOrderProceed.OptionsColumn.AllowEdit = False
        Me.gccOrderProceed.Visible = True
        Me.gccOrderProceed.VisibleIndex = 25
        Me.gccOrderProceed.Width = 87
        '
        'gccTranPrice
        '
        Me.gccTranPrice.Caption = "Tran Price"
        Me.gccTranPrice.FieldName = "TranPrice"
        Me.gccTranPrice.MinWidth = 24
        Me.gccTranPrice.Name = "gccTranPrice"
        Me.gccTranPrice.Visible = True
        Me.gccTranPrice.VisibleIndex = 13
        Me.gccTranPrice.Width = 87
        '
        'gccTranUnit
        '
        Me.gccTranUnit.Caption = "Tran Unit"
        Me.gccTranUnit.FieldName = "TranUnit"
        Me.gccTranUnit.MinWidth = 24
        Me.gccTranUnit.Name = "gccTranUnit"
        Me.gccTranUnit.OptionsColumn.AllowEdit = False
        Me.gccTranUnit.Visible = True
        Me.gccTranUnit.VisibleIndex = 26
        Me.gccTranUnit.Width = 87
        '
        'gccGrossProceed
        '
        Me.gccGrossProceed.Caption = "Gross Proceed"
        Me.gccGrossProceed.FieldName = "GrossProceed"
        Me.gccGrossProceed.MinWidth = 24
        Me.gccGrossProceed.Name = "gccGrossProceed"
        Me.gccGrossProceed.Visible = True
        Me.gccGrossProceed.VisibleIndex = 15
        Me.gccGrossProceed.Width = 87
        '
        'gccTranCost
        '
        Me.gccTranCost.Caption = "Tran Cost"
        Me.gccTranCost.FieldName = "TranCost"
        Me.gccTranCost.MinWidth = 24
        Me.gccTranCost.Name = "gccTranCost"
        Me.gccTranCost.OptionsColumn.AllowEdit = False
        Me.gccTranCost.Visible = True
        Me.gccTranCost.VisibleIndex = 41
        Me.gccTranCost.Width = 87
        '
        'gccNetProceed
        '
        Me.gccNetProceed.Caption = "Net Proceed"
        Me.gccNetProceed.FieldName = "NetProceed"
        Me.gccNetProceed.MinWidth = 24
        Me.gccNetProceed.Name = "gccNetProceed"
        Me.gccNetProceed.Visible = True
        Me.gccNetProceed.VisibleIndex = 24
        Me.gccNetProceed.Width = 87
        '
        'gccNetInvAmt
        '
        Me.gccNetInvAmt.Caption = "Net Invest Amount"
        Me.gccNetInvAmt.FieldName = "NetInvAmt"
        Me.gccNetInvAmt.MinWidth = 25
        Me.gccNetInvAmt.Name = "gccNetInvAmt"
        Me.gccNetInvAmt.Visible = True
        Me.gccNetInvAmt.VisibleIndex = 23
        Me.gccNetInvAmt.Width = 94
        '
        'gccUpfrontRate
        '
        Me.gccUpfrontRate.Caption = "UPFront Rate"
        Me.gccUpfrontRate.FieldName = "UpfrontRate"
        Me.gccUpfrontRate.MinWidth = 24
        Me.gccUpfrontRate.Name = "gccUpfrontRate"
        Me.gccUpfrontRate.Visible = True
        Me.gccUpfrontRate.VisibleIndex = 22
        Me.gccUpfrontRate.Width = 87
        '
        'gccUpfrontCharge
        '
        Me.gccUpfrontCharge.Caption = "UPFront Charge"
        Me.gccUpfrontCharge.FieldName = "UpfrontCharge"
        Me.gccUpfrontCharge.MinWidth = 24
        Me.gccUpfrontCharge.Name = "gccUpfrontCharge"
        Me.gccUpfrontCharge.Visible = True
        Me.gccUpfrontCharge.VisibleIndex = 20
        Me.gccUpfrontCharge.Width = 87
        '
        'gccCpgUpFrAmt
        '
        Me.gccCpgUpFrAmt.Caption = "Campaign UpFront Amt"
        Me.gccCpgUpFrAmt.FieldName = "CpgUpFrAmt"
        Me.gccCpgUpFrAmt.MinWidth = 25
        Me.gccCpgUpFrAmt.Name = "gccCpgUpFrAmt"
        Me.gccCpgUpFrAmt.Visible = True
        Me.gccCpgUpFrAmt.VisibleIndex = 31
        Me.gccCpgUpFrAmt.Width = 94
        '
        'gccUpfrontRebate
        '
        Me.gccUpfrontRebate.Caption = "Upfront Rebate"
        Me.gccUpfrontRebate.FieldName = "UpfrontRebate"
        Me.gccUpfrontRebate.MinWidth = 25
        Me.gccUpfrontRebate.Name = "gccUpfrontRebate"
        Me.gccUpfrontRebate.Visible = True
        Me.gccUpfrontRebate.VisibleIndex = 33
        Me.gccUpfrontRebate.Width = 94
        '
        'gccBankChargesAmt
        '
        Me.gccBankChargesAmt.Caption = "Bank Charges"
        Me.gccBankChargesAmt.FieldName = "BankCharges"
        Me.gccBankChargesAmt.MinWidth = 24
        Me.gccBankChargesAmt.Name = "gccBankChargesAmt"
        Me.gccBankChargesAmt.Visible = True
        Me.gccBankChargesAmt.VisibleIndex = 21
        Me.gccBankChargesAmt.Width = 87
        '
        'gccGSTAmount
        '
        Me.gccGSTAmount.Caption = "GST Amount"
        Me.gccGSTAmount.FieldName = "GSTAmount"
        Me.gccGSTAmount.MinWidth = 25
        Me.gccGSTAmount.Name = "gccGSTAmount"
        Me.gccGSTAmount.Visible = True
        Me.gccGSTAmount.VisibleIndex = 28
        Me.gccGSTAmount.Width = 94
        '
        'gccBaseCommRate
        '
        Me.gccBaseCommRate.Caption = "Base Comm Rate"
        Me.gccBaseCommRate.FieldName = "BaseCommRate"
        Me.gccBaseCommRate.MinWidth = 25
        Me.gccBaseCommRate.Name = "gccBaseCommRate"
        Me.gccBaseCommRate.Visible = True
        Me.gccBaseCommRate.VisibleIndex = 29
        Me.gccBaseCommRate.Width = 94
        '
        'gccBaseCommAmt
        '
        Me.gccBaseCommAmt.Caption = "Base Comm Amt"
        Me.gccBaseCommAmt.FieldName = "BaseCommAmt"
        Me.gccBaseCommAmt.MinWidth = 25
        Me.gccBaseCommAmt.Name = "gccBaseCommAmt"
        Me.gccBaseCommAmt.Visible = True
        Me.gccBaseCommAmt.VisibleIndex = 30
        Me.gccBaseCommAmt.Width = 94
        '
        'gccCpgCommAmt
        '
        Me.gccCpgCommAmt.Caption = "Campaign Comm Amt"
        Me.gccCpgCommAmt.FieldName = "CpgCommAmt"
        Me.gccCpgCommAmt.MinWidth = 25
        Me.gccCpgCommAmt.Name = "gccCpgCommAmt"
        Me.gccCpgCommAmt.Visible = True
        Me.gccCpgCommAmt.VisibleIndex = 32
        Me.gccCpgCommAmt.Width = 94
        '
        'gccCommAdj
        '
        Me.gccCommAdj.Caption = "Comm Adjust"
        Me.gccCommAdj.FieldName = "CommAdj"
        Me.gccCommAdj.MinWidth = 25
        Me.gccCommAdj.Name = "gccCommAdj"
        Me.gccCommAdj.Visible = True
        Me.gccCommAdj.VisibleIndex = 34
        Me.gccCommAdj.Width = 94
        '
        'gccSwitchFee
        '
        Me.gccSwitchFee.Caption = "Switch Fee"
        Me.gccSwitchFee.FieldName = "SwitchFee"
        Me.gccSwitchFee.MinWidth = 25
        Me.gccSwitchFee.Name = "gccSwitchFee"
        Me.gccSwitchFee.Visible = True
        Me.gccSwitchFee.VisibleIndex = 35
        Me.gccSwitchFee.Width = 94
        '
        'gccTransferFee
        '
        Me.gccTransferFee.Caption = "Transfer Fee"
        Me.gccTransferFee.FieldName = "TransferFee"
        Me.gccTransferFee.MinWidth = 25
        Me.gccTransferFee.Name = "gccTransferFee"
        Me.gccTransferFee.Visible = True
        Me.gccTransferFee.VisibleIndex = 36
        Me.gccTransferFee.Width = 94
        '
        'gccExchgRateSF
        '
        Me.gccExchgRateSF.Caption = "Exchange Rate"
        Me.gccExchgRateSF.FieldName = "ExchgRateSF"
        Me.gccExchgRateSF.MinWidth = 24
        Me.gccExchgRateSF.Name = "gccExchgRateSF"
        Me.gccExchgRateSF.OptionsColumn.AllowEdit = False
        Me.gccExchgRateSF.Visible = True
        Me.gccExchgRateSF.VisibleIndex = 40
        Me.gccExchgRateSF.Width = 87
        '
        'gccThirdPartyRefId
        '
        Me.gccThirdPartyRefId.Caption = "Third Party Ref Id"
        Me.gccThirdPartyRefId.FieldName = "ThirdPartyRefId"
        Me.gccThirdPartyRefId.MinWidth = 25
        Me.gccThirdPartyRefId.Name = "gccThirdPartyRefId"
        Me.gccThirdPartyRefId.Visible = True
        Me.gccThirdPartyRefId.VisibleIndex = 37
        Me.gccThirdPartyRefId.Width = 94
        '
        'gccEPFTransactionCode
        '
        Me.gccEPFTransactionCode.Caption = "EPF Transaction Code"
        Me.gccEPFTransactionCode.FieldName = "EPFTransactionCode"
        Me.gccEPFTransactionCode.MinWidth = 25
        Me.gccEPFTransactionCode.Name = "gccEPFTransactionCode"
        Me.gccEPFTransactionCode.Visible = True
        Me.gccEPFTransactionCode.VisibleIndex = 38
        Me.gccEPFTransactionCode.Width = 94
        '
        'gccReleaseControl
        '
        Me.gccReleaseControl.Caption = "Release Control"
        Me.gccReleaseControl.FieldName = "ReleaseControl"
        Me.gccReleaseControl.MinWidth = 25
        Me.gccReleaseControl.Name = "gccReleaseControl"
        Me.gccReleaseControl.Visible = True
        Me.gccReleaseControl.VisibleIndex = 39
        Me.gccReleaseControl.Width = 94
        '
        'gccFullRedemption
        '
        Me.gccFullRedemption.Caption = "Full Redemption"
        Me.gccFullRedemption.FieldName = "FullRedemption"
        Me.gccFullRedemption.MinWidth = 25
        Me.gccFullRedemption.Name = "gccFullRedemption"
        Me.gccFullRedemption.Visible = True
        Me.gccFullRedemption.VisibleIndex = 42
        Me.gccFullRedemption.Width = 94
        '
        'gccRemarks
        '
        Me.gccRemarks.Caption = "Remarks"
        Me.gccRemarks.FieldName = "Remarks"
        Me.gccRemarks.MinWidth = 24
        Me.gccRemarks.Name = "gccRemarks"
        Me.gccRemarks.Visible = True
        Me.gccRemarks.VisibleIndex = 27
        Me.gccRemarks.Width = 87
        '
        'gccExcludeCost
        '
        Me.gccExcludeCost.Caption = "Exclude Cost"
        Me.gccExcludeCost.FieldName = "ExcludeCost"
        Me.gccExcludeCost.MinWidth = 25
        Me.gccExcludeCost.Name = "gccExcludeCost"
        Me.gccExcludeCost.Visible = True
        Me.gccExcludeCost.VisibleIndex = 43
        Me.gccExcludeCost.Width = 94
        '
        'gccPRSContributeType
        '
        Me.gccPRSContributeType.Caption = "PRSContribute Type"
        Me.gccPRSContributeType.FieldName = "PRSContributeType"
        Me.gccPRSContributeType.MinWidth = 25
        Me.gccPRSContributeType.Name = "gccPRSContributeType"
        Me.gccPRSContributeType.Visible = True
        Me.gccPRSContributeType.VisibleIndex = 44
        Me.gccPRSContributeType.Width = 94
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.txtInsufficientCash)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(2, 375)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(418, 379)
        Me.Panel1.TabIndex = 3
        '
        'txtInsufficientCash
        '
        Me.txtInsufficientCash.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtInsufficientCash.Location = New System.Drawing.Point(0, 0)
        Me.txtInsufficientCash.Name = "txtInsufficientCash"
        Me.txtInsufficientCash.Size = New System.Drawing.Size(418, 379)
        Me.txtInsufficientCash.TabIndex = 0
        '
        'UcRPExternalUploadTrn
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Name = "UcRPExternalUploadTrn"
        Me.Size = New System.Drawing.Size(1471, 756)
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel1.ResumeLayout(False)
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.grpTransactionsUpload, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpTransactionsUpload.ResumeLayout(False)
        Me.PanelExcelUpload.ResumeLayout(False)
        Me.PanelExcelUpload.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.ButtonEditPath.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabC.ResumeLayout(False)
        Me.XtraTabPageUploadedTrns.ResumeLayout(False)
        CType(Me.gcUploaded, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvUploadedTrn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptDelete, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.txtInsufficientCash.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents SplitContainerControl1 As XtraEditors.SplitContainerControl
    Friend WithEvents grpTransactionsUpload As XtraEditors.GroupControl
    Friend WithEvents PanelExcelUpload As Panel
    Friend WithEvents BtnSave As XtraEditors.SimpleButton
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents LblUploadPath As XtraEditors.LabelControl
    Friend WithEvents ButtonEditPath As XtraEditors.ButtonEdit
    Friend WithEvents btnUploadNPreview As XtraEditors.SimpleButton
    Friend WithEvents LblStatus As XtraEditors.LabelControl
    Friend WithEvents XtraTabC As XtraTab.XtraTabControl
    Friend WithEvents XtraTabPageUploadedTrns As XtraTab.XtraTabPage
    Friend WithEvents gcUploaded As XtraGrid.GridControl
    Friend WithEvents gvUploadedTrn As XtraGrid.Views.Grid.GridView
    Friend WithEvents gccDelete As XtraGrid.Columns.GridColumn
    Friend WithEvents RptDelete As XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents gccOrderID As XtraGrid.Columns.GridColumn
    Friend WithEvents gccTrnCode As XtraGrid.Columns.GridColumn
    Friend WithEvents gccFundCode As XtraGrid.Columns.GridColumn
    Friend WithEvents gccStockCode As XtraGrid.Columns.GridColumn
    Friend WithEvents gccTradeDate As XtraGrid.Columns.GridColumn
    Friend WithEvents gccValueDate As XtraGrid.Columns.GridColumn
    Friend WithEvents gccSettleDate As XtraGrid.Columns.GridColumn
    Friend WithEvents gccCPCode As XtraGrid.Columns.GridColumn
    Friend WithEvents gccReconKey As XtraGrid.Columns.GridColumn
    Friend WithEvents gccOrderUnits As XtraGrid.Columns.GridColumn
    Friend WithEvents gccOrderProceed As XtraGrid.Columns.GridColumn
    Friend WithEvents gccTranPrice As XtraGrid.Columns.GridColumn
    Friend WithEvents gccTranUnit As XtraGrid.Columns.GridColumn
    Friend WithEvents gccGrossProceed As XtraGrid.Columns.GridColumn
    Friend WithEvents gccTranCost As XtraGrid.Columns.GridColumn
    Friend WithEvents gccNetProceed As XtraGrid.Columns.GridColumn
    Friend WithEvents gccUpfrontRate As XtraGrid.Columns.GridColumn
    Friend WithEvents gccUpfrontCharge As XtraGrid.Columns.GridColumn
    Friend WithEvents gccBankChargesAmt As XtraGrid.Columns.GridColumn
    Friend WithEvents gccExchgRateSF As XtraGrid.Columns.GridColumn
    Friend WithEvents gccRemarks As XtraGrid.Columns.GridColumn
    Friend WithEvents FolderBrowserDialog1 As FolderBrowserDialog
    Friend WithEvents gccAgentCode As XtraGrid.Columns.GridColumn
    Friend WithEvents gccCampaignCode As XtraGrid.Columns.GridColumn
    Friend WithEvents gccChargeCode As XtraGrid.Columns.GridColumn
    Friend WithEvents gccExpSettleDate As XtraGrid.Columns.GridColumn
    Friend WithEvents gccSettleMethod As XtraGrid.Columns.GridColumn
    Friend WithEvents gccBankAccountNo As XtraGrid.Columns.GridColumn
    Friend WithEvents gccGSTAmount As XtraGrid.Columns.GridColumn
    Friend WithEvents gccBaseCommRate As XtraGrid.Columns.GridColumn
    Friend WithEvents gccBaseCommAmt As XtraGrid.Columns.GridColumn
    Friend WithEvents gccCpgUpFrAmt As XtraGrid.Columns.GridColumn
    Friend WithEvents gccCpgCommAmt As XtraGrid.Columns.GridColumn
    Friend WithEvents gccUpfrontRebate As XtraGrid.Columns.GridColumn
    Friend WithEvents gccCommAdj As XtraGrid.Columns.GridColumn
    Friend WithEvents gccSwitchFee As XtraGrid.Columns.GridColumn
    Friend WithEvents gccTransferFee As XtraGrid.Columns.GridColumn
    Friend WithEvents gccThirdPartyRefId As XtraGrid.Columns.GridColumn
    Friend WithEvents gccEPFTransactionCode As XtraGrid.Columns.GridColumn
    Friend WithEvents gccReleaseControl As XtraGrid.Columns.GridColumn
    Friend WithEvents gccFullRedemption As XtraGrid.Columns.GridColumn
    Friend WithEvents gccExcludeCost As XtraGrid.Columns.GridColumn
    Friend WithEvents gccNetInvAmt As XtraGrid.Columns.GridColumn
    Friend WithEvents BtnGenUploadFile As XtraEditors.SimpleButton
    Friend WithEvents gccPRSContributeType As XtraGrid.Columns.GridColumn
    Friend WithEvents gccOrderCurr As XtraGrid.Columns.GridColumn
    Friend WithEvents lblCashCheckStatus As XtraEditors.LabelControl
    Friend WithEvents btnRunCashCheck As XtraEditors.SimpleButton
    Friend WithEvents Panel1 As Panel
    Friend WithEvents txtInsufficientCash As XtraEditors.MemoEdit
End Class
