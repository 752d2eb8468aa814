<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRAGAgentProcess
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRAGAgentProcess))
        Me.LblHeader = New DevExpress.XtraEditors.LabelControl()
        Me.BtnStart = New DevExpress.XtraEditors.SimpleButton()
        Me.gcOption = New DevExpress.XtraEditors.GroupControl()
        Me.LblEndOfMonth = New DevExpress.XtraEditors.LabelControl()
        Me.dtEndOfMonth = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.Grid_Data = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GCProgress = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RPPgrBar = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.gvColStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LblCloseDate = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LblBizDate = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LblPercent = New DevExpress.XtraEditors.LabelControl()
        Me.LblMsg = New DevExpress.XtraEditors.LabelControl()
        Me.PBarBatch = New DevExpress.XtraEditors.ProgressBarControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.ListWarning = New DevExpress.XtraEditors.ListBoxControl()
        Me.grpMsg = New DevExpress.XtraEditors.GroupControl()
        Me.LblHeaderDesc = New DevExpress.XtraEditors.LabelControl()
        Me.pHeader = New System.Windows.Forms.Panel()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        CType(Me.gcOption, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcOption.SuspendLayout()
        CType(Me.dtEndOfMonth.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtEndOfMonth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid_Data, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RPPgrBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PBarBatch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.ListWarning, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpMsg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpMsg.SuspendLayout()
        Me.pHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LblHeader
        '
        Me.LblHeader.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHeader.Appearance.ForeColor = System.Drawing.Color.White
        Me.LblHeader.Appearance.Options.UseFont = True
        Me.LblHeader.Appearance.Options.UseForeColor = True
        Me.LblHeader.Location = New System.Drawing.Point(125, 5)
        Me.LblHeader.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblHeader.Name = "LblHeader"
        Me.LblHeader.Size = New System.Drawing.Size(308, 28)
        Me.LblHeader.TabIndex = 0
        Me.LblHeader.Text = "Month End Agency Batch Processing"
        '
        'BtnStart
        '
        Me.BtnStart.ImageOptions.Image = CType(resources.GetObject("BtnStart.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnStart.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnStart.Location = New System.Drawing.Point(123, 105)
        Me.BtnStart.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BtnStart.Name = "BtnStart"
        Me.BtnStart.Size = New System.Drawing.Size(110, 73)
        Me.BtnStart.TabIndex = 5
        Me.BtnStart.Text = "PROCESS"
        '
        'gcOption
        '
        Me.gcOption.Controls.Add(Me.LblEndOfMonth)
        Me.gcOption.Controls.Add(Me.dtEndOfMonth)
        Me.gcOption.Controls.Add(Me.BtnStart)
        Me.gcOption.Dock = System.Windows.Forms.DockStyle.Top
        Me.gcOption.Location = New System.Drawing.Point(2, 2)
        Me.gcOption.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.gcOption.Name = "gcOption"
        Me.gcOption.Size = New System.Drawing.Size(347, 222)
        Me.gcOption.TabIndex = 16
        Me.gcOption.Text = "Process Option"
        '
        'LblEndOfMonth
        '
        Me.LblEndOfMonth.Location = New System.Drawing.Point(27, 51)
        Me.LblEndOfMonth.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblEndOfMonth.Name = "LblEndOfMonth"
        Me.LblEndOfMonth.Size = New System.Drawing.Size(31, 16)
        Me.LblEndOfMonth.TabIndex = 7
        Me.LblEndOfMonth.Text = "Date:"
        '
        'dtEndOfMonth
        '
        Me.dtEndOfMonth.EditValue = Nothing
        Me.dtEndOfMonth.Location = New System.Drawing.Point(123, 48)
        Me.dtEndOfMonth.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dtEndOfMonth.Name = "dtEndOfMonth"
        Me.dtEndOfMonth.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtEndOfMonth.Properties.Appearance.Options.UseBackColor = True
        Me.dtEndOfMonth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtEndOfMonth.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtEndOfMonth.Size = New System.Drawing.Size(132, 22)
        Me.dtEndOfMonth.TabIndex = 6
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 41)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(84, 16)
        Me.LabelControl1.TabIndex = 8
        Me.LabelControl1.Text = "Business Date:"
        '
        'Grid_Data
        '
        Me.Grid_Data.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid_Data.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Grid_Data.Location = New System.Drawing.Point(2, 2)
        Me.Grid_Data.MainView = Me.GridView1
        Me.Grid_Data.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Grid_Data.Name = "Grid_Data"
        Me.Grid_Data.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RPPgrBar})
        Me.Grid_Data.Size = New System.Drawing.Size(522, 516)
        Me.Grid_Data.TabIndex = 17
        Me.Grid_Data.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColNo, Me.GridColumn1, Me.gvColDescription, Me.GCProgress, Me.gvColStatus})
        Me.GridView1.DetailHeight = 431
        Me.GridView1.GridControl = Me.Grid_Data
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsCustomization.AllowFilter = False
        Me.GridView1.OptionsCustomization.AllowGroup = False
        Me.GridView1.OptionsCustomization.AllowSort = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'gvColNo
        '
        Me.gvColNo.Caption = "-"
        Me.gvColNo.FieldName = "Sequence"
        Me.gvColNo.MinWidth = 23
        Me.gvColNo.Name = "gvColNo"
        Me.gvColNo.Visible = True
        Me.gvColNo.VisibleIndex = 0
        Me.gvColNo.Width = 23
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Script ID"
        Me.GridColumn1.FieldName = "qScriptID"
        Me.GridColumn1.MinWidth = 23
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Width = 87
        '
        'gvColDescription
        '
        Me.gvColDescription.Caption = "Process Description"
        Me.gvColDescription.FieldName = "Description"
        Me.gvColDescription.MinWidth = 23
        Me.gvColDescription.Name = "gvColDescription"
        Me.gvColDescription.Visible = True
        Me.gvColDescription.VisibleIndex = 1
        Me.gvColDescription.Width = 496
        '
        'GCProgress
        '
        Me.GCProgress.Caption = "Progress"
        Me.GCProgress.ColumnEdit = Me.RPPgrBar
        Me.GCProgress.FieldName = "col_Status"
        Me.GCProgress.MinWidth = 23
        Me.GCProgress.Name = "GCProgress"
        Me.GCProgress.OptionsColumn.AllowEdit = False
        Me.GCProgress.OptionsColumn.ReadOnly = True
        Me.GCProgress.OptionsFilter.AllowFilter = False
        Me.GCProgress.Visible = True
        Me.GCProgress.VisibleIndex = 2
        Me.GCProgress.Width = 87
        '
        'RPPgrBar
        '
        Me.RPPgrBar.Name = "RPPgrBar"
        Me.RPPgrBar.ProgressViewStyle = DevExpress.XtraEditors.Controls.ProgressViewStyle.Solid
        Me.RPPgrBar.ShowTitle = True
        '
        'gvColStatus
        '
        Me.gvColStatus.Caption = "Status"
        Me.gvColStatus.FieldName = "col_Message"
        Me.gvColStatus.MinWidth = 23
        Me.gvColStatus.Name = "gvColStatus"
        Me.gvColStatus.Visible = True
        Me.gvColStatus.VisibleIndex = 3
        Me.gvColStatus.Width = 161
        '
        'LblCloseDate
        '
        Me.LblCloseDate.Location = New System.Drawing.Point(144, 65)
        Me.LblCloseDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblCloseDate.Name = "LblCloseDate"
        Me.LblCloseDate.Size = New System.Drawing.Size(64, 16)
        Me.LblCloseDate.TabIndex = 11
        Me.LblCloseDate.Text = "1-Jan-3000"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(12, 65)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(93, 16)
        Me.LabelControl2.TabIndex = 10
        Me.LabelControl2.Text = "Last Close Date:"
        '
        'LblBizDate
        '
        Me.LblBizDate.Location = New System.Drawing.Point(144, 41)
        Me.LblBizDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblBizDate.Name = "LblBizDate"
        Me.LblBizDate.Size = New System.Drawing.Size(64, 16)
        Me.LblBizDate.TabIndex = 9
        Me.LblBizDate.Text = "1-Jan-3000"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.LblCloseDate)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.LblBizDate)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(2, 224)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(347, 372)
        Me.GroupControl1.TabIndex = 18
        Me.GroupControl1.Text = "Status"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.GroupControl1)
        Me.PanelControl1.Controls.Add(Me.gcOption)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl1.Location = New System.Drawing.Point(0, 65)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(351, 598)
        Me.PanelControl1.TabIndex = 28
        '
        'LblPercent
        '
        Me.LblPercent.Appearance.Options.UseTextOptions = True
        Me.LblPercent.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LblPercent.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LblPercent.Location = New System.Drawing.Point(367, 44)
        Me.LblPercent.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblPercent.Name = "LblPercent"
        Me.LblPercent.Size = New System.Drawing.Size(150, 16)
        Me.LblPercent.TabIndex = 4
        Me.LblPercent.Text = "0%"
        '
        'LblMsg
        '
        Me.LblMsg.Location = New System.Drawing.Point(2, 40)
        Me.LblMsg.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblMsg.Name = "LblMsg"
        Me.LblMsg.Size = New System.Drawing.Size(86, 16)
        Me.LblMsg.TabIndex = 3
        Me.LblMsg.Text = "Processing - ..."
        '
        'PBarBatch
        '
        Me.PBarBatch.Location = New System.Drawing.Point(2, 2)
        Me.PBarBatch.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PBarBatch.Name = "PBarBatch"
        Me.PBarBatch.Size = New System.Drawing.Size(515, 38)
        Me.PBarBatch.TabIndex = 1
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.LblPercent)
        Me.PanelControl3.Controls.Add(Me.LblMsg)
        Me.PanelControl3.Controls.Add(Me.PBarBatch)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl3.Location = New System.Drawing.Point(2, 518)
        Me.PanelControl3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(522, 78)
        Me.PanelControl3.TabIndex = 18
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.Grid_Data)
        Me.PanelControl2.Controls.Add(Me.PanelControl3)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(351, 65)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(526, 598)
        Me.PanelControl2.TabIndex = 29
        '
        'ListWarning
        '
        Me.ListWarning.Appearance.Options.UseTextOptions = True
        Me.ListWarning.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ListWarning.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListWarning.Location = New System.Drawing.Point(2, 28)
        Me.ListWarning.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ListWarning.Name = "ListWarning"
        Me.ListWarning.Size = New System.Drawing.Size(367, 568)
        Me.ListWarning.TabIndex = 1
        '
        'grpMsg
        '
        Me.grpMsg.Controls.Add(Me.ListWarning)
        Me.grpMsg.Dock = System.Windows.Forms.DockStyle.Right
        Me.grpMsg.Location = New System.Drawing.Point(877, 65)
        Me.grpMsg.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grpMsg.Name = "grpMsg"
        Me.grpMsg.Size = New System.Drawing.Size(371, 598)
        Me.grpMsg.TabIndex = 27
        Me.grpMsg.Text = "Message(s)"
        '
        'LblHeaderDesc
        '
        Me.LblHeaderDesc.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHeaderDesc.Appearance.ForeColor = System.Drawing.Color.White
        Me.LblHeaderDesc.Appearance.Options.UseFont = True
        Me.LblHeaderDesc.Appearance.Options.UseForeColor = True
        Me.LblHeaderDesc.Location = New System.Drawing.Point(125, 34)
        Me.LblHeaderDesc.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblHeaderDesc.Name = "LblHeaderDesc"
        Me.LblHeaderDesc.Size = New System.Drawing.Size(309, 20)
        Me.LblHeaderDesc.TabIndex = 1
        Me.LblHeaderDesc.Text = "Month End Agency Batch Process Execution Screen"
        '
        'pHeader
        '
        Me.pHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(163, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.pHeader.Controls.Add(Me.PicHeader)
        Me.pHeader.Controls.Add(Me.LblHeaderDesc)
        Me.pHeader.Controls.Add(Me.LblHeader)
        Me.pHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pHeader.Location = New System.Drawing.Point(0, 0)
        Me.pHeader.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.pHeader.Name = "pHeader"
        Me.pHeader.Size = New System.Drawing.Size(1248, 65)
        Me.pHeader.TabIndex = 26
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = CType(resources.GetObject("PicHeader.EditValue"), Object)
        Me.PicHeader.Location = New System.Drawing.Point(27, 0)
        Me.PicHeader.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PicHeader.Size = New System.Drawing.Size(66, 68)
        Me.PicHeader.TabIndex = 30
        '
        'UcRAGAgentProcess
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.grpMsg)
        Me.Controls.Add(Me.pHeader)
        Me.Name = "UcRAGAgentProcess"
        Me.Size = New System.Drawing.Size(1248, 663)
        CType(Me.gcOption, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcOption.ResumeLayout(False)
        Me.gcOption.PerformLayout()
        CType(Me.dtEndOfMonth.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtEndOfMonth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid_Data, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RPPgrBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PBarBatch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.ListWarning, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpMsg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpMsg.ResumeLayout(False)
        Me.pHeader.ResumeLayout(False)
        Me.pHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblHeader As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BtnStart As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gcOption As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LblEndOfMonth As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtEndOfMonth As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Grid_Data As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gvColNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GCProgress As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RPPgrBar As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents gvColStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LblCloseDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblBizDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblPercent As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblMsg As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PBarBatch As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ListWarning As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents grpMsg As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LblHeaderDesc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pHeader As Panel
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
End Class
