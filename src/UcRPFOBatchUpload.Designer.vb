<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRPFOBatchUpload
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRPFOBatchUpload))
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.gcSelect = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.gcSourceID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.gcFileName = New DevExpress.XtraGrid.Columns.GridColumn
        Me.gcTotal = New DevExpress.XtraGrid.Columns.GridColumn
        Me.gcTotalDone = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
        Me.BtnMapFund = New DevExpress.XtraEditors.SimpleButton
        Me.BtnMapStock = New DevExpress.XtraEditors.SimpleButton
        Me.BtnUpload = New DevExpress.XtraEditors.SimpleButton
        Me.BtnRefresh = New DevExpress.XtraEditors.SimpleButton
        Me.lblValueDate = New DevExpress.XtraEditors.LabelControl
        Me.dtValueDate = New DevExpress.XtraEditors.DateEdit
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.dtValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtValueDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 129)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(1224, 446)
        Me.GridControl1.TabIndex = 1
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gcSelect, Me.gcSourceID, Me.gcFileName, Me.gcTotal, Me.gcTotalDone})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        '
        'gcSelect
        '
        Me.gcSelect.Caption = "Select"
        Me.gcSelect.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.gcSelect.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcSelect.FieldName = "Select"
        Me.gcSelect.Name = "gcSelect"
        Me.gcSelect.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.gcSelect.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
        Me.gcSelect.Visible = True
        Me.gcSelect.VisibleIndex = 0
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Caption = "Check"
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        Me.RepositoryItemCheckEdit1.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        '
        'gcSourceID
        '
        Me.gcSourceID.Caption = "Source ID"
        Me.gcSourceID.FieldName = "qSourceID"
        Me.gcSourceID.Name = "gcSourceID"
        Me.gcSourceID.OptionsColumn.AllowEdit = False
        Me.gcSourceID.Visible = True
        Me.gcSourceID.VisibleIndex = 1
        '
        'gcFileName
        '
        Me.gcFileName.Caption = "File Name"
        Me.gcFileName.FieldName = "FileName"
        Me.gcFileName.Name = "gcFileName"
        Me.gcFileName.OptionsColumn.AllowEdit = False
        Me.gcFileName.Visible = True
        Me.gcFileName.VisibleIndex = 2
        '
        'gcTotal
        '
        Me.gcTotal.Caption = "Total"
        Me.gcTotal.FieldName = "Total"
        Me.gcTotal.Name = "gcTotal"
        Me.gcTotal.OptionsColumn.AllowEdit = False
        Me.gcTotal.Visible = True
        Me.gcTotal.VisibleIndex = 3
        '
        'gcTotalDone
        '
        Me.gcTotalDone.Caption = "Total Done"
        Me.gcTotalDone.FieldName = "TotalDone"
        Me.gcTotalDone.Name = "gcTotalDone"
        Me.gcTotalDone.OptionsColumn.AllowEdit = False
        Me.gcTotalDone.Visible = True
        Me.gcTotalDone.VisibleIndex = 4
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.BtnMapFund)
        Me.GroupControl1.Controls.Add(Me.BtnMapStock)
        Me.GroupControl1.Controls.Add(Me.BtnUpload)
        Me.GroupControl1.Controls.Add(Me.BtnRefresh)
        Me.GroupControl1.Controls.Add(Me.lblValueDate)
        Me.GroupControl1.Controls.Add(Me.dtValueDate)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(1224, 129)
        Me.GroupControl1.TabIndex = 2
        Me.GroupControl1.Text = "FOBatchUpload"
        '
        'BtnMapFund
        '
        Me.BtnMapFund.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnMapFund.ImageOptions.Image = My.Resources.Resources.BondSetting
        Me.BtnMapFund.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.BtnMapFund.Location = New System.Drawing.Point(757, 26)
        Me.BtnMapFund.Name = "BtnMapFund"
        Me.BtnMapFund.Size = New System.Drawing.Size(113, 101)
        Me.BtnMapFund.TabIndex = 12
        Me.BtnMapFund.Text = "BtnMapFund"
        '
        'BtnMapStock
        '
        Me.BtnMapStock.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnMapStock.ImageOptions.Image = My.Resources.Resources.BondSetting
        Me.BtnMapStock.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.BtnMapStock.Location = New System.Drawing.Point(870, 26)
        Me.BtnMapStock.Name = "BtnMapStock"
        Me.BtnMapStock.Size = New System.Drawing.Size(118, 101)
        Me.BtnMapStock.TabIndex = 11
        Me.BtnMapStock.Text = "BtnMapStock"
        '
        'BtnUpload
        '
        Me.BtnUpload.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnUpload.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnUpload.ImageOptions.Image = CType(resources.GetObject("BtnUpload.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnUpload.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.BtnUpload.Location = New System.Drawing.Point(988, 26)
        Me.BtnUpload.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnUpload.Name = "BtnUpload"
        Me.BtnUpload.Size = New System.Drawing.Size(117, 101)
        Me.BtnUpload.TabIndex = 10
        Me.BtnUpload.Text = "BtnUpload"
        '
        'BtnRefresh
        '
        Me.BtnRefresh.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnRefresh.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnRefresh.ImageOptions.Image = CType(resources.GetObject("BtnRefresh.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRefresh.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.BtnRefresh.Location = New System.Drawing.Point(1105, 26)
        Me.BtnRefresh.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnRefresh.Name = "BtnRefresh"
        Me.BtnRefresh.Size = New System.Drawing.Size(117, 101)
        Me.BtnRefresh.TabIndex = 9
        Me.BtnRefresh.Text = "BtnRefresh"
        '
        'lblValueDate
        '
        Me.lblValueDate.Location = New System.Drawing.Point(18, 67)
        Me.lblValueDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblValueDate.Name = "lblValueDate"
        Me.lblValueDate.Size = New System.Drawing.Size(71, 16)
        Me.lblValueDate.TabIndex = 8
        Me.lblValueDate.Text = "lblValueDate"
        '
        'dtValueDate
        '
        Me.dtValueDate.EditValue = Nothing
        Me.dtValueDate.Location = New System.Drawing.Point(124, 64)
        Me.dtValueDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtValueDate.Name = "dtValueDate"
        Me.dtValueDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtValueDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtValueDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtValueDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtValueDate.Size = New System.Drawing.Size(164, 22)
        Me.dtValueDate.TabIndex = 3
        '
        'UcRPFOBatchUpload
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.GroupControl1)
        Me.Name = "UcRPFOBatchUpload"
        Me.Size = New System.Drawing.Size(1224, 575)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.dtValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtValueDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents dtValueDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblValueDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BtnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gcSelect As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents gcSourceID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcFileName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcTotalDone As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BtnUpload As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnMapFund As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnMapStock As DevExpress.XtraEditors.SimpleButton
End Class
