<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormUTFRSPOrderProcess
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
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.grpTransactionsUpload = New DevExpress.XtraEditors.GroupControl()
        Me.PanelExcelUpload = New System.Windows.Forms.Panel()
        Me.btnSaveApi = New DevExpress.XtraEditors.SimpleButton()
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
        Me.gccFundName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFundPortfolioCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccUTFStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccRSPNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccRSPDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccRSPType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccPayRefNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccRegPayAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccPayCurr = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccBankAccNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSwiftCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccRSPChargePerc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccRSPChargeAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptDelete = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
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
        Me.SuspendLayout()
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl1.Margin = New System.Windows.Forms.Padding(4)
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
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1427, 652)
        Me.SplitContainerControl1.SplitterPosition = 332
        Me.SplitContainerControl1.TabIndex = 1
        '
        'grpTransactionsUpload
        '
        Me.grpTransactionsUpload.Controls.Add(Me.PanelExcelUpload)
        Me.grpTransactionsUpload.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpTransactionsUpload.Location = New System.Drawing.Point(0, 0)
        Me.grpTransactionsUpload.Margin = New System.Windows.Forms.Padding(4)
        Me.grpTransactionsUpload.Name = "grpTransactionsUpload"
        Me.grpTransactionsUpload.Size = New System.Drawing.Size(332, 652)
        Me.grpTransactionsUpload.TabIndex = 5
        Me.grpTransactionsUpload.Text = "grpTransactionsUpload"
        '
        'PanelExcelUpload
        '
        Me.PanelExcelUpload.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelExcelUpload.Controls.Add(Me.btnSaveApi)
        Me.PanelExcelUpload.Controls.Add(Me.BtnSave)
        Me.PanelExcelUpload.Controls.Add(Me.TableLayoutPanel1)
        Me.PanelExcelUpload.Controls.Add(Me.btnUploadNPreview)
        Me.PanelExcelUpload.Controls.Add(Me.LblStatus)
        Me.PanelExcelUpload.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelExcelUpload.Location = New System.Drawing.Point(2, 28)
        Me.PanelExcelUpload.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelExcelUpload.Name = "PanelExcelUpload"
        Me.PanelExcelUpload.Size = New System.Drawing.Size(328, 622)
        Me.PanelExcelUpload.TabIndex = 2
        '
        'btnSaveApi
        '
        Me.btnSaveApi.ImageOptions.Image = My.Resources.Resources.Fendaren_Satelite
        Me.btnSaveApi.Location = New System.Drawing.Point(19, 252)
        Me.btnSaveApi.Margin = New System.Windows.Forms.Padding(4, 1, 4, 1)
        Me.btnSaveApi.Name = "btnSaveApi"
        Me.btnSaveApi.Size = New System.Drawing.Size(173, 38)
        ToolTipTitleItem1.Text = "Send"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Click to Send API to UW"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.btnSaveApi.SuperTip = SuperToolTip1
        Me.btnSaveApi.TabIndex = 72
        Me.btnSaveApi.Text = "btnSendApi"
        '
        'BtnSave
        '
        Me.BtnSave.ImageOptions.Image = My.Resources.Resources.Fendaren_Save
        Me.BtnSave.Location = New System.Drawing.Point(19, 182)
        Me.BtnSave.Margin = New System.Windows.Forms.Padding(4, 1, 4, 1)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(173, 38)
        ToolTipTitleItem2.Text = "Approve"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Click to Save Transactions to database"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.BtnSave.SuperTip = SuperToolTip2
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
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 38.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(302, 28)
        Me.TableLayoutPanel1.TabIndex = 70
        '
        'LblUploadPath
        '
        Me.LblUploadPath.Location = New System.Drawing.Point(4, 4)
        Me.LblUploadPath.Margin = New System.Windows.Forms.Padding(4)
        Me.LblUploadPath.Name = "LblUploadPath"
        Me.LblUploadPath.Size = New System.Drawing.Size(80, 16)
        Me.LblUploadPath.TabIndex = 61
        Me.LblUploadPath.Text = "LblUploadPath"
        '
        'ButtonEditPath
        '
        Me.ButtonEditPath.Location = New System.Drawing.Point(96, 4)
        Me.ButtonEditPath.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonEditPath.Name = "ButtonEditPath"
        Me.ButtonEditPath.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ButtonEditPath.Size = New System.Drawing.Size(202, 22)
        Me.ButtonEditPath.TabIndex = 69
        '
        'btnUploadNPreview
        '
        Me.btnUploadNPreview.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUploadNPreview.ImageOptions.Image = My.Resources.Resources.IconUpload32
        Me.btnUploadNPreview.Location = New System.Drawing.Point(16, 91)
        Me.btnUploadNPreview.Margin = New System.Windows.Forms.Padding(4, 1, 4, 1)
        Me.btnUploadNPreview.Name = "btnUploadNPreview"
        Me.btnUploadNPreview.Size = New System.Drawing.Size(173, 38)
        ToolTipTitleItem3.Text = "Approve"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Click to Approve Transactions"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.btnUploadNPreview.SuperTip = SuperToolTip3
        Me.btnUploadNPreview.TabIndex = 9
        Me.btnUploadNPreview.Text = "btnUploadNPreview"
        '
        'LblStatus
        '
        Me.LblStatus.Location = New System.Drawing.Point(19, 149)
        Me.LblStatus.Margin = New System.Windows.Forms.Padding(4)
        Me.LblStatus.Name = "LblStatus"
        Me.LblStatus.Size = New System.Drawing.Size(62, 16)
        Me.LblStatus.TabIndex = 64
        Me.LblStatus.Text = "Uploaded: "
        '
        'XtraTabC
        '
        Me.XtraTabC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabC.Location = New System.Drawing.Point(0, 0)
        Me.XtraTabC.Margin = New System.Windows.Forms.Padding(4)
        Me.XtraTabC.Name = "XtraTabC"
        Me.XtraTabC.SelectedTabPage = Me.XtraTabPageUploadedTrns
        Me.XtraTabC.Size = New System.Drawing.Size(1083, 652)
        Me.XtraTabC.TabIndex = 67
        Me.XtraTabC.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPageUploadedTrns})
        '
        'XtraTabPageUploadedTrns
        '
        Me.XtraTabPageUploadedTrns.Appearance.PageClient.BackColor = System.Drawing.Color.WhiteSmoke
        Me.XtraTabPageUploadedTrns.Appearance.PageClient.Options.UseBackColor = True
        Me.XtraTabPageUploadedTrns.Controls.Add(Me.gcUploaded)
        Me.XtraTabPageUploadedTrns.Margin = New System.Windows.Forms.Padding(4)
        Me.XtraTabPageUploadedTrns.Name = "XtraTabPageUploadedTrns"
        Me.XtraTabPageUploadedTrns.Size = New System.Drawing.Size(1081, 624)
        Me.XtraTabPageUploadedTrns.Text = "Uploaded Transaction(s)"
        '
        'gcUploaded
        '
        Me.gcUploaded.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcUploaded.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4)
        Me.gcUploaded.Location = New System.Drawing.Point(0, 0)
        Me.gcUploaded.MainView = Me.gvUploadedTrn
        Me.gcUploaded.Margin = New System.Windows.Forms.Padding(4)
        Me.gcUploaded.Name = "gcUploaded"
        Me.gcUploaded.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RptDelete})
        Me.gcUploaded.Size = New System.Drawing.Size(1081, 624)
        Me.gcUploaded.TabIndex = 5
        Me.gcUploaded.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvUploadedTrn})
        '
        'gvUploadedTrn
        '
        Me.gvUploadedTrn.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gvUploadedTrn.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.gvUploadedTrn.Appearance.EvenRow.BackColor = System.Drawing.Color.Azure
        Me.gvUploadedTrn.Appearance.EvenRow.Options.UseBackColor = True
        Me.gvUploadedTrn.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccFundName, Me.gccFundPortfolioCode, Me.gccUTFStockCode, Me.gccRSPNo, Me.gccRSPDate, Me.gccRSPType, Me.gccPayRefNo, Me.gccRegPayAmt, Me.gccPayCurr, Me.gccBankAccNo, Me.gccSwiftCode, Me.gccStatus, Me.gccRSPChargePerc, Me.gccRSPChargeAmt})
        Me.gvUploadedTrn.DetailHeight = 431
        Me.gvUploadedTrn.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1})
        Me.gvUploadedTrn.GridControl = Me.gcUploaded
        Me.gvUploadedTrn.Name = "gvUploadedTrn"
        Me.gvUploadedTrn.OptionsCustomization.AllowGroup = False
        Me.gvUploadedTrn.OptionsEditForm.PopupEditFormWidth = 933
        Me.gvUploadedTrn.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvUploadedTrn.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvUploadedTrn.OptionsView.ColumnAutoWidth = False
        Me.gvUploadedTrn.OptionsView.ShowFooter = True
        Me.gvUploadedTrn.OptionsView.ShowGroupPanel = False
        '
        'gccFundName
        '
        Me.gccFundName.Caption = "Fund Name"
        Me.gccFundName.FieldName = "FundName"
        Me.gccFundName.MinWidth = 24
        Me.gccFundName.Name = "gccFundName"
        Me.gccFundName.OptionsColumn.AllowEdit = False
        Me.gccFundName.Visible = True
        Me.gccFundName.VisibleIndex = 0
        Me.gccFundName.Width = 87
        '
        'gccFundPortfolioCode
        '
        Me.gccFundPortfolioCode.Caption = "Fund Portfolio Code"
        Me.gccFundPortfolioCode.FieldName = "qFundPortfolioCode"
        Me.gccFundPortfolioCode.MinWidth = 23
        Me.gccFundPortfolioCode.Name = "gccFundPortfolioCode"
        Me.gccFundPortfolioCode.OptionsColumn.AllowEdit = False
        Me.gccFundPortfolioCode.Visible = True
        Me.gccFundPortfolioCode.VisibleIndex = 1
        Me.gccFundPortfolioCode.Width = 87
        '
        'gccUTFStockCode
        '
        Me.gccUTFStockCode.Caption = "UTF Stock Code"
        Me.gccUTFStockCode.FieldName = "qUTFStockCode"
        Me.gccUTFStockCode.MinWidth = 23
        Me.gccUTFStockCode.Name = "gccUTFStockCode"
        Me.gccUTFStockCode.OptionsColumn.AllowEdit = False
        Me.gccUTFStockCode.Visible = True
        Me.gccUTFStockCode.VisibleIndex = 2
        Me.gccUTFStockCode.Width = 87
        '
        'gccRSPNo
        '
        Me.gccRSPNo.Caption = "RSP No"
        Me.gccRSPNo.FieldName = "RSPNo"
        Me.gccRSPNo.MinWidth = 23
        Me.gccRSPNo.Name = "gccRSPNo"
        Me.gccRSPNo.OptionsColumn.AllowEdit = False
        Me.gccRSPNo.Visible = True
        Me.gccRSPNo.VisibleIndex = 3
        Me.gccRSPNo.Width = 87
        '
        'gccRSPDate
        '
        Me.gccRSPDate.Caption = "RSP Date"
        Me.gccRSPDate.FieldName = "RSPDate"
        Me.gccRSPDate.MinWidth = 23
        Me.gccRSPDate.Name = "gccRSPDate"
        Me.gccRSPDate.OptionsColumn.AllowEdit = False
        Me.gccRSPDate.Visible = True
        Me.gccRSPDate.VisibleIndex = 4
        Me.gccRSPDate.Width = 87
        '
        'gccRSPType
        '
        Me.gccRSPType.Caption = "RSP Type"
        Me.gccRSPType.FieldName = "RSPType"
        Me.gccRSPType.MinWidth = 23
        Me.gccRSPType.Name = "gccRSPType"
        Me.gccRSPType.OptionsColumn.AllowEdit = False
        Me.gccRSPType.Visible = True
        Me.gccRSPType.VisibleIndex = 5
        Me.gccRSPType.Width = 87
        '
        'gccPayRefNo
        '
        Me.gccPayRefNo.Caption = "Reference No"
        Me.gccPayRefNo.FieldName = "PayRefNo"
        Me.gccPayRefNo.MinWidth = 24
        Me.gccPayRefNo.Name = "gccPayRefNo"
        Me.gccPayRefNo.OptionsColumn.AllowEdit = False
        Me.gccPayRefNo.Visible = True
        Me.gccPayRefNo.VisibleIndex = 6
        Me.gccPayRefNo.Width = 94
        '
        'gccRegPayAmt
        '
        Me.gccRegPayAmt.Caption = "Amount"
        Me.gccRegPayAmt.FieldName = "RegPayAmt"
        Me.gccRegPayAmt.MinWidth = 24
        Me.gccRegPayAmt.Name = "gccRegPayAmt"
        Me.gccRegPayAmt.OptionsColumn.AllowEdit = False
        Me.gccRegPayAmt.Visible = True
        Me.gccRegPayAmt.VisibleIndex = 7
        Me.gccRegPayAmt.Width = 94
        '
        'gccPayCurr
        '
        Me.gccPayCurr.Caption = "Currency"
        Me.gccPayCurr.FieldName = "PayCurr"
        Me.gccPayCurr.MinWidth = 24
        Me.gccPayCurr.Name = "gccPayCurr"
        Me.gccPayCurr.OptionsColumn.AllowEdit = False
        Me.gccPayCurr.Visible = True
        Me.gccPayCurr.VisibleIndex = 8
        Me.gccPayCurr.Width = 87
        '
        'gccBankAccNo
        '
        Me.gccBankAccNo.Caption = "Bank Account No"
        Me.gccBankAccNo.FieldName = "qBankAccNo"
        Me.gccBankAccNo.MinWidth = 24
        Me.gccBankAccNo.Name = "gccBankAccNo"
        Me.gccBankAccNo.OptionsColumn.AllowEdit = False
        Me.gccBankAccNo.Visible = True
        Me.gccBankAccNo.VisibleIndex = 9
        Me.gccBankAccNo.Width = 87
        '
        'gccSwiftCode
        '
        Me.gccSwiftCode.Caption = "Swift Code"
        Me.gccSwiftCode.FieldName = "SwiftCode"
        Me.gccSwiftCode.MinWidth = 24
        Me.gccSwiftCode.Name = "gccSwiftCode"
        Me.gccSwiftCode.OptionsColumn.AllowEdit = False
        Me.gccSwiftCode.Visible = True
        Me.gccSwiftCode.VisibleIndex = 10
        Me.gccSwiftCode.Width = 94
        '
        'gccStatus
        '
        Me.gccStatus.Caption = "Status"
        Me.gccStatus.FieldName = "Status"
        Me.gccStatus.MinWidth = 24
        Me.gccStatus.Name = "gccStatus"
        Me.gccStatus.OptionsColumn.AllowEdit = False
        Me.gccStatus.Visible = True
        Me.gccStatus.VisibleIndex = 11
        Me.gccStatus.Width = 94
        '
        'gccRSPChargePerc
        '
        Me.gccRSPChargePerc.Caption = "RSP Charge Percentage"
        Me.gccRSPChargePerc.FieldName = "RSPChargePerc"
        Me.gccRSPChargePerc.MinWidth = 23
        Me.gccRSPChargePerc.Name = "gccRSPChargePerc"
        Me.gccRSPChargePerc.OptionsColumn.AllowEdit = False
        Me.gccRSPChargePerc.Visible = True
        Me.gccRSPChargePerc.VisibleIndex = 12
        Me.gccRSPChargePerc.Width = 87
        '
        'gccRSPChargeAmt
        '
        Me.gccRSPChargeAmt.Caption = "RSP Charge Amount"
        Me.gccRSPChargeAmt.FieldName = "RSPChargeAmt"
        Me.gccRSPChargeAmt.MinWidth = 23
        Me.gccRSPChargeAmt.Name = "gccRSPChargeAmt"
        Me.gccRSPChargeAmt.OptionsColumn.AllowEdit = False
        Me.gccRSPChargeAmt.Visible = True
        Me.gccRSPChargeAmt.VisibleIndex = 13
        Me.gccRSPChargeAmt.Width = 87
        '
        'RptDelete
        '
        Me.RptDelete.AutoHeight = False
        Me.RptDelete.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Right)})
        Me.RptDelete.Name = "RptDelete"
        Me.RptDelete.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'FormUTFRSPOrderProcess
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1427, 652)
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "FormUTFRSPOrderProcess"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormUTFRSPOrderProcess"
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
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FolderBrowserDialog1 As FolderBrowserDialog
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents grpTransactionsUpload As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelExcelUpload As Panel
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents LblUploadPath As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ButtonEditPath As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents btnUploadNPreview As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LblStatus As DevExpress.XtraEditors.LabelControl
    Friend WithEvents XtraTabC As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPageUploadedTrns As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents gcUploaded As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvUploadedTrn As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RptDelete As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents gccFundName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccPayRefNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccRegPayAmt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccPayCurr As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccBankAccNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccSwiftCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccRSPType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccUTFStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFundPortfolioCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccRSPNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccRSPDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccRSPChargePerc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccRSPChargeAmt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnSaveApi As DevExpress.XtraEditors.SimpleButton
End Class
