<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcEQTBrokerExchangeFee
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcEQTBrokerExchangeFee))
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.GridData = New DevExpress.XtraGrid.GridControl()
        Me.GridViewData = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GvColCPCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColExchgCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColStampDuty = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColClearingFee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColVATF = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColSalesTax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColTransactionLevy = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GvColSoftComm = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.GridData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(817, 62)
        Me.PnHeader.TabIndex = 64
        '
        'LblTitle
        '
        Me.LblTitle.Location = New System.Drawing.Point(87, 18)
        Me.LblTitle.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(41, 16)
        Me.LblTitle.TabIndex = 3
        Me.LblTitle.Text = "LblTitle"
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = My.Resources.Resources.Broker2
        Me.PicHeader.Location = New System.Drawing.Point(29, 6)
        Me.PicHeader.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(47, 49)
        Me.PicHeader.TabIndex = 0
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripSeparator1, Me.ToolStripButton2, Me.ToolStripSeparator2, Me.ToolStripButton3, Me.ToolStripButton4, Me.ToolStripSeparator3, Me.ToolStripButton5})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 62)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip1.Size = New System.Drawing.Size(817, 27)
        Me.ToolStrip1.TabIndex = 65
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.ForeColor = System.Drawing.Color.Black
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(63, 24)
        Me.ToolStripButton1.Text = "New"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = My.Resources.Resources.Fendaren_Refresh_S
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(24, 24)
        Me.ToolStripButton2.Text = "Refresh"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = My.Resources.Resources.Fendaren_Edit_S
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(24, 24)
        Me.ToolStripButton3.Text = "Edit"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.Image = My.Resources.Resources.Fendaren_Delete_S
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(24, 24)
        Me.ToolStripButton4.Text = "Delete"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton5.Image = My.Resources.Resources.Fendaren_Excel_S
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(24, 24)
        Me.ToolStripButton5.Text = "Export to Excel"
        '
        'GridData
        '
        Me.GridData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridData.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridData.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridData.Location = New System.Drawing.Point(0, 89)
        Me.GridData.LookAndFeel.SkinName = "The Asphalt World"
        Me.GridData.MainView = Me.GridViewData
        Me.GridData.Margin = New System.Windows.Forms.Padding(0)
        Me.GridData.Name = "GridData"
        Me.GridData.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1})
        Me.GridData.Size = New System.Drawing.Size(817, 526)
        Me.GridData.TabIndex = 66
        Me.GridData.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewData})
        '
        'GridViewData
        '
        Me.GridViewData.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvColCPCode, Me.GvColExchgCode, Me.GvColStampDuty, Me.GvColClearingFee, Me.GvColSoftComm, Me.GvColVATF, Me.GvColSalesTax, Me.GvColTransactionLevy})
        Me.GridViewData.GridControl = Me.GridData
        Me.GridViewData.Name = "GridViewData"
        Me.GridViewData.OptionsFind.AlwaysVisible = True
        Me.GridViewData.OptionsSelection.MultiSelect = True
        Me.GridViewData.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.GridViewData.OptionsView.ShowGroupPanel = False
        '
        'GvColCPCode
        '
        Me.GvColCPCode.Caption = "GvColCPCode"
        Me.GvColCPCode.FieldName = "qCPCode"
        Me.GvColCPCode.Name = "GvColCPCode"
        Me.GvColCPCode.OptionsColumn.AllowEdit = False
        Me.GvColCPCode.Visible = True
        Me.GvColCPCode.VisibleIndex = 1
        '
        'GvColExchgCode
        '
        Me.GvColExchgCode.Caption = "GvColExchgCode"
        Me.GvColExchgCode.FieldName = "qExchgCode"
        Me.GvColExchgCode.Name = "GvColExchgCode"
        Me.GvColExchgCode.OptionsColumn.AllowEdit = False
        Me.GvColExchgCode.Visible = True
        Me.GvColExchgCode.VisibleIndex = 2
        '
        'GvColStampDuty
        '
        Me.GvColStampDuty.Caption = "GvColStampDuty"
        Me.GvColStampDuty.FieldName = "StampDuty"
        Me.GvColStampDuty.Name = "GvColStampDuty"
        Me.GvColStampDuty.OptionsColumn.AllowEdit = False
        Me.GvColStampDuty.Visible = True
        Me.GvColStampDuty.VisibleIndex = 3
        '
        'GvColClearingFee
        '
        Me.GvColClearingFee.Caption = "GvColClearingFee"
        Me.GvColClearingFee.FieldName = "ClearingFee"
        Me.GvColClearingFee.Name = "GvColClearingFee"
        Me.GvColClearingFee.OptionsColumn.AllowEdit = False
        Me.GvColClearingFee.Visible = True
        Me.GvColClearingFee.VisibleIndex = 4
        '
        'GvColVATF
        '
        Me.GvColVATF.Caption = "GvColVATF"
        Me.GvColVATF.FieldName = "VATF"
        Me.GvColVATF.Name = "GvColVATF"
        Me.GvColVATF.OptionsColumn.AllowEdit = False
        Me.GvColVATF.Visible = True
        Me.GvColVATF.VisibleIndex = 5
        '
        'GvColSalesTax
        '
        Me.GvColSalesTax.Caption = "GvColSalesTax"
        Me.GvColSalesTax.FieldName = "SalesTax"
        Me.GvColSalesTax.Name = "GvColSalesTax"
        Me.GvColSalesTax.OptionsColumn.AllowEdit = False
        Me.GvColSalesTax.Visible = True
        Me.GvColSalesTax.VisibleIndex = 6
        '
        'GvColTransactionLevy
        '
        Me.GvColTransactionLevy.Caption = "GvColTransactionLevy"
        Me.GvColTransactionLevy.FieldName = "TransactionLevy"
        Me.GvColTransactionLevy.Name = "GvColTransactionLevy"
        Me.GvColTransactionLevy.OptionsColumn.AllowEdit = False
        Me.GvColTransactionLevy.Visible = True
        Me.GvColTransactionLevy.VisibleIndex = 7
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'GvColSoftComm
        '
        Me.GvColSoftComm.Caption = "GvColSoftComm"
        Me.GvColSoftComm.FieldName = "SoftCommission"
        Me.GvColSoftComm.Name = "GvColSoftComm"
        Me.GvColSoftComm.OptionsColumn.AllowEdit = False
        Me.GvColSoftComm.Visible = True
        Me.GvColSoftComm.VisibleIndex = 5
        '
        'UcEQTBrokerExchangeFee
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridData)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.PnHeader)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "UcEQTBrokerExchangeFee"
        Me.Size = New System.Drawing.Size(817, 615)
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.GridData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents GridData As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewData As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents GvColCPCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColExchgCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColStampDuty As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColClearingFee As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColVATF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColSalesTax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColTransactionLevy As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColSoftComm As DevExpress.XtraGrid.Columns.GridColumn

End Class
