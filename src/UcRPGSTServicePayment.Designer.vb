Partial Class UcRPGSTServicePayment
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRPGSTServicePayment))
        Me.gcGSTServicePayment = New DevExpress.XtraEditors.GroupControl()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraScrollableControl2 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.PanelControl7 = New DevExpress.XtraEditors.PanelControl()
        Me.GCMainTabGST = New DevExpress.XtraGrid.GridControl()
        Me.GvMainGST = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gcTBDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcGLCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcMainFund = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcCurrCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcMainGSTAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcMainGSTAmtEdit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCalcEdit5 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.gcMainServAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcMainServAmtEdit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCalcEdit6 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.gcMainRemark = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcColDelete = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemButtonEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.gcServ = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcGST = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCalcEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.RepositoryItemCalcEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.pcDefaultRemark = New DevExpress.XtraEditors.PanelControl()
        Me.lblAllRemark = New DevExpress.XtraEditors.LabelControl()
        Me.txtDefaultRemark = New DevExpress.XtraEditors.MemoEdit()
        Me.btnDefaultRmk = New DevExpress.XtraEditors.SimpleButton()
        Me.pcButton = New DevExpress.XtraEditors.PanelControl()
        Me.lblMainDate = New DevExpress.XtraEditors.LabelControl()
        Me.btnMainList = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbMainPmtType = New FendarenControls.FendarenLookUpEdit()
        Me.dtMainMonth = New DevExpress.XtraEditors.DateEdit()
        Me.lblMainPmtType = New DevExpress.XtraEditors.LabelControl()
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.rgMainStatus = New DevExpress.XtraEditors.RadioGroup()
        Me.btnMainSave = New DevExpress.XtraEditors.SimpleButton()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.PanelControl8 = New DevExpress.XtraEditors.PanelControl()
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.gcGSTListing = New DevExpress.XtraEditors.GroupControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.GCGstPmtTrn = New DevExpress.XtraGrid.GridControl()
        Me.GvGSTPmtTrn = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GcSelect = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcFund = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcCPCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcInvNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcPayDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcSettCurr = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcServAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.GcGSTAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCalcEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.GcPmtType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcTaxCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcRecType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcRemark = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcEntryDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcCancelDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcUploadDesc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcOriginalInv = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcUpload = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcCPGSTNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cmbCurr = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.cmbPmtType = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.cmbPmtRecType = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.cmbTaxCode = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.cmbCP = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.pcButtonBottom = New DevExpress.XtraEditors.PanelControl()
        Me.btnEdit = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNewEntry = New DevExpress.XtraEditors.SimpleButton()
        Me.btnUpload = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCrDRNote = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.lblReminder = New DevExpress.XtraEditors.LabelControl()
        Me.chkAllSelect = New DevExpress.XtraEditors.CheckEdit()
        Me.lblSubStatus = New DevExpress.XtraEditors.LabelControl()
        Me.RgrpSubStatus = New DevExpress.XtraEditors.RadioGroup()
        Me.lblSubDateUntil = New DevExpress.XtraEditors.LabelControl()
        Me.lblSubDateFrom = New DevExpress.XtraEditors.LabelControl()
        Me.dtSubEndDate = New DevExpress.XtraEditors.DateEdit()
        Me.dtSubDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblSubDate = New DevExpress.XtraEditors.LabelControl()
        Me.btnSubClear = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSubSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbSubListFund = New FendarenControls.FendarenLookUpEdit()
        Me.lblSubListFund = New DevExpress.XtraEditors.LabelControl()
        Me.SplitterControl1 = New DevExpress.XtraEditors.SplitterControl()
        Me.dvpMainList = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        CType(Me.gcGSTServicePayment, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcGSTServicePayment.SuspendLayout()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        Me.XtraScrollableControl2.SuspendLayout()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl7.SuspendLayout()
        CType(Me.GCMainTabGST, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GvMainGST, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.pcDefaultRemark, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcDefaultRemark.SuspendLayout()
        CType(Me.txtDefaultRemark.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcButton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcButton.SuspendLayout()
        CType(Me.cmbMainPmtType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtMainMonth.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtMainMonth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.rgMainStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.PanelControl8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl8.SuspendLayout()
        Me.XtraScrollableControl1.SuspendLayout()
        CType(Me.gcGSTListing, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcGSTListing.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.GCGstPmtTrn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GvGSTPmtTrn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCurr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPmtType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPmtRecType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTaxCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcButtonBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcButtonBottom.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.chkAllSelect.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RgrpSubStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtSubEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtSubEndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtSubDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtSubDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSubListFund.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpMainList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gcGSTServicePayment
        '
        Me.gcGSTServicePayment.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcGSTServicePayment.Appearance.Options.UseFont = True
        Me.gcGSTServicePayment.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcGSTServicePayment.AppearanceCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.gcGSTServicePayment.AppearanceCaption.Options.UseFont = True
        Me.gcGSTServicePayment.AppearanceCaption.Options.UseForeColor = True
        Me.gcGSTServicePayment.Controls.Add(Me.XtraTabControl1)
        Me.gcGSTServicePayment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcGSTServicePayment.Location = New System.Drawing.Point(0, 0)
        Me.gcGSTServicePayment.Name = "gcGSTServicePayment"
        Me.gcGSTServicePayment.Size = New System.Drawing.Size(1079, 499)
        Me.gcGSTServicePayment.TabIndex = 0
        Me.gcGSTServicePayment.Text = "gcGSTServicePayment"
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.Location = New System.Drawing.Point(2, 20)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(1075, 477)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.XtraScrollableControl2)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(1069, 449)
        Me.XtraTabPage1.Text = "XtraTabPage1"
        '
        'XtraScrollableControl2
        '
        Me.XtraScrollableControl2.Controls.Add(Me.PanelControl7)
        Me.XtraScrollableControl2.Controls.Add(Me.PanelControl5)
        Me.XtraScrollableControl2.Controls.Add(Me.PanelControl6)
        Me.XtraScrollableControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl2.Location = New System.Drawing.Point(0, 0)
        Me.XtraScrollableControl2.Name = "XtraScrollableControl2"
        Me.XtraScrollableControl2.Size = New System.Drawing.Size(1069, 449)
        Me.XtraScrollableControl2.TabIndex = 3
        '
        'PanelControl7
        '
        Me.PanelControl7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl7.Controls.Add(Me.GCMainTabGST)
        Me.PanelControl7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl7.Location = New System.Drawing.Point(0, 90)
        Me.PanelControl7.Name = "PanelControl7"
        Me.PanelControl7.Size = New System.Drawing.Size(1069, 284)
        Me.PanelControl7.TabIndex = 3
        '
        'GCMainTabGST
        '
        Me.GCMainTabGST.Cursor = System.Windows.Forms.Cursors.Default
        Me.GCMainTabGST.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GCMainTabGST.Location = New System.Drawing.Point(0, 0)
        Me.GCMainTabGST.MainView = Me.GvMainGST
        Me.GCMainTabGST.Name = "GCMainTabGST"
        Me.GCMainTabGST.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit3, Me.RepositoryItemCalcEdit4, Me.RepositoryItemCalcEdit5, Me.RepositoryItemCalcEdit6, Me.RepositoryItemButtonEdit1})
        Me.GCMainTabGST.Size = New System.Drawing.Size(1069, 284)
        Me.GCMainTabGST.TabIndex = 6
        Me.GCMainTabGST.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GvMainGST})
        '
        'GvMainGST
        '
        Me.GvMainGST.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gcTBDate, Me.gcGLCode, Me.gcMainFund, Me.gcCurrCode, Me.gcMainGSTAmt, Me.gcMainGSTAmtEdit, Me.gcMainServAmt, Me.gcMainServAmtEdit, Me.gcMainRemark, Me.gcColDelete, Me.gcServ, Me.gcGST})
        Me.GvMainGST.GridControl = Me.GCMainTabGST
        Me.GvMainGST.Name = "GvMainGST"
        Me.GvMainGST.OptionsView.ColumnAutoWidth = False
        Me.GvMainGST.OptionsView.ShowGroupPanel = False
        '
        'gcTBDate
        '
        Me.gcTBDate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcTBDate.AppearanceHeader.Options.UseFont = True
        Me.gcTBDate.Caption = "gcTBDate"
        Me.gcTBDate.FieldName = "TBDate"
        Me.gcTBDate.Name = "gcTBDate"
        Me.gcTBDate.OptionsColumn.AllowEdit = False
        Me.gcTBDate.Visible = True
        Me.gcTBDate.VisibleIndex = 1
        Me.gcTBDate.Width = 112
        '
        'gcGLCode
        '
        Me.gcGLCode.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcGLCode.AppearanceHeader.Options.UseFont = True
        Me.gcGLCode.Caption = "gcGLCode"
        Me.gcGLCode.FieldName = "GLCode"
        Me.gcGLCode.Name = "gcGLCode"
        Me.gcGLCode.OptionsColumn.AllowEdit = False
        Me.gcGLCode.Visible = True
        Me.gcGLCode.VisibleIndex = 2
        Me.gcGLCode.Width = 112
        '
        'gcMainFund
        '
        Me.gcMainFund.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcMainFund.AppearanceHeader.Options.UseFont = True
        Me.gcMainFund.Caption = "gcMainFund"
        Me.gcMainFund.FieldName = "qFundCode"
        Me.gcMainFund.Name = "gcMainFund"
        Me.gcMainFund.OptionsColumn.AllowEdit = False
        Me.gcMainFund.Visible = True
        Me.gcMainFund.VisibleIndex = 3
        Me.gcMainFund.Width = 112
        '
        'gcCurrCode
        '
        Me.gcCurrCode.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcCurrCode.AppearanceHeader.Options.UseFont = True
        Me.gcCurrCode.Caption = "gcCurrCode"
        Me.gcCurrCode.FieldName = "qCurrencyCode"
        Me.gcCurrCode.Name = "gcCurrCode"
        Me.gcCurrCode.OptionsColumn.AllowEdit = False
        Me.gcCurrCode.Visible = True
        Me.gcCurrCode.VisibleIndex = 4
        Me.gcCurrCode.Width = 112
        '
        'gcMainGSTAmt
        '
        Me.gcMainGSTAmt.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.gcMainGSTAmt.AppearanceHeader.Options.UseFont = True
        Me.gcMainGSTAmt.Caption = "gcMainGSTAmt"
        Me.gcMainGSTAmt.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.gcMainGSTAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcMainGSTAmt.FieldName = "GSTAmt"
        Me.gcMainGSTAmt.Name = "gcMainGSTAmt"
        Me.gcMainGSTAmt.OptionsColumn.AllowEdit = False
        Me.gcMainGSTAmt.Width = 112
        '
        'gcMainGSTAmtEdit
        '
        Me.gcMainGSTAmtEdit.AppearanceCell.BackColor = System.Drawing.Color.LightGreen
        Me.gcMainGSTAmtEdit.AppearanceCell.Options.UseBackColor = True
        Me.gcMainGSTAmtEdit.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcMainGSTAmtEdit.AppearanceHeader.Options.UseFont = True
        Me.gcMainGSTAmtEdit.Caption = "gcMainGSTAmtEdit"
        Me.gcMainGSTAmtEdit.ColumnEdit = Me.RepositoryItemCalcEdit5
        Me.gcMainGSTAmtEdit.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.gcMainGSTAmtEdit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcMainGSTAmtEdit.FieldName = "ActualGST"
        Me.gcMainGSTAmtEdit.Name = "gcMainGSTAmtEdit"
        Me.gcMainGSTAmtEdit.Visible = True
        Me.gcMainGSTAmtEdit.VisibleIndex = 6
        Me.gcMainGSTAmtEdit.Width = 112
        '
        'RepositoryItemCalcEdit5
        '
        Me.RepositoryItemCalcEdit5.AutoHeight = False
        Me.RepositoryItemCalcEdit5.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit5.Name = "RepositoryItemCalcEdit5"
        '
        'gcMainServAmt
        '
        Me.gcMainServAmt.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.gcMainServAmt.AppearanceHeader.Options.UseFont = True
        Me.gcMainServAmt.Caption = "gcMainServAmt"
        Me.gcMainServAmt.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.gcMainServAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcMainServAmt.FieldName = "ServAmt"
        Me.gcMainServAmt.Name = "gcMainServAmt"
        Me.gcMainServAmt.OptionsColumn.AllowEdit = False
        Me.gcMainServAmt.Width = 112
        '
        'gcMainServAmtEdit
        '
        Me.gcMainServAmtEdit.AppearanceCell.BackColor = System.Drawing.Color.LightGreen
        Me.gcMainServAmtEdit.AppearanceCell.Options.UseBackColor = True
        Me.gcMainServAmtEdit.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcMainServAmtEdit.AppearanceHeader.Options.UseFont = True
        Me.gcMainServAmtEdit.Caption = "gcMainServAmtEdit"
        Me.gcMainServAmtEdit.ColumnEdit = Me.RepositoryItemCalcEdit6
        Me.gcMainServAmtEdit.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.gcMainServAmtEdit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcMainServAmtEdit.FieldName = "ActualServ"
        Me.gcMainServAmtEdit.Name = "gcMainServAmtEdit"
        Me.gcMainServAmtEdit.Visible = True
        Me.gcMainServAmtEdit.VisibleIndex = 8
        Me.gcMainServAmtEdit.Width = 112
        '
        'RepositoryItemCalcEdit6
        '
        Me.RepositoryItemCalcEdit6.AutoHeight = False
        Me.RepositoryItemCalcEdit6.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit6.Name = "RepositoryItemCalcEdit6"
        '
        'gcMainRemark
        '
        Me.gcMainRemark.AppearanceCell.BackColor = System.Drawing.Color.LightGreen
        Me.gcMainRemark.AppearanceCell.Options.UseBackColor = True
        Me.gcMainRemark.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcMainRemark.AppearanceHeader.Options.UseFont = True
        Me.gcMainRemark.Caption = "gcMainRemark"
        Me.gcMainRemark.FieldName = "Remark"
        Me.gcMainRemark.Name = "gcMainRemark"
        Me.gcMainRemark.OptionsColumn.FixedWidth = True
        Me.gcMainRemark.Visible = True
        Me.gcMainRemark.VisibleIndex = 9
        Me.gcMainRemark.Width = 300
        '
        'gcColDelete
        '
        Me.gcColDelete.ColumnEdit = Me.RepositoryItemButtonEdit1
        Me.gcColDelete.Name = "gcColDelete"
        Me.gcColDelete.OptionsColumn.FixedWidth = True
        Me.gcColDelete.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
        Me.gcColDelete.Visible = True
        Me.gcColDelete.VisibleIndex = 0
        Me.gcColDelete.Width = 30
        '
        'RepositoryItemButtonEdit1
        '
        Me.RepositoryItemButtonEdit1.AutoHeight = False
        EditorButtonImageOptions1.EnableTransparency = False
        EditorButtonImageOptions1.Image = My.Resources.Resources.Fendaren_Delete_S
        ToolTipTitleItem1.Text = "Delte"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Click to delete selected row"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.RepositoryItemButtonEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", 20, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, SuperToolTip1)})
        Me.RepositoryItemButtonEdit1.Name = "RepositoryItemButtonEdit1"
        '
        'gcServ
        '
        Me.gcServ.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcServ.AppearanceHeader.Options.UseFont = True
        Me.gcServ.Caption = "gcServ"
        Me.gcServ.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.gcServ.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcServ.FieldName = "Serv"
        Me.gcServ.Name = "gcServ"
        Me.gcServ.OptionsColumn.AllowEdit = False
        Me.gcServ.OptionsColumn.FixedWidth = True
        Me.gcServ.Visible = True
        Me.gcServ.VisibleIndex = 7
        Me.gcServ.Width = 120
        '
        'gcGST
        '
        Me.gcGST.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcGST.AppearanceHeader.Options.UseFont = True
        Me.gcGST.Caption = "gcGST"
        Me.gcGST.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.gcGST.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcGST.FieldName = "GST"
        Me.gcGST.Name = "gcGST"
        Me.gcGST.OptionsColumn.AllowEdit = False
        Me.gcGST.OptionsColumn.FixedWidth = True
        Me.gcGST.Visible = True
        Me.gcGST.VisibleIndex = 5
        Me.gcGST.Width = 120
        '
        'RepositoryItemCalcEdit3
        '
        Me.RepositoryItemCalcEdit3.AutoHeight = False
        Me.RepositoryItemCalcEdit3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit3.Name = "RepositoryItemCalcEdit3"
        '
        'RepositoryItemCalcEdit4
        '
        Me.RepositoryItemCalcEdit4.AutoHeight = False
        Me.RepositoryItemCalcEdit4.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit4.Name = "RepositoryItemCalcEdit4"
        '
        'PanelControl5
        '
        Me.PanelControl5.Controls.Add(Me.pcDefaultRemark)
        Me.PanelControl5.Controls.Add(Me.pcButton)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl5.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(1069, 90)
        Me.PanelControl5.TabIndex = 1
        '
        'pcDefaultRemark
        '
        Me.pcDefaultRemark.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pcDefaultRemark.Controls.Add(Me.lblAllRemark)
        Me.pcDefaultRemark.Controls.Add(Me.txtDefaultRemark)
        Me.pcDefaultRemark.Controls.Add(Me.btnDefaultRmk)
        Me.pcDefaultRemark.Dock = System.Windows.Forms.DockStyle.Left
        Me.pcDefaultRemark.Location = New System.Drawing.Point(536, 2)
        Me.pcDefaultRemark.Name = "pcDefaultRemark"
        Me.pcDefaultRemark.Size = New System.Drawing.Size(546, 86)
        Me.pcDefaultRemark.TabIndex = 2598750
        '
        'lblAllRemark
        '
        Me.lblAllRemark.Location = New System.Drawing.Point(16, 29)
        Me.lblAllRemark.Name = "lblAllRemark"
        Me.lblAllRemark.Size = New System.Drawing.Size(57, 13)
        Me.lblAllRemark.TabIndex = 2598748
        Me.lblAllRemark.Text = "lblAllRemark"
        '
        'txtDefaultRemark
        '
        Me.txtDefaultRemark.Location = New System.Drawing.Point(102, 21)
        Me.txtDefaultRemark.Name = "txtDefaultRemark"
        Me.txtDefaultRemark.Size = New System.Drawing.Size(293, 45)
        Me.txtDefaultRemark.TabIndex = 2598746
        '
        'btnDefaultRmk
        '
        Me.btnDefaultRmk.Location = New System.Drawing.Point(403, 31)
        Me.btnDefaultRmk.Name = "btnDefaultRmk"
        Me.btnDefaultRmk.Size = New System.Drawing.Size(75, 23)
        Me.btnDefaultRmk.TabIndex = 2598747
        Me.btnDefaultRmk.Text = "btnDefaultRmk"
        '
        'pcButton
        '
        Me.pcButton.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pcButton.Controls.Add(Me.lblMainDate)
        Me.pcButton.Controls.Add(Me.btnMainList)
        Me.pcButton.Controls.Add(Me.cmbMainPmtType)
        Me.pcButton.Controls.Add(Me.dtMainMonth)
        Me.pcButton.Controls.Add(Me.lblMainPmtType)
        Me.pcButton.Controls.Add(Me.btnPrint)
        Me.pcButton.Dock = System.Windows.Forms.DockStyle.Left
        Me.pcButton.Location = New System.Drawing.Point(2, 2)
        Me.pcButton.Name = "pcButton"
        Me.pcButton.Size = New System.Drawing.Size(534, 86)
        Me.pcButton.TabIndex = 0
        '
        'lblMainDate
        '
        Me.lblMainDate.Location = New System.Drawing.Point(18, 18)
        Me.lblMainDate.Name = "lblMainDate"
        Me.lblMainDate.Size = New System.Drawing.Size(55, 13)
        Me.lblMainDate.TabIndex = 236592
        Me.lblMainDate.Text = "lblMainDate"
        '
        'btnMainList
        '
        Me.btnMainList.ImageOptions.Image = CType(resources.GetObject("btnMainList.ImageOptions.Image"), System.Drawing.Image)
        Me.btnMainList.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnMainList.Location = New System.Drawing.Point(313, 8)
        Me.btnMainList.Name = "btnMainList"
        Me.btnMainList.Size = New System.Drawing.Size(94, 69)
        Me.btnMainList.TabIndex = 2
        Me.btnMainList.Text = "btnMainList"
        '
        'cmbMainPmtType
        '
        Me.cmbMainPmtType.Location = New System.Drawing.Point(121, 48)
        Me.cmbMainPmtType.Name = "cmbMainPmtType"
        Me.cmbMainPmtType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbMainPmtType.Properties.Appearance.Options.UseBackColor = True
        Me.cmbMainPmtType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbMainPmtType.Properties.DropDownRows = 8
        Me.cmbMainPmtType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbMainPmtType.Properties.HotTrackItems = False
        Me.cmbMainPmtType.Properties.NullText = ""
        Me.cmbMainPmtType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.cmbMainPmtType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbMainPmtType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbMainPmtType.Size = New System.Drawing.Size(141, 20)
        Me.cmbMainPmtType.TabIndex = 1
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpMainList.SetValidationRule(Me.cmbMainPmtType, ConditionValidationRule1)
        '
        'dtMainMonth
        '
        Me.dtMainMonth.EditValue = Nothing
        Me.dtMainMonth.Location = New System.Drawing.Point(121, 18)
        Me.dtMainMonth.Name = "dtMainMonth"
        Me.dtMainMonth.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtMainMonth.Properties.Appearance.Options.UseBackColor = True
        Me.dtMainMonth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtMainMonth.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtMainMonth.Properties.CalendarTimeProperties.Mask.EditMask = ""
        Me.dtMainMonth.Size = New System.Drawing.Size(141, 20)
        Me.dtMainMonth.TabIndex = 0
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpMainList.SetValidationRule(Me.dtMainMonth, ConditionValidationRule2)
        '
        'lblMainPmtType
        '
        Me.lblMainPmtType.Location = New System.Drawing.Point(18, 49)
        Me.lblMainPmtType.Name = "lblMainPmtType"
        Me.lblMainPmtType.Size = New System.Drawing.Size(74, 13)
        Me.lblMainPmtType.TabIndex = 2598745
        Me.lblMainPmtType.Text = "lblMainPmtType"
        '
        'btnPrint
        '
        Me.btnPrint.ImageOptions.Image = CType(resources.GetObject("btnPrint.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPrint.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnPrint.Location = New System.Drawing.Point(422, 8)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(94, 69)
        Me.btnPrint.TabIndex = 3
        Me.btnPrint.Text = "btnPrint"
        '
        'PanelControl6
        '
        Me.PanelControl6.Controls.Add(Me.rgMainStatus)
        Me.PanelControl6.Controls.Add(Me.btnMainSave)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl6.Location = New System.Drawing.Point(0, 374)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(1069, 75)
        Me.PanelControl6.TabIndex = 7
        '
        'rgMainStatus
        '
        Me.rgMainStatus.Dock = System.Windows.Forms.DockStyle.Right
        Me.rgMainStatus.Location = New System.Drawing.Point(873, 2)
        Me.rgMainStatus.Name = "rgMainStatus"
        Me.rgMainStatus.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.rgMainStatus.Properties.Appearance.Options.UseBackColor = True
        Me.rgMainStatus.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.rgMainStatus.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Pending"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Uploaded")})
        Me.rgMainStatus.Size = New System.Drawing.Size(100, 71)
        Me.rgMainStatus.TabIndex = 8
        '
        'btnMainSave
        '
        Me.btnMainSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnMainSave.ImageOptions.Image = CType(resources.GetObject("btnMainSave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnMainSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnMainSave.Location = New System.Drawing.Point(973, 2)
        Me.btnMainSave.Name = "btnMainSave"
        Me.btnMainSave.Size = New System.Drawing.Size(94, 71)
        Me.btnMainSave.TabIndex = 9
        Me.btnMainSave.Text = "btnMainSave"
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.PanelControl8)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(1069, 449)
        Me.XtraTabPage2.Text = "XtraTabPage2"
        '
        'PanelControl8
        '
        Me.PanelControl8.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl8.Controls.Add(Me.XtraScrollableControl1)
        Me.PanelControl8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl8.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl8.Name = "PanelControl8"
        Me.PanelControl8.Size = New System.Drawing.Size(1069, 449)
        Me.PanelControl8.TabIndex = 1
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.AutoScrollMinSize = New System.Drawing.Size(700, 500)
        Me.XtraScrollableControl1.Controls.Add(Me.gcGSTListing)
        Me.XtraScrollableControl1.Controls.Add(Me.SplitterControl1)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(0, 0)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(1069, 449)
        Me.XtraScrollableControl1.TabIndex = 0
        '
        'gcGSTListing
        '
        Me.gcGSTListing.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcGSTListing.AppearanceCaption.Options.UseFont = True
        Me.gcGSTListing.Controls.Add(Me.PanelControl2)
        Me.gcGSTListing.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcGSTListing.Location = New System.Drawing.Point(5, 0)
        Me.gcGSTListing.Name = "gcGSTListing"
        Me.gcGSTListing.Size = New System.Drawing.Size(1047, 500)
        Me.gcGSTListing.TabIndex = 6
        Me.gcGSTListing.Text = "gcGSTListing"
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.PanelControl3)
        Me.PanelControl2.Controls.Add(Me.pcButtonBottom)
        Me.PanelControl2.Controls.Add(Me.PanelControl1)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(2, 20)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1043, 478)
        Me.PanelControl2.TabIndex = 2
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.GCGstPmtTrn)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl3.Location = New System.Drawing.Point(0, 152)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1043, 246)
        Me.PanelControl3.TabIndex = 13
        '
        'GCGstPmtTrn
        '
        Me.GCGstPmtTrn.Cursor = System.Windows.Forms.Cursors.Default
        Me.GCGstPmtTrn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GCGstPmtTrn.Location = New System.Drawing.Point(0, 0)
        Me.GCGstPmtTrn.MainView = Me.GvGSTPmtTrn
        Me.GCGstPmtTrn.Name = "GCGstPmtTrn"
        Me.GCGstPmtTrn.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.cmbCurr, Me.cmbPmtType, Me.cmbPmtRecType, Me.RepositoryItemCalcEdit1, Me.RepositoryItemCalcEdit2, Me.cmbTaxCode, Me.cmbCP})
        Me.GCGstPmtTrn.Size = New System.Drawing.Size(1043, 246)
        Me.GCGstPmtTrn.TabIndex = 17
        Me.GCGstPmtTrn.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GvGSTPmtTrn})
        '
        'GvGSTPmtTrn
        '
        Me.GvGSTPmtTrn.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GcSelect, Me.GcFund, Me.GcCPCode, Me.GcInvNo, Me.GcPayDate, Me.GcSettCurr, Me.GcServAmt, Me.GcGSTAmt, Me.GcPmtType, Me.GcTaxCode, Me.GcRecType, Me.GcRemark, Me.GcEntryDate, Me.GcCancelDate, Me.GcUploadDesc, Me.GcOriginalInv, Me.GcUpload, Me.GcCPGSTNo})
        Me.GvGSTPmtTrn.GridControl = Me.GCGstPmtTrn
        Me.GvGSTPmtTrn.GroupCount = 1
        Me.GvGSTPmtTrn.Name = "GvGSTPmtTrn"
        Me.GvGSTPmtTrn.OptionsCustomization.AllowColumnMoving = False
        Me.GvGSTPmtTrn.OptionsView.ColumnAutoWidth = False
        Me.GvGSTPmtTrn.OptionsView.ShowFooter = True
        Me.GvGSTPmtTrn.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GcUploadDesc, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GcSelect
        '
        Me.GcSelect.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GcSelect.AppearanceHeader.Options.UseFont = True
        Me.GcSelect.Caption = "GcSelect"
        Me.GcSelect.FieldName = "Selection"
        Me.GcSelect.Name = "GcSelect"
        Me.GcSelect.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.GcSelect.Visible = True
        Me.GcSelect.VisibleIndex = 0
        '
        'GcFund
        '
        Me.GcFund.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GcFund.AppearanceHeader.Options.UseFont = True
        Me.GcFund.Caption = "GcFund"
        Me.GcFund.FieldName = "qFundCode"
        Me.GcFund.Name = "GcFund"
        Me.GcFund.OptionsColumn.AllowEdit = False
        Me.GcFund.Visible = True
        Me.GcFund.VisibleIndex = 1
        '
        'GcCPCode
        '
        Me.GcCPCode.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GcCPCode.AppearanceHeader.Options.UseFont = True
        Me.GcCPCode.Caption = "GcCPCode"
        Me.GcCPCode.FieldName = "qCPCode"
        Me.GcCPCode.Name = "GcCPCode"
        Me.GcCPCode.Visible = True
        Me.GcCPCode.VisibleIndex = 4
        '
        'GcInvNo
        '
        Me.GcInvNo.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GcInvNo.AppearanceHeader.Options.UseFont = True
        Me.GcInvNo.Caption = "GcInvNo"
        Me.GcInvNo.FieldName = "qInvNo"
        Me.GcInvNo.MinWidth = 100
        Me.GcInvNo.Name = "GcInvNo"
        Me.GcInvNo.OptionsColumn.AllowEdit = False
        Me.GcInvNo.Visible = True
        Me.GcInvNo.VisibleIndex = 2
        Me.GcInvNo.Width = 100
        '
        'GcPayDate
        '
        Me.GcPayDate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GcPayDate.AppearanceHeader.Options.UseFont = True
        Me.GcPayDate.Caption = "GcPayDate"
        Me.GcPayDate.FieldName = "PayDate"
        Me.GcPayDate.Name = "GcPayDate"
        Me.GcPayDate.Visible = True
        Me.GcPayDate.VisibleIndex = 12
        '
        'GcSettCurr
        '
        Me.GcSettCurr.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GcSettCurr.AppearanceHeader.Options.UseFont = True
        Me.GcSettCurr.Caption = "GcSettCurr"
        Me.GcSettCurr.FieldName = "SettCurrency"
        Me.GcSettCurr.Name = "GcSettCurr"
        Me.GcSettCurr.Visible = True
        Me.GcSettCurr.VisibleIndex = 10
        '
        'GcServAmt
        '
        Me.GcServAmt.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GcServAmt.AppearanceHeader.Options.UseFont = True
        Me.GcServAmt.Caption = "GcServAmt"
        Me.GcServAmt.ColumnEdit = Me.RepositoryItemCalcEdit1
        Me.GcServAmt.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GcServAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GcServAmt.FieldName = "ServAmt"
        Me.GcServAmt.Name = "GcServAmt"
        Me.GcServAmt.Visible = True
        Me.GcServAmt.VisibleIndex = 8
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'GcGSTAmt
        '
        Me.GcGSTAmt.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GcGSTAmt.AppearanceHeader.Options.UseFont = True
        Me.GcGSTAmt.Caption = "GcGSTAmt"
        Me.GcGSTAmt.ColumnEdit = Me.RepositoryItemCalcEdit2
        Me.GcGSTAmt.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GcGSTAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GcGSTAmt.FieldName = "GSTAmt"
        Me.GcGSTAmt.Name = "GcGSTAmt"
        Me.GcGSTAmt.Visible = True
        Me.GcGSTAmt.VisibleIndex = 9
        '
        'RepositoryItemCalcEdit2
        '
        Me.RepositoryItemCalcEdit2.AutoHeight = False
        Me.RepositoryItemCalcEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit2.Name = "RepositoryItemCalcEdit2"
        '
        'GcPmtType
        '
        Me.GcPmtType.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GcPmtType.AppearanceHeader.Options.UseFont = True
        Me.GcPmtType.Caption = "GcPmtType"
        Me.GcPmtType.FieldName = "qPaymentType"
        Me.GcPmtType.Name = "GcPmtType"
        Me.GcPmtType.Visible = True
        Me.GcPmtType.VisibleIndex = 5
        '
        'GcTaxCode
        '
        Me.GcTaxCode.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GcTaxCode.AppearanceHeader.Options.UseFont = True
        Me.GcTaxCode.Caption = "GcTaxCode"
        Me.GcTaxCode.FieldName = "TaxCode"
        Me.GcTaxCode.Name = "GcTaxCode"
        Me.GcTaxCode.Visible = True
        Me.GcTaxCode.VisibleIndex = 6
        '
        'GcRecType
        '
        Me.GcRecType.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GcRecType.AppearanceHeader.Options.UseFont = True
        Me.GcRecType.Caption = "GcRecType"
        Me.GcRecType.FieldName = "qRecType"
        Me.GcRecType.Name = "GcRecType"
        Me.GcRecType.OptionsColumn.AllowEdit = False
        Me.GcRecType.Visible = True
        Me.GcRecType.VisibleIndex = 7
        '
        'GcRemark
        '
        Me.GcRemark.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GcRemark.AppearanceHeader.Options.UseFont = True
        Me.GcRemark.Caption = "GcRemark"
        Me.GcRemark.FieldName = "Remarks"
        Me.GcRemark.Name = "GcRemark"
        Me.GcRemark.Visible = True
        Me.GcRemark.VisibleIndex = 11
        '
        'GcEntryDate
        '
        Me.GcEntryDate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GcEntryDate.AppearanceHeader.Options.UseFont = True
        Me.GcEntryDate.Caption = "GcEntryDate"
        Me.GcEntryDate.FieldName = "EntryDate"
        Me.GcEntryDate.Name = "GcEntryDate"
        Me.GcEntryDate.OptionsColumn.AllowEdit = False
        Me.GcEntryDate.Visible = True
        Me.GcEntryDate.VisibleIndex = 13
        '
        'GcCancelDate
        '
        Me.GcCancelDate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GcCancelDate.AppearanceHeader.Options.UseFont = True
        Me.GcCancelDate.Caption = "GcCancelDate"
        Me.GcCancelDate.FieldName = "CancelDate"
        Me.GcCancelDate.Name = "GcCancelDate"
        Me.GcCancelDate.OptionsColumn.AllowEdit = False
        Me.GcCancelDate.Visible = True
        Me.GcCancelDate.VisibleIndex = 14
        '
        'GcUploadDesc
        '
        Me.GcUploadDesc.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GcUploadDesc.AppearanceHeader.Options.UseFont = True
        Me.GcUploadDesc.Caption = "GcUploadDesc"
        Me.GcUploadDesc.FieldName = "UploadDesc"
        Me.GcUploadDesc.Name = "GcUploadDesc"
        Me.GcUploadDesc.OptionsColumn.AllowEdit = False
        Me.GcUploadDesc.Visible = True
        Me.GcUploadDesc.VisibleIndex = 10
        '
        'GcOriginalInv
        '
        Me.GcOriginalInv.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GcOriginalInv.AppearanceHeader.Options.UseFont = True
        Me.GcOriginalInv.Caption = "GcOriginalInv"
        Me.GcOriginalInv.FieldName = "OriginalInv"
        Me.GcOriginalInv.Name = "GcOriginalInv"
        Me.GcOriginalInv.OptionsColumn.AllowEdit = False
        Me.GcOriginalInv.Visible = True
        Me.GcOriginalInv.VisibleIndex = 3
        '
        'GcUpload
        '
        Me.GcUpload.Caption = "GcUpload"
        Me.GcUpload.FieldName = "UploadFlag"
        Me.GcUpload.Name = "GcUpload"
        Me.GcUpload.OptionsColumn.AllowEdit = False
        '
        'GcCPGSTNo
        '
        Me.GcCPGSTNo.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GcCPGSTNo.AppearanceHeader.Options.UseFont = True
        Me.GcCPGSTNo.Caption = "GcCPGSTNo"
        Me.GcCPGSTNo.FieldName = "CPGSTNo"
        Me.GcCPGSTNo.Name = "GcCPGSTNo"
        Me.GcCPGSTNo.OptionsColumn.AllowEdit = False
        Me.GcCPGSTNo.Visible = True
        Me.GcCPGSTNo.VisibleIndex = 15
        '
        'cmbCurr
        '
        Me.cmbCurr.AutoHeight = False
        Me.cmbCurr.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCurr.Name = "cmbCurr"
        '
        'cmbPmtType
        '
        Me.cmbPmtType.AutoHeight = False
        Me.cmbPmtType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPmtType.Name = "cmbPmtType"
        '
        'cmbPmtRecType
        '
        Me.cmbPmtRecType.AutoHeight = False
        Me.cmbPmtRecType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPmtRecType.Name = "cmbPmtRecType"
        '
        'cmbTaxCode
        '
        Me.cmbTaxCode.AutoHeight = False
        Me.cmbTaxCode.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbTaxCode.Name = "cmbTaxCode"
        '
        'cmbCP
        '
        Me.cmbCP.AutoHeight = False
        Me.cmbCP.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCP.Name = "cmbCP"
        '
        'pcButtonBottom
        '
        Me.pcButtonBottom.Controls.Add(Me.btnEdit)
        Me.pcButtonBottom.Controls.Add(Me.btnNewEntry)
        Me.pcButtonBottom.Controls.Add(Me.btnUpload)
        Me.pcButtonBottom.Controls.Add(Me.btnCancel)
        Me.pcButtonBottom.Controls.Add(Me.btnCrDRNote)
        Me.pcButtonBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pcButtonBottom.Location = New System.Drawing.Point(0, 398)
        Me.pcButtonBottom.Name = "pcButtonBottom"
        Me.pcButtonBottom.Size = New System.Drawing.Size(1043, 80)
        Me.pcButtonBottom.TabIndex = 18
        '
        'btnEdit
        '
        Me.btnEdit.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnEdit.ImageOptions.Image = CType(resources.GetObject("btnEdit.ImageOptions.Image"), System.Drawing.Image)
        Me.btnEdit.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnEdit.Location = New System.Drawing.Point(97, 2)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(95, 76)
        Me.btnEdit.TabIndex = 18
        Me.btnEdit.Text = "btnEdit"
        '
        'btnNewEntry
        '
        Me.btnNewEntry.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnNewEntry.ImageOptions.Image = CType(resources.GetObject("btnNewEntry.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNewEntry.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnNewEntry.Location = New System.Drawing.Point(2, 2)
        Me.btnNewEntry.Name = "btnNewEntry"
        Me.btnNewEntry.Size = New System.Drawing.Size(95, 76)
        Me.btnNewEntry.TabIndex = 19
        Me.btnNewEntry.Text = "btnNewEntry"
        '
        'btnUpload
        '
        Me.btnUpload.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnUpload.ImageOptions.Image = CType(resources.GetObject("btnUpload.ImageOptions.Image"), System.Drawing.Image)
        Me.btnUpload.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnUpload.Location = New System.Drawing.Point(720, 2)
        Me.btnUpload.Name = "btnUpload"
        Me.btnUpload.Size = New System.Drawing.Size(95, 76)
        Me.btnUpload.TabIndex = 20
        Me.btnUpload.Text = "btnUpload"
        '
        'btnCancel
        '
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnCancel.ImageOptions.Image = CType(resources.GetObject("btnCancel.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCancel.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnCancel.Location = New System.Drawing.Point(815, 2)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(95, 76)
        Me.btnCancel.TabIndex = 21
        Me.btnCancel.Text = "btnCancel"
        '
        'btnCrDRNote
        '
        Me.btnCrDRNote.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnCrDRNote.ImageOptions.Image = My.Resources.Resources.Issuer
        Me.btnCrDRNote.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnCrDRNote.Location = New System.Drawing.Point(910, 2)
        Me.btnCrDRNote.Name = "btnCrDRNote"
        Me.btnCrDRNote.Size = New System.Drawing.Size(131, 76)
        Me.btnCrDRNote.TabIndex = 22
        Me.btnCrDRNote.Text = "btnCrDRNote"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.lblReminder)
        Me.PanelControl1.Controls.Add(Me.chkAllSelect)
        Me.PanelControl1.Controls.Add(Me.lblSubStatus)
        Me.PanelControl1.Controls.Add(Me.RgrpSubStatus)
        Me.PanelControl1.Controls.Add(Me.lblSubDateUntil)
        Me.PanelControl1.Controls.Add(Me.lblSubDateFrom)
        Me.PanelControl1.Controls.Add(Me.dtSubEndDate)
        Me.PanelControl1.Controls.Add(Me.dtSubDate)
        Me.PanelControl1.Controls.Add(Me.lblSubDate)
        Me.PanelControl1.Controls.Add(Me.btnSubClear)
        Me.PanelControl1.Controls.Add(Me.btnSubSearch)
        Me.PanelControl1.Controls.Add(Me.cmbSubListFund)
        Me.PanelControl1.Controls.Add(Me.lblSubListFund)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1043, 152)
        Me.PanelControl1.TabIndex = 1
        '
        'lblReminder
        '
        Me.lblReminder.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReminder.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblReminder.Appearance.Options.UseFont = True
        Me.lblReminder.Appearance.Options.UseForeColor = True
        Me.lblReminder.Location = New System.Drawing.Point(571, 120)
        Me.lblReminder.Name = "lblReminder"
        Me.lblReminder.Size = New System.Drawing.Size(75, 16)
        Me.lblReminder.TabIndex = 22
        Me.lblReminder.Text = "lblReminder"
        '
        'chkAllSelect
        '
        Me.chkAllSelect.Location = New System.Drawing.Point(55, 129)
        Me.chkAllSelect.Name = "chkAllSelect"
        Me.chkAllSelect.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAllSelect.Properties.Appearance.Options.UseFont = True
        Me.chkAllSelect.Properties.Caption = "chkAllSelect"
        Me.chkAllSelect.Size = New System.Drawing.Size(75, 19)
        Me.chkAllSelect.TabIndex = 16
        '
        'lblSubStatus
        '
        Me.lblSubStatus.Location = New System.Drawing.Point(37, 19)
        Me.lblSubStatus.Name = "lblSubStatus"
        Me.lblSubStatus.Size = New System.Drawing.Size(59, 13)
        Me.lblSubStatus.TabIndex = 21
        Me.lblSubStatus.Text = "lblSubStatus"
        '
        'RgrpSubStatus
        '
        Me.RgrpSubStatus.Location = New System.Drawing.Point(184, 8)
        Me.RgrpSubStatus.Name = "RgrpSubStatus"
        Me.RgrpSubStatus.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.RgrpSubStatus.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold)
        Me.RgrpSubStatus.Properties.Appearance.Options.UseBackColor = True
        Me.RgrpSubStatus.Properties.Appearance.Options.UseFont = True
        Me.RgrpSubStatus.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Pending"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Uploaded"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Cancel")})
        Me.RgrpSubStatus.Size = New System.Drawing.Size(327, 36)
        Me.RgrpSubStatus.TabIndex = 10
        '
        'lblSubDateUntil
        '
        Me.lblSubDateUntil.Location = New System.Drawing.Point(107, 78)
        Me.lblSubDateUntil.Name = "lblSubDateUntil"
        Me.lblSubDateUntil.Size = New System.Drawing.Size(69, 13)
        Me.lblSubDateUntil.TabIndex = 18
        Me.lblSubDateUntil.Text = "lblSubEndDate"
        '
        'lblSubDateFrom
        '
        Me.lblSubDateFrom.Location = New System.Drawing.Point(107, 53)
        Me.lblSubDateFrom.Name = "lblSubDateFrom"
        Me.lblSubDateFrom.Size = New System.Drawing.Size(69, 13)
        Me.lblSubDateFrom.TabIndex = 17
        Me.lblSubDateFrom.Text = "lblSubEndDate"
        '
        'dtSubEndDate
        '
        Me.dtSubEndDate.EditValue = Nothing
        Me.dtSubEndDate.Location = New System.Drawing.Point(184, 75)
        Me.dtSubEndDate.Name = "dtSubEndDate"
        Me.dtSubEndDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtSubEndDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtSubEndDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtSubEndDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtSubEndDate.Size = New System.Drawing.Size(184, 20)
        Me.dtSubEndDate.TabIndex = 12
        '
        'dtSubDate
        '
        Me.dtSubDate.EditValue = Nothing
        Me.dtSubDate.Location = New System.Drawing.Point(184, 50)
        Me.dtSubDate.Name = "dtSubDate"
        Me.dtSubDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtSubDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtSubDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtSubDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtSubDate.Size = New System.Drawing.Size(184, 20)
        Me.dtSubDate.TabIndex = 11
        '
        'lblSubDate
        '
        Me.lblSubDate.Location = New System.Drawing.Point(37, 53)
        Me.lblSubDate.Name = "lblSubDate"
        Me.lblSubDate.Size = New System.Drawing.Size(51, 13)
        Me.lblSubDate.TabIndex = 14
        Me.lblSubDate.Text = "lblSubDate"
        '
        'btnSubClear
        '
        Me.btnSubClear.ImageOptions.Image = CType(resources.GetObject("btnSubClear.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSubClear.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnSubClear.Location = New System.Drawing.Point(672, 30)
        Me.btnSubClear.Name = "btnSubClear"
        Me.btnSubClear.Size = New System.Drawing.Size(95, 75)
        Me.btnSubClear.TabIndex = 15
        Me.btnSubClear.Text = "btnSubClear"
        '
        'btnSubSearch
        '
        Me.btnSubSearch.ImageOptions.Image = CType(resources.GetObject("btnSubSearch.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSubSearch.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnSubSearch.Location = New System.Drawing.Point(571, 30)
        Me.btnSubSearch.Name = "btnSubSearch"
        Me.btnSubSearch.Size = New System.Drawing.Size(95, 75)
        Me.btnSubSearch.TabIndex = 14
        Me.btnSubSearch.Text = "btnSubSearch"
        '
        'cmbSubListFund
        '
        Me.cmbSubListFund.Location = New System.Drawing.Point(184, 100)
        Me.cmbSubListFund.Name = "cmbSubListFund"
        Me.cmbSubListFund.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.cmbSubListFund.Properties.DropDownRows = 8
        Me.cmbSubListFund.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbSubListFund.Properties.HotTrackItems = False
        Me.cmbSubListFund.Properties.NullText = ""
        Me.cmbSubListFund.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.cmbSubListFund.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbSubListFund.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbSubListFund.Size = New System.Drawing.Size(184, 20)
        Me.cmbSubListFund.TabIndex = 13
        '
        'lblSubListFund
        '
        Me.lblSubListFund.Location = New System.Drawing.Point(37, 103)
        Me.lblSubListFund.Name = "lblSubListFund"
        Me.lblSubListFund.Size = New System.Drawing.Size(68, 13)
        Me.lblSubListFund.TabIndex = 0
        Me.lblSubListFund.Text = "lblSubListFund"
        '
        'SplitterControl1
        '
        Me.SplitterControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitterControl1.Name = "SplitterControl1"
        Me.SplitterControl1.Size = New System.Drawing.Size(5, 500)
        Me.SplitterControl1.TabIndex = 2
        Me.SplitterControl1.TabStop = False
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.Text = "NotifyIcon1"
        Me.NotifyIcon1.Visible = True
        '
        'UcRPGSTServicePayment
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.gcGSTServicePayment)
        Me.Name = "UcRPGSTServicePayment"
        Me.Size = New System.Drawing.Size(1079, 499)
        CType(Me.gcGSTServicePayment, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcGSTServicePayment.ResumeLayout(False)
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        Me.XtraScrollableControl2.ResumeLayout(False)
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl7.ResumeLayout(False)
        CType(Me.GCMainTabGST, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GvMainGST, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.pcDefaultRemark, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcDefaultRemark.ResumeLayout(False)
        Me.pcDefaultRemark.PerformLayout()
        CType(Me.txtDefaultRemark.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcButton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcButton.ResumeLayout(False)
        Me.pcButton.PerformLayout()
        CType(Me.cmbMainPmtType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtMainMonth.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtMainMonth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        CType(Me.rgMainStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage2.ResumeLayout(False)
        CType(Me.PanelControl8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl8.ResumeLayout(False)
        Me.XtraScrollableControl1.ResumeLayout(False)
        CType(Me.gcGSTListing, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcGSTListing.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.GCGstPmtTrn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GvGSTPmtTrn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCurr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPmtType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPmtRecType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTaxCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcButtonBottom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcButtonBottom.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.chkAllSelect.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RgrpSubStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtSubEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtSubEndDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtSubDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtSubDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSubListFund.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpMainList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
