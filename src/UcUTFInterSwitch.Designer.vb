<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcUTFInterSwitch
    Inherits DevExpress.XtraEditors.XtraUserControl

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcUTFInterSwitch))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnUpdate = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.rgMode = New DevExpress.XtraEditors.RadioGroup()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.gcData = New DevExpress.XtraGrid.GridControl()
        Me.gvData = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvSelect = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.gvFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvFundName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvStockName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvSwitch = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvqUTFTrnID = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.rgMode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.gcData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.btnUpdate)
        Me.PanelControl1.Controls.Add(Me.btnCancel)
        Me.PanelControl1.Controls.Add(Me.rgMode)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(756, 100)
        Me.PanelControl1.TabIndex = 0
        '
        'btnUpdate
        '
        Me.btnUpdate.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnUpdate.ImageOptions.SvgImage = CType(resources.GetObject("btnUpdate.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnUpdate.Location = New System.Drawing.Point(651, 19)
        Me.btnUpdate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(93, 63)
        Me.btnUpdate.TabIndex = 51
        Me.btnUpdate.Text = "Update"
        '
        'btnCancel
        '
        Me.btnCancel.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnCancel.ImageOptions.SvgImage = CType(resources.GetObject("btnCancel.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnCancel.Location = New System.Drawing.Point(552, 19)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(93, 63)
        Me.btnCancel.TabIndex = 50
        Me.btnCancel.Text = "Cancel"
        '
        'rgMode
        '
        Me.rgMode.Location = New System.Drawing.Point(23, 19)
        Me.rgMode.Name = "rgMode"
        Me.rgMode.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("UT", "Inter-Switch Out", True, "UT", "Inter-Switch Out"), New DevExpress.XtraEditors.Controls.RadioGroupItem("UN", "Inter-Switch In", True, "UN", "Inter-Switch In")})
        Me.rgMode.Size = New System.Drawing.Size(279, 43)
        Me.rgMode.TabIndex = 1
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.gcData)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(0, 100)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(756, 374)
        Me.PanelControl2.TabIndex = 1
        '
        'gcData
        '
        Me.gcData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcData.Location = New System.Drawing.Point(0, 0)
        Me.gcData.MainView = Me.gvData
        Me.gcData.Name = "gcData"
        Me.gcData.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1})
        Me.gcData.Size = New System.Drawing.Size(756, 374)
        Me.gcData.TabIndex = 1
        Me.gcData.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvData})
        '
        'gvData
        '
        Me.gvData.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvSelect, Me.gvFundCode, Me.gvFundName, Me.gvStockCode, Me.gvStockName, Me.gvSwitch, Me.gvqUTFTrnID})
        Me.gvData.GridControl = Me.gcData
        Me.gvData.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
        Me.gvData.Name = "gvData"
        Me.gvData.OptionsView.ColumnAutoWidth = False
        Me.gvData.OptionsView.ShowFooter = True
        Me.gvData.OptionsView.ShowGroupPanel = False
        '
        'gvSelect
        '
        Me.gvSelect.Caption = "Select"
        Me.gvSelect.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.gvSelect.FieldName = "Select"
        Me.gvSelect.MinWidth = 21
        Me.gvSelect.Name = "gvSelect"
        Me.gvSelect.Visible = True
        Me.gvSelect.VisibleIndex = 0
        Me.gvSelect.Width = 81
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'gvFundCode
        '
        Me.gvFundCode.Caption = "Fund Code"
        Me.gvFundCode.FieldName = "qFundCode"
        Me.gvFundCode.MinWidth = 21
        Me.gvFundCode.Name = "gvFundCode"
        Me.gvFundCode.OptionsColumn.AllowEdit = False
        Me.gvFundCode.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, DevExpress.Data.SummaryMode.AllRows, "qFundCode", "{0}")})
        Me.gvFundCode.Visible = True
        Me.gvFundCode.VisibleIndex = 1
        Me.gvFundCode.Width = 81
        '
        'gvFundName
        '
        Me.gvFundName.Caption = "Fund Name"
        Me.gvFundName.FieldName = "FundName"
        Me.gvFundName.MinWidth = 21
        Me.gvFundName.Name = "gvFundName"
        Me.gvFundName.OptionsColumn.AllowEdit = False
        Me.gvFundName.Visible = True
        Me.gvFundName.VisibleIndex = 2
        Me.gvFundName.Width = 81
        '
        'gvStockCode
        '
        Me.gvStockCode.Caption = "Stock Code"
        Me.gvStockCode.FieldName = "qStockCode"
        Me.gvStockCode.MinWidth = 21
        Me.gvStockCode.Name = "gvStockCode"
        Me.gvStockCode.OptionsColumn.AllowEdit = False
        Me.gvStockCode.Visible = True
        Me.gvStockCode.VisibleIndex = 3
        Me.gvStockCode.Width = 81
        '
        'gvStockName
        '
        Me.gvStockName.Caption = "Stock Name"
        Me.gvStockName.FieldName = "StockName"
        Me.gvStockName.MinWidth = 21
        Me.gvStockName.Name = "gvStockName"
        Me.gvStockName.OptionsColumn.AllowEdit = False
        Me.gvStockName.Visible = True
        Me.gvStockName.VisibleIndex = 4
        Me.gvStockName.Width = 81
        '
        'gvSwitch
        '
        Me.gvSwitch.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvSwitch.AppearanceCell.Options.UseBackColor = True
        Me.gvSwitch.Caption = "Switch"
        Me.gvSwitch.FieldName = "Switch"
        Me.gvSwitch.MinWidth = 21
        Me.gvSwitch.Name = "gvSwitch"
        Me.gvSwitch.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, DevExpress.Data.SummaryMode.AllRows, "Switch", "SUM={0:0.##}")})
        Me.gvSwitch.Visible = True
        Me.gvSwitch.VisibleIndex = 5
        Me.gvSwitch.Width = 81
        '
        'gvqUTFTrnID
        '
        Me.gvqUTFTrnID.Caption = "UTF ID"
        Me.gvqUTFTrnID.FieldName = "qUTFTrnID"
        Me.gvqUTFTrnID.Name = "gvqUTFTrnID"
        Me.gvqUTFTrnID.OptionsColumn.AllowEdit = False
        Me.gvqUTFTrnID.Visible = True
        Me.gvqUTFTrnID.VisibleIndex = 6
        '
        'UcUTFInterSwitch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(756, 474)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "UcUTFInterSwitch"
        Me.Text = "UcUTFInterSwitch"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.rgMode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.gcData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents rgMode As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents btnUpdate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gcData As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvData As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gvSelect As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents gvFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvFundName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvStockName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvSwitch As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvqUTFTrnID As DevExpress.XtraGrid.Columns.GridColumn
End Class
