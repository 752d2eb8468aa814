<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRAGChargeCodeSDF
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRAGChargeCodeSDF))
        Me.gvColChargeRate3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColFixAmt4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColThresholdAmt4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColChargeRate4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColThresholdAmt3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColFixAmt3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Grid_Data = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColChargeCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColDesc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColMax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColMin = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColFixAmt1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColThresholdAmt1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColChargeRate1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColFixAmt2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColThresholdAmt2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColChargeRate2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LblHeaderDesc = New DevExpress.XtraEditors.LabelControl()
        Me.LblHeader = New DevExpress.XtraEditors.LabelControl()
        Me.BtnSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.pHeader = New System.Windows.Forms.Panel()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.TxtSearch = New DevExpress.XtraEditors.TextEdit()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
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
        CType(Me.Grid_Data, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSearch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'gvColChargeRate3
        '
        Me.gvColChargeRate3.Caption = "Charge Rate 3"
        Me.gvColChargeRate3.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;0.00%"
        Me.gvColChargeRate3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColChargeRate3.FieldName = "ChargeRate3"
        Me.gvColChargeRate3.Name = "gvColChargeRate3"
        Me.gvColChargeRate3.Visible = True
        Me.gvColChargeRate3.VisibleIndex = 12
        '
        'gvColFixAmt4
        '
        Me.gvColFixAmt4.Caption = "Fix Amount 4"
        Me.gvColFixAmt4.FieldName = "FixAmt4"
        Me.gvColFixAmt4.Name = "gvColFixAmt4"
        Me.gvColFixAmt4.Visible = True
        Me.gvColFixAmt4.VisibleIndex = 13
        '
        'gvColThresholdAmt4
        '
        Me.gvColThresholdAmt4.Caption = "Threshold Amount 4"
        Me.gvColThresholdAmt4.FieldName = "ThresholdAmt4"
        Me.gvColThresholdAmt4.Name = "gvColThresholdAmt4"
        Me.gvColThresholdAmt4.Visible = True
        Me.gvColThresholdAmt4.VisibleIndex = 14
        '
        'gvColChargeRate4
        '
        Me.gvColChargeRate4.Caption = "Charge Rate 4"
        Me.gvColChargeRate4.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;0.00%"
        Me.gvColChargeRate4.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColChargeRate4.FieldName = "ChargeRate4"
        Me.gvColChargeRate4.Name = "gvColChargeRate4"
        Me.gvColChargeRate4.Visible = True
        Me.gvColChargeRate4.VisibleIndex = 15
        '
        'gvColThresholdAmt3
        '
        Me.gvColThresholdAmt3.Caption = "Threshold Amount 3"
        Me.gvColThresholdAmt3.FieldName = "ThresholdAmt3"
        Me.gvColThresholdAmt3.Name = "gvColThresholdAmt3"
        Me.gvColThresholdAmt3.Visible = True
        Me.gvColThresholdAmt3.VisibleIndex = 11
        '
        'gvColFixAmt3
        '
        Me.gvColFixAmt3.Caption = "Fix Amount 3"
        Me.gvColFixAmt3.FieldName = "FixAmt3"
        Me.gvColFixAmt3.Name = "gvColFixAmt3"
        Me.gvColFixAmt3.Visible = True
        Me.gvColFixAmt3.VisibleIndex = 10
        '
        'Grid_Data
        '
        Me.Grid_Data.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid_Data.Location = New System.Drawing.Point(0, 92)
        Me.Grid_Data.MainView = Me.GridView1
        Me.Grid_Data.Name = "Grid_Data"
        Me.Grid_Data.Size = New System.Drawing.Size(839, 509)
        Me.Grid_Data.TabIndex = 30
        Me.Grid_Data.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColChargeCode, Me.gvColDesc, Me.gvColMax, Me.gvColMin, Me.gvColFixAmt1, Me.gvColThresholdAmt1, Me.gvColChargeRate1, Me.gvColFixAmt2, Me.gvColThresholdAmt2, Me.gvColChargeRate2, Me.gvColFixAmt3, Me.gvColThresholdAmt3, Me.gvColChargeRate3, Me.gvColFixAmt4, Me.gvColThresholdAmt4, Me.gvColChargeRate4})
        Me.GridView1.GridControl = Me.Grid_Data
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        '
        'gvColChargeCode
        '
        Me.gvColChargeCode.Caption = "Charge Code"
        Me.gvColChargeCode.FieldName = "qChargeCode"
        Me.gvColChargeCode.Name = "gvColChargeCode"
        Me.gvColChargeCode.Visible = True
        Me.gvColChargeCode.VisibleIndex = 0
        '
        'gvColDesc
        '
        Me.gvColDesc.Caption = "Description"
        Me.gvColDesc.FieldName = "Description"
        Me.gvColDesc.Name = "gvColDesc"
        Me.gvColDesc.Visible = True
        Me.gvColDesc.VisibleIndex = 1
        '
        'gvColMax
        '
        Me.gvColMax.Caption = "Maximum"
        Me.gvColMax.FieldName = "Maximum"
        Me.gvColMax.Name = "gvColMax"
        Me.gvColMax.Visible = True
        Me.gvColMax.VisibleIndex = 2
        '
        'gvColMin
        '
        Me.gvColMin.Caption = "Minimum"
        Me.gvColMin.FieldName = "Minimum"
        Me.gvColMin.Name = "gvColMin"
        Me.gvColMin.Visible = True
        Me.gvColMin.VisibleIndex = 3
        '
        'gvColFixAmt1
        '
        Me.gvColFixAmt1.Caption = "Fix Amount 1"
        Me.gvColFixAmt1.FieldName = "FixAmt1"
        Me.gvColFixAmt1.Name = "gvColFixAmt1"
        Me.gvColFixAmt1.Visible = True
        Me.gvColFixAmt1.VisibleIndex = 4
        '
        'gvColThresholdAmt1
        '
        Me.gvColThresholdAmt1.Caption = "Threshold Amout 1"
        Me.gvColThresholdAmt1.FieldName = "ThresholdAmt1"
        Me.gvColThresholdAmt1.Name = "gvColThresholdAmt1"
        Me.gvColThresholdAmt1.Visible = True
        Me.gvColThresholdAmt1.VisibleIndex = 5
        '
        'gvColChargeRate1
        '
        Me.gvColChargeRate1.Caption = "Charge Rate 1"
        Me.gvColChargeRate1.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;0.00%"
        Me.gvColChargeRate1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColChargeRate1.FieldName = "ChargeRate1"
        Me.gvColChargeRate1.Name = "gvColChargeRate1"
        Me.gvColChargeRate1.Visible = True
        Me.gvColChargeRate1.VisibleIndex = 6
        '
        'gvColFixAmt2
        '
        Me.gvColFixAmt2.Caption = "Fix Amount 2"
        Me.gvColFixAmt2.FieldName = "FixAmt2"
        Me.gvColFixAmt2.Name = "gvColFixAmt2"
        Me.gvColFixAmt2.Visible = True
        Me.gvColFixAmt2.VisibleIndex = 7
        '
        'gvColThresholdAmt2
        '
        Me.gvColThresholdAmt2.Caption = "Threshold Amount 2"
        Me.gvColThresholdAmt2.FieldName = "ThresholdAmt2"
        Me.gvColThresholdAmt2.Name = "gvColThresholdAmt2"
        Me.gvColThresholdAmt2.Visible = True
        Me.gvColThresholdAmt2.VisibleIndex = 8
        '
        'gvColChargeRate2
        '
        Me.gvColChargeRate2.Caption = "Charge Rate 2"
        Me.gvColChargeRate2.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;0.00%"
        Me.gvColChargeRate2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColChargeRate2.FieldName = "ChargeRate2"
        Me.gvColChargeRate2.Name = "gvColChargeRate2"
        Me.gvColChargeRate2.Visible = True
        Me.gvColChargeRate2.VisibleIndex = 9
        '
        'LblHeaderDesc
        '
        Me.LblHeaderDesc.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHeaderDesc.Appearance.ForeColor = System.Drawing.Color.White
        Me.LblHeaderDesc.Appearance.Options.UseFont = True
        Me.LblHeaderDesc.Appearance.Options.UseForeColor = True
        Me.LblHeaderDesc.Location = New System.Drawing.Point(125, 35)
        Me.LblHeaderDesc.Name = "LblHeaderDesc"
        Me.LblHeaderDesc.Size = New System.Drawing.Size(253, 20)
        Me.LblHeaderDesc.TabIndex = 1
        Me.LblHeaderDesc.Text = "Charge Code Details Maintenance Screen"
        '
        'LblHeader
        '
        Me.LblHeader.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHeader.Appearance.ForeColor = System.Drawing.Color.White
        Me.LblHeader.Appearance.Options.UseFont = True
        Me.LblHeader.Appearance.Options.UseForeColor = True
        Me.LblHeader.Location = New System.Drawing.Point(125, 5)
        Me.LblHeader.Name = "LblHeader"
        Me.LblHeader.Size = New System.Drawing.Size(147, 28)
        Me.LblHeader.TabIndex = 0
        Me.LblHeader.Text = "Charge Code SDF"
        '
        'BtnSearch
        '
        Me.BtnSearch.Location = New System.Drawing.Point(487, 66)
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(100, 23)
        Me.BtnSearch.TabIndex = 28
        Me.BtnSearch.Text = "Search"
        '
        'pHeader
        '
        Me.pHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(163, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.pHeader.Controls.Add(Me.PicHeader)
        Me.pHeader.Controls.Add(Me.LblHeaderDesc)
        Me.pHeader.Controls.Add(Me.LblHeader)
        Me.pHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pHeader.Location = New System.Drawing.Point(0, 0)
        Me.pHeader.Name = "pHeader"
        Me.pHeader.Size = New System.Drawing.Size(839, 65)
        Me.pHeader.TabIndex = 25
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = CType(resources.GetObject("PicHeader.EditValue"), Object)
        Me.PicHeader.Location = New System.Drawing.Point(27, 0)
        Me.PicHeader.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PicHeader.Size = New System.Drawing.Size(66, 68)
        Me.PicHeader.TabIndex = 5
        '
        'TxtSearch
        '
        Me.TxtSearch.Location = New System.Drawing.Point(227, 67)
        Me.TxtSearch.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtSearch.Name = "TxtSearch"
        Me.TxtSearch.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtSearch.Properties.Appearance.Options.UseBackColor = True
        Me.TxtSearch.Size = New System.Drawing.Size(199, 22)
        Me.TxtSearch.TabIndex = 39
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(432, 66)
        Me.SimpleButton1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(100, 23)
        Me.SimpleButton1.TabIndex = 40
        Me.SimpleButton1.Text = "Search"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnNew, Me.ToolStripSeparator1, Me.BtnRefresh, Me.ToolStripSeparator2, Me.BtnEdit, Me.BtnDelete, Me.ToolStripSeparator3, Me.BtnDuplicate, Me.BtnExcel})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 65)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip1.Size = New System.Drawing.Size(839, 27)
        Me.ToolStrip1.TabIndex = 38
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
        'BtnExcel
        '
        Me.BtnExcel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnExcel.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Excel_S
        Me.BtnExcel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnExcel.Name = "BtnExcel"
        Me.BtnExcel.Size = New System.Drawing.Size(29, 24)
        Me.BtnExcel.Text = "Export to Excel"
        '
        'UcRAGChargeCodeSDF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Grid_Data)
        Me.Controls.Add(Me.TxtSearch)
        Me.Controls.Add(Me.SimpleButton1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.BtnSearch)
        Me.Controls.Add(Me.pHeader)
        Me.Name = "UcRAGChargeCodeSDF"
        Me.Size = New System.Drawing.Size(839, 601)
        CType(Me.Grid_Data, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pHeader.ResumeLayout(False)
        Me.pHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSearch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gvColChargeRate3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColFixAmt4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColThresholdAmt4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColChargeRate4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColThresholdAmt3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColFixAmt3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Grid_Data As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gvColChargeCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColDesc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColMax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColMin As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColFixAmt1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColThresholdAmt1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColChargeRate1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColFixAmt2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColThresholdAmt2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColChargeRate2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LblHeaderDesc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblHeader As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BtnSearch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pHeader As System.Windows.Forms.Panel
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents TxtSearch As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents BtnNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BtnRefresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BtnEdit As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtnDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BtnDuplicate As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtnExcel As System.Windows.Forms.ToolStripButton

End Class
