<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormStrategyList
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormStrategyList))
        Me.GridData = New DevExpress.XtraGrid.GridControl()
        Me.GvData = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GvColStrategyCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColStrategyName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColStockCount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColInvestmentPct = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColCashBalance = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ToolStripMain = New System.Windows.Forms.ToolStrip()
        Me.BtnNew = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnRefresh = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnEdit = New System.Windows.Forms.ToolStripButton()
        Me.BtnDelete = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.PnFooter = New DevExpress.XtraEditors.PanelControl()
        Me.LblDoubleClick = New DevExpress.XtraEditors.LabelControl()
        CType(Me.GridData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GvData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStripMain.SuspendLayout()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnFooter.SuspendLayout()
        Me.SuspendLayout()
        '
        'GridData
        '
        Me.GridData.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.GridData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridData.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4)
        Me.GridData.Location = New System.Drawing.Point(0, 107)
        Me.GridData.MainView = Me.GvData
        Me.GridData.Margin = New System.Windows.Forms.Padding(0)
        Me.GridData.Name = "GridData"
        Me.GridData.Size = New System.Drawing.Size(1497, 672)
        Me.GridData.TabIndex = 65
        Me.GridData.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GvData})
        '
        'GvData
        '
        Me.GvData.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvColStrategyCode, Me.GvColStrategyName, Me.GvColStockCount, Me.GvColInvestmentPct, Me.GvColCashBalance})
        Me.GvData.DetailHeight = 512
        Me.GvData.GridControl = Me.GridData
        Me.GvData.Name = "GvData"
        Me.GvData.OptionsBehavior.Editable = False
        Me.GvData.OptionsFind.AlwaysVisible = True
        Me.GvData.OptionsView.ShowGroupPanel = False
        '
        'GvColStrategyCode
        '
        Me.GvColStrategyCode.Caption = "Model Code"
        Me.GvColStrategyCode.FieldName = "qStrategyCode"
        Me.GvColStrategyCode.MinWidth = 30
        Me.GvColStrategyCode.Name = "GvColStrategyCode"
        Me.GvColStrategyCode.Visible = True
        Me.GvColStrategyCode.VisibleIndex = 0
        Me.GvColStrategyCode.Width = 112
        '
        'GvColStrategyName
        '
        Me.GvColStrategyName.Caption = "Model Name"
        Me.GvColStrategyName.FieldName = "StrategyName"
        Me.GvColStrategyName.MinWidth = 30
        Me.GvColStrategyName.Name = "GvColStrategyName"
        Me.GvColStrategyName.Visible = True
        Me.GvColStrategyName.VisibleIndex = 1
        Me.GvColStrategyName.Width = 112
        '
        'GvColStockCount
        '
        Me.GvColStockCount.Caption = "Stock Count"
        Me.GvColStockCount.FieldName = "StockCount"
        Me.GvColStockCount.MinWidth = 30
        Me.GvColStockCount.Name = "GvColStockCount"
        Me.GvColStockCount.Visible = True
        Me.GvColStockCount.VisibleIndex = 2
        Me.GvColStockCount.Width = 112
        '
        'GvColInvestmentPct
        '
        Me.GvColInvestmentPct.Caption = "Investment Pct"
        Me.GvColInvestmentPct.FieldName = "InvestmentPct"
        Me.GvColInvestmentPct.MinWidth = 30
        Me.GvColInvestmentPct.Name = "GvColInvestmentPct"
        Me.GvColInvestmentPct.Visible = True
        Me.GvColInvestmentPct.VisibleIndex = 3
        Me.GvColInvestmentPct.Width = 112
        '
        'GvColCashBalance
        '
        Me.GvColCashBalance.Caption = "Cash Balance"
        Me.GvColCashBalance.FieldName = "CashBalance"
        Me.GvColCashBalance.MinWidth = 30
        Me.GvColCashBalance.Name = "GvColCashBalance"
        Me.GvColCashBalance.Visible = True
        Me.GvColCashBalance.VisibleIndex = 4
        Me.GvColCashBalance.Width = 112
        '
        'ToolStripMain
        '
        Me.ToolStripMain.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStripMain.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStripMain.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ToolStripMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnNew, Me.ToolStripSeparator4, Me.BtnRefresh, Me.ToolStripSeparator5, Me.BtnEdit, Me.BtnDelete, Me.ToolStripSeparator6})
        Me.ToolStripMain.Location = New System.Drawing.Point(0, 73)
        Me.ToolStripMain.Name = "ToolStripMain"
        Me.ToolStripMain.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.ToolStripMain.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStripMain.Size = New System.Drawing.Size(1497, 34)
        Me.ToolStripMain.TabIndex = 64
        Me.ToolStripMain.Text = "ToolStrip1"
        '
        'BtnNew
        '
        Me.BtnNew.Image = CType(resources.GetObject("BtnNew.Image"), System.Drawing.Image)
        Me.BtnNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(75, 29)
        Me.BtnNew.Text = "New"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 34)
        '
        'BtnRefresh
        '
        Me.BtnRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnRefresh.Image = My.Resources.Resources.Fendaren_Refresh_S
        Me.BtnRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnRefresh.Name = "BtnRefresh"
        Me.BtnRefresh.Size = New System.Drawing.Size(34, 29)
        Me.BtnRefresh.Text = "Refresh"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 34)
        '
        'BtnEdit
        '
        Me.BtnEdit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnEdit.Image = My.Resources.Resources.Fendaren_Edit_S
        Me.BtnEdit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnEdit.Name = "BtnEdit"
        Me.BtnEdit.Size = New System.Drawing.Size(34, 29)
        Me.BtnEdit.Text = "Edit"
        '
        'BtnDelete
        '
        Me.BtnDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnDelete.Image = My.Resources.Resources.Fendaren_Delete_S
        Me.BtnDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnDelete.Name = "BtnDelete"
        Me.BtnDelete.Size = New System.Drawing.Size(34, 29)
        Me.BtnDelete.Text = "Delete"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 34)
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Margin = New System.Windows.Forms.Padding(4)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(1497, 73)
        Me.PnHeader.TabIndex = 66
        '
        'LblTitle
        '
        Me.LblTitle.AutoSize = True
        Me.LblTitle.Location = New System.Drawing.Point(112, 22)
        Me.LblTitle.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(167, 19)
        Me.LblTitle.TabIndex = 1
        Me.LblTitle.Text = "Model Portfolio Listing"
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = CType(resources.GetObject("PicHeader.EditValue"), Object)
        Me.PicHeader.Location = New System.Drawing.Point(38, 7)
        Me.PicHeader.Margin = New System.Windows.Forms.Padding(4)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(60, 58)
        Me.PicHeader.TabIndex = 0
        '
        'PnFooter
        '
        Me.PnFooter.Controls.Add(Me.LblDoubleClick)
        Me.PnFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnFooter.Location = New System.Drawing.Point(0, 779)
        Me.PnFooter.Margin = New System.Windows.Forms.Padding(4)
        Me.PnFooter.Name = "PnFooter"
        Me.PnFooter.Size = New System.Drawing.Size(1497, 51)
        Me.PnFooter.TabIndex = 67
        '
        'LblDoubleClick
        '
        Me.LblDoubleClick.Location = New System.Drawing.Point(20, 13)
        Me.LblDoubleClick.Margin = New System.Windows.Forms.Padding(4)
        Me.LblDoubleClick.Name = "LblDoubleClick"
        Me.LblDoubleClick.Size = New System.Drawing.Size(213, 19)
        Me.LblDoubleClick.TabIndex = 0
        Me.LblDoubleClick.Text = "* Double-Click to View Details"
        '
        'FormStrategyList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1497, 830)
        Me.Controls.Add(Me.GridData)
        Me.Controls.Add(Me.PnFooter)
        Me.Controls.Add(Me.ToolStripMain)
        Me.Controls.Add(Me.PnHeader)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.ShowIcon = False
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormStrategyList"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Manage Model Portfolio"
        CType(Me.GridData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GvData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStripMain.ResumeLayout(False)
        Me.ToolStripMain.PerformLayout()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnFooter.ResumeLayout(False)
        Me.PnFooter.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GridData As DevExpress.XtraGrid.GridControl
    Friend WithEvents GvData As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GvColStrategyCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColStrategyName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ToolStripMain As ToolStrip
    Friend WithEvents BtnNew As ToolStripButton
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Friend WithEvents BtnRefresh As ToolStripButton
    Friend WithEvents ToolStripSeparator5 As ToolStripSeparator
    Friend WithEvents BtnEdit As ToolStripButton
    Friend WithEvents BtnDelete As ToolStripButton
    Friend WithEvents ToolStripSeparator6 As ToolStripSeparator
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As Label
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PnFooter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblDoubleClick As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GvColStockCount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColInvestmentPct As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColCashBalance As DevExpress.XtraGrid.Columns.GridColumn
End Class
