<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRAAMLBreachTran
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRAAMLBreachTran))
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExport = New DevExpress.XtraEditors.SimpleButton()
        Me.gcAMLBreachWork = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gcqEventTrxID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcTransactionDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcqTrnCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcUnits = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcTranAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcLosses = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcPaymentType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcPaymentRegion = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcProductGroup = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcBreachCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcBreachScorePerTran = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SaveFile = New System.Windows.Forms.SaveFileDialog()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.gcAMLBreachWork, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.btnPrint)
        Me.GroupControl1.Controls.Add(Me.btnExport)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(968, 96)
        Me.GroupControl1.TabIndex = 44
        '
        'btnPrint
        '
        Me.btnPrint.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnPrint.ImageOptions.Image = CType(resources.GetObject("btnPrint.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPrint.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnPrint.Location = New System.Drawing.Point(732, 28)
        Me.btnPrint.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(117, 66)
        Me.btnPrint.TabIndex = 1
        Me.btnPrint.Text = "btnPrint"
        '
        'btnExport
        '
        Me.btnExport.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnExport.ImageOptions.Image = CType(resources.GetObject("btnExport.ImageOptions.Image"), System.Drawing.Image)
        Me.btnExport.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnExport.Location = New System.Drawing.Point(849, 28)
        Me.btnExport.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(117, 66)
        Me.btnExport.TabIndex = 0
        Me.btnExport.Text = "btnExport"
        '
        'gcAMLBreachWork
        '
        Me.gcAMLBreachWork.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcAMLBreachWork.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.gcAMLBreachWork.Location = New System.Drawing.Point(0, 96)
        Me.gcAMLBreachWork.MainView = Me.GridView1
        Me.gcAMLBreachWork.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.gcAMLBreachWork.Name = "gcAMLBreachWork"
        Me.gcAMLBreachWork.Size = New System.Drawing.Size(968, 238)
        Me.gcAMLBreachWork.TabIndex = 45
        Me.gcAMLBreachWork.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gcqEventTrxID, Me.gcFundCode, Me.gcStockCode, Me.gcTransactionDate, Me.gcqTrnCode, Me.gcUnits, Me.gcTranAmount, Me.gcLosses, Me.gcPaymentType, Me.gcPaymentRegion, Me.gcProductGroup, Me.gcBreachCode, Me.gcBreachScorePerTran})
        Me.GridView1.DetailHeight = 295
        Me.GridView1.GridControl = Me.gcAMLBreachWork
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsEditForm.PopupEditFormWidth = 622
        '
        'gcqEventTrxID
        '
        Me.gcqEventTrxID.Caption = "qEventTrxID"
        Me.gcqEventTrxID.FieldName = "qEventTrxID"
        Me.gcqEventTrxID.MinWidth = 23
        Me.gcqEventTrxID.Name = "gcqEventTrxID"
        Me.gcqEventTrxID.Visible = True
        Me.gcqEventTrxID.VisibleIndex = 2
        Me.gcqEventTrxID.Width = 87
        '
        'gcFundCode
        '
        Me.gcFundCode.Caption = "FundCode"
        Me.gcFundCode.FieldName = "qFundCode"
        Me.gcFundCode.MinWidth = 23
        Me.gcFundCode.Name = "gcFundCode"
        Me.gcFundCode.Visible = True
        Me.gcFundCode.VisibleIndex = 0
        Me.gcFundCode.Width = 87
        '
        'gcStockCode
        '
        Me.gcStockCode.Caption = "StockCode"
        Me.gcStockCode.FieldName = "qStockCode"
        Me.gcStockCode.MinWidth = 23
        Me.gcStockCode.Name = "gcStockCode"
        Me.gcStockCode.Visible = True
        Me.gcStockCode.VisibleIndex = 1
        Me.gcStockCode.Width = 87
        '
        'gcTransactionDate
        '
        Me.gcTransactionDate.Caption = "TransactionDate"
        Me.gcTransactionDate.FieldName = "TransactionDate"
        Me.gcTransactionDate.MinWidth = 23
        Me.gcTransactionDate.Name = "gcTransactionDate"
        Me.gcTransactionDate.Visible = True
        Me.gcTransactionDate.VisibleIndex = 3
        Me.gcTransactionDate.Width = 87
        '
        'gcqTrnCode
        '
        Me.gcqTrnCode.Caption = "qTrnCode"
        Me.gcqTrnCode.FieldName = "qTrnCode"
        Me.gcqTrnCode.MinWidth = 23
        Me.gcqTrnCode.Name = "gcqTrnCode"
        Me.gcqTrnCode.Visible = True
        Me.gcqTrnCode.VisibleIndex = 4
        Me.gcqTrnCode.Width = 87
        '
        'gcUnits
        '
        Me.gcUnits.Caption = "Units"
        Me.gcUnits.FieldName = "Units"
        Me.gcUnits.MinWidth = 23
        Me.gcUnits.Name = "gcUnits"
        Me.gcUnits.Visible = True
        Me.gcUnits.VisibleIndex = 5
        Me.gcUnits.Width = 87
        '
        'gcTranAmount
        '
        Me.gcTranAmount.Caption = "TranAmount"
        Me.gcTranAmount.FieldName = "TxnAmount"
        Me.gcTranAmount.MinWidth = 23
        Me.gcTranAmount.Name = "gcTranAmount"
        Me.gcTranAmount.Visible = True
        Me.gcTranAmount.VisibleIndex = 6
        Me.gcTranAmount.Width = 87
        '
        'gcLosses
        '
        Me.gcLosses.Caption = "Losses"
        Me.gcLosses.FieldName = "Losses"
        Me.gcLosses.MinWidth = 23
        Me.gcLosses.Name = "gcLosses"
        Me.gcLosses.Visible = True
        Me.gcLosses.VisibleIndex = 7
        Me.gcLosses.Width = 87
        '
        'gcPaymentType
        '
        Me.gcPaymentType.Caption = "PaymentType"
        Me.gcPaymentType.FieldName = "PaymentType"
        Me.gcPaymentType.MinWidth = 23
        Me.gcPaymentType.Name = "gcPaymentType"
        Me.gcPaymentType.Visible = True
        Me.gcPaymentType.VisibleIndex = 8
        Me.gcPaymentType.Width = 87
        '
        'gcPaymentRegion
        '
        Me.gcPaymentRegion.Caption = "PaymentRegion"
        Me.gcPaymentRegion.FieldName = "PaymentRegion"
        Me.gcPaymentRegion.MinWidth = 23
        Me.gcPaymentRegion.Name = "gcPaymentRegion"
        Me.gcPaymentRegion.Visible = True
        Me.gcPaymentRegion.VisibleIndex = 9
        Me.gcPaymentRegion.Width = 87
        '
        'gcProductGroup
        '
        Me.gcProductGroup.Caption = "ProductGroup"
        Me.gcProductGroup.FieldName = "qProductGroup"
        Me.gcProductGroup.MinWidth = 23
        Me.gcProductGroup.Name = "gcProductGroup"
        Me.gcProductGroup.Visible = True
        Me.gcProductGroup.VisibleIndex = 10
        Me.gcProductGroup.Width = 87
        '
        'gcBreachCode
        '
        Me.gcBreachCode.Caption = "BreachCode"
        Me.gcBreachCode.FieldName = "BaseRuleCode"
        Me.gcBreachCode.MinWidth = 23
        Me.gcBreachCode.Name = "gcBreachCode"
        Me.gcBreachCode.Visible = True
        Me.gcBreachCode.VisibleIndex = 11
        Me.gcBreachCode.Width = 87
        '
        'gcBreachScorePerTran
        '
        Me.gcBreachScorePerTran.Caption = "BreachScorePerTran"
        Me.gcBreachScorePerTran.FieldName = "BreachScorePerTran"
        Me.gcBreachScorePerTran.MinWidth = 23
        Me.gcBreachScorePerTran.Name = "gcBreachScorePerTran"
        Me.gcBreachScorePerTran.Visible = True
        Me.gcBreachScorePerTran.VisibleIndex = 12
        Me.gcBreachScorePerTran.Width = 87
        '
        'SaveFile
        '
        Me.SaveFile.DefaultExt = "xls"
        Me.SaveFile.FileName = "BreachTransaction"
        '
        'FormRAAMLBreachTran
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(968, 334)
        Me.Controls.Add(Me.gcAMLBreachWork)
        Me.Controls.Add(Me.GroupControl1)
        Me.IconOptions.Image = My.Resources.Resources.TopCornerLogo
        Me.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Name = "FormRAAMLBreachTran"
        Me.Text = "FormRAAMLBreachTran"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.gcAMLBreachWork, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnExport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gcAMLBreachWork As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gcqEventTrxID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcTransactionDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcqTrnCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcUnits As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcTranAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcLosses As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcPaymentType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcPaymentRegion As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcProductGroup As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcBreachCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcBreachScorePerTran As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SaveFile As System.Windows.Forms.SaveFileDialog
End Class
