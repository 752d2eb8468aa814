<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormUnDeclareCorpEvt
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormUnDeclareCorpEvt))
        Me.GridUnDecCorpEvt = New DevExpress.XtraGrid.GridControl()
        Me.BandedGridViewList = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gvColDelete = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepoChkDelete = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.gvColEvtID = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColStockCode = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColDeclareDate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColExDate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColPayDate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColDescription = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.PnFooter = New DevExpress.XtraEditors.PanelControl()
        Me.BtnCorpDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        CType(Me.GridUnDecCorpEvt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridViewList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepoChkDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnFooter.SuspendLayout()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridUnDecCorpEvt
        '
        Me.GridUnDecCorpEvt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridUnDecCorpEvt.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4)
        Me.GridUnDecCorpEvt.Location = New System.Drawing.Point(0, 73)
        Me.GridUnDecCorpEvt.MainView = Me.BandedGridViewList
        Me.GridUnDecCorpEvt.Margin = New System.Windows.Forms.Padding(4)
        Me.GridUnDecCorpEvt.Name = "GridUnDecCorpEvt"
        Me.GridUnDecCorpEvt.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepoChkDelete})
        Me.GridUnDecCorpEvt.Size = New System.Drawing.Size(988, 367)
        Me.GridUnDecCorpEvt.TabIndex = 0
        Me.GridUnDecCorpEvt.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BandedGridViewList})
        '
        'BandedGridViewList
        '
        Me.BandedGridViewList.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1})
        Me.BandedGridViewList.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.gvColDelete, Me.gvColEvtID, Me.gvColStockCode, Me.gvColDeclareDate, Me.gvColExDate, Me.gvColPayDate, Me.gvColDescription})
        Me.BandedGridViewList.DetailHeight = 512
        Me.BandedGridViewList.GridControl = Me.GridUnDecCorpEvt
        Me.BandedGridViewList.Name = "BandedGridViewList"
        Me.BandedGridViewList.OptionsBehavior.AutoExpandAllGroups = True
        Me.BandedGridViewList.OptionsCustomization.AllowFilter = False
        Me.BandedGridViewList.OptionsCustomization.AllowGroup = False
        Me.BandedGridViewList.OptionsEditForm.PopupEditFormWidth = 1200
        Me.BandedGridViewList.OptionsView.ShowGroupPanel = False
        '
        'GridBand1
        '
        Me.GridBand1.Caption = "GridBand1"
        Me.GridBand1.Columns.Add(Me.gvColDelete)
        Me.GridBand1.Columns.Add(Me.gvColEvtID)
        Me.GridBand1.Columns.Add(Me.gvColStockCode)
        Me.GridBand1.Columns.Add(Me.gvColDeclareDate)
        Me.GridBand1.Columns.Add(Me.gvColExDate)
        Me.GridBand1.Columns.Add(Me.gvColPayDate)
        Me.GridBand1.Columns.Add(Me.gvColDescription)
        Me.GridBand1.MinWidth = 15
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.VisibleIndex = 0
        Me.GridBand1.Width = 952
        '
        'gvColDelete
        '
        Me.gvColDelete.Caption = "gvColDelete"
        Me.gvColDelete.ColumnEdit = Me.RepoChkDelete
        Me.gvColDelete.FieldName = "Delete"
        Me.gvColDelete.MinWidth = 30
        Me.gvColDelete.Name = "gvColDelete"
        Me.gvColDelete.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvColDelete.Visible = True
        Me.gvColDelete.Width = 45
        '
        'RepoChkDelete
        '
        Me.RepoChkDelete.AutoHeight = False
        Me.RepoChkDelete.Name = "RepoChkDelete"
        '
        'gvColEvtID
        '
        Me.gvColEvtID.Caption = "gvColEvtID"
        Me.gvColEvtID.FieldName = "qEvtID"
        Me.gvColEvtID.MinWidth = 30
        Me.gvColEvtID.Name = "gvColEvtID"
        Me.gvColEvtID.OptionsColumn.AllowEdit = False
        Me.gvColEvtID.Visible = True
        Me.gvColEvtID.Width = 159
        '
        'gvColStockCode
        '
        Me.gvColStockCode.Caption = "gvColStockCode"
        Me.gvColStockCode.FieldName = "qStockCode"
        Me.gvColStockCode.MinWidth = 30
        Me.gvColStockCode.Name = "gvColStockCode"
        Me.gvColStockCode.OptionsColumn.AllowEdit = False
        Me.gvColStockCode.Visible = True
        Me.gvColStockCode.Width = 159
        '
        'gvColDeclareDate
        '
        Me.gvColDeclareDate.Caption = "gvColDeclareDate"
        Me.gvColDeclareDate.FieldName = "DeclareDate"
        Me.gvColDeclareDate.MinWidth = 30
        Me.gvColDeclareDate.Name = "gvColDeclareDate"
        Me.gvColDeclareDate.OptionsColumn.AllowEdit = False
        Me.gvColDeclareDate.Visible = True
        Me.gvColDeclareDate.Width = 157
        '
        'gvColExDate
        '
        Me.gvColExDate.Caption = "gvColExDate"
        Me.gvColExDate.FieldName = "ExDate"
        Me.gvColExDate.MinWidth = 30
        Me.gvColExDate.Name = "gvColExDate"
        Me.gvColExDate.OptionsColumn.AllowEdit = False
        Me.gvColExDate.Visible = True
        Me.gvColExDate.Width = 157
        '
        'gvColPayDate
        '
        Me.gvColPayDate.Caption = "gvColPayDate"
        Me.gvColPayDate.FieldName = "PayDate"
        Me.gvColPayDate.MinWidth = 30
        Me.gvColPayDate.Name = "gvColPayDate"
        Me.gvColPayDate.OptionsColumn.AllowEdit = False
        Me.gvColPayDate.Visible = True
        Me.gvColPayDate.Width = 157
        '
        'gvColDescription
        '
        Me.gvColDescription.Caption = "gvColDescription"
        Me.gvColDescription.FieldName = "Description"
        Me.gvColDescription.MinWidth = 30
        Me.gvColDescription.Name = "gvColDescription"
        Me.gvColDescription.OptionsColumn.AllowEdit = False
        Me.gvColDescription.Visible = True
        Me.gvColDescription.Width = 118
        '
        'PnFooter
        '
        Me.PnFooter.Controls.Add(Me.BtnCorpDelete)
        Me.PnFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnFooter.Location = New System.Drawing.Point(0, 440)
        Me.PnFooter.Margin = New System.Windows.Forms.Padding(4)
        Me.PnFooter.Name = "PnFooter"
        Me.PnFooter.Size = New System.Drawing.Size(988, 88)
        Me.PnFooter.TabIndex = 1
        '
        'BtnCorpDelete
        '
        Me.BtnCorpDelete.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnCorpDelete.ImageOptions.Image = CType(resources.GetObject("BtnCorpDelete.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnCorpDelete.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnCorpDelete.Location = New System.Drawing.Point(851, 2)
        Me.BtnCorpDelete.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnCorpDelete.Name = "BtnCorpDelete"
        Me.BtnCorpDelete.Size = New System.Drawing.Size(135, 84)
        Me.BtnCorpDelete.TabIndex = 1
        Me.BtnCorpDelete.Text = "BtnCorpDelete"
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Margin = New System.Windows.Forms.Padding(4)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(988, 73)
        Me.PnHeader.TabIndex = 62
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
        Me.PicHeader.EditValue = CType(resources.GetObject("PicHeader.EditValue"), Object)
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
        'FormUnDeclareCorpEvt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(988, 528)
        Me.Controls.Add(Me.GridUnDecCorpEvt)
        Me.Controls.Add(Me.PnHeader)
        Me.Controls.Add(Me.PnFooter)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("FormUnDeclareCorpEvt.IconOptions.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.Name = "FormUnDeclareCorpEvt"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormUnDeclareCorpEvt"
        CType(Me.GridUnDecCorpEvt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridViewList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepoChkDelete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnFooter.ResumeLayout(False)
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PnFooter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnCorpDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridUnDecCorpEvt As DevExpress.XtraGrid.GridControl
    Friend WithEvents RepoChkDelete As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents BandedGridViewList As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gvColDelete As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColEvtID As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColStockCode As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColDeclareDate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColExDate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColDescription As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents gvColPayDate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
End Class
