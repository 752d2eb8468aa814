<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormStrategyWizard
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
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormStrategyWizard))
        Me.GroupStrategy = New DevExpress.XtraEditors.GroupControl()
        Me.GridStrategy = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColStockName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColPercentage = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColSelection = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemButton = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.lblCode = New DevExpress.XtraEditors.LabelControl()
        Me.LblStrategyCode = New DevExpress.XtraEditors.LabelControl()
        Me.lblName = New DevExpress.XtraEditors.LabelControl()
        Me.LblStrategyName = New DevExpress.XtraEditors.LabelControl()
        Me.btnNew = New DevExpress.XtraEditors.SimpleButton()
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.LblCashBalance = New DevExpress.XtraEditors.LabelControl()
        Me.PnFooter = New DevExpress.XtraEditors.PanelControl()
        CType(Me.GroupStrategy, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupStrategy.SuspendLayout()
        CType(Me.GridStrategy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnFooter.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupStrategy
        '
        Me.GroupStrategy.Controls.Add(Me.GridStrategy)
        Me.GroupStrategy.Controls.Add(Me.PanelControl2)
        Me.GroupStrategy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupStrategy.Location = New System.Drawing.Point(0, 73)
        Me.GroupStrategy.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupStrategy.Name = "GroupStrategy"
        Me.GroupStrategy.Size = New System.Drawing.Size(1197, 684)
        Me.GroupStrategy.TabIndex = 0
        Me.GroupStrategy.Text = "GroupStrategy"
        '
        'GridStrategy
        '
        Me.GridStrategy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridStrategy.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4)
        Me.GridStrategy.Location = New System.Drawing.Point(2, 107)
        Me.GridStrategy.MainView = Me.GridView
        Me.GridStrategy.Margin = New System.Windows.Forms.Padding(4)
        Me.GridStrategy.Name = "GridStrategy"
        Me.GridStrategy.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemButton})
        Me.GridStrategy.Size = New System.Drawing.Size(1193, 575)
        Me.GridStrategy.TabIndex = 4
        Me.GridStrategy.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.Appearance.EvenRow.BackColor = System.Drawing.Color.Azure
        Me.GridView.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColStockCode, Me.GvColStockName, Me.gvColPercentage, Me.gvColSelection})
        Me.GridView.DetailHeight = 512
        Me.GridView.GridControl = Me.GridStrategy
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsCustomization.AllowGroup = False
        Me.GridView.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView.OptionsView.ShowFooter = True
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'gvColStockCode
        '
        Me.gvColStockCode.Caption = "gvColStockCode"
        Me.gvColStockCode.FieldName = "qStockCode"
        Me.gvColStockCode.MinWidth = 30
        Me.gvColStockCode.Name = "gvColStockCode"
        Me.gvColStockCode.OptionsColumn.AllowEdit = False
        Me.gvColStockCode.Visible = True
        Me.gvColStockCode.VisibleIndex = 0
        Me.gvColStockCode.Width = 369
        '
        'GvColStockName
        '
        Me.GvColStockName.Caption = "Stock Name"
        Me.GvColStockName.FieldName = "StockName"
        Me.GvColStockName.MinWidth = 30
        Me.GvColStockName.Name = "GvColStockName"
        Me.GvColStockName.Visible = True
        Me.GvColStockName.VisibleIndex = 1
        Me.GvColStockName.Width = 112
        '
        'gvColPercentage
        '
        Me.gvColPercentage.Caption = "gvColPercentage"
        Me.gvColPercentage.FieldName = "StrategyPercentage"
        Me.gvColPercentage.MinWidth = 30
        Me.gvColPercentage.Name = "gvColPercentage"
        Me.gvColPercentage.OptionsColumn.AllowEdit = False
        Me.gvColPercentage.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "StrategyPercentage", "{0:0.##}")})
        Me.gvColPercentage.Visible = True
        Me.gvColPercentage.VisibleIndex = 2
        Me.gvColPercentage.Width = 276
        '
        'gvColSelection
        '
        Me.gvColSelection.ColumnEdit = Me.RepositoryItemButton
        Me.gvColSelection.MinWidth = 30
        Me.gvColSelection.Name = "gvColSelection"
        Me.gvColSelection.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
        Me.gvColSelection.Visible = True
        Me.gvColSelection.VisibleIndex = 3
        Me.gvColSelection.Width = 150
        '
        'RepositoryItemButton
        '
        Me.RepositoryItemButton.AutoHeight = False
        EditorButtonImageOptions1.Image = CType(resources.GetObject("EditorButtonImageOptions1.Image"), System.Drawing.Image)
        EditorButtonImageOptions2.Image = CType(resources.GetObject("EditorButtonImageOptions2.Image"), System.Drawing.Image)
        Me.RepositoryItemButton.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, True, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, True, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.RepositoryItemButton.Name = "RepositoryItemButton"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.lblCode)
        Me.PanelControl2.Controls.Add(Me.LblStrategyCode)
        Me.PanelControl2.Controls.Add(Me.lblName)
        Me.PanelControl2.Controls.Add(Me.LblStrategyName)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(2, 34)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1193, 73)
        Me.PanelControl2.TabIndex = 3
        '
        'lblCode
        '
        Me.lblCode.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCode.Appearance.Options.UseFont = True
        Me.lblCode.Location = New System.Drawing.Point(180, 10)
        Me.lblCode.Margin = New System.Windows.Forms.Padding(4)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(43, 21)
        Me.lblCode.TabIndex = 3
        Me.lblCode.Text = "Code"
        '
        'LblStrategyCode
        '
        Me.LblStrategyCode.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStrategyCode.Appearance.Options.UseFont = True
        Me.LblStrategyCode.Location = New System.Drawing.Point(34, 10)
        Me.LblStrategyCode.Margin = New System.Windows.Forms.Padding(4)
        Me.LblStrategyCode.Name = "LblStrategyCode"
        Me.LblStrategyCode.Size = New System.Drawing.Size(120, 21)
        Me.LblStrategyCode.TabIndex = 2
        Me.LblStrategyCode.Text = "LblStrategyCode"
        '
        'lblName
        '
        Me.lblName.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.Appearance.Options.UseFont = True
        Me.lblName.Location = New System.Drawing.Point(180, 38)
        Me.lblName.Margin = New System.Windows.Forms.Padding(4)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(49, 21)
        Me.lblName.TabIndex = 1
        Me.lblName.Text = "Name"
        '
        'LblStrategyName
        '
        Me.LblStrategyName.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStrategyName.Appearance.Options.UseFont = True
        Me.LblStrategyName.Location = New System.Drawing.Point(34, 38)
        Me.LblStrategyName.Margin = New System.Windows.Forms.Padding(4)
        Me.LblStrategyName.Name = "LblStrategyName"
        Me.LblStrategyName.Size = New System.Drawing.Size(126, 21)
        Me.LblStrategyName.TabIndex = 0
        Me.LblStrategyName.Text = "LblStrategyName"
        '
        'btnNew
        '
        Me.btnNew.ImageOptions.Image = CType(resources.GetObject("btnNew.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNew.Location = New System.Drawing.Point(1040, 7)
        Me.btnNew.Margin = New System.Windows.Forms.Padding(4)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(150, 58)
        Me.btnNew.TabIndex = 0
        Me.btnNew.Text = "btnNew"
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Margin = New System.Windows.Forms.Padding(4)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(1197, 73)
        Me.PnHeader.TabIndex = 63
        '
        'LblTitle
        '
        Me.LblTitle.Location = New System.Drawing.Point(112, 22)
        Me.LblTitle.Margin = New System.Windows.Forms.Padding(4)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(52, 19)
        Me.LblTitle.TabIndex = 3
        Me.LblTitle.Text = "LblTitle"
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = resources.GetObject("PicHeader.EditValue")
        Me.PicHeader.Location = New System.Drawing.Point(38, 7)
        Me.PicHeader.Margin = New System.Windows.Forms.Padding(4)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(60, 58)
        Me.PicHeader.TabIndex = 0
        '
        'LblCashBalance
        '
        Me.LblCashBalance.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCashBalance.Appearance.Options.UseFont = True
        Me.LblCashBalance.Location = New System.Drawing.Point(74, 26)
        Me.LblCashBalance.Margin = New System.Windows.Forms.Padding(4)
        Me.LblCashBalance.Name = "LblCashBalance"
        Me.LblCashBalance.Size = New System.Drawing.Size(7, 21)
        Me.LblCashBalance.TabIndex = 2
        Me.LblCashBalance.Text = "-"
        '
        'PnFooter
        '
        Me.PnFooter.Controls.Add(Me.LblCashBalance)
        Me.PnFooter.Controls.Add(Me.btnNew)
        Me.PnFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnFooter.Location = New System.Drawing.Point(0, 757)
        Me.PnFooter.Margin = New System.Windows.Forms.Padding(4)
        Me.PnFooter.Name = "PnFooter"
        Me.PnFooter.Size = New System.Drawing.Size(1197, 73)
        Me.PnFooter.TabIndex = 50
        '
        'FormStrategyWizard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1197, 830)
        Me.Controls.Add(Me.GroupStrategy)
        Me.Controls.Add(Me.PnHeader)
        Me.Controls.Add(Me.PnFooter)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("FormStrategyWizard.IconOptions.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.Name = "FormStrategyWizard"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormStrategyWizard"
        CType(Me.GroupStrategy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupStrategy.ResumeLayout(False)
        CType(Me.GridStrategy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnFooter.ResumeLayout(False)
        Me.PnFooter.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupStrategy As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GridStrategy As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblStrategyName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gvColStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColPercentage As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColSelection As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblStrategyCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RepositoryItemButton As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents btnNew As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LblCashBalance As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PnFooter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GvColStockName As DevExpress.XtraGrid.Columns.GridColumn
End Class
