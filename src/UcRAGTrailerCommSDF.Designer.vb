<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRAGTrailerCommSDF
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRAGTrailerCommSDF))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.BtnNew = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnRefresh = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnEdit = New System.Windows.Forms.ToolStripButton()
        Me.BtnDelete = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnDuplicate = New System.Windows.Forms.ToolStripButton()
        Me.BtnExcel = New System.Windows.Forms.ToolStripButton()
        Me.pHeader = New System.Windows.Forms.Panel()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.LblHeaderDesc = New DevExpress.XtraEditors.LabelControl()
        Me.LblHeader = New DevExpress.XtraEditors.LabelControl()
        Me.BtnSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.TxtSearch = New DevExpress.XtraEditors.TextEdit()
        Me.LblSearchLabel = New DevExpress.XtraEditors.LabelControl()
        Me.Grid_Data = New DevExpress.XtraGrid.GridControl()
        Me.Grid_View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColEffectiveDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColAgentComCat = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColTrailerComType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColRank = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColBaseFlag = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColTrailerRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColThChargeCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColOvrTrailerRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ToolStrip1.SuspendLayout()
        Me.pHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSearch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid_Data, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid_View, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnNew, Me.ToolStripSeparator1, Me.BtnRefresh, Me.ToolStripSeparator2, Me.BtnEdit, Me.BtnDelete, Me.ToolStripSeparator3, Me.BtnDuplicate, Me.BtnExcel})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 94)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip1.Size = New System.Drawing.Size(1822, 42)
        Me.ToolStrip1.TabIndex = 16
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'BtnNew
        '
        Me.BtnNew.ForeColor = System.Drawing.Color.Black
        Me.BtnNew.Image = CType(resources.GetObject("BtnNew.Image"), System.Drawing.Image)
        Me.BtnNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(87, 36)
        Me.BtnNew.Text = "New"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 42)
        '
        'BtnRefresh
        '
        Me.BtnRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnRefresh.Image = My.Resources.Resources.Fendaren_Refresh_S
        Me.BtnRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnRefresh.Name = "BtnRefresh"
        Me.BtnRefresh.Size = New System.Drawing.Size(46, 36)
        Me.BtnRefresh.Text = "Refresh"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 42)
        '
        'BtnEdit
        '
        Me.BtnEdit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnEdit.Image = My.Resources.Resources.Fendaren_Edit_S
        Me.BtnEdit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnEdit.Name = "BtnEdit"
        Me.BtnEdit.Size = New System.Drawing.Size(46, 36)
        Me.BtnEdit.Text = "Edit"
        '
        'BtnDelete
        '
        Me.BtnDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnDelete.Image = My.Resources.Resources.Fendaren_Delete_S
        Me.BtnDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnDelete.Name = "BtnDelete"
        Me.BtnDelete.Size = New System.Drawing.Size(46, 36)
        Me.BtnDelete.Text = "Delete"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 42)
        '
        'BtnDuplicate
        '
        Me.BtnDuplicate.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnDuplicate.Image = My.Resources.Resources.Fendaren_Duplicate_S
        Me.BtnDuplicate.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnDuplicate.Name = "BtnDuplicate"
        Me.BtnDuplicate.Size = New System.Drawing.Size(46, 36)
        Me.BtnDuplicate.Text = "Duplicate"
        Me.BtnDuplicate.Visible = False
        '
        'BtnExcel
        '
        Me.BtnExcel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnExcel.Image = My.Resources.Resources.Fendaren_Excel_S
        Me.BtnExcel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnExcel.Name = "BtnExcel"
        Me.BtnExcel.Size = New System.Drawing.Size(46, 36)
        Me.BtnExcel.Text = "Export to Excel"
        '
        'pHeader
        '
        Me.pHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(163, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.pHeader.Controls.Add(Me.PicHeader)
        Me.pHeader.Controls.Add(Me.LblHeaderDesc)
        Me.pHeader.Controls.Add(Me.LblHeader)
        Me.pHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pHeader.Location = New System.Drawing.Point(0, 0)
        Me.pHeader.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.pHeader.Name = "pHeader"
        Me.pHeader.Size = New System.Drawing.Size(1822, 94)
        Me.pHeader.TabIndex = 15
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = resources.GetObject("PicHeader.EditValue")
        Me.PicHeader.Location = New System.Drawing.Point(46, -3)
        Me.PicHeader.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PicHeader.Size = New System.Drawing.Size(113, 106)
        Me.PicHeader.TabIndex = 4
        '
        'LblHeaderDesc
        '
        Me.LblHeaderDesc.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHeaderDesc.Appearance.ForeColor = System.Drawing.Color.White
        Me.LblHeaderDesc.Appearance.Options.UseFont = True
        Me.LblHeaderDesc.Appearance.Options.UseForeColor = True
        Me.LblHeaderDesc.Location = New System.Drawing.Point(214, 53)
        Me.LblHeaderDesc.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.LblHeaderDesc.Name = "LblHeaderDesc"
        Me.LblHeaderDesc.Size = New System.Drawing.Size(470, 32)
        Me.LblHeaderDesc.TabIndex = 1
        Me.LblHeaderDesc.Text = "Trailer Commission Details Maintenance Screen"
        '
        'LblHeader
        '
        Me.LblHeader.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHeader.Appearance.ForeColor = System.Drawing.Color.White
        Me.LblHeader.Appearance.Options.UseFont = True
        Me.LblHeader.Appearance.Options.UseForeColor = True
        Me.LblHeader.Location = New System.Drawing.Point(214, 8)
        Me.LblHeader.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.LblHeader.Name = "LblHeader"
        Me.LblHeader.Size = New System.Drawing.Size(318, 45)
        Me.LblHeader.TabIndex = 0
        Me.LblHeader.Text = "Trailer Commission SDF"
        '
        'BtnSearch
        '
        Me.BtnSearch.Location = New System.Drawing.Point(879, 98)
        Me.BtnSearch.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(171, 36)
        Me.BtnSearch.TabIndex = 31
        Me.BtnSearch.Text = "Search"
        '
        'TxtSearch
        '
        Me.TxtSearch.Location = New System.Drawing.Point(528, 98)
        Me.TxtSearch.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.TxtSearch.Name = "TxtSearch"
        Me.TxtSearch.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtSearch.Properties.Appearance.Options.UseBackColor = True
        Me.TxtSearch.Size = New System.Drawing.Size(341, 40)
        Me.TxtSearch.TabIndex = 30
        '
        'LblSearchLabel
        '
        Me.LblSearchLabel.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LblSearchLabel.Appearance.Options.UseBackColor = True
        Me.LblSearchLabel.Location = New System.Drawing.Point(434, 103)
        Me.LblSearchLabel.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.LblSearchLabel.Name = "LblSearchLabel"
        Me.LblSearchLabel.Size = New System.Drawing.Size(78, 25)
        Me.LblSearchLabel.TabIndex = 29
        Me.LblSearchLabel.Text = "Search :"
        '
        'Grid_Data
        '
        Me.Grid_Data.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid_Data.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(5)
        Me.Grid_Data.Location = New System.Drawing.Point(0, 136)
        Me.Grid_Data.MainView = Me.Grid_View
        Me.Grid_Data.Margin = New System.Windows.Forms.Padding(5)
        Me.Grid_Data.Name = "Grid_Data"
        Me.Grid_Data.Size = New System.Drawing.Size(1822, 937)
        Me.Grid_Data.TabIndex = 32
        Me.Grid_Data.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.Grid_View})
        '
        'Grid_View
        '
        Me.Grid_View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColEffectiveDate, Me.gvColAgentComCat, Me.gvColTrailerComType, Me.gvColRank, Me.gvColCurrency, Me.gvColBaseFlag, Me.gvColTrailerRate, Me.gvColThChargeCode, Me.gvColOvrTrailerRate})
        Me.Grid_View.DetailHeight = 547
        Me.Grid_View.GridControl = Me.Grid_Data
        Me.Grid_View.Name = "Grid_View"
        Me.Grid_View.OptionsBehavior.Editable = False
        '
        'gvColEffectiveDate
        '
        Me.gvColEffectiveDate.Caption = "Effective Date"
        Me.gvColEffectiveDate.FieldName = "EffectiveDate"
        Me.gvColEffectiveDate.MinWidth = 43
        Me.gvColEffectiveDate.Name = "gvColEffectiveDate"
        Me.gvColEffectiveDate.Visible = True
        Me.gvColEffectiveDate.VisibleIndex = 0
        Me.gvColEffectiveDate.Width = 161
        '
        'gvColAgentComCat
        '
        Me.gvColAgentComCat.Caption = "Agent Comm Category"
        Me.gvColAgentComCat.FieldName = "qAgentComCategory"
        Me.gvColAgentComCat.MinWidth = 34
        Me.gvColAgentComCat.Name = "gvColAgentComCat"
        Me.gvColAgentComCat.Visible = True
        Me.gvColAgentComCat.VisibleIndex = 1
        Me.gvColAgentComCat.Width = 129
        '
        'gvColTrailerComType
        '
        Me.gvColTrailerComType.Caption = "Trailer Comm Type"
        Me.gvColTrailerComType.FieldName = "qTrailerComType"
        Me.gvColTrailerComType.MinWidth = 43
        Me.gvColTrailerComType.Name = "gvColTrailerComType"
        Me.gvColTrailerComType.Visible = True
        Me.gvColTrailerComType.VisibleIndex = 2
        Me.gvColTrailerComType.Width = 161
        '
        'gvColRank
        '
        Me.gvColRank.Caption = "Rank"
        Me.gvColRank.FieldName = "Rank"
        Me.gvColRank.MinWidth = 43
        Me.gvColRank.Name = "gvColRank"
        Me.gvColRank.Visible = True
        Me.gvColRank.VisibleIndex = 3
        Me.gvColRank.Width = 161
        '
        'gvColCurrency
        '
        Me.gvColCurrency.Caption = "Currency"
        Me.gvColCurrency.FieldName = "qCurrencyCode"
        Me.gvColCurrency.MinWidth = 40
        Me.gvColCurrency.Name = "gvColCurrency"
        Me.gvColCurrency.Visible = True
        Me.gvColCurrency.VisibleIndex = 4
        Me.gvColCurrency.Width = 150
        '
        'gvColBaseFlag
        '
        Me.gvColBaseFlag.Caption = "Base Flag"
        Me.gvColBaseFlag.FieldName = "BaseFlag"
        Me.gvColBaseFlag.MinWidth = 43
        Me.gvColBaseFlag.Name = "gvColBaseFlag"
        Me.gvColBaseFlag.Visible = True
        Me.gvColBaseFlag.VisibleIndex = 5
        Me.gvColBaseFlag.Width = 161
        '
        'gvColTrailerRate
        '
        Me.gvColTrailerRate.Caption = "Trailer Rate"
        Me.gvColTrailerRate.DisplayFormat.FormatString = "p6"
        Me.gvColTrailerRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColTrailerRate.FieldName = "TrailerRate"
        Me.gvColTrailerRate.MinWidth = 43
        Me.gvColTrailerRate.Name = "gvColTrailerRate"
        Me.gvColTrailerRate.Visible = True
        Me.gvColTrailerRate.VisibleIndex = 6
        Me.gvColTrailerRate.Width = 161
        '
        'gvColThChargeCode
        '
        Me.gvColThChargeCode.Caption = "Threshold Charge Code"
        Me.gvColThChargeCode.FieldName = "ThChargeCode"
        Me.gvColThChargeCode.MinWidth = 40
        Me.gvColThChargeCode.Name = "gvColThChargeCode"
        Me.gvColThChargeCode.Visible = True
        Me.gvColThChargeCode.VisibleIndex = 7
        Me.gvColThChargeCode.Width = 150
        '
        'gvColOvrTrailerRate
        '
        Me.gvColOvrTrailerRate.Caption = "Overriding Trailer Rate"
        Me.gvColOvrTrailerRate.DisplayFormat.FormatString = "p6"
        Me.gvColOvrTrailerRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColOvrTrailerRate.FieldName = "OvrTrailerRate"
        Me.gvColOvrTrailerRate.MinWidth = 40
        Me.gvColOvrTrailerRate.Name = "gvColOvrTrailerRate"
        Me.gvColOvrTrailerRate.Visible = True
        Me.gvColOvrTrailerRate.VisibleIndex = 8
        Me.gvColOvrTrailerRate.Width = 129
        '
        'UcRAGTrailerCommSDF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Grid_Data)
        Me.Controls.Add(Me.BtnSearch)
        Me.Controls.Add(Me.TxtSearch)
        Me.Controls.Add(Me.LblSearchLabel)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.pHeader)
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.Name = "UcRAGTrailerCommSDF"
        Me.Size = New System.Drawing.Size(1822, 1073)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.pHeader.ResumeLayout(False)
        Me.pHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSearch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid_Data, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid_View, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents BtnNew As ToolStripButton
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents BtnRefresh As ToolStripButton
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents BtnEdit As ToolStripButton
    Friend WithEvents BtnDelete As ToolStripButton
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents BtnExcel As ToolStripButton
    Friend WithEvents BtnDuplicate As ToolStripButton
    Friend WithEvents pHeader As Panel
    Friend WithEvents LblHeaderDesc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblHeader As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BtnSearch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TxtSearch As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblSearchLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Grid_Data As DevExpress.XtraGrid.GridControl
    Friend WithEvents Grid_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gvColEffectiveDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColAgentComCat As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColRank As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColBaseFlag As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColTrailerRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColTrailerComType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents gvColOvrTrailerRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColCurrency As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColThChargeCode As DevExpress.XtraGrid.Columns.GridColumn
End Class
