<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRAStockCreationApproval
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRAStockCreationApproval))
        Me.PnFooter = New DevExpress.XtraEditors.PanelControl()
        Me.PnButton = New DevExpress.XtraEditors.PanelControl()
        Me.BtnApprove = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.GcList = New DevExpress.XtraEditors.GroupControl()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GvColqStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColStockName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColqProductType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColqAssetClass = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColStockCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColqCountryID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColStockCycle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColIslamicFlag = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColKeyInBy = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnFooter.SuspendLayout()
        CType(Me.PnButton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnButton.SuspendLayout()
        CType(Me.GcList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GcList.SuspendLayout()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PnFooter
        '
        Me.PnFooter.Controls.Add(Me.PnButton)
        Me.PnFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnFooter.Location = New System.Drawing.Point(0, 480)
        Me.PnFooter.Name = "PnFooter"
        Me.PnFooter.Size = New System.Drawing.Size(900, 70)
        Me.PnFooter.TabIndex = 18
        '
        'PnButton
        '
        Me.PnButton.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PnButton.Controls.Add(Me.BtnApprove)
        Me.PnButton.Controls.Add(Me.BtnRefresh)
        Me.PnButton.Dock = System.Windows.Forms.DockStyle.Right
        Me.PnButton.Location = New System.Drawing.Point(571, 2)
        Me.PnButton.Name = "PnButton"
        Me.PnButton.Size = New System.Drawing.Size(327, 66)
        Me.PnButton.TabIndex = 4
        '
        'BtnApprove
        '
        Me.BtnApprove.ImageOptions.Image = CType(resources.GetObject("btnApprove.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnApprove.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnApprove.Location = New System.Drawing.Point(224, 5)
        Me.BtnApprove.Name = "BtnApprove"
        Me.BtnApprove.Size = New System.Drawing.Size(100, 56)
        Me.BtnApprove.TabIndex = 1
        Me.BtnApprove.Text = "BtnApprove"
        '
        'BtnRefresh
        '
        Me.BtnRefresh.ImageOptions.Image = CType(resources.GetObject("btnRefresh.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRefresh.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnRefresh.Location = New System.Drawing.Point(118, 5)
        Me.BtnRefresh.Name = "BtnRefresh"
        Me.BtnRefresh.Size = New System.Drawing.Size(100, 56)
        Me.BtnRefresh.TabIndex = 0
        Me.BtnRefresh.Text = "BtnRefresh"
        '
        'GcList
        '
        Me.GcList.Controls.Add(Me.GridControl)
        Me.GcList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GcList.Location = New System.Drawing.Point(0, 50)
        Me.GcList.Name = "GcList"
        Me.GcList.Size = New System.Drawing.Size(900, 430)
        Me.GcList.TabIndex = 19
        Me.GcList.Text = "gcList"
        '
        'GridControl
        '
        Me.GridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl.Location = New System.Drawing.Point(2, 20)
        Me.GridControl.MainView = Me.GridView
        Me.GridControl.Name = "GridControl"
        Me.GridControl.Size = New System.Drawing.Size(896, 408)
        Me.GridControl.TabIndex = 0
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvColqStockCode, Me.GvColStockName, Me.GvColDescription, Me.GvColqProductType, Me.GvColqAssetClass, Me.GvColStockCurrency, Me.GvColqCountryID, Me.GvColStockCycle, Me.GvColIslamicFlag, Me.GvColKeyInBy})
        Me.GridView.GridControl = Me.GridControl
        Me.GridView.GroupCount = 1
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridView.OptionsBehavior.Editable = False
        Me.GridView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GvColqProductType, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GvColqStockCode
        '
        Me.GvColqStockCode.Caption = "GvColqStockCode"
        Me.GvColqStockCode.FieldName = "qStockCode"
        Me.GvColqStockCode.Name = "GvColqStockCode"
        Me.GvColqStockCode.Visible = True
        Me.GvColqStockCode.VisibleIndex = 0
        '
        'GvColStockName
        '
        Me.GvColStockName.Caption = "GvColStockName"
        Me.GvColStockName.FieldName = "StockName"
        Me.GvColStockName.Name = "GvColStockName"
        Me.GvColStockName.Visible = True
        Me.GvColStockName.VisibleIndex = 1
        '
        'GvColDescription
        '
        Me.GvColDescription.Caption = "GvColDescription"
        Me.GvColDescription.FieldName = "Description"
        Me.GvColDescription.Name = "GvColDescription"
        Me.GvColDescription.Visible = True
        Me.GvColDescription.VisibleIndex = 2
        '
        'GvColqProductType
        '
        Me.GvColqProductType.Caption = "GvColqProductType"
        Me.GvColqProductType.FieldName = "qProductType"
        Me.GvColqProductType.Name = "GvColqProductType"
        Me.GvColqProductType.Visible = True
        Me.GvColqProductType.VisibleIndex = 3
        '
        'GvColqAssetClass
        '
        Me.GvColqAssetClass.Caption = "GvColqAssetClass"
        Me.GvColqAssetClass.FieldName = "qAssetClass"
        Me.GvColqAssetClass.Name = "GvColqAssetClass"
        Me.GvColqAssetClass.Visible = True
        Me.GvColqAssetClass.VisibleIndex = 3
        '
        'GvColStockCurrency
        '
        Me.GvColStockCurrency.Caption = "GvColStockCurrency"
        Me.GvColStockCurrency.FieldName = "StockCurrency"
        Me.GvColStockCurrency.Name = "GvColStockCurrency"
        Me.GvColStockCurrency.Visible = True
        Me.GvColStockCurrency.VisibleIndex = 4
        '
        'GvColqCountryID
        '
        Me.GvColqCountryID.Caption = "GvColqCountryID"
        Me.GvColqCountryID.FieldName = "qCountryID"
        Me.GvColqCountryID.Name = "GvColqCountryID"
        Me.GvColqCountryID.Visible = True
        Me.GvColqCountryID.VisibleIndex = 5
        '
        'GvColStockCycle
        '
        Me.GvColStockCycle.Caption = "GvColStockCycle"
        Me.GvColStockCycle.FieldName = "StockCycle"
        Me.GvColStockCycle.Name = "GvColStockCycle"
        Me.GvColStockCycle.Visible = True
        Me.GvColStockCycle.VisibleIndex = 6
        '
        'GvColIslamicFlag
        '
        Me.GvColIslamicFlag.Caption = "GvColIslamicFlag"
        Me.GvColIslamicFlag.FieldName = "IslamicFlag"
        Me.GvColIslamicFlag.Name = "GvColIslamicFlag"
        Me.GvColIslamicFlag.Visible = True
        Me.GvColIslamicFlag.VisibleIndex = 7
        '
        'GvColKeyInBy
        '
        Me.GvColKeyInBy.Caption = "GvColKeyInBy"
        Me.GvColKeyInBy.FieldName = "KeyInBy"
        Me.GvColKeyInBy.Name = "GvColKeyInBy"
        Me.GvColKeyInBy.Visible = True
        Me.GvColKeyInBy.VisibleIndex = 8
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(900, 50)
        Me.PnHeader.TabIndex = 61
        '
        'LblTitle
        '
        Me.LblTitle.AutoSize = True
        Me.LblTitle.Location = New System.Drawing.Point(75, 15)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(40, 13)
        Me.LblTitle.TabIndex = 1
        Me.LblTitle.Text = "LblTitle"
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = Global.ObreRo.My.Resources.Resources.StockCreationAproval
        Me.PicHeader.Location = New System.Drawing.Point(25, 5)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(40, 40)
        Me.PicHeader.TabIndex = 0
        '
        'UcRAStockCreationApproval
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GcList)
        Me.Controls.Add(Me.PnFooter)
        Me.Controls.Add(Me.PnHeader)
        Me.Name = "UcRAStockCreationApproval"
        Me.Size = New System.Drawing.Size(900, 550)
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnFooter.ResumeLayout(False)
        CType(Me.PnButton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnButton.ResumeLayout(False)
        CType(Me.GcList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GcList.ResumeLayout(False)
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PnFooter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GcList As DevExpress.XtraEditors.GroupControl
    Friend WithEvents BtnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnApprove As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PnButton As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GvColqStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColStockName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColqProductType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColqAssetClass As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColStockCurrency As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColqCountryID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColStockCycle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColIslamicFlag As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColKeyInBy As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As Label
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
End Class
