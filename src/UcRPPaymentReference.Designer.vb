<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRPPaymentReference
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
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.btnListTran = New DevExpress.XtraEditors.SimpleButton()
        Me.dtpSettleDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.gcSettleTran = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccqSettleID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSettleDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAccDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccqFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccqCurrencyCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccqCPCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSettleBankAcc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccVoucherNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccPaymentRef = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.gccKeyInDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccKeyInBy = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.RepositoryItemDateEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.btnSaveSett = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.dtpSettleDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpSettleDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.gcSettleTran, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.GroupControl1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(965, 150)
        Me.PanelControl1.TabIndex = 38
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.btnListTran)
        Me.GroupControl1.Controls.Add(Me.dtpSettleDate)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupControl1.Location = New System.Drawing.Point(2, 2)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(255, 146)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "fSettlement Information"
        '
        'btnListTran
        '
        Me.btnListTran.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnListTran.Image = My.Resources.Resources.Fendaren_Search
        Me.btnListTran.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnListTran.Location = New System.Drawing.Point(112, 83)
        Me.btnListTran.Name = "btnListTran"
        Me.btnListTran.Size = New System.Drawing.Size(100, 56)
        ToolTipTitleItem1.Text = "fBrowse Transactions"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "fClick To See The All Transaction available For Settlement Based on Settlement Da" &
    "te"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.btnListTran.SuperTip = SuperToolTip1
        Me.btnListTran.TabIndex = 8
        Me.btnListTran.Text = "Browse"
        Me.btnListTran.ToolTip = "Click to show the Settlement Transactions"
        '
        'dtpSettleDate
        '
        Me.dtpSettleDate.EditValue = Nothing
        Me.dtpSettleDate.Location = New System.Drawing.Point(112, 30)
        Me.dtpSettleDate.Name = "dtpSettleDate"
        Me.dtpSettleDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpSettleDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpSettleDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpSettleDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpSettleDate.Size = New System.Drawing.Size(125, 20)
        Me.dtpSettleDate.TabIndex = 1
        Me.dtpSettleDate.ToolTip = "Please Select the Settlement Date"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(18, 33)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(78, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Settlement Date"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.gcSettleTran)
        Me.PanelControl2.Controls.Add(Me.GroupControl3)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(0, 150)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(965, 399)
        Me.PanelControl2.TabIndex = 40
        '
        'gcSettleTran
        '
        Me.gcSettleTran.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcSettleTran.Location = New System.Drawing.Point(2, 2)
        Me.gcSettleTran.MainView = Me.GridView1
        Me.gcSettleTran.Name = "gcSettleTran"
        Me.gcSettleTran.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1, Me.RepositoryItemCalcEdit1, Me.RepositoryItemDateEdit1, Me.RepositoryItemTextEdit1})
        Me.gcSettleTran.Size = New System.Drawing.Size(961, 295)
        Me.gcSettleTran.TabIndex = 38
        Me.gcSettleTran.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.FocusedRow.BackColor = System.Drawing.Color.RoyalBlue
        Me.GridView1.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView1.Appearance.SelectedRow.BackColor = System.Drawing.Color.Yellow
        Me.GridView1.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccqSettleID, Me.gccSettleDate, Me.gccAccDate, Me.gccqFundCode, Me.gccqCurrencyCode, Me.gccqCPCode, Me.gccSettleBankAcc, Me.gccVoucherNo, Me.gccPaymentRef, Me.gccKeyInDate, Me.gccKeyInBy})
        Me.GridView1.GridControl = Me.gcSettleTran
        Me.GridView1.IndicatorWidth = 30
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsCustomization.AllowGroup = False
        Me.GridView1.OptionsPrint.ExpandAllDetails = True
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Button
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedRow
        '
        'gccqSettleID
        '
        Me.gccqSettleID.Caption = "fSettlement ID"
        Me.gccqSettleID.FieldName = "qSettleID"
        Me.gccqSettleID.Name = "gccqSettleID"
        Me.gccqSettleID.OptionsColumn.AllowEdit = False
        Me.gccqSettleID.Visible = True
        Me.gccqSettleID.VisibleIndex = 0
        '
        'gccSettleDate
        '
        Me.gccSettleDate.Caption = "fSettlement Date"
        Me.gccSettleDate.FieldName = "SettleDate"
        Me.gccSettleDate.Name = "gccSettleDate"
        Me.gccSettleDate.OptionsColumn.AllowEdit = False
        Me.gccSettleDate.Visible = True
        Me.gccSettleDate.VisibleIndex = 1
        '
        'gccAccDate
        '
        Me.gccAccDate.Caption = "fAccount Date"
        Me.gccAccDate.FieldName = "AccDate"
        Me.gccAccDate.Name = "gccAccDate"
        Me.gccAccDate.OptionsColumn.AllowEdit = False
        Me.gccAccDate.Visible = True
        Me.gccAccDate.VisibleIndex = 2
        '
        'gccqFundCode
        '
        Me.gccqFundCode.Caption = "fFund Code"
        Me.gccqFundCode.FieldName = "qFundCode"
        Me.gccqFundCode.Name = "gccqFundCode"
        Me.gccqFundCode.OptionsColumn.AllowEdit = False
        Me.gccqFundCode.Visible = True
        Me.gccqFundCode.VisibleIndex = 3
        '
        'gccqCurrencyCode
        '
        Me.gccqCurrencyCode.Caption = "fCurrency Code"
        Me.gccqCurrencyCode.FieldName = "qCurrencyCode"
        Me.gccqCurrencyCode.Name = "gccqCurrencyCode"
        Me.gccqCurrencyCode.OptionsColumn.AllowEdit = False
        Me.gccqCurrencyCode.Visible = True
        Me.gccqCurrencyCode.VisibleIndex = 4
        '
        'gccqCPCode
        '
        Me.gccqCPCode.Caption = "fCounter Party Code"
        Me.gccqCPCode.FieldName = "qCPCode"
        Me.gccqCPCode.Name = "gccqCPCode"
        Me.gccqCPCode.OptionsColumn.AllowEdit = False
        Me.gccqCPCode.Visible = True
        Me.gccqCPCode.VisibleIndex = 5
        '
        'gccSettleBankAcc
        '
        Me.gccSettleBankAcc.Caption = "fSettlement Bank Account"
        Me.gccSettleBankAcc.FieldName = "SettleBankAcc"
        Me.gccSettleBankAcc.Name = "gccSettleBankAcc"
        Me.gccSettleBankAcc.OptionsColumn.AllowEdit = False
        Me.gccSettleBankAcc.Visible = True
        Me.gccSettleBankAcc.VisibleIndex = 6
        '
        'gccVoucherNo
        '
        Me.gccVoucherNo.Caption = "fVoucher Number"
        Me.gccVoucherNo.FieldName = "VoucherNo"
        Me.gccVoucherNo.Name = "gccVoucherNo"
        Me.gccVoucherNo.OptionsColumn.AllowEdit = False
        Me.gccVoucherNo.Visible = True
        Me.gccVoucherNo.VisibleIndex = 7
        '
        'gccPaymentRef
        '
        Me.gccPaymentRef.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccPaymentRef.AppearanceCell.Options.UseBackColor = True
        Me.gccPaymentRef.Caption = "fPayment Reference"
        Me.gccPaymentRef.ColumnEdit = Me.RepositoryItemTextEdit1
        Me.gccPaymentRef.FieldName = "PaymentRef"
        Me.gccPaymentRef.Name = "gccPaymentRef"
        Me.gccPaymentRef.Visible = True
        Me.gccPaymentRef.VisibleIndex = 8
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.MaxLength = 20
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'gccKeyInDate
        '
        Me.gccKeyInDate.Caption = "KeyInDate"
        Me.gccKeyInDate.FieldName = "KeyInDate"
        Me.gccKeyInDate.Name = "gccKeyInDate"
        Me.gccKeyInDate.OptionsColumn.AllowEdit = False
        '
        'gccKeyInBy
        '
        Me.gccKeyInBy.Caption = "KeyInBy"
        Me.gccKeyInBy.FieldName = "KeyInBy"
        Me.gccKeyInBy.Name = "gccKeyInBy"
        Me.gccKeyInBy.OptionsColumn.AllowEdit = False
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Caption = "Select"
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'RepositoryItemDateEdit1
        '
        Me.RepositoryItemDateEdit1.AutoHeight = False
        Me.RepositoryItemDateEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.Name = "RepositoryItemDateEdit1"
        Me.RepositoryItemDateEdit1.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        '
        'GroupControl3
        '
        Me.GroupControl3.Controls.Add(Me.PanelControl3)
        Me.GroupControl3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupControl3.Location = New System.Drawing.Point(2, 297)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(961, 100)
        Me.GroupControl3.TabIndex = 39
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.btnSaveSett)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl3.Location = New System.Drawing.Point(719, 21)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(240, 77)
        Me.PanelControl3.TabIndex = 27
        '
        'btnSaveSett
        '
        Me.btnSaveSett.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnSaveSett.Image = My.Resources.Resources.Fendaren_Save
        Me.btnSaveSett.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSaveSett.Location = New System.Drawing.Point(135, 14)
        Me.btnSaveSett.Name = "btnSaveSett"
        Me.btnSaveSett.Size = New System.Drawing.Size(100, 56)
        ToolTipTitleItem2.Text = "Payment Reference" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Click To Save the Payment References"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.btnSaveSett.SuperTip = SuperToolTip2
        Me.btnSaveSett.TabIndex = 15
        Me.btnSaveSett.Text = "Save"
        Me.btnSaveSett.ToolTip = "Click to save the Payment References"
        '
        'UcRPPaymentReference
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "UcRPPaymentReference"
        Me.Size = New System.Drawing.Size(965, 549)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.dtpSettleDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpSettleDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.gcSettleTran, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnListTran As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dtpSettleDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents gcSettleTran As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemDateEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents gccqSettleID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccSettleDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccAccDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccqFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccqCurrencyCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccqCPCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccSettleBankAcc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccVoucherNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccPaymentRef As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnSaveSett As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents gccKeyInDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccKeyInBy As DevExpress.XtraGrid.Columns.GridColumn
End Class
