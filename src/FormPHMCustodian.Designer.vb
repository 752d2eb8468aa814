<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormPHMCustodian
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormPHMCustodian))
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewBroker = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GvColPHM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.chkSelect = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GvColBICCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColCPName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.LblSubTitle = New DevExpress.XtraEditors.LabelControl()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.GvCPCode = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewBroker, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSelect, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.chkSelect})
        Me.GridControl1.Size = New System.Drawing.Size(497, 348)
        Me.GridControl1.TabIndex = 67
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewBroker})
        '
        'GridViewBroker
        '
        Me.GridViewBroker.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvColPHM, Me.GvColBICCode, Me.GvCPCode, Me.GvColCPName})
        Me.GridViewBroker.GridControl = Me.GridControl1
        Me.GridViewBroker.Name = "GridViewBroker"
        Me.GridViewBroker.OptionsView.ShowGroupPanel = False
        Me.GridViewBroker.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GvColBICCode, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GvColPHM
        '
        Me.GvColPHM.AppearanceHeader.Options.UseTextOptions = True
        Me.GvColPHM.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvColPHM.Caption = "GvColPHM"
        Me.GvColPHM.ColumnEdit = Me.chkSelect
        Me.GvColPHM.FieldName = "PHM"
        Me.GvColPHM.MaxWidth = 75
        Me.GvColPHM.MinWidth = 75
        Me.GvColPHM.Name = "GvColPHM"
        Me.GvColPHM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.GvColPHM.OptionsColumn.AllowMove = False
        Me.GvColPHM.OptionsColumn.AllowShowHide = False
        Me.GvColPHM.OptionsColumn.AllowSize = False
        Me.GvColPHM.OptionsFilter.AllowFilter = False
        Me.GvColPHM.Visible = True
        Me.GvColPHM.VisibleIndex = 0
        '
        'chkSelect
        '
        Me.chkSelect.AutoHeight = False
        Me.chkSelect.Name = "chkSelect"
        '
        'GvColBICCode
        '
        Me.GvColBICCode.Caption = "GvColBICCode"
        Me.GvColBICCode.FieldName = "BICCode"
        Me.GvColBICCode.MaxWidth = 100
        Me.GvColBICCode.MinWidth = 100
        Me.GvColBICCode.Name = "GvColBICCode"
        Me.GvColBICCode.OptionsColumn.AllowEdit = False
        Me.GvColBICCode.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.GvColBICCode.OptionsColumn.AllowMove = False
        Me.GvColBICCode.OptionsColumn.AllowShowHide = False
        Me.GvColBICCode.OptionsColumn.AllowSize = False
        Me.GvColBICCode.OptionsFilter.AllowFilter = False
        Me.GvColBICCode.Visible = True
        Me.GvColBICCode.VisibleIndex = 1
        Me.GvColBICCode.Width = 100
        '
        'GvColCPName
        '
        Me.GvColCPName.Caption = "GvColCPName"
        Me.GvColCPName.FieldName = "CPName"
        Me.GvColCPName.Name = "GvColCPName"
        Me.GvColCPName.OptionsColumn.AllowEdit = False
        Me.GvColCPName.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.GvColCPName.OptionsColumn.AllowMove = False
        Me.GvColCPName.OptionsColumn.AllowShowHide = False
        Me.GvColCPName.OptionsColumn.AllowSize = False
        Me.GvColCPName.OptionsFilter.AllowFilter = False
        Me.GvColCPName.Visible = True
        Me.GvColCPName.VisibleIndex = 2
        '
        'PnHeader
        '
        Me.PnHeader.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Controls.Add(Me.LblSubTitle)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(497, 50)
        Me.PnHeader.TabIndex = 68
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
        'BtnSave
        '
        Me.BtnSave.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSave.Appearance.Options.UseFont = True
        Me.BtnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSave.ImageOptions.Image = CType(resources.GetObject("BtnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSave.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.BtnSave.Location = New System.Drawing.Point(395, 2)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(100, 63)
        Me.BtnSave.TabIndex = 1
        Me.BtnSave.Text = "BtnSave"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.BtnSave)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 398)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(497, 67)
        Me.PanelControl1.TabIndex = 69
        '
        'GvCPCode
        '
        Me.GvCPCode.Caption = "GvCPCode"
        Me.GvCPCode.FieldName = "qCPCode"
        Me.GvCPCode.Name = "GvCPCode"
        Me.GvCPCode.Visible = True
        Me.GvCPCode.VisibleIndex = 2
        '
        'FormPHMCustodian
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(497, 465)
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.PnHeader)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "FormPHMCustodian"
        Me.Text = "FormPHMCustodian"
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewBroker, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSelect, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents GvColPHM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkSelect As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents GvColBICCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColCPName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LblSubTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GvCPCode As DevExpress.XtraGrid.Columns.GridColumn
End Class
