<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormUnitPricingEODLockCtrl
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormUnitPricingEODLockCtrl))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LblUncheckToUnlock = New DevExpress.XtraEditors.LabelControl()
        Me.lblCheckToLock = New DevExpress.XtraEditors.LabelControl()
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.gcEODLock = New DevExpress.XtraGrid.GridControl()
        Me.gvEODLock = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccQCycle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccEODLock = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.gcEODLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvEODLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.LblUncheckToUnlock)
        Me.PanelControl1.Controls.Add(Me.lblCheckToLock)
        Me.PanelControl1.Controls.Add(Me.btnRefresh)
        Me.PanelControl1.Controls.Add(Me.btnSave)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 240)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(422, 52)
        Me.PanelControl1.TabIndex = 19
        '
        'LblUncheckToUnlock
        '
        Me.LblUncheckToUnlock.Appearance.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.LblUncheckToUnlock.Appearance.Options.UseFont = True
        Me.LblUncheckToUnlock.Location = New System.Drawing.Point(6, 25)
        Me.LblUncheckToUnlock.Name = "LblUncheckToUnlock"
        Me.LblUncheckToUnlock.Size = New System.Drawing.Size(96, 13)
        Me.LblUncheckToUnlock.TabIndex = 39
        Me.LblUncheckToUnlock.Text = "LblUncheckToUnlock"
        '
        'lblCheckToLock
        '
        Me.lblCheckToLock.Appearance.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lblCheckToLock.Appearance.Options.UseFont = True
        Me.lblCheckToLock.Location = New System.Drawing.Point(6, 6)
        Me.lblCheckToLock.Name = "lblCheckToLock"
        Me.lblCheckToLock.Size = New System.Drawing.Size(72, 13)
        Me.lblCheckToLock.TabIndex = 38
        Me.lblCheckToLock.Text = "lblCheckToLock"
        '
        'btnRefresh
        '
        Me.btnRefresh.ImageOptions.Image = CType(resources.GetObject("btnRefresh.ImageOptions.Image"), System.Drawing.Image)
        Me.btnRefresh.ImageOptions.Location = CType(1, DevExpress.XtraEditors.ImageLocation)
        Me.btnRefresh.Location = New System.Drawing.Point(211, 7)
        Me.btnRefresh.LookAndFeel.SkinName = "Money Twins"
        Me.btnRefresh.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(100, 40)
        Me.btnRefresh.TabIndex = 37
        Me.btnRefresh.Text = "btnRefresh"
        '
        'btnSave
        '
        Me.btnSave.ImageOptions.Image = CType(resources.GetObject("btnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSave.ImageOptions.Location = CType(1, DevExpress.XtraEditors.ImageLocation)
        Me.btnSave.Location = New System.Drawing.Point(317, 7)
        Me.btnSave.LookAndFeel.SkinName = "Money Twins"
        Me.btnSave.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(100, 40)
        Me.btnSave.TabIndex = 36
        Me.btnSave.Text = "btnSave"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.gcEODLock)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(0, 50)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(422, 190)
        Me.PanelControl2.TabIndex = 20
        '
        'gcEODLock
        '
        Me.gcEODLock.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcEODLock.Location = New System.Drawing.Point(2, 2)
        Me.gcEODLock.MainView = Me.gvEODLock
        Me.gcEODLock.Name = "gcEODLock"
        Me.gcEODLock.Size = New System.Drawing.Size(418, 186)
        Me.gcEODLock.TabIndex = 0
        Me.gcEODLock.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvEODLock})
        '
        'gvEODLock
        '
        Me.gvEODLock.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccQCycle, Me.gccDescription, Me.gccEODLock})
        Me.gvEODLock.GridControl = Me.gcEODLock
        Me.gvEODLock.Name = "gvEODLock"
        Me.gvEODLock.OptionsView.ShowGroupPanel = False
        '
        'gccQCycle
        '
        Me.gccQCycle.Caption = "qCycle"
        Me.gccQCycle.FieldName = "qCycle"
        Me.gccQCycle.Name = "gccQCycle"
        Me.gccQCycle.OptionsColumn.AllowEdit = False
        '
        'gccDescription
        '
        Me.gccDescription.AppearanceHeader.Options.UseTextOptions = True
        Me.gccDescription.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccDescription.Caption = "gccDescription"
        Me.gccDescription.FieldName = "Description"
        Me.gccDescription.Name = "gccDescription"
        Me.gccDescription.OptionsColumn.AllowEdit = False
        Me.gccDescription.Visible = True
        Me.gccDescription.VisibleIndex = 0
        '
        'gccEODLock
        '
        Me.gccEODLock.AppearanceHeader.Options.UseTextOptions = True
        Me.gccEODLock.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccEODLock.Caption = "gccEODLock"
        Me.gccEODLock.FieldName = "EODLock"
        Me.gccEODLock.Name = "gccEODLock"
        Me.gccEODLock.ToolTip = "Check to lock and Uncheck to unlock"
        Me.gccEODLock.Visible = True
        Me.gccEODLock.VisibleIndex = 1
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(422, 50)
        Me.PnHeader.TabIndex = 63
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
        Me.PicHeader.EditValue = My.Resources.Resources.CycleSequence
        Me.PicHeader.Location = New System.Drawing.Point(25, 5)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(40, 40)
        Me.PicHeader.TabIndex = 0
        '
        'FormUnitPricingEODLockCtrl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(422, 292)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PnHeader)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FormUnitPricingEODLockCtrl"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cycle Control Process"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.gcEODLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvEODLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents gcEODLock As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvEODLock As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gccQCycle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccEODLock As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LblUncheckToUnlock As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCheckToLock As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
End Class
