<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class UcRPP2PNotesTran
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition2 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition3 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition4 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRPP2PNotesTran))
        Me.GvColDelete = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColPostingDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.dtpAccountingDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblAccountingDate = New DevExpress.XtraEditors.LabelControl()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.cmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.btnProcessBI = New DevExpress.XtraEditors.SimpleButton()
        Me.btnTransaction = New DevExpress.XtraEditors.SimpleButton()
        Me.btnProcessBM = New DevExpress.XtraEditors.SimpleButton()
        Me.DxVMultipurposeTrn = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.lblRMO = New DevExpress.XtraEditors.LabelControl()
        Me.cmbRMO = New FendarenControls.FendarenLookUpEdit()
        Me.chkSelectAll = New DevExpress.XtraEditors.CheckEdit()
        Me.btnSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.GridMst = New DevExpress.XtraGrid.GridControl()
        Me.GridViewTran = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GvColSelect = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GvColMasterID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColTrusteeOrArranger = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColLoanCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColStockName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColUFV = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColCostSC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColTerm = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColDisburseDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColMaturityDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColGrossInterestpa = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColNetInterestpa = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColGrossTotalPaidProfit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColNetTotalPaidProfit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColTotalServiceFee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColGrossCalcProfit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.GvColNetCalcProfit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColCalcServiceFee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnExport = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.dtpAccountingDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAccountingDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.DxVMultipurposeTrn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.cmbRMO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSelectAll.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.GridMst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewTran, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GvColDelete
        '
        Me.GvColDelete.Caption = "GvColDelete"
        Me.GvColDelete.FieldName = "Delete"
        Me.GvColDelete.MinWidth = 30
        Me.GvColDelete.Name = "GvColDelete"
        Me.GvColDelete.ToolTip = "Check to delete this transaction"
        Me.GvColDelete.Width = 112
        '
        'GvColPostingDate
        '
        Me.GvColPostingDate.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvColPostingDate.AppearanceCell.Options.UseBackColor = True
        Me.GvColPostingDate.Caption = "GvColPostingDate"
        Me.GvColPostingDate.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.GvColPostingDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GvColPostingDate.FieldName = "PostingDate"
        Me.GvColPostingDate.MinWidth = 30
        Me.GvColPostingDate.Name = "GvColPostingDate"
        Me.GvColPostingDate.Visible = True
        Me.GvColPostingDate.VisibleIndex = 18
        Me.GvColPostingDate.Width = 112
        '
        'lblFundCode
        '
        Me.lblFundCode.Location = New System.Drawing.Point(58, 23)
        Me.lblFundCode.Margin = New System.Windows.Forms.Padding(4)
        Me.lblFundCode.Name = "lblFundCode"
        Me.lblFundCode.Size = New System.Drawing.Size(88, 19)
        Me.lblFundCode.TabIndex = 34
        Me.lblFundCode.Text = "lblFundCode"
        '
        'dtpAccountingDate
        '
        Me.dtpAccountingDate.EditValue = Nothing
        Me.dtpAccountingDate.Location = New System.Drawing.Point(305, 55)
        Me.dtpAccountingDate.Margin = New System.Windows.Forms.Padding(4)
        Me.dtpAccountingDate.Name = "dtpAccountingDate"
        Me.dtpAccountingDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpAccountingDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpAccountingDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpAccountingDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpAccountingDate.Size = New System.Drawing.Size(225, 26)
        ToolTipTitleItem1.Text = "fStart Date"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "fPlease Select Start Date."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.dtpAccountingDate.SuperTip = SuperToolTip1
        Me.dtpAccountingDate.TabIndex = 2
        '
        'lblAccountingDate
        '
        Me.lblAccountingDate.Location = New System.Drawing.Point(58, 58)
        Me.lblAccountingDate.Margin = New System.Windows.Forms.Padding(4)
        Me.lblAccountingDate.Name = "lblAccountingDate"
        Me.lblAccountingDate.Size = New System.Drawing.Size(128, 19)
        Me.lblAccountingDate.TabIndex = 32
        Me.lblAccountingDate.Text = "lblAccountingDate"
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(305, 20)
        Me.cmbFundCode.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFundCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(225, 26)
        Me.cmbFundCode.TabIndex = 1
        '
        'lblStockCode
        '
        Me.lblStockCode.Location = New System.Drawing.Point(58, 93)
        Me.lblStockCode.Margin = New System.Windows.Forms.Padding(4)
        Me.lblStockCode.Name = "lblStockCode"
        Me.lblStockCode.Size = New System.Drawing.Size(91, 19)
        Me.lblStockCode.TabIndex = 35
        Me.lblStockCode.Text = "lblStockCode"
        '
        'cmbStockCode
        '
        Me.cmbStockCode.Location = New System.Drawing.Point(305, 90)
        Me.cmbStockCode.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbStockCode.Name = "cmbStockCode"
        Me.cmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbStockCode.Properties.DropDownRows = 8
        Me.cmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbStockCode.Properties.HotTrackItems = False
        Me.cmbStockCode.Properties.NullText = ""
        Me.cmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbStockCode.Size = New System.Drawing.Size(225, 26)
        ToolTipTitleItem2.Text = "fStock Code"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "fOption-1. Key in Stock Name or Stock Code and Press Enter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Option-2. Click the ... for Stock " &
    "List."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.cmbStockCode.SuperTip = SuperToolTip2
        Me.cmbStockCode.TabIndex = 3
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.btnExport)
        Me.PanelControl2.Controls.Add(Me.btnProcessBI)
        Me.PanelControl2.Controls.Add(Me.btnTransaction)
        Me.PanelControl2.Controls.Add(Me.btnProcessBM)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(2, 857)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1218, 101)
        Me.PanelControl2.TabIndex = 83
        '
        'btnProcessBI
        '
        Me.btnProcessBI.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnProcessBI.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnProcessBI.ImageOptions.Image = My.Resources.Resources.Calendar
        Me.btnProcessBI.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnProcessBI.Location = New System.Drawing.Point(934, 2)
        Me.btnProcessBI.Margin = New System.Windows.Forms.Padding(4)
        Me.btnProcessBI.Name = "btnProcessBI"
        Me.btnProcessBI.Size = New System.Drawing.Size(141, 97)
        ToolTipTitleItem3.Text = vbCrLf
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        Me.btnProcessBI.SuperTip = SuperToolTip3
        Me.btnProcessBI.TabIndex = 12
        Me.btnProcessBI.Text = "btnProcessBI"
        '
        'btnTransaction
        '
        Me.btnTransaction.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnTransaction.ImageOptions.Image = My.Resources.Resources.TransactionProcess
        Me.btnTransaction.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnTransaction.Location = New System.Drawing.Point(2, 2)
        Me.btnTransaction.Margin = New System.Windows.Forms.Padding(4)
        Me.btnTransaction.Name = "btnTransaction"
        Me.btnTransaction.Size = New System.Drawing.Size(141, 97)
        Me.btnTransaction.TabIndex = 10
        Me.btnTransaction.Text = "btnTransaction"
        '
        'btnProcessBM
        '
        Me.btnProcessBM.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnProcessBM.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnProcessBM.ImageOptions.Image = My.Resources.Resources.BondCoupon
        Me.btnProcessBM.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnProcessBM.Location = New System.Drawing.Point(1075, 2)
        Me.btnProcessBM.Margin = New System.Windows.Forms.Padding(4)
        Me.btnProcessBM.Name = "btnProcessBM"
        Me.btnProcessBM.Size = New System.Drawing.Size(141, 97)
        ToolTipTitleItem4.Text = vbCrLf
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        Me.btnProcessBM.SuperTip = SuperToolTip4
        Me.btnProcessBM.TabIndex = 13
        Me.btnProcessBM.Text = "btnProcessBM"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.lblRMO)
        Me.PanelControl1.Controls.Add(Me.cmbRMO)
        Me.PanelControl1.Controls.Add(Me.chkSelectAll)
        Me.PanelControl1.Controls.Add(Me.btnSearch)
        Me.PanelControl1.Controls.Add(Me.lblFundCode)
        Me.PanelControl1.Controls.Add(Me.dtpAccountingDate)
        Me.PanelControl1.Controls.Add(Me.lblAccountingDate)
        Me.PanelControl1.Controls.Add(Me.cmbFundCode)
        Me.PanelControl1.Controls.Add(Me.lblStockCode)
        Me.PanelControl1.Controls.Add(Me.cmbStockCode)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(2, 34)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1218, 197)
        Me.PanelControl1.TabIndex = 101
        '
        'lblRMO
        '
        Me.lblRMO.Location = New System.Drawing.Point(58, 128)
        Me.lblRMO.Margin = New System.Windows.Forms.Padding(4)
        Me.lblRMO.Name = "lblRMO"
        Me.lblRMO.Size = New System.Drawing.Size(51, 19)
        Me.lblRMO.TabIndex = 73
        Me.lblRMO.Text = "lblRMO"
        '
        'cmbRMO
        '
        Me.cmbRMO.Location = New System.Drawing.Point(305, 125)
        Me.cmbRMO.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbRMO.Name = "cmbRMO"
        Me.cmbRMO.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbRMO.Properties.DropDownRows = 8
        Me.cmbRMO.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbRMO.Properties.HotTrackItems = False
        Me.cmbRMO.Properties.NullText = ""
        Me.cmbRMO.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbRMO.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbRMO.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbRMO.Size = New System.Drawing.Size(225, 26)
        ToolTipTitleItem5.Text = "fStock Code"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "fOption-1. Key in Stock Name or Stock Code and Press Enter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Option-2. Click the ... for Stock " &
    "List."
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem3)
        Me.cmbRMO.SuperTip = SuperToolTip5
        Me.cmbRMO.TabIndex = 4
        '
        'chkSelectAll
        '
        Me.chkSelectAll.Location = New System.Drawing.Point(305, 160)
        Me.chkSelectAll.Margin = New System.Windows.Forms.Padding(5)
        Me.chkSelectAll.Name = "chkSelectAll"
        Me.chkSelectAll.Properties.Caption = "chkSelectAll"
        Me.chkSelectAll.Size = New System.Drawing.Size(113, 25)
        Me.chkSelectAll.TabIndex = 5
        '
        'btnSearch
        '
        Me.btnSearch.ImageOptions.Image = My.Resources.Resources.Fendaren_Search
        Me.btnSearch.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnSearch.Location = New System.Drawing.Point(607, 45)
        Me.btnSearch.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(150, 82)
        ToolTipTitleItem6.Text = "Search" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Click To Search"
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem4)
        Me.btnSearch.SuperTip = SuperToolTip6
        Me.btnSearch.TabIndex = 6
        Me.btnSearch.Text = "S&earch"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.PanelControl3)
        Me.GroupControl1.Controls.Add(Me.PanelControl1)
        Me.GroupControl1.Controls.Add(Me.PanelControl2)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(1222, 960)
        Me.GroupControl1.TabIndex = 7
        Me.GroupControl1.Text = "P2P Notes Transaction"
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.GridMst)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl3.Location = New System.Drawing.Point(2, 231)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1218, 626)
        Me.PanelControl3.TabIndex = 102
        '
        'GridMst
        '
        Me.GridMst.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridMst.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridMst.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GridMst.Location = New System.Drawing.Point(2, 2)
        Me.GridMst.MainView = Me.GridViewTran
        Me.GridMst.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GridMst.Name = "GridMst"
        Me.GridMst.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1, Me.RepositoryItemCalcEdit1})
        Me.GridMst.Size = New System.Drawing.Size(1214, 622)
        Me.GridMst.TabIndex = 100
        Me.GridMst.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewTran})
        '
        'GridViewTran
        '
        Me.GridViewTran.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridViewTran.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridViewTran.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvColDelete, Me.GvColSelect, Me.GvColMasterID, Me.GvColFundCode, Me.GvColTrusteeOrArranger, Me.GvColLoanCode, Me.GvColStockName, Me.GvColUFV, Me.GvColCostSC, Me.GvColTerm, Me.GvColDisburseDate, Me.GvColMaturityDate, Me.GvColGrossInterestpa, Me.GvColNetInterestpa, Me.GvColGrossTotalPaidProfit, Me.GvColNetTotalPaidProfit, Me.GvColTotalServiceFee, Me.GvColGrossCalcProfit, Me.GvColNetCalcProfit, Me.GvColCalcServiceFee, Me.GvColPostingDate})
        Me.GridViewTran.DetailHeight = 512
        StyleFormatCondition1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(202, Byte), Integer))
        StyleFormatCondition1.Appearance.Options.UseBackColor = True
        StyleFormatCondition1.ApplyToRow = True
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition1.Value1 = ""
        StyleFormatCondition2.Appearance.BackColor = System.Drawing.Color.LightCoral
        StyleFormatCondition2.Appearance.Options.UseBackColor = True
        StyleFormatCondition2.ApplyToRow = True
        StyleFormatCondition2.Column = Me.GvColDelete
        StyleFormatCondition2.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition2.Value1 = 1
        StyleFormatCondition3.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(174, Byte), Integer))
        StyleFormatCondition3.Appearance.Options.UseBackColor = True
        StyleFormatCondition3.ApplyToRow = True
        StyleFormatCondition3.Column = Me.GvColDelete
        StyleFormatCondition3.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition3.Value1 = "2"
        StyleFormatCondition4.Appearance.BackColor = System.Drawing.Color.LightGreen
        StyleFormatCondition4.Appearance.Options.UseBackColor = True
        StyleFormatCondition4.ApplyToRow = True
        StyleFormatCondition4.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition4.Value1 = "Uploaded"
        Me.GridViewTran.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1, StyleFormatCondition2, StyleFormatCondition3, StyleFormatCondition4})
        Me.GridViewTran.GridControl = Me.GridMst
        Me.GridViewTran.Name = "GridViewTran"
        Me.GridViewTran.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridViewTran.OptionsCustomization.AllowGroup = False
        Me.GridViewTran.OptionsCustomization.AllowSort = False
        Me.GridViewTran.OptionsEditForm.PopupEditFormWidth = 1029
        Me.GridViewTran.OptionsMenu.EnableColumnMenu = False
        Me.GridViewTran.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridViewTran.OptionsView.ColumnAutoWidth = False
        Me.GridViewTran.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridViewTran.OptionsView.ShowGroupPanel = False
        '
        'GvColSelect
        '
        Me.GvColSelect.Caption = "GvColSelect"
        Me.GvColSelect.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.GvColSelect.FieldName = "chkSelect"
        Me.GvColSelect.MinWidth = 30
        Me.GvColSelect.Name = "GvColSelect"
        Me.GvColSelect.Visible = True
        Me.GvColSelect.VisibleIndex = 0
        Me.GvColSelect.Width = 112
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'GvColMasterID
        '
        Me.GvColMasterID.Caption = "GvColMasterID"
        Me.GvColMasterID.FieldName = "qMasterID"
        Me.GvColMasterID.MinWidth = 30
        Me.GvColMasterID.Name = "GvColMasterID"
        Me.GvColMasterID.OptionsColumn.AllowEdit = False
        Me.GvColMasterID.Visible = True
        Me.GvColMasterID.VisibleIndex = 1
        Me.GvColMasterID.Width = 112
        '
        'GvColFundCode
        '
        Me.GvColFundCode.Caption = "GvColFundCode"
        Me.GvColFundCode.FieldName = "qFundCode"
        Me.GvColFundCode.MinWidth = 30
        Me.GvColFundCode.Name = "GvColFundCode"
        Me.GvColFundCode.OptionsColumn.AllowEdit = False
        Me.GvColFundCode.Width = 112
        '
        'GvColTrusteeOrArranger
        '
        Me.GvColTrusteeOrArranger.Caption = "GvColTrusteeOrArranger"
        Me.GvColTrusteeOrArranger.FieldName = "TrusteeOrArranger"
        Me.GvColTrusteeOrArranger.MinWidth = 30
        Me.GvColTrusteeOrArranger.Name = "GvColTrusteeOrArranger"
        Me.GvColTrusteeOrArranger.OptionsColumn.AllowEdit = False
        Me.GvColTrusteeOrArranger.Visible = True
        Me.GvColTrusteeOrArranger.VisibleIndex = 2
        Me.GvColTrusteeOrArranger.Width = 112
        '
        'GvColLoanCode
        '
        Me.GvColLoanCode.Caption = "GvColLoanCode"
        Me.GvColLoanCode.FieldName = "qStockCode"
        Me.GvColLoanCode.MinWidth = 30
        Me.GvColLoanCode.Name = "GvColLoanCode"
        Me.GvColLoanCode.OptionsColumn.AllowEdit = False
        Me.GvColLoanCode.Visible = True
        Me.GvColLoanCode.VisibleIndex = 3
        Me.GvColLoanCode.Width = 112
        '
        'GvColStockName
        '
        Me.GvColStockName.Caption = "GvColStockName"
        Me.GvColStockName.FieldName = "StockName"
        Me.GvColStockName.MinWidth = 30
        Me.GvColStockName.Name = "GvColStockName"
        Me.GvColStockName.OptionsColumn.AllowEdit = False
        Me.GvColStockName.Visible = True
        Me.GvColStockName.VisibleIndex = 4
        Me.GvColStockName.Width = 112
        '
        'GvColUFV
        '
        Me.GvColUFV.Caption = "GvColUFV"
        Me.GvColUFV.DisplayFormat.FormatString = "n"
        Me.GvColUFV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColUFV.FieldName = "UnitFaceValue"
        Me.GvColUFV.MinWidth = 30
        Me.GvColUFV.Name = "GvColUFV"
        Me.GvColUFV.OptionsColumn.AllowEdit = False
        Me.GvColUFV.Visible = True
        Me.GvColUFV.VisibleIndex = 5
        Me.GvColUFV.Width = 112
        '
        'GvColCostSC
        '
        Me.GvColCostSC.Caption = "GvColCostSC"
        Me.GvColCostSC.DisplayFormat.FormatString = "n"
        Me.GvColCostSC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColCostSC.FieldName = "CostSC"
        Me.GvColCostSC.MinWidth = 30
        Me.GvColCostSC.Name = "GvColCostSC"
        Me.GvColCostSC.OptionsColumn.AllowEdit = False
        Me.GvColCostSC.Visible = True
        Me.GvColCostSC.VisibleIndex = 6
        Me.GvColCostSC.Width = 112
        '
        'GvColTerm
        '
        Me.GvColTerm.Caption = "GvColTerm"
        Me.GvColTerm.FieldName = "TermInMonth"
        Me.GvColTerm.MinWidth = 30
        Me.GvColTerm.Name = "GvColTerm"
        Me.GvColTerm.OptionsColumn.AllowEdit = False
        Me.GvColTerm.Visible = True
        Me.GvColTerm.VisibleIndex = 7
        Me.GvColTerm.Width = 112
        '
        'GvColDisburseDate
        '
        Me.GvColDisburseDate.Caption = "GvColDisburseDate"
        Me.GvColDisburseDate.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.GvColDisburseDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GvColDisburseDate.FieldName = "PurchaseDate"
        Me.GvColDisburseDate.MinWidth = 30
        Me.GvColDisburseDate.Name = "GvColDisburseDate"
        Me.GvColDisburseDate.OptionsColumn.AllowEdit = False
        Me.GvColDisburseDate.Visible = True
        Me.GvColDisburseDate.VisibleIndex = 8
        Me.GvColDisburseDate.Width = 112
        '
        'GvColMaturityDate
        '
        Me.GvColMaturityDate.Caption = "GvColMaturityDate"
        Me.GvColMaturityDate.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.GvColMaturityDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GvColMaturityDate.FieldName = "MaturityDate"
        Me.GvColMaturityDate.MinWidth = 30
        Me.GvColMaturityDate.Name = "GvColMaturityDate"
        Me.GvColMaturityDate.OptionsColumn.AllowEdit = False
        Me.GvColMaturityDate.Visible = True
        Me.GvColMaturityDate.VisibleIndex = 9
        Me.GvColMaturityDate.Width = 112
        '
        'GvColGrossInterestpa
        '
        Me.GvColGrossInterestpa.Caption = "GvColGrossInterestpa"
        Me.GvColGrossInterestpa.DisplayFormat.FormatString = "#,##0.00%;-#,##0.00%;0%"
        Me.GvColGrossInterestpa.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvColGrossInterestpa.FieldName = "GrossCouponRate"
        Me.GvColGrossInterestpa.MinWidth = 30
        Me.GvColGrossInterestpa.Name = "GvColGrossInterestpa"
        Me.GvColGrossInterestpa.OptionsColumn.AllowEdit = False
        Me.GvColGrossInterestpa.Visible = True
        Me.GvColGrossInterestpa.VisibleIndex = 10
        Me.GvColGrossInterestpa.Width = 112
        '
        'GvColNetInterestpa
        '
        Me.GvColNetInterestpa.Caption = "GvColNetInterestpa"
        Me.GvColNetInterestpa.DisplayFormat.FormatString = "#,##0.00%;-#,##0.00%;0%"
        Me.GvColNetInterestpa.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvColNetInterestpa.FieldName = "NetCouponRate"
        Me.GvColNetInterestpa.MinWidth = 30
        Me.GvColNetInterestpa.Name = "GvColNetInterestpa"
        Me.GvColNetInterestpa.OptionsColumn.AllowEdit = False
        Me.GvColNetInterestpa.Visible = True
        Me.GvColNetInterestpa.VisibleIndex = 11
        Me.GvColNetInterestpa.Width = 112
        '
        'GvColGrossTotalPaidProfit
        '
        Me.GvColGrossTotalPaidProfit.Caption = "GvColGrossTotalPaidProfit"
        Me.GvColGrossTotalPaidProfit.DisplayFormat.FormatString = "n"
        Me.GvColGrossTotalPaidProfit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColGrossTotalPaidProfit.FieldName = "GrossTotalPaidProfit"
        Me.GvColGrossTotalPaidProfit.MinWidth = 30
        Me.GvColGrossTotalPaidProfit.Name = "GvColGrossTotalPaidProfit"
        Me.GvColGrossTotalPaidProfit.OptionsColumn.AllowEdit = False
        Me.GvColGrossTotalPaidProfit.Visible = True
        Me.GvColGrossTotalPaidProfit.VisibleIndex = 12
        Me.GvColGrossTotalPaidProfit.Width = 112
        '
        'GvColNetTotalPaidProfit
        '
        Me.GvColNetTotalPaidProfit.Caption = "GvColNetTotalPaidProfit"
        Me.GvColNetTotalPaidProfit.DisplayFormat.FormatString = "n"
        Me.GvColNetTotalPaidProfit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColNetTotalPaidProfit.FieldName = "NetTotalPaidProfit"
        Me.GvColNetTotalPaidProfit.MinWidth = 30
        Me.GvColNetTotalPaidProfit.Name = "GvColNetTotalPaidProfit"
        Me.GvColNetTotalPaidProfit.OptionsColumn.AllowEdit = False
        Me.GvColNetTotalPaidProfit.Visible = True
        Me.GvColNetTotalPaidProfit.VisibleIndex = 13
        Me.GvColNetTotalPaidProfit.Width = 112
        '
        'GvColTotalServiceFee
        '
        Me.GvColTotalServiceFee.Caption = "GvColTotalServiceFee"
        Me.GvColTotalServiceFee.DisplayFormat.FormatString = "n"
        Me.GvColTotalServiceFee.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColTotalServiceFee.FieldName = "TotalServiceFee"
        Me.GvColTotalServiceFee.MinWidth = 30
        Me.GvColTotalServiceFee.Name = "GvColTotalServiceFee"
        Me.GvColTotalServiceFee.OptionsColumn.AllowEdit = False
        Me.GvColTotalServiceFee.Visible = True
        Me.GvColTotalServiceFee.VisibleIndex = 14
        Me.GvColTotalServiceFee.Width = 112
        '
        'GvColGrossCalcProfit
        '
        Me.GvColGrossCalcProfit.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvColGrossCalcProfit.AppearanceCell.Options.UseBackColor = True
        Me.GvColGrossCalcProfit.Caption = "GvColGrossCalcProfit"
        Me.GvColGrossCalcProfit.ColumnEdit = Me.RepositoryItemCalcEdit1
        Me.GvColGrossCalcProfit.DisplayFormat.FormatString = "n"
        Me.GvColGrossCalcProfit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColGrossCalcProfit.FieldName = "GrossCalcProfitEdit"
        Me.GvColGrossCalcProfit.MinWidth = 30
        Me.GvColGrossCalcProfit.Name = "GvColGrossCalcProfit"
        Me.GvColGrossCalcProfit.Visible = True
        Me.GvColGrossCalcProfit.VisibleIndex = 15
        Me.GvColGrossCalcProfit.Width = 112
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'GvColNetCalcProfit
        '
        Me.GvColNetCalcProfit.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvColNetCalcProfit.AppearanceCell.Options.UseBackColor = True
        Me.GvColNetCalcProfit.Caption = "GvColNetCalcProfit"
        Me.GvColNetCalcProfit.DisplayFormat.FormatString = "n"
        Me.GvColNetCalcProfit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColNetCalcProfit.FieldName = "NetCalcProfitEdit"
        Me.GvColNetCalcProfit.MinWidth = 30
        Me.GvColNetCalcProfit.Name = "GvColNetCalcProfit"
        Me.GvColNetCalcProfit.Visible = True
        Me.GvColNetCalcProfit.VisibleIndex = 16
        Me.GvColNetCalcProfit.Width = 112
        '
        'GvColCalcServiceFee
        '
        Me.GvColCalcServiceFee.Caption = "GvColCalcServiceFee"
        Me.GvColCalcServiceFee.DisplayFormat.FormatString = "n"
        Me.GvColCalcServiceFee.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColCalcServiceFee.FieldName = "CalcServiceFeeEdit"
        Me.GvColCalcServiceFee.MinWidth = 30
        Me.GvColCalcServiceFee.Name = "GvColCalcServiceFee"
        Me.GvColCalcServiceFee.OptionsColumn.AllowEdit = False
        Me.GvColCalcServiceFee.Visible = True
        Me.GvColCalcServiceFee.VisibleIndex = 17
        Me.GvColCalcServiceFee.Width = 112
        '
        'btnExport
        '
        Me.btnExport.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnExport.ImageOptions.Image = CType(resources.GetObject("btnExport.ImageOptions.Image"), System.Drawing.Image)
        Me.btnExport.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnExport.Location = New System.Drawing.Point(143, 2)
        Me.btnExport.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(152, 97)
        Me.btnExport.TabIndex = 11
        Me.btnExport.Text = "btnExport"
        '
        'UcRPP2PNotesTran
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupControl1)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "UcRPP2PNotesTran"
        Me.Size = New System.Drawing.Size(1222, 960)
        CType(Me.dtpAccountingDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAccountingDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.DxVMultipurposeTrn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.cmbRMO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSelectAll.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.GridMst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewTran, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GvColPostingDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpAccountingDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblAccountingDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblStockCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbStockCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnTransaction As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnProcessBM As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DxVMultipurposeTrn As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GvColDelete As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridMst As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewTran As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GvColFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColLoanCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColUFV As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnSearch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GvColCostSC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColStockName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColSelect As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents chkSelectAll As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GvColMasterID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColTerm As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColDisburseDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColMaturityDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColGrossInterestpa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColNetInterestpa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColGrossTotalPaidProfit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColNetTotalPaidProfit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColTotalServiceFee As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColGrossCalcProfit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColNetCalcProfit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColCalcServiceFee As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cmbRMO As FendarenControls.FendarenLookUpEdit
    Friend WithEvents GvColTrusteeOrArranger As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblRMO As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents btnProcessBI As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnExport As DevExpress.XtraEditors.SimpleButton

End Class
