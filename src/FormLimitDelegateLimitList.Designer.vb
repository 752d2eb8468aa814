<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormLimitDelegateLimitList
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormLimitDelegateLimitList))
        Me.GridList = New DevExpress.XtraGrid.GridControl()
        Me.GridViewList = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GvColToUser = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColCAClass = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColCompany = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColStartDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColEndDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColDELID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BarManagerDelegate = New DevExpress.XtraBars.BarManager(Me.components)
        Me.BarTs = New DevExpress.XtraBars.Bar()
        Me.BtnNew = New DevExpress.XtraBars.BarButtonItem()
        Me.BtnRefresh = New DevExpress.XtraBars.BarButtonItem()
        Me.BtnEdit = New DevExpress.XtraBars.BarButtonItem()
        Me.BtnDelete = New DevExpress.XtraBars.BarButtonItem()
        Me.BtnExcel = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        CType(Me.GridList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManagerDelegate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridList
        '
        Me.GridList.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.GridList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridList.Location = New System.Drawing.Point(0, 31)
        Me.GridList.LookAndFeel.SkinName = "The Asphalt World"
        Me.GridList.MainView = Me.GridViewList
        Me.GridList.Margin = New System.Windows.Forms.Padding(0)
        Me.GridList.Name = "GridList"
        Me.GridList.Size = New System.Drawing.Size(784, 380)
        Me.GridList.TabIndex = 5
        Me.GridList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewList})
        '
        'GridViewList
        '
        Me.GridViewList.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvColToUser, Me.GvColCAClass, Me.GvColCompany, Me.GvColStartDate, Me.GvColEndDate, Me.GvColAmt, Me.GvColDELID})
        Me.GridViewList.GridControl = Me.GridList
        Me.GridViewList.GroupCount = 1
        Me.GridViewList.Name = "GridViewList"
        Me.GridViewList.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridViewList.OptionsBehavior.Editable = False
        Me.GridViewList.OptionsFind.AlwaysVisible = True
        Me.GridViewList.OptionsView.ShowGroupedColumns = True
        Me.GridViewList.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GvColToUser, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GvColToUser
        '
        Me.GvColToUser.Caption = "GvColToUser"
        Me.GvColToUser.FieldName = "ToUser"
        Me.GvColToUser.Name = "GvColToUser"
        Me.GvColToUser.Visible = True
        Me.GvColToUser.VisibleIndex = 0
        '
        'GvColCAClass
        '
        Me.GvColCAClass.Caption = "GvColCAClass"
        Me.GvColCAClass.FieldName = "ComplianceAssetClass"
        Me.GvColCAClass.Name = "GvColCAClass"
        Me.GvColCAClass.Visible = True
        Me.GvColCAClass.VisibleIndex = 1
        '
        'GvColCompany
        '
        Me.GvColCompany.Caption = "GvColCompany"
        Me.GvColCompany.FieldName = "qCompanyID"
        Me.GvColCompany.Name = "GvColCompany"
        Me.GvColCompany.Visible = True
        Me.GvColCompany.VisibleIndex = 2
        '
        'GvColStartDate
        '
        Me.GvColStartDate.Caption = "GvColStartDate"
        Me.GvColStartDate.FieldName = "StartDate"
        Me.GvColStartDate.Name = "GvColStartDate"
        Me.GvColStartDate.Visible = True
        Me.GvColStartDate.VisibleIndex = 3
        '
        'GvColEndDate
        '
        Me.GvColEndDate.Caption = "GvColEndDate"
        Me.GvColEndDate.FieldName = "EndDate"
        Me.GvColEndDate.Name = "GvColEndDate"
        Me.GvColEndDate.Visible = True
        Me.GvColEndDate.VisibleIndex = 4
        '
        'GvColAmt
        '
        Me.GvColAmt.Caption = "GvColAmt"
        Me.GvColAmt.DisplayFormat.FormatString = "{0:n}"
        Me.GvColAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColAmt.FieldName = "DelegationAmt"
        Me.GvColAmt.MinWidth = 200
        Me.GvColAmt.Name = "GvColAmt"
        Me.GvColAmt.Visible = True
        Me.GvColAmt.VisibleIndex = 5
        Me.GvColAmt.Width = 200
        '
        'GvColDELID
        '
        Me.GvColDELID.Caption = "GvColDELID"
        Me.GvColDELID.FieldName = "qDELID"
        Me.GvColDELID.Name = "GvColDELID"
        '
        'BarManagerDelegate
        '
        Me.BarManagerDelegate.AllowCustomization = False
        Me.BarManagerDelegate.AllowMoveBarOnToolbar = False
        Me.BarManagerDelegate.AllowQuickCustomization = False
        Me.BarManagerDelegate.AllowShowToolbarsPopup = False
        Me.BarManagerDelegate.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarTs})
        Me.BarManagerDelegate.CloseButtonAffectAllTabs = False
        Me.BarManagerDelegate.DockControls.Add(Me.barDockControlTop)
        Me.BarManagerDelegate.DockControls.Add(Me.barDockControlBottom)
        Me.BarManagerDelegate.DockControls.Add(Me.barDockControlLeft)
        Me.BarManagerDelegate.DockControls.Add(Me.barDockControlRight)
        Me.BarManagerDelegate.Form = Me
        Me.BarManagerDelegate.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BtnNew, Me.BtnRefresh, Me.BtnEdit, Me.BtnDelete, Me.BtnExcel})
        Me.BarManagerDelegate.MaxItemId = 7
        '
        'BarTs
        '
        Me.BarTs.BarName = "Tools"
        Me.BarTs.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Left
        Me.BarTs.DockCol = 0
        Me.BarTs.DockRow = 0
        Me.BarTs.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarTs.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BtnNew, DevExpress.XtraBars.BarItemPaintStyle.Standard), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRefresh), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnEdit), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnDelete), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnExcel)})
        Me.BarTs.OptionsBar.AllowQuickCustomization = False
        Me.BarTs.OptionsBar.DrawDragBorder = False
        Me.BarTs.OptionsBar.UseWholeRow = True
        Me.BarTs.Text = "Tools"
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
        Me.barDockControlTop.Manager = Me.BarManagerDelegate
        Me.barDockControlTop.Size = New System.Drawing.Size(784, 31)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 411)
        Me.barDockControlBottom.Manager = Me.BarManagerDelegate
        Me.barDockControlBottom.Size = New System.Drawing.Size(784, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 31)
        Me.barDockControlLeft.Manager = Me.BarManagerDelegate
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 380)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(784, 31)
        Me.barDockControlRight.Manager = Me.BarManagerDelegate
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 380)
        '
        'FormLimitDelegateLimitList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 411)
        Me.Controls.Add(Me.GridList)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "FormLimitDelegateLimitList"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormDelegateLimitList"
        CType(Me.GridList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManagerDelegate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GridList As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewList As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BarManagerDelegate As DevExpress.XtraBars.BarManager
    Friend WithEvents BarTs As DevExpress.XtraBars.Bar
    Friend WithEvents BtnNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BtnRefresh As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BtnEdit As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BtnDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BtnExcel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents GvColToUser As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColCAClass As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColCompany As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColStartDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColEndDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColAmt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColDELID As DevExpress.XtraGrid.Columns.GridColumn
End Class
