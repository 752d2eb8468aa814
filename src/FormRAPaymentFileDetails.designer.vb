<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormRAPaymentFileDetails
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRAPaymentFileDetails))
        Me.gcPaymentUpload = New DevExpress.XtraGrid.GridControl()
        Me.gvPaymentUpload = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.gcCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvTrnDesc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcqTrnCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcCPCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcBICCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcCurrencyCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcGroupID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcPaymentType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcPaymentNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcBankAcc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcPayDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcTranID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcVoucherNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcPaymentEntity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvBankAccName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvStockName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDone = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.gcPaymentUpload, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvPaymentUpload, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        Me.SuspendLayout()
        '
        'gcPaymentUpload
        '
        Me.gcPaymentUpload.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcPaymentUpload.Location = New System.Drawing.Point(2, 82)
        Me.gcPaymentUpload.MainView = Me.gvPaymentUpload
        Me.gcPaymentUpload.Name = "gcPaymentUpload"
        Me.gcPaymentUpload.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit2})
        Me.gcPaymentUpload.Size = New System.Drawing.Size(847, 405)
        Me.gcPaymentUpload.TabIndex = 1
        Me.gcPaymentUpload.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvPaymentUpload})
        '
        'gvPaymentUpload
        '
        Me.gvPaymentUpload.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.gcCode, Me.gcName, Me.gcID, Me.gvTrnDesc, Me.gcqTrnCode, Me.gcCPCode, Me.gcBICCode, Me.gcCurrencyCode, Me.GridColumn9, Me.gcGroupID, Me.gcPaymentType, Me.gcPaymentNo, Me.gcBankAcc, Me.gcPayDate, Me.gcTranID, Me.gcVoucherNo, Me.gcPaymentEntity, Me.gvBankAccName, Me.gvStockName})
        Me.gvPaymentUpload.GridControl = Me.gcPaymentUpload
        Me.gvPaymentUpload.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Count, "", Me.gcCode, ""), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Amount", Me.GridColumn9, "{0:n2}")})
        Me.gvPaymentUpload.Name = "gvPaymentUpload"
        Me.gvPaymentUpload.OptionsMenu.ShowGroupSummaryEditorItem = True
        Me.gvPaymentUpload.OptionsView.ColumnAutoWidth = False
        Me.gvPaymentUpload.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        Me.gvPaymentUpload.OptionsView.ShowFooter = True
        Me.gvPaymentUpload.OptionsView.ShowGroupPanel = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Select"
        Me.GridColumn1.ColumnEdit = Me.RepositoryItemCheckEdit2
        Me.GridColumn1.FieldName = "Select"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'RepositoryItemCheckEdit2
        '
        Me.RepositoryItemCheckEdit2.AutoHeight = False
        Me.RepositoryItemCheckEdit2.Name = "RepositoryItemCheckEdit2"
        '
        'gcCode
        '
        Me.gcCode.Caption = "Code"
        Me.gcCode.FieldName = "qCode"
        Me.gcCode.Name = "gcCode"
        Me.gcCode.OptionsColumn.AllowEdit = False
        Me.gcCode.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, DevExpress.Data.SummaryMode.Selection, "qCode", "{0}")})
        Me.gcCode.Visible = True
        Me.gcCode.VisibleIndex = 1
        '
        'gcName
        '
        Me.gcName.Caption = "Name"
        Me.gcName.FieldName = "qName"
        Me.gcName.Name = "gcName"
        Me.gcName.OptionsColumn.AllowEdit = False
        Me.gcName.Visible = True
        Me.gcName.VisibleIndex = 2
        '
        'gcID
        '
        Me.gcID.Caption = "ID"
        Me.gcID.FieldName = "qID"
        Me.gcID.Name = "gcID"
        Me.gcID.OptionsColumn.AllowEdit = False
        Me.gcID.Visible = True
        Me.gcID.VisibleIndex = 3
        '
        'gvTrnDesc
        '
        Me.gvTrnDesc.Caption = "Trn Desc"
        Me.gvTrnDesc.FieldName = "TrnDesc"
        Me.gvTrnDesc.Name = "gvTrnDesc"
        Me.gvTrnDesc.OptionsColumn.AllowEdit = False
        Me.gvTrnDesc.Visible = True
        Me.gvTrnDesc.VisibleIndex = 4
        '
        'gcqTrnCode
        '
        Me.gcqTrnCode.Caption = "Trn Code"
        Me.gcqTrnCode.FieldName = "qTrnCode"
        Me.gcqTrnCode.MinWidth = 21
        Me.gcqTrnCode.Name = "gcqTrnCode"
        Me.gcqTrnCode.OptionsColumn.AllowEdit = False
        Me.gcqTrnCode.Width = 81
        '
        'gcCPCode
        '
        Me.gcCPCode.Caption = "CP Code"
        Me.gcCPCode.FieldName = "qCPCode"
        Me.gcCPCode.Name = "gcCPCode"
        Me.gcCPCode.OptionsColumn.AllowEdit = False
        Me.gcCPCode.Visible = True
        Me.gcCPCode.VisibleIndex = 5
        '
        'gcBICCode
        '
        Me.gcBICCode.Caption = "BIC Code"
        Me.gcBICCode.FieldName = "BICCode"
        Me.gcBICCode.Name = "gcBICCode"
        Me.gcBICCode.OptionsColumn.AllowEdit = False
        Me.gcBICCode.Visible = True
        Me.gcBICCode.VisibleIndex = 6
        '
        'gcCurrencyCode
        '
        Me.gcCurrencyCode.Caption = "Currency Code"
        Me.gcCurrencyCode.FieldName = "qCurrencyCode"
        Me.gcCurrencyCode.Name = "gcCurrencyCode"
        Me.gcCurrencyCode.OptionsColumn.AllowEdit = False
        Me.gcCurrencyCode.Visible = True
        Me.gcCurrencyCode.VisibleIndex = 7
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Amount"
        Me.GridColumn9.DisplayFormat.FormatString = "n2"
        Me.GridColumn9.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn9.FieldName = "Amount"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.OptionsColumn.AllowEdit = False
        Me.GridColumn9.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, DevExpress.Data.SummaryMode.Selection, "Amount", "SUM={0:n2}")})
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 8
        '
        'gcGroupID
        '
        Me.gcGroupID.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gcGroupID.AppearanceCell.Options.UseBackColor = True
        Me.gcGroupID.Caption = "Group ID"
        Me.gcGroupID.FieldName = "qGroupID"
        Me.gcGroupID.MinWidth = 21
        Me.gcGroupID.Name = "gcGroupID"
        Me.gcGroupID.Width = 81
        '
        'gcPaymentType
        '
        Me.gcPaymentType.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gcPaymentType.AppearanceCell.Options.UseBackColor = True
        Me.gcPaymentType.Caption = "Payment Type"
        Me.gcPaymentType.FieldName = "PaymentType"
        Me.gcPaymentType.Name = "gcPaymentType"
        Me.gcPaymentType.Visible = True
        Me.gcPaymentType.VisibleIndex = 9
        '
        'gcPaymentNo
        '
        Me.gcPaymentNo.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gcPaymentNo.AppearanceCell.Options.UseBackColor = True
        Me.gcPaymentNo.Caption = "Payment No"
        Me.gcPaymentNo.FieldName = "PaymentNo"
        Me.gcPaymentNo.Name = "gcPaymentNo"
        Me.gcPaymentNo.Visible = True
        Me.gcPaymentNo.VisibleIndex = 10
        '
        'gcBankAcc
        '
        Me.gcBankAcc.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gcBankAcc.AppearanceCell.Options.UseBackColor = True
        Me.gcBankAcc.Caption = "Bank Acc"
        Me.gcBankAcc.FieldName = "qBankAcc"
        Me.gcBankAcc.Name = "gcBankAcc"
        Me.gcBankAcc.Visible = True
        Me.gcBankAcc.VisibleIndex = 11
        '
        'gcPayDate
        '
        Me.gcPayDate.Caption = "Pay Date"
        Me.gcPayDate.FieldName = "PayDate"
        Me.gcPayDate.Name = "gcPayDate"
        Me.gcPayDate.OptionsColumn.AllowEdit = False
        Me.gcPayDate.Visible = True
        Me.gcPayDate.VisibleIndex = 12
        '
        'gcTranID
        '
        Me.gcTranID.Caption = "Tran ID"
        Me.gcTranID.FieldName = "qTranID"
        Me.gcTranID.Name = "gcTranID"
        Me.gcTranID.OptionsColumn.AllowEdit = False
        Me.gcTranID.Visible = True
        Me.gcTranID.VisibleIndex = 13
        '
        'gcVoucherNo
        '
        Me.gcVoucherNo.Caption = "Voucher No"
        Me.gcVoucherNo.FieldName = "VoucherNo"
        Me.gcVoucherNo.Name = "gcVoucherNo"
        Me.gcVoucherNo.OptionsColumn.AllowEdit = False
        Me.gcVoucherNo.Visible = True
        Me.gcVoucherNo.VisibleIndex = 15
        '
        'gcPaymentEntity
        '
        Me.gcPaymentEntity.Caption = "Payment Entity"
        Me.gcPaymentEntity.FieldName = "PaymentEntity"
        Me.gcPaymentEntity.MinWidth = 21
        Me.gcPaymentEntity.Name = "gcPaymentEntity"
        Me.gcPaymentEntity.Width = 81
        '
        'gvBankAccName
        '
        Me.gvBankAccName.Caption = "Bank Acc Name"
        Me.gvBankAccName.FieldName = "BankAccName"
        Me.gvBankAccName.Name = "gvBankAccName"
        Me.gvBankAccName.Visible = True
        Me.gvBankAccName.VisibleIndex = 16
        '
        'gvStockName
        '
        Me.gvStockName.Caption = "Stock Name"
        Me.gvStockName.FieldName = "StockName"
        Me.gvStockName.Name = "gvStockName"
        Me.gvStockName.Visible = True
        Me.gvStockName.VisibleIndex = 14
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.gcPaymentUpload)
        Me.PanelControl2.Controls.Add(Me.PanelControl3)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(851, 489)
        Me.PanelControl2.TabIndex = 3
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.btnDone)
        Me.PanelControl3.Controls.Add(Me.btnCancel)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(2, 2)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(847, 80)
        Me.PanelControl3.TabIndex = 4
        '
        'btnCancel
        '
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnCancel.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnCancel.ImageOptions.SvgImage = CType(resources.GetObject("btnEnquiry.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnCancel.Location = New System.Drawing.Point(745, 2)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(100, 76)
        Me.btnCancel.TabIndex = 12
        Me.btnCancel.Text = "Cancel"
        '
        'btnDone
        '
        Me.btnDone.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnDone.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnDone.ImageOptions.SvgImage = CType(resources.GetObject("SimpleButton1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnDone.Location = New System.Drawing.Point(645, 2)
        Me.btnDone.Name = "btnDone"
        Me.btnDone.Size = New System.Drawing.Size(100, 76)
        Me.btnDone.TabIndex = 13
        Me.btnDone.Text = "Done"
        '
        'FormRAPaymentFileDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(851, 489)
        Me.Controls.Add(Me.PanelControl2)
        Me.Name = "FormRAPaymentFileDetails"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FormRAPaymentFileDetails"
        CType(Me.gcPaymentUpload, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvPaymentUpload, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gcPaymentUpload As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvPaymentUpload As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents gcCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvTrnDesc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcqTrnCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcCPCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcBICCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcCurrencyCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcGroupID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcPaymentType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcPaymentNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcBankAcc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcPayDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcTranID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcVoucherNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcPaymentEntity As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvBankAccName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvStockName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnDone As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
End Class
