<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class UcEmailLog
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(disposing As Boolean)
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcEmailLog))
        Me.GrpFilterCriteria = New DevExpress.XtraEditors.GroupControl()
        Me.btnUpdateStatus = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbStatus = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblStatus = New DevExpress.XtraEditors.LabelControl()
        Me.cmbReportType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblReportType = New DevExpress.XtraEditors.LabelControl()
        Me.BtnLoad = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnPrintPreview = New DevExpress.XtraEditors.SimpleButton()
        Me.LblTo = New DevExpress.XtraEditors.LabelControl()
        Me.DtEnd = New DevExpress.XtraEditors.DateEdit()
        Me.DtStart = New DevExpress.XtraEditors.DateEdit()
        Me.LblDataRange = New DevExpress.XtraEditors.LabelControl()
        Me.cmbFund = New FendarenControls.FendarenLookUpEdit()
        Me.LblFund = New DevExpress.XtraEditors.LabelControl()
        Me.GridData = New DevExpress.XtraGrid.GridControl()
        Me.GridViewData = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LastKeyInDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemMemoEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.qFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.EmailSubject = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.EmailTo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Status = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MsgId = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.GrpFilterCriteria, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpFilterCriteria.SuspendLayout()
        CType(Me.cmbStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbReportType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtEnd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtEnd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtStart.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtStart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFund.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrpFilterCriteria
        '
        Me.GrpFilterCriteria.Controls.Add(Me.btnUpdateStatus)
        Me.GrpFilterCriteria.Controls.Add(Me.cmbStatus)
        Me.GrpFilterCriteria.Controls.Add(Me.lblStatus)
        Me.GrpFilterCriteria.Controls.Add(Me.cmbReportType)
        Me.GrpFilterCriteria.Controls.Add(Me.lblReportType)
        Me.GrpFilterCriteria.Controls.Add(Me.BtnLoad)
        Me.GrpFilterCriteria.Controls.Add(Me.BtnPrintPreview)
        Me.GrpFilterCriteria.Controls.Add(Me.LblTo)
        Me.GrpFilterCriteria.Controls.Add(Me.DtEnd)
        Me.GrpFilterCriteria.Controls.Add(Me.DtStart)
        Me.GrpFilterCriteria.Controls.Add(Me.LblDataRange)
        Me.GrpFilterCriteria.Controls.Add(Me.cmbFund)
        Me.GrpFilterCriteria.Controls.Add(Me.LblFund)
        Me.GrpFilterCriteria.Dock = System.Windows.Forms.DockStyle.Top
        Me.GrpFilterCriteria.Location = New System.Drawing.Point(0, 0)
        Me.GrpFilterCriteria.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GrpFilterCriteria.Name = "GrpFilterCriteria"
        Me.GrpFilterCriteria.Size = New System.Drawing.Size(811, 231)
        Me.GrpFilterCriteria.TabIndex = 3
        Me.GrpFilterCriteria.Text = "GrpFilterCriteria"
        '
        'btnUpdateStatus
        '
        Me.btnUpdateStatus.ImageOptions.Image = CType(resources.GetObject("btnUpdateStatus.ImageOptions.Image"), System.Drawing.Image)
        Me.btnUpdateStatus.Location = New System.Drawing.Point(618, 138)
        Me.btnUpdateStatus.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnUpdateStatus.Name = "btnUpdateStatus"
        Me.btnUpdateStatus.Size = New System.Drawing.Size(136, 49)
        Me.btnUpdateStatus.TabIndex = 17
        Me.btnUpdateStatus.Text = "Update Status"
        '
        'cmbStatus
        '
        Me.cmbStatus.EditValue = ""
        Me.cmbStatus.Location = New System.Drawing.Point(189, 152)
        Me.cmbStatus.Name = "cmbStatus"
        Me.cmbStatus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbStatus.Properties.Items.AddRange(New Object() {"", "Pending", "Failed", "Success"})
        Me.cmbStatus.Size = New System.Drawing.Size(125, 22)
        Me.cmbStatus.TabIndex = 16
        '
        'lblStatus
        '
        Me.lblStatus.Location = New System.Drawing.Point(56, 155)
        Me.lblStatus.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(36, 16)
        Me.lblStatus.TabIndex = 15
        Me.lblStatus.Text = "Status"
        '
        'cmbReportType
        '
        Me.cmbReportType.EditValue = ""
        Me.cmbReportType.Location = New System.Drawing.Point(189, 118)
        Me.cmbReportType.Name = "cmbReportType"
        Me.cmbReportType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbReportType.Properties.Items.AddRange(New Object() {"", "MonthlyStatement", "OA", "OA and Receipt", "EQTTransaction"})
        Me.cmbReportType.Size = New System.Drawing.Size(125, 22)
        Me.cmbReportType.TabIndex = 14
        '
        'lblReportType
        '
        Me.lblReportType.Location = New System.Drawing.Point(56, 121)
        Me.lblReportType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblReportType.Name = "lblReportType"
        Me.lblReportType.Size = New System.Drawing.Size(70, 16)
        Me.lblReportType.TabIndex = 13
        Me.lblReportType.Text = "Report Type"
        '
        'BtnLoad
        '
        Me.BtnLoad.ImageOptions.Image = CType(resources.GetObject("BtnLoad.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnLoad.Location = New System.Drawing.Point(457, 60)
        Me.BtnLoad.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnLoad.Name = "BtnLoad"
        Me.BtnLoad.Size = New System.Drawing.Size(135, 49)
        Me.BtnLoad.TabIndex = 3
        Me.BtnLoad.Text = "BtnLoad"
        '
        'BtnPrintPreview
        '
        Me.BtnPrintPreview.ImageOptions.Image = CType(resources.GetObject("BtnPrintPreview.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnPrintPreview.Location = New System.Drawing.Point(618, 60)
        Me.BtnPrintPreview.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnPrintPreview.Name = "BtnPrintPreview"
        Me.BtnPrintPreview.Size = New System.Drawing.Size(136, 49)
        Me.BtnPrintPreview.TabIndex = 4
        Me.BtnPrintPreview.Text = "BtnPrintPreview"
        '
        'LblTo
        '
        Me.LblTo.Location = New System.Drawing.Point(313, 89)
        Me.LblTo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblTo.Name = "LblTo"
        Me.LblTo.Size = New System.Drawing.Size(5, 16)
        Me.LblTo.TabIndex = 12
        Me.LblTo.Text = "-"
        '
        'DtEnd
        '
        Me.DtEnd.EditValue = Nothing
        Me.DtEnd.Location = New System.Drawing.Point(324, 85)
        Me.DtEnd.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DtEnd.Name = "DtEnd"
        Me.DtEnd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtEnd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtEnd.Size = New System.Drawing.Size(117, 22)
        Me.DtEnd.TabIndex = 2
        '
        'DtStart
        '
        Me.DtStart.EditValue = Nothing
        Me.DtStart.Location = New System.Drawing.Point(189, 85)
        Me.DtStart.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DtStart.Name = "DtStart"
        Me.DtStart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtStart.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtStart.Size = New System.Drawing.Size(117, 22)
        Me.DtStart.TabIndex = 1
        '
        'LblDataRange
        '
        Me.LblDataRange.Location = New System.Drawing.Point(56, 89)
        Me.LblDataRange.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblDataRange.Name = "LblDataRange"
        Me.LblDataRange.Size = New System.Drawing.Size(78, 16)
        Me.LblDataRange.TabIndex = 9
        Me.LblDataRange.Text = "LblDataRange"
        '
        'cmbFund
        '
        Me.cmbFund.EditValue = ""
        Me.cmbFund.Location = New System.Drawing.Point(189, 53)
        Me.cmbFund.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbFund.Name = "cmbFund"
        Me.cmbFund.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.cmbFund.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbFund.Properties.DropDownRows = 8
        Me.cmbFund.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFund.Properties.HotTrackItems = False
        Me.cmbFund.Properties.NullText = ""
        Me.cmbFund.Properties.PopupWidth = 408
        Me.cmbFund.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFund.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFund.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFund.Size = New System.Drawing.Size(175, 22)
        Me.cmbFund.TabIndex = 0
        '
        'LblFund
        '
        Me.LblFund.Location = New System.Drawing.Point(56, 57)
        Me.LblFund.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblFund.Name = "LblFund"
        Me.LblFund.Size = New System.Drawing.Size(61, 16)
        Me.LblFund.TabIndex = 7
        Me.LblFund.Text = "Fund Code"
        '
        'GridData
        '
        Me.GridData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridData.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridData.Location = New System.Drawing.Point(0, 231)
        Me.GridData.MainView = Me.GridViewData
        Me.GridData.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridData.Name = "GridData"
        Me.GridData.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemMemoEdit1})
        Me.GridData.Size = New System.Drawing.Size(811, 348)
        Me.GridData.TabIndex = 4
        Me.GridData.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewData})
        '
        'GridViewData
        '
        Me.GridViewData.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.LastKeyInDate, Me.qFundCode, Me.EmailSubject, Me.EmailTo, Me.Status, Me.MsgId})
        Me.GridViewData.DetailHeight = 431
        Me.GridViewData.GridControl = Me.GridData
        Me.GridViewData.Name = "GridViewData"
        Me.GridViewData.OptionsBehavior.Editable = False
        Me.GridViewData.OptionsFind.AlwaysVisible = True
        Me.GridViewData.OptionsView.RowAutoHeight = True
        Me.GridViewData.OptionsView.ShowFooter = True
        '
        'LastKeyInDate
        '
        Me.LastKeyInDate.Caption = "DateTime"
        Me.LastKeyInDate.ColumnEdit = Me.RepositoryItemMemoEdit1
        Me.LastKeyInDate.FieldName = "LastKeyInDate"
        Me.LastKeyInDate.MinWidth = 25
        Me.LastKeyInDate.Name = "LastKeyInDate"
        Me.LastKeyInDate.Visible = True
        Me.LastKeyInDate.VisibleIndex = 0
        Me.LastKeyInDate.Width = 94
        '
        'RepositoryItemMemoEdit1
        '
        Me.RepositoryItemMemoEdit1.Name = "RepositoryItemMemoEdit1"
        '
        'qFundCode
        '
        Me.qFundCode.Caption = "FundCode"
        Me.qFundCode.ColumnEdit = Me.RepositoryItemMemoEdit1
        Me.qFundCode.FieldName = "qFundCode"
        Me.qFundCode.MinWidth = 25
        Me.qFundCode.Name = "qFundCode"
        Me.qFundCode.Visible = True
        Me.qFundCode.VisibleIndex = 1
        Me.qFundCode.Width = 94
        '
        'EmailSubject
        '
        Me.EmailSubject.Caption = "EmailSubject"
        Me.EmailSubject.ColumnEdit = Me.RepositoryItemMemoEdit1
        Me.EmailSubject.FieldName = "EmailSubject"
        Me.EmailSubject.MinWidth = 25
        Me.EmailSubject.Name = "EmailSubject"
        Me.EmailSubject.Visible = True
        Me.EmailSubject.VisibleIndex = 2
        Me.EmailSubject.Width = 94
        '
        'EmailTo
        '
        Me.EmailTo.Caption = "Recipient Email"
        Me.EmailTo.ColumnEdit = Me.RepositoryItemMemoEdit1
        Me.EmailTo.FieldName = "EmailTo"
        Me.EmailTo.MinWidth = 25
        Me.EmailTo.Name = "EmailTo"
        Me.EmailTo.Visible = True
        Me.EmailTo.VisibleIndex = 3
        Me.EmailTo.Width = 94
        '
        'Status
        '
        Me.Status.Caption = "Status"
        Me.Status.ColumnEdit = Me.RepositoryItemMemoEdit1
        Me.Status.FieldName = "StatusReason"
        Me.Status.MinWidth = 25
        Me.Status.Name = "Status"
        Me.Status.Visible = True
        Me.Status.VisibleIndex = 4
        Me.Status.Width = 94
        '
        'MsgId
        '
        Me.MsgId.Caption = "MsgId"
        Me.MsgId.ColumnEdit = Me.RepositoryItemMemoEdit1
        Me.MsgId.FieldName = "MsgId"
        Me.MsgId.MinWidth = 25
        Me.MsgId.Name = "MsgId"
        Me.MsgId.Visible = True
        Me.MsgId.VisibleIndex = 5
        Me.MsgId.Width = 94
        '
        'UcEmailLog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridData)
        Me.Controls.Add(Me.GrpFilterCriteria)
        Me.Name = "UcEmailLog"
        Me.Size = New System.Drawing.Size(811, 579)
        CType(Me.GrpFilterCriteria, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpFilterCriteria.ResumeLayout(False)
        Me.GrpFilterCriteria.PerformLayout()
        CType(Me.cmbStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbReportType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtEnd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtEnd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtStart.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFund.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GrpFilterCriteria As DevExpress.XtraEditors.GroupControl
    Friend WithEvents BtnLoad As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnPrintPreview As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LblTo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DtEnd As DevExpress.XtraEditors.DateEdit
    Friend WithEvents DtStart As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LblDataRange As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbFund As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblFund As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridData As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewData As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LastKeyInDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents EmailTo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents EmailSubject As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Status As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents qFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MsgId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemMemoEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents lblReportType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbReportType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbStatus As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblStatus As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnUpdateStatus As DevExpress.XtraEditors.SimpleButton
End Class
