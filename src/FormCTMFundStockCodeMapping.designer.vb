<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormCTMFundStockCodeMapping
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then components.Dispose()
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormCTMFundStockCodeMapping))
        Me.GcCodeMap = New DevExpress.XtraGrid.GridControl()
        Me.GvCodeMap = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GvColType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PnFooter = New DevExpress.XtraEditors.PanelControl()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.LblSubTitle = New DevExpress.XtraEditors.LabelControl()
        CType(Me.GcCodeMap, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GvCodeMap, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnFooter.SuspendLayout()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GcCodeMap
        '
        Me.GcCodeMap.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GcCodeMap.Location = New System.Drawing.Point(0, 50)
        Me.GcCodeMap.MainView = Me.GvCodeMap
        Me.GcCodeMap.Name = "GcCodeMap"
        Me.GcCodeMap.Size = New System.Drawing.Size(534, 361)
        Me.GcCodeMap.TabIndex = 2
        Me.GcCodeMap.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GvCodeMap})
        '
        'GvCodeMap
        '
        Me.GvCodeMap.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvColType, Me.GvColCode, Me.GvColValue})
        Me.GvCodeMap.GridControl = Me.GcCodeMap
        Me.GvCodeMap.Name = "GvCodeMap"
        Me.GvCodeMap.OptionsView.ShowGroupPanel = False
        '
        'GvColType
        '
        Me.GvColType.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GvColType.AppearanceHeader.Options.UseFont = True
        Me.GvColType.Caption = "GvColType"
        Me.GvColType.FieldName = "Type"
        Me.GvColType.MaxWidth = 75
        Me.GvColType.Name = "GvColType"
        Me.GvColType.OptionsColumn.AllowEdit = False
        Me.GvColType.Visible = True
        Me.GvColType.VisibleIndex = 0
        '
        'GvColCode
        '
        Me.GvColCode.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GvColCode.AppearanceHeader.Options.UseFont = True
        Me.GvColCode.Caption = "GvColCode"
        Me.GvColCode.FieldName = "Code"
        Me.GvColCode.MaxWidth = 200
        Me.GvColCode.Name = "GvColCode"
        Me.GvColCode.OptionsColumn.AllowEdit = False
        Me.GvColCode.Visible = True
        Me.GvColCode.VisibleIndex = 1
        Me.GvColCode.Width = 150
        '
        'GvColValue
        '
        Me.GvColValue.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GvColValue.AppearanceHeader.Options.UseFont = True
        Me.GvColValue.Caption = "GvColValue"
        Me.GvColValue.FieldName = "Value"
        Me.GvColValue.Name = "GvColValue"
        Me.GvColValue.Visible = True
        Me.GvColValue.VisibleIndex = 2
        Me.GvColValue.Width = 284
        '
        'PnFooter
        '
        Me.PnFooter.Controls.Add(Me.BtnSave)
        Me.PnFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnFooter.Location = New System.Drawing.Point(0, 411)
        Me.PnFooter.Name = "PnFooter"
        Me.PnFooter.Size = New System.Drawing.Size(534, 50)
        Me.PnFooter.TabIndex = 59
        '
        'BtnSave
        '
        Me.BtnSave.ImageOptions.Image = CType(resources.GetObject("BtnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSave.Location = New System.Drawing.Point(429, 9)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(100, 36)
        Me.BtnSave.TabIndex = 3
        Me.BtnSave.Text = "BtnSave"
        '
        'PnHeader
        '
        Me.PnHeader.Appearance.BackColor = System.Drawing.Color.White
        Me.PnHeader.Appearance.Options.UseBackColor = True
        Me.PnHeader.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Controls.Add(Me.LblSubTitle)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(534, 50)
        Me.PnHeader.TabIndex = 66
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
        'FormCTMFundStockCodeMapping
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(534, 461)
        Me.Controls.Add(Me.GcCodeMap)
        Me.Controls.Add(Me.PnHeader)
        Me.Controls.Add(Me.PnFooter)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FormCTMFundStockCodeMapping"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FormCTMFundStockCodeMapping"
        CType(Me.GcCodeMap, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GvCodeMap, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnFooter.ResumeLayout(False)
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GcCodeMap As DevExpress.XtraGrid.GridControl
    Friend WithEvents GvCodeMap As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GvColType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PnFooter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LblSubTitle As DevExpress.XtraEditors.LabelControl
End Class
