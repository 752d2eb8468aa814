<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRAGUTFTrailerCommSdf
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRAGUTFTrailerCommSdf))
        Me.pHeader = New System.Windows.Forms.Panel()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.LblHeaderDesc = New DevExpress.XtraEditors.LabelControl()
        Me.LblHeader = New DevExpress.XtraEditors.LabelControl()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.BtnNew = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnRefresh = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnEdit = New System.Windows.Forms.ToolStripButton()
        Me.BtnDelete = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnExcel = New System.Windows.Forms.ToolStripButton()
        Me.BtnDuplicate = New System.Windows.Forms.ToolStripButton()
        Me.BtnSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.TxtSearch = New DevExpress.XtraEditors.TextEdit()
        Me.LblSearchLabel = New DevExpress.XtraEditors.LabelControl()
        Me.Grid_Data = New DevExpress.XtraGrid.GridControl()
        Me.Grid_View = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.gvColEffectiveDate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColAgentComCat = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColUTFComCat = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColTrailerComType = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColBaseFlag = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColTrailerRate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColThreshold = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColThTrailerRate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColEPFBaseFlag = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColEPFTrailerRate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColEPFThreshold = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColEPFThTrailerRate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gbDetails = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gbNonEPF = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gbEPF = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.pHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.TxtSearch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid_Data, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid_View, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pHeader
        '
        Me.pHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(163, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.pHeader.Controls.Add(Me.PicHeader)
        Me.pHeader.Controls.Add(Me.LblHeaderDesc)
        Me.pHeader.Controls.Add(Me.LblHeader)
        Me.pHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pHeader.Location = New System.Drawing.Point(0, 0)
        Me.pHeader.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.pHeader.Name = "pHeader"
        Me.pHeader.Size = New System.Drawing.Size(1229, 60)
        Me.pHeader.TabIndex = 16
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = CType(resources.GetObject("PicHeader.EditValue"), Object)
        Me.PicHeader.Location = New System.Drawing.Point(27, -2)
        Me.PicHeader.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PicHeader.Size = New System.Drawing.Size(66, 68)
        Me.PicHeader.TabIndex = 4
        '
        'LblHeaderDesc
        '
        Me.LblHeaderDesc.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHeaderDesc.Appearance.ForeColor = System.Drawing.Color.White
        Me.LblHeaderDesc.Appearance.Options.UseFont = True
        Me.LblHeaderDesc.Appearance.Options.UseForeColor = True
        Me.LblHeaderDesc.Location = New System.Drawing.Point(125, 34)
        Me.LblHeaderDesc.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblHeaderDesc.Name = "LblHeaderDesc"
        Me.LblHeaderDesc.Size = New System.Drawing.Size(319, 20)
        Me.LblHeaderDesc.TabIndex = 1
        Me.LblHeaderDesc.Text = "UTF Trailer Commission Details Maintenance Screen"
        '
        'LblHeader
        '
        Me.LblHeader.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHeader.Appearance.ForeColor = System.Drawing.Color.White
        Me.LblHeader.Appearance.Options.UseFont = True
        Me.LblHeader.Appearance.Options.UseForeColor = True
        Me.LblHeader.Location = New System.Drawing.Point(125, 5)
        Me.LblHeader.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblHeader.Name = "LblHeader"
        Me.LblHeader.Size = New System.Drawing.Size(232, 28)
        Me.LblHeader.TabIndex = 0
        Me.LblHeader.Text = "UTF Trailer Commission SDF"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnNew, Me.ToolStripSeparator1, Me.BtnRefresh, Me.ToolStripSeparator2, Me.BtnEdit, Me.BtnDelete, Me.ToolStripSeparator3, Me.BtnExcel, Me.BtnDuplicate})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 60)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip1.Size = New System.Drawing.Size(1229, 27)
        Me.ToolStrip1.TabIndex = 17
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'BtnNew
        '
        Me.BtnNew.ForeColor = System.Drawing.Color.Black
        Me.BtnNew.Image = CType(resources.GetObject("BtnNew.Image"), System.Drawing.Image)
        Me.BtnNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(63, 24)
        Me.BtnNew.Text = "New"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 27)
        '
        'BtnRefresh
        '
        Me.BtnRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnRefresh.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Refresh_S
        Me.BtnRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnRefresh.Name = "BtnRefresh"
        Me.BtnRefresh.Size = New System.Drawing.Size(29, 24)
        Me.BtnRefresh.Text = "Refresh"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 27)
        '
        'BtnEdit
        '
        Me.BtnEdit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnEdit.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Edit_S
        Me.BtnEdit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnEdit.Name = "BtnEdit"
        Me.BtnEdit.Size = New System.Drawing.Size(29, 24)
        Me.BtnEdit.Text = "Edit"
        '
        'BtnDelete
        '
        Me.BtnDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnDelete.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Delete_S
        Me.BtnDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnDelete.Name = "BtnDelete"
        Me.BtnDelete.Size = New System.Drawing.Size(29, 24)
        Me.BtnDelete.Text = "Delete"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 27)
        '
        'BtnExcel
        '
        Me.BtnExcel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnExcel.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Excel_S
        Me.BtnExcel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnExcel.Name = "BtnExcel"
        Me.BtnExcel.Size = New System.Drawing.Size(29, 24)
        Me.BtnExcel.Text = "Export to Excel"
        '
        'BtnDuplicate
        '
        Me.BtnDuplicate.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnDuplicate.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Duplicate_S
        Me.BtnDuplicate.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnDuplicate.Name = "BtnDuplicate"
        Me.BtnDuplicate.Size = New System.Drawing.Size(29, 24)
        Me.BtnDuplicate.Text = "Duplicate"
        Me.BtnDuplicate.Visible = False
        '
        'BtnSearch
        '
        Me.BtnSearch.Location = New System.Drawing.Point(498, 61)
        Me.BtnSearch.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(100, 23)
        Me.BtnSearch.TabIndex = 34
        Me.BtnSearch.Text = "Search"
        '
        'TxtSearch
        '
        Me.TxtSearch.Location = New System.Drawing.Point(293, 61)
        Me.TxtSearch.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtSearch.Name = "TxtSearch"
        Me.TxtSearch.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtSearch.Properties.Appearance.Options.UseBackColor = True
        Me.TxtSearch.Size = New System.Drawing.Size(199, 22)
        Me.TxtSearch.TabIndex = 33
        '
        'LblSearchLabel
        '
        Me.LblSearchLabel.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LblSearchLabel.Appearance.Options.UseBackColor = True
        Me.LblSearchLabel.Location = New System.Drawing.Point(238, 65)
        Me.LblSearchLabel.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblSearchLabel.Name = "LblSearchLabel"
        Me.LblSearchLabel.Size = New System.Drawing.Size(49, 16)
        Me.LblSearchLabel.TabIndex = 32
        Me.LblSearchLabel.Text = "Search :"
        '
        'Grid_Data
        '
        Me.Grid_Data.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid_Data.Location = New System.Drawing.Point(0, 87)
        Me.Grid_Data.MainView = Me.Grid_View
        Me.Grid_Data.Name = "Grid_Data"
        Me.Grid_Data.Size = New System.Drawing.Size(1229, 663)
        Me.Grid_Data.TabIndex = 35
        Me.Grid_Data.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.Grid_View})
        '
        'Grid_View
        '
        Me.Grid_View.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.gbDetails, Me.gbNonEPF, Me.gbEPF})
        Me.Grid_View.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.gvColEffectiveDate, Me.gvColAgentComCat, Me.gvColUTFComCat, Me.gvColTrailerComType, Me.gvColBaseFlag, Me.gvColTrailerRate, Me.gvColThreshold, Me.gvColThTrailerRate, Me.gvColEPFBaseFlag, Me.gvColEPFTrailerRate, Me.gvColEPFThreshold, Me.gvColEPFThTrailerRate})
        Me.Grid_View.GridControl = Me.Grid_Data
        Me.Grid_View.Name = "Grid_View"
        Me.Grid_View.OptionsBehavior.Editable = False
        '
        'gvColEffectiveDate
        '
        Me.gvColEffectiveDate.Caption = "Effective Date"
        Me.gvColEffectiveDate.FieldName = "EffectiveDate"
        Me.gvColEffectiveDate.MinWidth = 25
        Me.gvColEffectiveDate.Name = "gvColEffectiveDate"
        Me.gvColEffectiveDate.Visible = True
        Me.gvColEffectiveDate.Width = 94
        '
        'gvColAgentComCat
        '
        Me.gvColAgentComCat.Caption = "Agent Comm Category"
        Me.gvColAgentComCat.FieldName = "qAgentComCategory"
        Me.gvColAgentComCat.Name = "gvColAgentComCat"
        Me.gvColAgentComCat.Visible = True
        '
        'gvColUTFComCat
        '
        Me.gvColUTFComCat.Caption = "UTF Comm Category"
        Me.gvColUTFComCat.FieldName = "qUTFComCategory"
        Me.gvColUTFComCat.MinWidth = 23
        Me.gvColUTFComCat.Name = "gvColUTFComCat"
        Me.gvColUTFComCat.Visible = True
        Me.gvColUTFComCat.Width = 87
        '
        'gvColTrailerComType
        '
        Me.gvColTrailerComType.Caption = "Trailer Comm Type"
        Me.gvColTrailerComType.FieldName = "qTrailerComType"
        Me.gvColTrailerComType.MinWidth = 25
        Me.gvColTrailerComType.Name = "gvColTrailerComType"
        Me.gvColTrailerComType.Visible = True
        Me.gvColTrailerComType.Width = 94
        '
        'gvColBaseFlag
        '
        Me.gvColBaseFlag.Caption = "Base Flag"
        Me.gvColBaseFlag.FieldName = "BaseFlag"
        Me.gvColBaseFlag.MinWidth = 25
        Me.gvColBaseFlag.Name = "gvColBaseFlag"
        Me.gvColBaseFlag.Visible = True
        Me.gvColBaseFlag.Width = 94
        '
        'gvColTrailerRate
        '
        Me.gvColTrailerRate.Caption = "Trailer Rate"
        Me.gvColTrailerRate.DisplayFormat.FormatString = "p6"
        Me.gvColTrailerRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColTrailerRate.FieldName = "TrailerRate"
        Me.gvColTrailerRate.MinWidth = 25
        Me.gvColTrailerRate.Name = "gvColTrailerRate"
        Me.gvColTrailerRate.Visible = True
        Me.gvColTrailerRate.Width = 94
        '
        'gvColThreshold
        '
        Me.gvColThreshold.Caption = "Threshold"
        Me.gvColThreshold.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gvColThreshold.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColThreshold.FieldName = "Threshold"
        Me.gvColThreshold.MinWidth = 23
        Me.gvColThreshold.Name = "gvColThreshold"
        Me.gvColThreshold.Visible = True
        Me.gvColThreshold.Width = 87
        '
        'gvColThTrailerRate
        '
        Me.gvColThTrailerRate.Caption = "Threshold Trailer Rate"
        Me.gvColThTrailerRate.DisplayFormat.FormatString = "p6"
        Me.gvColThTrailerRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColThTrailerRate.FieldName = "ThTrailerRate"
        Me.gvColThTrailerRate.MinWidth = 23
        Me.gvColThTrailerRate.Name = "gvColThTrailerRate"
        Me.gvColThTrailerRate.Visible = True
        Me.gvColThTrailerRate.Width = 87
        '
        'gvColEPFBaseFlag
        '
        Me.gvColEPFBaseFlag.Caption = "Base Flag"
        Me.gvColEPFBaseFlag.FieldName = "EPF_BaseFlag"
        Me.gvColEPFBaseFlag.MinWidth = 25
        Me.gvColEPFBaseFlag.Name = "gvColEPFBaseFlag"
        Me.gvColEPFBaseFlag.Visible = True
        Me.gvColEPFBaseFlag.Width = 94
        '
        'gvColEPFTrailerRate
        '
        Me.gvColEPFTrailerRate.Caption = "Trailer Rate"
        Me.gvColEPFTrailerRate.DisplayFormat.FormatString = "p6"
        Me.gvColEPFTrailerRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColEPFTrailerRate.FieldName = "EPF_TrailerRate"
        Me.gvColEPFTrailerRate.MinWidth = 25
        Me.gvColEPFTrailerRate.Name = "gvColEPFTrailerRate"
        Me.gvColEPFTrailerRate.Visible = True
        Me.gvColEPFTrailerRate.Width = 94
        '
        'gvColEPFThreshold
        '
        Me.gvColEPFThreshold.Caption = "Threshold"
        Me.gvColEPFThreshold.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gvColEPFThreshold.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColEPFThreshold.FieldName = "EPF_Threshold"
        Me.gvColEPFThreshold.MinWidth = 25
        Me.gvColEPFThreshold.Name = "gvColEPFThreshold"
        Me.gvColEPFThreshold.Visible = True
        Me.gvColEPFThreshold.Width = 94
        '
        'gvColEPFThTrailerRate
        '
        Me.gvColEPFThTrailerRate.Caption = "Threshold Trailer Rate"
        Me.gvColEPFThTrailerRate.DisplayFormat.FormatString = "p6"
        Me.gvColEPFThTrailerRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColEPFThTrailerRate.FieldName = "EPF_ThTrailerRate"
        Me.gvColEPFThTrailerRate.MinWidth = 25
        Me.gvColEPFThTrailerRate.Name = "gvColEPFThTrailerRate"
        Me.gvColEPFThTrailerRate.Visible = True
        Me.gvColEPFThTrailerRate.Width = 94
        '
        'gbDetails
        '
        Me.gbDetails.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold)
        Me.gbDetails.AppearanceHeader.Options.UseFont = True
        Me.gbDetails.AppearanceHeader.Options.UseTextOptions = True
        Me.gbDetails.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gbDetails.Caption = "Details"
        Me.gbDetails.Columns.Add(Me.gvColEffectiveDate)
        Me.gbDetails.Columns.Add(Me.gvColAgentComCat)
        Me.gbDetails.Columns.Add(Me.gvColUTFComCat)
        Me.gbDetails.Columns.Add(Me.gvColTrailerComType)
        Me.gbDetails.Name = "gbDetails"
        Me.gbDetails.VisibleIndex = 0
        Me.gbDetails.Width = 350
        '
        'gbNonEPF
        '
        Me.gbNonEPF.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold)
        Me.gbNonEPF.AppearanceHeader.Options.UseFont = True
        Me.gbNonEPF.AppearanceHeader.Options.UseTextOptions = True
        Me.gbNonEPF.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gbNonEPF.Caption = "Non-EPF"
        Me.gbNonEPF.Columns.Add(Me.gvColBaseFlag)
        Me.gbNonEPF.Columns.Add(Me.gvColTrailerRate)
        Me.gbNonEPF.Columns.Add(Me.gvColThreshold)
        Me.gbNonEPF.Columns.Add(Me.gvColThTrailerRate)
        Me.gbNonEPF.Name = "gbNonEPF"
        Me.gbNonEPF.VisibleIndex = 1
        Me.gbNonEPF.Width = 362
        '
        'gbEPF
        '
        Me.gbEPF.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold)
        Me.gbEPF.AppearanceHeader.Options.UseFont = True
        Me.gbEPF.AppearanceHeader.Options.UseTextOptions = True
        Me.gbEPF.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gbEPF.Caption = "EPF"
        Me.gbEPF.Columns.Add(Me.gvColEPFBaseFlag)
        Me.gbEPF.Columns.Add(Me.gvColEPFTrailerRate)
        Me.gbEPF.Columns.Add(Me.gvColEPFThreshold)
        Me.gbEPF.Columns.Add(Me.gvColEPFThTrailerRate)
        Me.gbEPF.Name = "gbEPF"
        Me.gbEPF.VisibleIndex = 2
        Me.gbEPF.Width = 376
        '
        'UcRAGUTFTrailerCommSdf
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Grid_Data)
        Me.Controls.Add(Me.BtnSearch)
        Me.Controls.Add(Me.TxtSearch)
        Me.Controls.Add(Me.LblSearchLabel)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.pHeader)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "UcRAGUTFTrailerCommSdf"
        Me.Size = New System.Drawing.Size(1229, 750)
        Me.pHeader.ResumeLayout(False)
        Me.pHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.TxtSearch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid_Data, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid_View, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pHeader As Panel
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LblHeaderDesc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblHeader As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents BtnNew As ToolStripButton
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents BtnRefresh As ToolStripButton
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents BtnEdit As ToolStripButton
    Friend WithEvents BtnDelete As ToolStripButton
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents BtnDuplicate As ToolStripButton
    Friend WithEvents BtnExcel As ToolStripButton
    Friend WithEvents BtnSearch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TxtSearch As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblSearchLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Grid_Data As DevExpress.XtraGrid.GridControl
    Friend WithEvents Grid_View As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents gbDetails As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gvColEffectiveDate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColAgentComCat As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColUTFComCat As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColTrailerComType As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gbNonEPF As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gvColBaseFlag As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColTrailerRate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColThreshold As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColThTrailerRate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gbEPF As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gvColEPFBaseFlag As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColEPFTrailerRate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColEPFThreshold As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColEPFThTrailerRate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
End Class
