<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRSPoolSubPoolAllocation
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRSPoolSubPoolAllocation))
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTotalNetProceed = New System.Windows.Forms.Label()
        Me.TxtTotalNetProceed = New DevExpress.XtraEditors.TextEdit()
        Me.LblTotalUnit = New System.Windows.Forms.Label()
        Me.TxtTotalUnit = New DevExpress.XtraEditors.TextEdit()
        Me.BtnAllocate = New DevExpress.XtraEditors.SimpleButton()
        Me.TxtStockName = New DevExpress.XtraEditors.TextEdit()
        Me.TxtStockCode = New DevExpress.XtraEditors.TextEdit()
        Me.LblStockName = New System.Windows.Forms.Label()
        Me.LblStockCode = New System.Windows.Forms.Label()
        Me.GridFundGrp = New DevExpress.XtraGrid.GridControl()
        Me.GridViewFundGrp = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GvColFundGrpCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColFundGrpName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColFundCount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColCashAvailable = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColAllocation = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColTotalWithdrawal = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.TxtTotalNetProceed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTotalUnit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtStockName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridFundGrp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewFundGrp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTotalNetProceed)
        Me.PnHeader.Controls.Add(Me.TxtTotalNetProceed)
        Me.PnHeader.Controls.Add(Me.LblTotalUnit)
        Me.PnHeader.Controls.Add(Me.TxtTotalUnit)
        Me.PnHeader.Controls.Add(Me.BtnAllocate)
        Me.PnHeader.Controls.Add(Me.TxtStockName)
        Me.PnHeader.Controls.Add(Me.TxtStockCode)
        Me.PnHeader.Controls.Add(Me.LblStockName)
        Me.PnHeader.Controls.Add(Me.LblStockCode)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(894, 124)
        Me.PnHeader.TabIndex = 65
        '
        'LblTotalNetProceed
        '
        Me.LblTotalNetProceed.AutoSize = True
        Me.LblTotalNetProceed.Location = New System.Drawing.Point(27, 90)
        Me.LblTotalNetProceed.Name = "LblTotalNetProceed"
        Me.LblTotalNetProceed.Size = New System.Drawing.Size(97, 13)
        Me.LblTotalNetProceed.TabIndex = 7
        Me.LblTotalNetProceed.Text = "Total Net Proceed:"
        '
        'TxtTotalNetProceed
        '
        Me.TxtTotalNetProceed.Location = New System.Drawing.Point(136, 87)
        Me.TxtTotalNetProceed.Name = "TxtTotalNetProceed"
        Me.TxtTotalNetProceed.Properties.ReadOnly = True
        Me.TxtTotalNetProceed.Size = New System.Drawing.Size(200, 20)
        Me.TxtTotalNetProceed.TabIndex = 6
        '
        'LblTotalUnit
        '
        Me.LblTotalUnit.AutoSize = True
        Me.LblTotalUnit.Location = New System.Drawing.Point(27, 68)
        Me.LblTotalUnit.Name = "LblTotalUnit"
        Me.LblTotalUnit.Size = New System.Drawing.Size(57, 13)
        Me.LblTotalUnit.TabIndex = 5
        Me.LblTotalUnit.Text = "Total Unit:"
        '
        'TxtTotalUnit
        '
        Me.TxtTotalUnit.Location = New System.Drawing.Point(136, 65)
        Me.TxtTotalUnit.Name = "TxtTotalUnit"
        Me.TxtTotalUnit.Properties.ReadOnly = True
        Me.TxtTotalUnit.Size = New System.Drawing.Size(200, 20)
        Me.TxtTotalUnit.TabIndex = 4
        '
        'BtnAllocate
        '
        Me.BtnAllocate.Appearance.Options.UseTextOptions = True
        Me.BtnAllocate.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BtnAllocate.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.BtnAllocate.ImageOptions.ImageToTextIndent = 5
        Me.BtnAllocate.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnAllocate.ImageOptions.SvgImage = CType(resources.GetObject("BtnAllocate.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BtnAllocate.Location = New System.Drawing.Point(782, 68)
        Me.BtnAllocate.Name = "BtnAllocate"
        Me.BtnAllocate.Size = New System.Drawing.Size(100, 45)
        Me.BtnAllocate.TabIndex = 0
        Me.BtnAllocate.Text = "Allocate"
        '
        'TxtStockName
        '
        Me.TxtStockName.Location = New System.Drawing.Point(136, 43)
        Me.TxtStockName.Name = "TxtStockName"
        Me.TxtStockName.Properties.ReadOnly = True
        Me.TxtStockName.Size = New System.Drawing.Size(250, 20)
        Me.TxtStockName.TabIndex = 3
        '
        'TxtStockCode
        '
        Me.TxtStockCode.Location = New System.Drawing.Point(136, 21)
        Me.TxtStockCode.Name = "TxtStockCode"
        Me.TxtStockCode.Properties.ReadOnly = True
        Me.TxtStockCode.Size = New System.Drawing.Size(125, 20)
        Me.TxtStockCode.TabIndex = 2
        '
        'LblStockName
        '
        Me.LblStockName.AutoSize = True
        Me.LblStockName.Location = New System.Drawing.Point(27, 46)
        Me.LblStockName.Name = "LblStockName"
        Me.LblStockName.Size = New System.Drawing.Size(67, 13)
        Me.LblStockName.TabIndex = 2
        Me.LblStockName.Text = "Stock Name:"
        '
        'LblStockCode
        '
        Me.LblStockCode.AutoSize = True
        Me.LblStockCode.Location = New System.Drawing.Point(27, 24)
        Me.LblStockCode.Name = "LblStockCode"
        Me.LblStockCode.Size = New System.Drawing.Size(65, 13)
        Me.LblStockCode.TabIndex = 1
        Me.LblStockCode.Text = "Stock Code:"
        '
        'GridFundGrp
        '
        Me.GridFundGrp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridFundGrp.Location = New System.Drawing.Point(0, 124)
        Me.GridFundGrp.MainView = Me.GridViewFundGrp
        Me.GridFundGrp.Name = "GridFundGrp"
        Me.GridFundGrp.Size = New System.Drawing.Size(894, 348)
        Me.GridFundGrp.TabIndex = 66
        Me.GridFundGrp.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewFundGrp})
        '
        'GridViewFundGrp
        '
        Me.GridViewFundGrp.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvColFundGrpCode, Me.GvColFundGrpName, Me.GvColFundCount, Me.GvColCashAvailable, Me.GvColTotalWithdrawal, Me.GvColAllocation})
        Me.GridViewFundGrp.GridControl = Me.GridFundGrp
        Me.GridViewFundGrp.Name = "GridViewFundGrp"
        Me.GridViewFundGrp.OptionsView.ShowGroupPanel = False
        '
        'GvColFundGrpCode
        '
        Me.GvColFundGrpCode.Caption = "Fund Group Code"
        Me.GvColFundGrpCode.FieldName = "qFundGrpCode"
        Me.GvColFundGrpCode.MaxWidth = 150
        Me.GvColFundGrpCode.Name = "GvColFundGrpCode"
        Me.GvColFundGrpCode.OptionsColumn.AllowEdit = False
        Me.GvColFundGrpCode.Visible = True
        Me.GvColFundGrpCode.VisibleIndex = 0
        Me.GvColFundGrpCode.Width = 100
        '
        'GvColFundGrpName
        '
        Me.GvColFundGrpName.Caption = "Fund Group Name"
        Me.GvColFundGrpName.FieldName = "FundGrpName"
        Me.GvColFundGrpName.Name = "GvColFundGrpName"
        Me.GvColFundGrpName.OptionsColumn.AllowEdit = False
        Me.GvColFundGrpName.Visible = True
        Me.GvColFundGrpName.VisibleIndex = 1
        '
        'GvColFundCount
        '
        Me.GvColFundCount.Caption = "# Of Fund"
        Me.GvColFundCount.DisplayFormat.FormatString = "{0:0}"
        Me.GvColFundCount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColFundCount.FieldName = "FundCount"
        Me.GvColFundCount.MaxWidth = 75
        Me.GvColFundCount.Name = "GvColFundCount"
        Me.GvColFundCount.OptionsColumn.AllowEdit = False
        Me.GvColFundCount.Visible = True
        Me.GvColFundCount.VisibleIndex = 2
        Me.GvColFundCount.Width = 50
        '
        'GvColCashAvailable
        '
        Me.GvColCashAvailable.Caption = "Total Holding | Cash"
        Me.GvColCashAvailable.DisplayFormat.FormatString = "{0:n}"
        Me.GvColCashAvailable.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColCashAvailable.FieldName = "CashAvailable"
        Me.GvColCashAvailable.Name = "GvColCashAvailable"
        Me.GvColCashAvailable.OptionsColumn.AllowEdit = False
        Me.GvColCashAvailable.Visible = True
        Me.GvColCashAvailable.VisibleIndex = 3
        '
        'GvColAllocation
        '
        Me.GvColAllocation.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvColAllocation.AppearanceCell.Options.UseBackColor = True
        Me.GvColAllocation.Caption = "Allocation"
        Me.GvColAllocation.DisplayFormat.FormatString = "{0:n}"
        Me.GvColAllocation.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColAllocation.FieldName = "Allocation"
        Me.GvColAllocation.Name = "GvColAllocation"
        Me.GvColAllocation.Visible = True
        Me.GvColAllocation.VisibleIndex = 5
        '
        'GvColTotalWithdrawal
        '
        Me.GvColTotalWithdrawal.Caption = "Total Withdrawal"
        Me.GvColTotalWithdrawal.DisplayFormat.FormatString = "{0:n}"
        Me.GvColTotalWithdrawal.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColTotalWithdrawal.FieldName = "TotalWithdrawal"
        Me.GvColTotalWithdrawal.Name = "GvColTotalWithdrawal"
        Me.GvColTotalWithdrawal.Visible = True
        Me.GvColTotalWithdrawal.VisibleIndex = 4
        '
        'FormRSPoolSubPoolAllocation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(894, 472)
        Me.Controls.Add(Me.GridFundGrp)
        Me.Controls.Add(Me.PnHeader)
        Me.IconOptions.ShowIcon = False
        Me.MaximizeBox = False
        Me.Name = "FormRSPoolSubPoolAllocation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sub Pool Fund Allocation"
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.TxtTotalNetProceed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTotalUnit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtStockName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridFundGrp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewFundGrp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnAllocate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TxtStockName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtStockCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblStockName As Label
    Friend WithEvents LblStockCode As Label
    Friend WithEvents GridFundGrp As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewFundGrp As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LblTotalNetProceed As Label
    Friend WithEvents TxtTotalNetProceed As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblTotalUnit As Label
    Friend WithEvents TxtTotalUnit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GvColFundGrpCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColFundGrpName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColFundCount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColCashAvailable As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColAllocation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColTotalWithdrawal As DevExpress.XtraGrid.Columns.GridColumn
End Class
