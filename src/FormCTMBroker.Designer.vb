<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormCTMBroker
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormCTMBroker))
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewBroker = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.CTM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.BIC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.broker = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.LblSubTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewBroker, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 50)
        Me.GridControl1.MainView = Me.GridViewBroker
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(534, 386)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewBroker})
        '
        'GridViewBroker
        '
        Me.GridViewBroker.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.CTM, Me.BIC, Me.broker})
        Me.GridViewBroker.GridControl = Me.GridControl1
        Me.GridViewBroker.Name = "GridViewBroker"
        Me.GridViewBroker.OptionsView.ShowGroupPanel = False
        Me.GridViewBroker.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.BIC, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'CTM
        '
        Me.CTM.AppearanceHeader.Options.UseTextOptions = True
        Me.CTM.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.CTM.Caption = "Enable CTM"
        Me.CTM.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.CTM.FieldName = "CTM"
        Me.CTM.MaxWidth = 75
        Me.CTM.MinWidth = 75
        Me.CTM.Name = "CTM"
        Me.CTM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.CTM.OptionsColumn.AllowMove = False
        Me.CTM.OptionsColumn.AllowShowHide = False
        Me.CTM.OptionsColumn.AllowSize = False
        Me.CTM.OptionsFilter.AllowFilter = False
        Me.CTM.Visible = True
        Me.CTM.VisibleIndex = 0
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'BIC
        '
        Me.BIC.Caption = "BIC Code"
        Me.BIC.FieldName = "BIC"
        Me.BIC.MaxWidth = 100
        Me.BIC.MinWidth = 100
        Me.BIC.Name = "BIC"
        Me.BIC.OptionsColumn.AllowEdit = False
        Me.BIC.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.BIC.OptionsColumn.AllowMove = False
        Me.BIC.OptionsColumn.AllowShowHide = False
        Me.BIC.OptionsColumn.AllowSize = False
        Me.BIC.OptionsFilter.AllowFilter = False
        Me.BIC.Visible = True
        Me.BIC.VisibleIndex = 1
        Me.BIC.Width = 100
        '
        'broker
        '
        Me.broker.Caption = "Broker"
        Me.broker.FieldName = "broker"
        Me.broker.Name = "broker"
        Me.broker.OptionsColumn.AllowEdit = False
        Me.broker.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.broker.OptionsColumn.AllowMove = False
        Me.broker.OptionsColumn.AllowShowHide = False
        Me.broker.OptionsColumn.AllowSize = False
        Me.broker.OptionsFilter.AllowFilter = False
        Me.broker.Visible = True
        Me.broker.VisibleIndex = 2
        '
        'BtnSave
        '
        Me.BtnSave.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSave.Appearance.Options.UseFont = True
        Me.BtnSave.ImageOptions.Image = CType(resources.GetObject("BtnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSave.Location = New System.Drawing.Point(429, 9)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(100, 36)
        Me.BtnSave.TabIndex = 1
        Me.BtnSave.Text = "BtnSave"
        '
        'PnHeader
        '
        Me.PnHeader.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Controls.Add(Me.LblSubTitle)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(534, 50)
        Me.PnHeader.TabIndex = 65
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = resources.GetObject("PicHeader.EditValue")
        Me.PicHeader.Location = New System.Drawing.Point(25, 5)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(40, 40)
        Me.PicHeader.TabIndex = 2
        '
        'LblSubTitle
        '
        Me.LblSubTitle.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LblSubTitle.Appearance.Options.UseFont = True
        Me.LblSubTitle.Location = New System.Drawing.Point(75, 16)
        Me.LblSubTitle.Name = "LblSubTitle"
        Me.LblSubTitle.Size = New System.Drawing.Size(63, 16)
        Me.LblSubTitle.TabIndex = 1
        Me.LblSubTitle.Text = "LblSubTitle"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.BtnSave)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 436)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(534, 50)
        Me.PanelControl1.TabIndex = 66
        '
        'FormCTMBroker
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(534, 486)
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.PnHeader)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FormCTMBroker"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormCTMBroker"
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewBroker, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewBroker As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents broker As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BIC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CTM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblSubTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
End Class
