<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormPopUpStockChart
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormPopUpStockChart))
        Me.picStockChart = New DevExpress.XtraEditors.PictureEdit()
        Me.gvStockLiveInfo = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColLastTradeTime = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColLastPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColAsk = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColBid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColDayLow = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColDayHigh = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.picStockChart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvStockLiveInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picStockChart
        '
        Me.picStockChart.Location = New System.Drawing.Point(0, 62)
        Me.picStockChart.Name = "picStockChart"
        Me.picStockChart.Properties.AllowFocused = False
        Me.picStockChart.Properties.PictureAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.picStockChart.Properties.ReadOnly = True
        Me.picStockChart.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.[Auto]
        Me.picStockChart.Properties.ShowScrollBars = True
        Me.picStockChart.Size = New System.Drawing.Size(893, 714)
        Me.picStockChart.TabIndex = 0
        '
        'gvStockLiveInfo
        '
        Me.gvStockLiveInfo.Location = New System.Drawing.Point(13, 10)
        Me.gvStockLiveInfo.MainView = Me.GridView1
        Me.gvStockLiveInfo.Name = "gvStockLiveInfo"
        Me.gvStockLiveInfo.Size = New System.Drawing.Size(867, 46)
        Me.gvStockLiveInfo.TabIndex = 1
        Me.gvStockLiveInfo.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColName, Me.gvColLastTradeTime, Me.gvColLastPrice, Me.gvColAsk, Me.gvColBid, Me.gvColDayLow, Me.gvColDayHigh})
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.None
        Me.GridView1.GridControl = Me.gvStockLiveInfo
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsBehavior.KeepFocusedRowOnUpdate = False
        Me.GridView1.OptionsNavigation.AutoMoveRowFocus = False
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'gvColName
        '
        Me.gvColName.Caption = "Stock Name"
        Me.gvColName.FieldName = "qName"
        Me.gvColName.MinWidth = 120
        Me.gvColName.Name = "gvColName"
        Me.gvColName.OptionsColumn.AllowEdit = False
        Me.gvColName.OptionsColumn.AllowFocus = False
        Me.gvColName.Visible = True
        Me.gvColName.VisibleIndex = 0
        Me.gvColName.Width = 120
        '
        'gvColLastTradeTime
        '
        Me.gvColLastTradeTime.AppearanceCell.Options.UseTextOptions = True
        Me.gvColLastTradeTime.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColLastTradeTime.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColLastTradeTime.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColLastTradeTime.Caption = "Last Trade Time"
        Me.gvColLastTradeTime.FieldName = "qLastTradeTime"
        Me.gvColLastTradeTime.Name = "gvColLastTradeTime"
        Me.gvColLastTradeTime.OptionsColumn.AllowEdit = False
        Me.gvColLastTradeTime.OptionsColumn.AllowFocus = False
        Me.gvColLastTradeTime.Visible = True
        Me.gvColLastTradeTime.VisibleIndex = 1
        '
        'gvColLastPrice
        '
        Me.gvColLastPrice.AppearanceCell.Options.UseTextOptions = True
        Me.gvColLastPrice.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColLastPrice.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColLastPrice.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColLastPrice.Caption = "Last Price"
        Me.gvColLastPrice.FieldName = "qLastPrice"
        Me.gvColLastPrice.Name = "gvColLastPrice"
        Me.gvColLastPrice.OptionsColumn.AllowEdit = False
        Me.gvColLastPrice.OptionsColumn.AllowFocus = False
        Me.gvColLastPrice.Visible = True
        Me.gvColLastPrice.VisibleIndex = 2
        '
        'gvColAsk
        '
        Me.gvColAsk.AppearanceCell.Options.UseTextOptions = True
        Me.gvColAsk.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColAsk.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColAsk.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColAsk.Caption = "Ask"
        Me.gvColAsk.FieldName = "qAsk"
        Me.gvColAsk.Name = "gvColAsk"
        Me.gvColAsk.OptionsColumn.AllowEdit = False
        Me.gvColAsk.OptionsColumn.AllowFocus = False
        Me.gvColAsk.Visible = True
        Me.gvColAsk.VisibleIndex = 3
        '
        'gvColBid
        '
        Me.gvColBid.AppearanceCell.Options.UseTextOptions = True
        Me.gvColBid.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColBid.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColBid.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColBid.Caption = "Bid"
        Me.gvColBid.FieldName = "qBid"
        Me.gvColBid.Name = "gvColBid"
        Me.gvColBid.OptionsColumn.AllowEdit = False
        Me.gvColBid.OptionsColumn.AllowFocus = False
        Me.gvColBid.Visible = True
        Me.gvColBid.VisibleIndex = 4
        '
        'gvColDayLow
        '
        Me.gvColDayLow.AppearanceCell.Options.UseTextOptions = True
        Me.gvColDayLow.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColDayLow.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColDayLow.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColDayLow.Caption = "Day Low"
        Me.gvColDayLow.FieldName = "qDayLow"
        Me.gvColDayLow.Name = "gvColDayLow"
        Me.gvColDayLow.OptionsColumn.AllowEdit = False
        Me.gvColDayLow.OptionsColumn.AllowFocus = False
        Me.gvColDayLow.Visible = True
        Me.gvColDayLow.VisibleIndex = 5
        '
        'gvColDayHigh
        '
        Me.gvColDayHigh.AppearanceCell.Options.UseTextOptions = True
        Me.gvColDayHigh.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColDayHigh.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColDayHigh.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColDayHigh.Caption = "Day High"
        Me.gvColDayHigh.FieldName = "qDayHigh"
        Me.gvColDayHigh.Name = "gvColDayHigh"
        Me.gvColDayHigh.OptionsColumn.AllowEdit = False
        Me.gvColDayHigh.OptionsColumn.AllowFocus = False
        Me.gvColDayHigh.Visible = True
        Me.gvColDayHigh.VisibleIndex = 6
        '
        'FormPopUpStockChart
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(892, 774)
        Me.Controls.Add(Me.gvStockLiveInfo)
        Me.Controls.Add(Me.picStockChart)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormPopUpStockChart"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stock Chart"
        CType(Me.picStockChart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvStockLiveInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents picStockChart As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents gvStockLiveInfo As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gvColName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColLastTradeTime As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColLastPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColAsk As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColBid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColDayLow As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColDayHigh As DevExpress.XtraGrid.Columns.GridColumn
End Class
