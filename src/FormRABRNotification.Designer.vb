<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRABRNotification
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRABRNotification))
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.ChkEnable = New DevExpress.XtraEditors.CheckEdit()
        Me.BarManagerBR = New DevExpress.XtraBars.BarManager(Me.components)
        Me.BarBR = New DevExpress.XtraBars.Bar()
        Me.BtnNew = New DevExpress.XtraBars.BarButtonItem()
        Me.BtnRefresh = New DevExpress.XtraBars.BarButtonItem()
        Me.BtnEdit = New DevExpress.XtraBars.BarButtonItem()
        Me.BtnDelete = New DevExpress.XtraBars.BarButtonItem()
        Me.BtnExcel = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BarTs = New DevExpress.XtraBars.Bar()
        Me.GridBR = New DevExpress.XtraGrid.GridControl()
        Me.GridViewBR = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColRecipient = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColDepartment = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColEmail = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.ChkEnable.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManagerBR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridBR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewBR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.ChkEnable)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 31)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(484, 55)
        Me.PnHeader.TabIndex = 0
        '
        'ChkEnable
        '
        Me.ChkEnable.Location = New System.Drawing.Point(40, 18)
        Me.ChkEnable.MenuManager = Me.BarManagerBR
        Me.ChkEnable.Name = "ChkEnable"
        Me.ChkEnable.Properties.Caption = "ChkEnable"
        Me.ChkEnable.Size = New System.Drawing.Size(450, 19)
        Me.ChkEnable.TabIndex = 10
        '
        'BarManagerBR
        '
        Me.BarManagerBR.AllowCustomization = False
        Me.BarManagerBR.AllowMoveBarOnToolbar = False
        Me.BarManagerBR.AllowQuickCustomization = False
        Me.BarManagerBR.AllowShowToolbarsPopup = False
        Me.BarManagerBR.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarBR})
        Me.BarManagerBR.CloseButtonAffectAllTabs = False
        Me.BarManagerBR.DockControls.Add(Me.barDockControlTop)
        Me.BarManagerBR.DockControls.Add(Me.barDockControlBottom)
        Me.BarManagerBR.DockControls.Add(Me.barDockControlLeft)
        Me.BarManagerBR.DockControls.Add(Me.barDockControlRight)
        Me.BarManagerBR.Form = Me
        Me.BarManagerBR.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BtnNew, Me.BtnRefresh, Me.BtnEdit, Me.BtnDelete, Me.BtnExcel})
        Me.BarManagerBR.MaxItemId = 7
        '
        'BarBR
        '
        Me.BarBR.BarName = "Tools"
        Me.BarBR.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Top
        Me.BarBR.DockCol = 0
        Me.BarBR.DockRow = 0
        Me.BarBR.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarBR.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Glyph, Me.BtnNew, DevExpress.XtraBars.BarItemPaintStyle.Standard), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRefresh), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnEdit), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnDelete), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnExcel)})
        Me.BarBR.OptionsBar.AllowQuickCustomization = False
        Me.BarBR.OptionsBar.DrawDragBorder = False
        Me.BarBR.OptionsBar.UseWholeRow = True
        Me.BarBR.Text = "Tools"
        '
        'BtnNew
        '
        Me.BtnNew.Id = 0
        Me.BtnNew.ImageOptions.Image = CType(resources.GetObject("BtnNew.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnNew.Name = "BtnNew"
        '
        'BtnRefresh
        '
        Me.BtnRefresh.Id = 1
        Me.BtnRefresh.ImageOptions.Image = CType(resources.GetObject("BtnRefresh.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRefresh.ImageOptions.LargeImage = CType(resources.GetObject("BtnRefresh.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRefresh.Name = "BtnRefresh"
        '
        'BtnEdit
        '
        Me.BtnEdit.Id = 2
        Me.BtnEdit.ImageOptions.Image = CType(resources.GetObject("BtnEdit.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnEdit.ImageOptions.LargeImage = CType(resources.GetObject("BtnEdit.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnEdit.Name = "BtnEdit"
        '
        'BtnDelete
        '
        Me.BtnDelete.Id = 3
        Me.BtnDelete.ImageOptions.Image = CType(resources.GetObject("BtnDelete.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnDelete.ImageOptions.LargeImage = CType(resources.GetObject("BtnDelete.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnDelete.Name = "BtnDelete"
        '
        'BtnExcel
        '
        Me.BtnExcel.Id = 4
        Me.BtnExcel.ImageOptions.Image = CType(resources.GetObject("BtnExcel.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnExcel.ImageOptions.LargeImage = CType(resources.GetObject("BtnExcel.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnExcel.Name = "BtnExcel"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManagerBR
        Me.barDockControlTop.Size = New System.Drawing.Size(484, 31)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 361)
        Me.barDockControlBottom.Manager = Me.BarManagerBR
        Me.barDockControlBottom.Size = New System.Drawing.Size(484, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 31)
        Me.barDockControlLeft.Manager = Me.BarManagerBR
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 330)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(484, 31)
        Me.barDockControlRight.Manager = Me.BarManagerBR
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 330)
        '
        'BarTs
        '
        Me.BarTs.BarName = "Tools"
        Me.BarTs.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Top
        Me.BarTs.DockCol = 0
        Me.BarTs.DockRow = 0
        Me.BarTs.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarTs.OptionsBar.AllowQuickCustomization = False
        Me.BarTs.OptionsBar.DrawDragBorder = False
        Me.BarTs.OptionsBar.UseWholeRow = True
        Me.BarTs.Text = "Tools"
        '
        'GridBR
        '
        Me.GridBR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridBR.Location = New System.Drawing.Point(0, 86)
        Me.GridBR.MainView = Me.GridViewBR
        Me.GridBR.MenuManager = Me.BarManagerBR
        Me.GridBR.Name = "GridBR"
        Me.GridBR.Size = New System.Drawing.Size(484, 275)
        Me.GridBR.TabIndex = 0
        Me.GridBR.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewBR})
        '
        'GridViewBR
        '
        Me.GridViewBR.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColRecipient, Me.gvColDepartment, Me.gvColEmail})
        Me.GridViewBR.GridControl = Me.GridBR
        Me.GridViewBR.Name = "GridViewBR"
        Me.GridViewBR.OptionsBehavior.Editable = False
        Me.GridViewBR.OptionsView.ShowGroupPanel = False
        '
        'gvColRecipient
        '
        Me.gvColRecipient.Caption = "gvColRecipient"
        Me.gvColRecipient.FieldName = "Recipient"
        Me.gvColRecipient.Name = "gvColRecipient"
        Me.gvColRecipient.Visible = True
        Me.gvColRecipient.VisibleIndex = 0
        '
        'gvColDepartment
        '
        Me.gvColDepartment.Caption = "gvColDepartment"
        Me.gvColDepartment.FieldName = "Department"
        Me.gvColDepartment.Name = "gvColDepartment"
        Me.gvColDepartment.Visible = True
        Me.gvColDepartment.VisibleIndex = 1
        '
        'gvColEmail
        '
        Me.gvColEmail.Caption = "gvColEmail"
        Me.gvColEmail.FieldName = "Email"
        Me.gvColEmail.Name = "gvColEmail"
        Me.gvColEmail.Visible = True
        Me.gvColEmail.VisibleIndex = 2
        '
        'FormRABRNotification
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(484, 361)
        Me.Controls.Add(Me.GridBR)
        Me.Controls.Add(Me.PnHeader)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FormRABRNotification"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormRABRNotification"
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        CType(Me.ChkEnable.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManagerBR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridBR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewBR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BarTs As DevExpress.XtraBars.Bar
    Friend WithEvents BarManagerBR As DevExpress.XtraBars.BarManager
    Friend WithEvents BarBR As DevExpress.XtraBars.Bar
    Friend WithEvents BtnNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BtnRefresh As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BtnEdit As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BtnDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BtnExcel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents GridBR As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewBR As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gvColRecipient As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColDepartment As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColEmail As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ChkEnable As DevExpress.XtraEditors.CheckEdit
End Class
