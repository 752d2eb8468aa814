<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormLimitThresholdTier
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormLimitThresholdTier))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.BtnNew = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnRefresh = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnEdit = New System.Windows.Forms.ToolStripButton()
        Me.BtnDel = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnExcel = New System.Windows.Forms.ToolStripButton()
        Me.GridTier = New DevExpress.XtraGrid.GridControl()
        Me.GridViewTier = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColTierID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColTriggerFlag = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColActiveFlag = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.GridTier, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewTier, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnNew, Me.ToolStripSeparator1, Me.BtnRefresh, Me.ToolStripSeparator2, Me.BtnEdit, Me.BtnDel, Me.ToolStripSeparator3, Me.BtnExcel})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 50)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip1.Size = New System.Drawing.Size(434, 25)
        Me.ToolStrip1.TabIndex = 57
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'BtnNew
        '
        Me.BtnNew.ForeColor = System.Drawing.Color.Black
        Me.BtnNew.Image = CType(resources.GetObject("BtnNew.Image"), System.Drawing.Image)
        Me.BtnNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(51, 22)
        Me.BtnNew.Text = "New"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'BtnRefresh
        '
        Me.BtnRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnRefresh.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Refresh_S
        Me.BtnRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnRefresh.Name = "BtnRefresh"
        Me.BtnRefresh.Size = New System.Drawing.Size(23, 22)
        Me.BtnRefresh.Text = "Refresh"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'BtnEdit
        '
        Me.BtnEdit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnEdit.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Edit_S
        Me.BtnEdit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnEdit.Name = "BtnEdit"
        Me.BtnEdit.Size = New System.Drawing.Size(23, 22)
        Me.BtnEdit.Text = "Edit"
        '
        'BtnDel
        '
        Me.BtnDel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnDel.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Delete_S
        Me.BtnDel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnDel.Name = "BtnDel"
        Me.BtnDel.Size = New System.Drawing.Size(23, 22)
        Me.BtnDel.Text = "Delete"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'BtnExcel
        '
        Me.BtnExcel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnExcel.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Excel_S
        Me.BtnExcel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnExcel.Name = "BtnExcel"
        Me.BtnExcel.Size = New System.Drawing.Size(23, 22)
        Me.BtnExcel.Text = "Export to Excel"
        '
        'GridTier
        '
        Me.GridTier.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridTier.Location = New System.Drawing.Point(0, 75)
        Me.GridTier.MainView = Me.GridViewTier
        Me.GridTier.Name = "GridTier"
        Me.GridTier.Size = New System.Drawing.Size(434, 236)
        Me.GridTier.TabIndex = 58
        Me.GridTier.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewTier})
        '
        'GridViewTier
        '
        Me.GridViewTier.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColTierID, Me.gvColAmount, Me.gvColTriggerFlag, Me.gvColActiveFlag})
        Me.GridViewTier.GridControl = Me.GridTier
        Me.GridViewTier.Name = "GridViewTier"
        Me.GridViewTier.OptionsBehavior.Editable = False
        Me.GridViewTier.OptionsView.ShowGroupPanel = False
        '
        'gvColTierID
        '
        Me.gvColTierID.Caption = "gvColTierID"
        Me.gvColTierID.FieldName = "qTierID"
        Me.gvColTierID.Name = "gvColTierID"
        Me.gvColTierID.Visible = True
        Me.gvColTierID.VisibleIndex = 0
        '
        'gvColAmount
        '
        Me.gvColAmount.Caption = "gvColAmount"
        Me.gvColAmount.DisplayFormat.FormatString = "n"
        Me.gvColAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColAmount.FieldName = "Amount"
        Me.gvColAmount.MinWidth = 150
        Me.gvColAmount.Name = "gvColAmount"
        Me.gvColAmount.Visible = True
        Me.gvColAmount.VisibleIndex = 1
        Me.gvColAmount.Width = 150
        '
        'gvColTriggerFlag
        '
        Me.gvColTriggerFlag.Caption = "gvColTriggerFlag"
        Me.gvColTriggerFlag.FieldName = "TriggerFlag"
        Me.gvColTriggerFlag.Name = "gvColTriggerFlag"
        Me.gvColTriggerFlag.Visible = True
        Me.gvColTriggerFlag.VisibleIndex = 2
        '
        'gvColActiveFlag
        '
        Me.gvColActiveFlag.Caption = "gvColActiveFlag"
        Me.gvColActiveFlag.FieldName = "ActiveFlag"
        Me.gvColActiveFlag.Name = "gvColActiveFlag"
        Me.gvColActiveFlag.Visible = True
        Me.gvColActiveFlag.VisibleIndex = 3
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(434, 50)
        Me.PnHeader.TabIndex = 65
        '
        'LblTitle
        '
        Me.LblTitle.Location = New System.Drawing.Point(75, 15)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(33, 13)
        Me.LblTitle.TabIndex = 3
        Me.LblTitle.Text = "LblTitle"
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = CType(resources.GetObject("PicHeader.EditValue"), Object)
        Me.PicHeader.Location = New System.Drawing.Point(25, 5)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(40, 40)
        Me.PicHeader.TabIndex = 0
        '
        'FormLimitThresholdTier
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(434, 311)
        Me.Controls.Add(Me.GridTier)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.PnHeader)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FormLimitThresholdTier"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormLimitThresholdTier"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.GridTier, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewTier, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents BtnNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BtnRefresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BtnEdit As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtnDel As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BtnExcel As System.Windows.Forms.ToolStripButton
    Friend WithEvents GridTier As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewTier As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gvColTierID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColTriggerFlag As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColActiveFlag As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
End Class
