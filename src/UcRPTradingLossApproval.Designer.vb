Imports DevExpress.XtraEditors.Controls

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRPTradingLossApproval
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
        Dim FormatConditionRuleExpression3 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim FormatConditionRuleExpression1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim FormatConditionRuleExpression2 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Me.qBndTrnID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ExchgRateSF = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtAppDateTime = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtApprBy = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.lblApprRemarks = New DevExpress.XtraEditors.LabelControl()
        Me.rtbAppRemarks = New System.Windows.Forms.RichTextBox()
        Me.txtDealerKeyInTIme = New DevExpress.XtraEditors.TextEdit()
        Me.lblDealerKeyInTime = New DevExpress.XtraEditors.LabelControl()
        Me.txtDealerName = New DevExpress.XtraEditors.TextEdit()
        Me.qTradeLossID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lblDealerName = New DevExpress.XtraEditors.LabelControl()
        Me.lblRemarks = New DevExpress.XtraEditors.LabelControl()
        Me.rtbDealerDesc = New System.Windows.Forms.RichTextBox()
        Me.lblTypeOfLoss = New DevExpress.XtraEditors.LabelControl()
        Me.lblMethodOfDeduction = New DevExpress.XtraEditors.LabelControl()
        Me.lblDealID = New DevExpress.XtraEditors.LabelControl()
        Me.qEventTrxID = New DevExpress.XtraEditors.TextEdit()
        Me.txtTrnID = New DevExpress.XtraEditors.TextEdit()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.btnApprove = New DevExpress.XtraEditors.SimpleButton()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SettCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.btnList = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelTradingLoss = New System.Windows.Forms.Panel()
        Me.txtMethodDeduct = New DevExpress.XtraEditors.TextEdit()
        Me.txtTypeLosses = New DevExpress.XtraEditors.TextEdit()
        Me.lblTrdLossID = New DevExpress.XtraEditors.LabelControl()
        Me.TrdLossID = New DevExpress.XtraEditors.TextEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.grdMain = New DevExpress.XtraGrid.GridControl()
        Me.grdVTrn = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.qTrnCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.qFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.qStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TradeDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ValueDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MaturityDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.FaceValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Price = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.WSPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Yield = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.qCPCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Proceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.WSProfit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.WSSettledValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grpTradingLoss = New DevExpress.XtraEditors.GroupControl()
        CType(Me.txtAppDateTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtApprBy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDealerKeyInTIme.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDealerName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.qEventTrxID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTrnID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        Me.PanelTradingLoss.SuspendLayout()
        CType(Me.txtMethodDeduct.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTypeLosses.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrdLossID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.grdMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdVTrn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpTradingLoss, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpTradingLoss.SuspendLayout()
        Me.SuspendLayout()
        '
        'qBndTrnID
        '
        Me.qBndTrnID.Caption = "qBndTrnID"
        Me.qBndTrnID.FieldName = "qBndTrnID"
        Me.qBndTrnID.Name = "qBndTrnID"
        Me.qBndTrnID.OptionsColumn.AllowEdit = False
        Me.qBndTrnID.Visible = True
        Me.qBndTrnID.VisibleIndex = 0
        Me.qBndTrnID.Width = 54
        '
        'ExchgRateSF
        '
        Me.ExchgRateSF.AppearanceCell.Options.UseTextOptions = True
        Me.ExchgRateSF.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ExchgRateSF.AppearanceHeader.Options.UseTextOptions = True
        Me.ExchgRateSF.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ExchgRateSF.Caption = "ColExchg Rate"
        Me.ExchgRateSF.FieldName = "ExchgRateSF"
        Me.ExchgRateSF.Name = "ExchgRateSF"
        Me.ExchgRateSF.OptionsColumn.AllowEdit = False
        Me.ExchgRateSF.Visible = True
        Me.ExchgRateSF.VisibleIndex = 16
        Me.ExchgRateSF.Width = 97
        '
        'txtAppDateTime
        '
        Me.txtAppDateTime.Location = New System.Drawing.Point(596, 479)
        Me.txtAppDateTime.Name = "txtAppDateTime"
        Me.txtAppDateTime.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtAppDateTime.Properties.Appearance.Options.UseBackColor = True
        Me.txtAppDateTime.Properties.ReadOnly = True
        Me.txtAppDateTime.Size = New System.Drawing.Size(235, 20)
        Me.txtAppDateTime.TabIndex = 176
        Me.txtAppDateTime.Visible = False
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(469, 482)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl2.TabIndex = 177
        Me.LabelControl2.Text = "LabelControl2"
        Me.LabelControl2.Visible = False
        '
        'txtApprBy
        '
        Me.txtApprBy.Location = New System.Drawing.Point(596, 453)
        Me.txtApprBy.Name = "txtApprBy"
        Me.txtApprBy.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtApprBy.Properties.Appearance.Options.UseBackColor = True
        Me.txtApprBy.Properties.ReadOnly = True
        Me.txtApprBy.Size = New System.Drawing.Size(235, 20)
        Me.txtApprBy.TabIndex = 174
        Me.txtApprBy.Visible = False
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(469, 456)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl3.TabIndex = 175
        Me.LabelControl3.Text = "LabelControl3"
        Me.LabelControl3.Visible = False
        '
        'lblApprRemarks
        '
        Me.lblApprRemarks.Location = New System.Drawing.Point(469, 372)
        Me.lblApprRemarks.Name = "lblApprRemarks"
        Me.lblApprRemarks.Size = New System.Drawing.Size(74, 13)
        Me.lblApprRemarks.TabIndex = 173
        Me.lblApprRemarks.Text = "lblApprRemarks"
        '
        'rtbAppRemarks
        '
        Me.rtbAppRemarks.Location = New System.Drawing.Point(596, 369)
        Me.rtbAppRemarks.Name = "rtbAppRemarks"
        Me.rtbAppRemarks.Size = New System.Drawing.Size(235, 78)
        Me.rtbAppRemarks.TabIndex = 172
        Me.rtbAppRemarks.Text = ""
        '
        'txtDealerKeyInTIme
        '
        Me.txtDealerKeyInTIme.Enabled = False
        Me.txtDealerKeyInTIme.Location = New System.Drawing.Point(177, 584)
        Me.txtDealerKeyInTIme.Name = "txtDealerKeyInTIme"
        Me.txtDealerKeyInTIme.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtDealerKeyInTIme.Properties.Appearance.Options.UseBackColor = True
        Me.txtDealerKeyInTIme.Properties.ReadOnly = True
        Me.txtDealerKeyInTIme.Size = New System.Drawing.Size(235, 20)
        Me.txtDealerKeyInTIme.TabIndex = 170
        '
        'lblDealerKeyInTime
        '
        Me.lblDealerKeyInTime.Enabled = False
        Me.lblDealerKeyInTime.Location = New System.Drawing.Point(50, 587)
        Me.lblDealerKeyInTime.Name = "lblDealerKeyInTime"
        Me.lblDealerKeyInTime.Size = New System.Drawing.Size(91, 13)
        Me.lblDealerKeyInTime.TabIndex = 171
        Me.lblDealerKeyInTime.Text = "lblDealerKeyInTime"
        '
        'txtDealerName
        '
        Me.txtDealerName.Enabled = False
        Me.txtDealerName.Location = New System.Drawing.Point(177, 558)
        Me.txtDealerName.Name = "txtDealerName"
        Me.txtDealerName.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtDealerName.Properties.Appearance.Options.UseBackColor = True
        Me.txtDealerName.Properties.ReadOnly = True
        Me.txtDealerName.Size = New System.Drawing.Size(235, 20)
        Me.txtDealerName.TabIndex = 168
        '
        'qTradeLossID
        '
        Me.qTradeLossID.Caption = "ColTradeLossID"
        Me.qTradeLossID.FieldName = "qTradeLossID"
        Me.qTradeLossID.Name = "qTradeLossID"
        Me.qTradeLossID.OptionsColumn.AllowEdit = False
        '
        'lblDealerName
        '
        Me.lblDealerName.Enabled = False
        Me.lblDealerName.Location = New System.Drawing.Point(50, 561)
        Me.lblDealerName.Name = "lblDealerName"
        Me.lblDealerName.Size = New System.Drawing.Size(68, 13)
        Me.lblDealerName.TabIndex = 169
        Me.lblDealerName.Text = "lblDealerName"
        '
        'lblRemarks
        '
        Me.lblRemarks.Enabled = False
        Me.lblRemarks.Location = New System.Drawing.Point(50, 478)
        Me.lblRemarks.Name = "lblRemarks"
        Me.lblRemarks.Size = New System.Drawing.Size(51, 13)
        Me.lblRemarks.TabIndex = 167
        Me.lblRemarks.Text = "lblRemarks"
        '
        'rtbDealerDesc
        '
        Me.rtbDealerDesc.Enabled = False
        Me.rtbDealerDesc.Location = New System.Drawing.Point(177, 475)
        Me.rtbDealerDesc.Name = "rtbDealerDesc"
        Me.rtbDealerDesc.Size = New System.Drawing.Size(235, 78)
        Me.rtbDealerDesc.TabIndex = 166
        Me.rtbDealerDesc.Text = ""
        '
        'lblTypeOfLoss
        '
        Me.lblTypeOfLoss.Enabled = False
        Me.lblTypeOfLoss.Location = New System.Drawing.Point(50, 424)
        Me.lblTypeOfLoss.Name = "lblTypeOfLoss"
        Me.lblTypeOfLoss.Size = New System.Drawing.Size(67, 13)
        Me.lblTypeOfLoss.TabIndex = 164
        Me.lblTypeOfLoss.Text = "lblTypeOfLoss"
        '
        'lblMethodOfDeduction
        '
        Me.lblMethodOfDeduction.Enabled = False
        Me.lblMethodOfDeduction.Location = New System.Drawing.Point(50, 452)
        Me.lblMethodOfDeduction.Name = "lblMethodOfDeduction"
        Me.lblMethodOfDeduction.Size = New System.Drawing.Size(106, 13)
        Me.lblMethodOfDeduction.TabIndex = 165
        Me.lblMethodOfDeduction.Text = "lblMethodOfDeduction"
        '
        'lblDealID
        '
        Me.lblDealID.Enabled = False
        Me.lblDealID.Location = New System.Drawing.Point(50, 398)
        Me.lblDealID.Name = "lblDealID"
        Me.lblDealID.Size = New System.Drawing.Size(42, 13)
        Me.lblDealID.TabIndex = 161
        Me.lblDealID.Text = "lblDealID"
        '
        'qEventTrxID
        '
        Me.qEventTrxID.Enabled = False
        Me.qEventTrxID.Location = New System.Drawing.Point(177, 396)
        Me.qEventTrxID.Name = "qEventTrxID"
        Me.qEventTrxID.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.qEventTrxID.Properties.Appearance.Options.UseBackColor = True
        Me.qEventTrxID.Properties.ReadOnly = True
        Me.qEventTrxID.Size = New System.Drawing.Size(235, 20)
        Me.qEventTrxID.TabIndex = 159
        '
        'txtTrnID
        '
        Me.txtTrnID.Enabled = False
        Me.txtTrnID.Location = New System.Drawing.Point(177, 396)
        Me.txtTrnID.Name = "txtTrnID"
        Me.txtTrnID.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtTrnID.Properties.Appearance.Options.UseBackColor = True
        Me.txtTrnID.Properties.ReadOnly = True
        Me.txtTrnID.Size = New System.Drawing.Size(150, 20)
        Me.txtTrnID.TabIndex = 160
        '
        'PanelControl3
        '
        Me.PanelControl3.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PanelControl3.Appearance.Options.UseBackColor = True
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl3.Controls.Add(Me.btnApprove)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl3.Location = New System.Drawing.Point(0, 646)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1203, 63)
        Me.PanelControl3.TabIndex = 95
        '
        'btnApprove
        '
        Me.btnApprove.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnApprove.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnApprove.Image = My.Resources.Resources.Fendaren_Approve
        Me.btnApprove.Location = New System.Drawing.Point(1095, 2)
        Me.btnApprove.Name = "btnApprove"
        Me.btnApprove.Size = New System.Drawing.Size(106, 59)
        Me.btnApprove.TabIndex = 34
        Me.btnApprove.Text = "btnApprove"
        '
        'GridView1
        '
        Me.GridView1.Name = "GridView1"
        '
        'SettCurrency
        '
        Me.SettCurrency.Caption = "ColSettCcy"
        Me.SettCurrency.FieldName = "SettCurrency"
        Me.SettCurrency.Name = "SettCurrency"
        Me.SettCurrency.OptionsColumn.AllowEdit = False
        Me.SettCurrency.Visible = True
        Me.SettCurrency.VisibleIndex = 15
        Me.SettCurrency.Width = 106
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.PanelControl4)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1203, 59)
        Me.PanelControl2.TabIndex = 179
        '
        'PanelControl4
        '
        Me.PanelControl4.Controls.Add(Me.btnList)
        Me.PanelControl4.Location = New System.Drawing.Point(5, 0)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(226, 59)
        Me.PanelControl4.TabIndex = 37
        '
        'btnList
        '
        Me.btnList.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnList.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnList.Appearance.Options.UseTextOptions = True
        Me.btnList.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.btnList.Image = My.Resources.Resources.List
        Me.btnList.Location = New System.Drawing.Point(117, 5)
        Me.btnList.Name = "btnList"
        Me.btnList.Size = New System.Drawing.Size(104, 49)
        Me.btnList.TabIndex = 37
        Me.btnList.Text = "btnList"
        '
        'PanelTradingLoss
        '
        Me.PanelTradingLoss.AutoScroll = True
        Me.PanelTradingLoss.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PanelTradingLoss.Controls.Add(Me.txtMethodDeduct)
        Me.PanelTradingLoss.Controls.Add(Me.txtTypeLosses)
        Me.PanelTradingLoss.Controls.Add(Me.lblTrdLossID)
        Me.PanelTradingLoss.Controls.Add(Me.TrdLossID)
        Me.PanelTradingLoss.Controls.Add(Me.PanelControl2)
        Me.PanelTradingLoss.Controls.Add(Me.PanelControl1)
        Me.PanelTradingLoss.Controls.Add(Me.txtAppDateTime)
        Me.PanelTradingLoss.Controls.Add(Me.LabelControl2)
        Me.PanelTradingLoss.Controls.Add(Me.txtApprBy)
        Me.PanelTradingLoss.Controls.Add(Me.LabelControl3)
        Me.PanelTradingLoss.Controls.Add(Me.lblApprRemarks)
        Me.PanelTradingLoss.Controls.Add(Me.rtbAppRemarks)
        Me.PanelTradingLoss.Controls.Add(Me.txtDealerKeyInTIme)
        Me.PanelTradingLoss.Controls.Add(Me.lblDealerKeyInTime)
        Me.PanelTradingLoss.Controls.Add(Me.txtDealerName)
        Me.PanelTradingLoss.Controls.Add(Me.lblDealerName)
        Me.PanelTradingLoss.Controls.Add(Me.lblRemarks)
        Me.PanelTradingLoss.Controls.Add(Me.rtbDealerDesc)
        Me.PanelTradingLoss.Controls.Add(Me.lblTypeOfLoss)
        Me.PanelTradingLoss.Controls.Add(Me.lblMethodOfDeduction)
        Me.PanelTradingLoss.Controls.Add(Me.lblDealID)
        Me.PanelTradingLoss.Controls.Add(Me.qEventTrxID)
        Me.PanelTradingLoss.Controls.Add(Me.txtTrnID)
        Me.PanelTradingLoss.Controls.Add(Me.PanelControl3)
        Me.PanelTradingLoss.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelTradingLoss.Location = New System.Drawing.Point(2, 20)
        Me.PanelTradingLoss.Name = "PanelTradingLoss"
        Me.PanelTradingLoss.Size = New System.Drawing.Size(1203, 709)
        Me.PanelTradingLoss.TabIndex = 166
        '
        'txtMethodDeduct
        '
        Me.txtMethodDeduct.Enabled = False
        Me.txtMethodDeduct.Location = New System.Drawing.Point(177, 445)
        Me.txtMethodDeduct.Name = "txtMethodDeduct"
        Me.txtMethodDeduct.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtMethodDeduct.Properties.Appearance.Options.UseBackColor = True
        Me.txtMethodDeduct.Properties.ReadOnly = True
        Me.txtMethodDeduct.Size = New System.Drawing.Size(235, 20)
        Me.txtMethodDeduct.TabIndex = 183
        '
        'txtTypeLosses
        '
        Me.txtTypeLosses.Enabled = False
        Me.txtTypeLosses.Location = New System.Drawing.Point(177, 421)
        Me.txtTypeLosses.Name = "txtTypeLosses"
        Me.txtTypeLosses.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtTypeLosses.Properties.Appearance.Options.UseBackColor = True
        Me.txtTypeLosses.Properties.ReadOnly = True
        Me.txtTypeLosses.Size = New System.Drawing.Size(235, 20)
        Me.txtTypeLosses.TabIndex = 182
        '
        'lblTrdLossID
        '
        Me.lblTrdLossID.Enabled = False
        Me.lblTrdLossID.Location = New System.Drawing.Point(50, 372)
        Me.lblTrdLossID.Name = "lblTrdLossID"
        Me.lblTrdLossID.Size = New System.Drawing.Size(58, 13)
        Me.lblTrdLossID.TabIndex = 181
        Me.lblTrdLossID.Text = "lblTrdLossID"
        '
        'TrdLossID
        '
        Me.TrdLossID.Enabled = False
        Me.TrdLossID.Location = New System.Drawing.Point(177, 370)
        Me.TrdLossID.Name = "TrdLossID"
        Me.TrdLossID.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TrdLossID.Properties.Appearance.Options.UseBackColor = True
        Me.TrdLossID.Properties.ReadOnly = True
        Me.TrdLossID.Size = New System.Drawing.Size(235, 20)
        Me.TrdLossID.TabIndex = 180
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Controls.Add(Me.grdMain)
        Me.PanelControl1.Location = New System.Drawing.Point(3, 63)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1197, 301)
        Me.PanelControl1.TabIndex = 178
        '
        'grdMain
        '
        Me.grdMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdMain.Location = New System.Drawing.Point(2, 2)
        Me.grdMain.MainView = Me.grdVTrn
        Me.grdMain.Name = "grdMain"
        Me.grdMain.Size = New System.Drawing.Size(1193, 297)
        Me.grdMain.TabIndex = 31
        Me.grdMain.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdVTrn})
        '
        'grdVTrn
        '
        Me.grdVTrn.ColumnPanelRowHeight = 30
        Me.grdVTrn.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.qBndTrnID, Me.qTrnCode, Me.qFundCode, Me.qStockCode, Me.TradeDate, Me.ValueDate, Me.MaturityDate, Me.FaceValue, Me.Price, Me.WSPrice, Me.Yield, Me.qCPCode, Me.Proceed, Me.WSProfit, Me.WSSettledValue, Me.SettCurrency, Me.ExchgRateSF, Me.qTradeLossID})
        FormatConditionRuleExpression3.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(202, Byte), Integer))
        FormatConditionRuleExpression3.Appearance.Options.UseBackColor = True
        FormatConditionRuleExpression3.ApplyToRow = True
        FormatConditionRuleExpression3.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        FormatConditionRuleExpression3.Value1 = ""
        FormatConditionRuleExpression1.Appearance.BackColor = System.Drawing.Color.LightCoral
        FormatConditionRuleExpression1.Appearance.Options.UseBackColor = True
        FormatConditionRuleExpression1.ApplyToRow = True
        FormatConditionRuleExpression1.Column = Me.qBndTrnID
        FormatConditionRuleExpression1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        FormatConditionRuleExpression1.Value1 = 1
        FormatConditionRuleExpression2.Appearance.BackColor = System.Drawing.Color.LightGreen
        FormatConditionRuleExpression2.Appearance.Options.UseBackColor = True
        FormatConditionRuleExpression2.ApplyToRow = True
        FormatConditionRuleExpression2.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        FormatConditionRuleExpression2.Value1 = "Uploaded"
        Me.grdVTrn.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {FormatConditionRuleExpression3, FormatConditionRuleExpression1, FormatConditionRuleExpression2})
        Me.grdVTrn.GridControl = Me.grdMain
        Me.grdVTrn.Name = "grdVTrn"
        Me.grdVTrn.OptionsCustomization.AllowRowSizing = True
        Me.grdVTrn.OptionsCustomization.AllowSort = False
        Me.grdVTrn.OptionsDetail.AllowZoomDetail = False
        Me.grdVTrn.OptionsDetail.EnableMasterViewMode = False
        Me.grdVTrn.OptionsDetail.ShowDetailTabs = False
        Me.grdVTrn.OptionsDetail.SmartDetailExpand = False
        Me.grdVTrn.OptionsView.RowAutoHeight = True
        Me.grdVTrn.OptionsView.ShowDetailButtons = False
        Me.grdVTrn.OptionsView.ShowGroupPanel = False
        Me.grdVTrn.RowHeight = 0
        Me.grdVTrn.SynchronizeClones = False
        '
        'qTrnCode
        '
        Me.qTrnCode.AppearanceCell.Options.UseTextOptions = True
        Me.qTrnCode.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.qTrnCode.AppearanceHeader.Options.UseTextOptions = True
        Me.qTrnCode.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.qTrnCode.Caption = "ColqTrnCode"
        Me.qTrnCode.FieldName = "qTrnCode"
        Me.qTrnCode.Name = "qTrnCode"
        Me.qTrnCode.OptionsColumn.AllowEdit = False
        Me.qTrnCode.Visible = True
        Me.qTrnCode.VisibleIndex = 1
        Me.qTrnCode.Width = 71
        '
        'qFundCode
        '
        Me.qFundCode.AppearanceCell.Options.UseTextOptions = True
        Me.qFundCode.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.qFundCode.AppearanceHeader.Options.UseTextOptions = True
        Me.qFundCode.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.qFundCode.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.qFundCode.Caption = "ColFund Code"
        Me.qFundCode.FieldName = "qFundCode"
        Me.qFundCode.Name = "qFundCode"
        Me.qFundCode.OptionsColumn.AllowEdit = False
        Me.qFundCode.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.qFundCode.Visible = True
        Me.qFundCode.VisibleIndex = 2
        Me.qFundCode.Width = 85
        '
        'qStockCode
        '
        Me.qStockCode.AppearanceCell.Options.UseTextOptions = True
        Me.qStockCode.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.qStockCode.AppearanceHeader.Options.UseTextOptions = True
        Me.qStockCode.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.qStockCode.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.qStockCode.Caption = "ColStock Code"
        Me.qStockCode.FieldName = "qStockCode"
        Me.qStockCode.Name = "qStockCode"
        Me.qStockCode.OptionsColumn.AllowEdit = False
        Me.qStockCode.Visible = True
        Me.qStockCode.VisibleIndex = 3
        Me.qStockCode.Width = 95
        '
        'TradeDate
        '
        Me.TradeDate.AppearanceCell.Options.UseTextOptions = True
        Me.TradeDate.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.TradeDate.AppearanceHeader.Options.UseTextOptions = True
        Me.TradeDate.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.TradeDate.Caption = "ColTrade Date"
        Me.TradeDate.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.TradeDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.TradeDate.FieldName = "TradeDate"
        Me.TradeDate.GroupFormat.FormatString = "dd-MMM-yyyy"
        Me.TradeDate.GroupFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.TradeDate.Name = "TradeDate"
        Me.TradeDate.OptionsColumn.AllowEdit = False
        Me.TradeDate.Visible = True
        Me.TradeDate.VisibleIndex = 4
        Me.TradeDate.Width = 119
        '
        'ValueDate
        '
        Me.ValueDate.AppearanceCell.Options.UseTextOptions = True
        Me.ValueDate.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ValueDate.AppearanceHeader.Options.UseTextOptions = True
        Me.ValueDate.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ValueDate.Caption = "ValueDate"
        Me.ValueDate.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.ValueDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.ValueDate.FieldName = "ValueDate"
        Me.ValueDate.GroupFormat.FormatString = "dd-MMM-yyyy"
        Me.ValueDate.GroupFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.ValueDate.Name = "ValueDate"
        Me.ValueDate.OptionsColumn.AllowEdit = False
        Me.ValueDate.Visible = True
        Me.ValueDate.VisibleIndex = 5
        Me.ValueDate.Width = 105
        '
        'MaturityDate
        '
        Me.MaturityDate.AppearanceCell.Options.UseTextOptions = True
        Me.MaturityDate.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.MaturityDate.AppearanceHeader.Options.UseTextOptions = True
        Me.MaturityDate.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.MaturityDate.Caption = "ColMaturity Date"
        Me.MaturityDate.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.MaturityDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.MaturityDate.FieldName = "MaturityDate"
        Me.MaturityDate.GroupFormat.FormatString = "dd-MMM-yyyy"
        Me.MaturityDate.GroupFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.MaturityDate.Name = "MaturityDate"
        Me.MaturityDate.OptionsColumn.AllowEdit = False
        Me.MaturityDate.Visible = True
        Me.MaturityDate.VisibleIndex = 6
        Me.MaturityDate.Width = 95
        '
        'FaceValue
        '
        Me.FaceValue.AppearanceCell.Options.UseTextOptions = True
        Me.FaceValue.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.FaceValue.AppearanceHeader.Options.UseTextOptions = True
        Me.FaceValue.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.FaceValue.Caption = "ColUnit Face Value"
        Me.FaceValue.DisplayFormat.FormatString = "#,##0.00;(#,##0.00)"
        Me.FaceValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.FaceValue.FieldName = "FaceValue"
        Me.FaceValue.GroupFormat.FormatString = "#,##0.00;(#,##0.00)"
        Me.FaceValue.GroupFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.FaceValue.Name = "FaceValue"
        Me.FaceValue.OptionsColumn.AllowEdit = False
        Me.FaceValue.Visible = True
        Me.FaceValue.VisibleIndex = 7
        Me.FaceValue.Width = 137
        '
        'Price
        '
        Me.Price.AppearanceCell.Options.UseTextOptions = True
        Me.Price.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.Price.AppearanceHeader.Options.UseTextOptions = True
        Me.Price.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.Price.Caption = "ColPrice"
        Me.Price.DisplayFormat.FormatString = "#,##0.0000;(#,##0.0000)"
        Me.Price.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.Price.FieldName = "Price"
        Me.Price.GroupFormat.FormatString = "#,##0.0000;(#,##0.0000)"
        Me.Price.GroupFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.Price.Name = "Price"
        Me.Price.OptionsColumn.AllowEdit = False
        Me.Price.Visible = True
        Me.Price.VisibleIndex = 8
        Me.Price.Width = 128
        '
        'WSPrice
        '
        Me.WSPrice.AppearanceCell.Options.UseTextOptions = True
        Me.WSPrice.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.WSPrice.AppearanceHeader.Options.UseTextOptions = True
        Me.WSPrice.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.WSPrice.Caption = "ColWSPrice"
        Me.WSPrice.DisplayFormat.FormatString = "#,##0.0000;(#,##0.0000)"
        Me.WSPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.WSPrice.FieldName = "WSPrice"
        Me.WSPrice.GroupFormat.FormatString = "#,##0.0000;(#,##0.0000)"
        Me.WSPrice.GroupFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.WSPrice.Name = "WSPrice"
        Me.WSPrice.OptionsColumn.AllowEdit = False
        Me.WSPrice.Visible = True
        Me.WSPrice.VisibleIndex = 9
        Me.WSPrice.Width = 106
        '
        'Yield
        '
        Me.Yield.Caption = "ColYield"
        Me.Yield.DisplayFormat.FormatString = "#,##0.0000;(#,##0.0000)"
        Me.Yield.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.Yield.FieldName = "Yield"
        Me.Yield.Name = "Yield"
        Me.Yield.OptionsColumn.AllowEdit = False
        Me.Yield.Visible = True
        Me.Yield.VisibleIndex = 10
        Me.Yield.Width = 124
        '
        'qCPCode
        '
        Me.qCPCode.Caption = "ColqCPCode"
        Me.qCPCode.FieldName = "qCPCode"
        Me.qCPCode.Name = "qCPCode"
        Me.qCPCode.OptionsColumn.AllowEdit = False
        Me.qCPCode.Visible = True
        Me.qCPCode.VisibleIndex = 11
        Me.qCPCode.Width = 124
        '
        'Proceed
        '
        Me.Proceed.AppearanceCell.Options.UseTextOptions = True
        Me.Proceed.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.Proceed.AppearanceHeader.Options.UseTextOptions = True
        Me.Proceed.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.Proceed.Caption = "ColProceed"
        Me.Proceed.DisplayFormat.FormatString = "#,##0.00;(#,##0.00)"
        Me.Proceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.Proceed.FieldName = "Proceed"
        Me.Proceed.GroupFormat.FormatString = "#,##0.00;(#,##0.00)"
        Me.Proceed.GroupFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.Proceed.Name = "Proceed"
        Me.Proceed.OptionsColumn.AllowEdit = False
        Me.Proceed.Visible = True
        Me.Proceed.VisibleIndex = 12
        Me.Proceed.Width = 88
        '
        'WSProfit
        '
        Me.WSProfit.AppearanceCell.Options.UseTextOptions = True
        Me.WSProfit.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.WSProfit.AppearanceHeader.Options.UseTextOptions = True
        Me.WSProfit.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.WSProfit.Caption = "ColWs Profit"
        Me.WSProfit.DisplayFormat.FormatString = "#,##0.00;(#,##0.00)"
        Me.WSProfit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.WSProfit.FieldName = "WSProfit"
        Me.WSProfit.GroupFormat.FormatString = "#,##0.00;(#,##0.00)"
        Me.WSProfit.GroupFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.WSProfit.Name = "WSProfit"
        Me.WSProfit.OptionsColumn.AllowEdit = False
        Me.WSProfit.Visible = True
        Me.WSProfit.VisibleIndex = 13
        Me.WSProfit.Width = 96
        '
        'WSSettledValue
        '
        Me.WSSettledValue.AppearanceCell.Options.UseTextOptions = True
        Me.WSSettledValue.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.WSSettledValue.AppearanceHeader.Options.UseTextOptions = True
        Me.WSSettledValue.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.WSSettledValue.Caption = "ColWSSettledValue"
        Me.WSSettledValue.DisplayFormat.FormatString = "#,##0.00;(#,##0.00)"
        Me.WSSettledValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.WSSettledValue.FieldName = "WSSettledValue"
        Me.WSSettledValue.GroupFormat.FormatString = "#,##0.00;(#,##0.00)"
        Me.WSSettledValue.GroupFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.WSSettledValue.Name = "WSSettledValue"
        Me.WSSettledValue.OptionsColumn.AllowEdit = False
        Me.WSSettledValue.Visible = True
        Me.WSSettledValue.VisibleIndex = 14
        Me.WSSettledValue.Width = 142
        '
        'grpTradingLoss
        '
        Me.grpTradingLoss.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpTradingLoss.AppearanceCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.grpTradingLoss.AppearanceCaption.Options.UseFont = True
        Me.grpTradingLoss.AppearanceCaption.Options.UseForeColor = True
        Me.grpTradingLoss.Controls.Add(Me.PanelTradingLoss)
        Me.grpTradingLoss.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpTradingLoss.Location = New System.Drawing.Point(0, 0)
        Me.grpTradingLoss.Name = "grpTradingLoss"
        Me.grpTradingLoss.Size = New System.Drawing.Size(1207, 731)
        Me.grpTradingLoss.TabIndex = 98
        Me.grpTradingLoss.Text = "grpTradingLoss"
        '
        'UcRPTradingLossApproval
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grpTradingLoss)
        Me.Name = "UcRPTradingLossApproval"
        Me.Size = New System.Drawing.Size(1207, 731)
        CType(Me.txtAppDateTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtApprBy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDealerKeyInTIme.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDealerName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.qEventTrxID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTrnID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        Me.PanelTradingLoss.ResumeLayout(False)
        Me.PanelTradingLoss.PerformLayout()
        CType(Me.txtMethodDeduct.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTypeLosses.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrdLossID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.grdMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdVTrn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpTradingLoss, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpTradingLoss.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ExchgRateSF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtAppDateTime As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtApprBy As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblApprRemarks As DevExpress.XtraEditors.LabelControl
    Friend WithEvents rtbAppRemarks As System.Windows.Forms.RichTextBox
    Friend WithEvents txtDealerKeyInTIme As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblDealerKeyInTime As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDealerName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents qTradeLossID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblDealerName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRemarks As DevExpress.XtraEditors.LabelControl
    Friend WithEvents rtbDealerDesc As System.Windows.Forms.RichTextBox
    Friend WithEvents lblTypeOfLoss As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblMethodOfDeduction As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDealID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents qEventTrxID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTrnID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnApprove As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SettCurrency As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnList As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents qBndTrnID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelTradingLoss As Panel
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents grdMain As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdVTrn As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents qTrnCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents qFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents qStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TradeDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ValueDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MaturityDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents FaceValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Price As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents WSPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Yield As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents qCPCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Proceed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents WSProfit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents WSSettledValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents grpTradingLoss As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblTrdLossID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TrdLossID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtMethodDeduct As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTypeLosses As DevExpress.XtraEditors.TextEdit
End Class
