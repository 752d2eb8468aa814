<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcAuditLogSDF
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcAuditLogSDF))
        Me.GridData = New DevExpress.XtraGrid.GridControl()
        Me.GridViewData = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GvColEventID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColActionDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColActionType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColStatementQuery = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColStatementValues = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColTableName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColUserID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColIPAddress = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GrpFilterCriteria = New DevExpress.XtraEditors.GroupControl()
        Me.BtnLoad = New DevExpress.XtraEditors.SimpleButton()
        Me.CmbTable = New FendarenControls.FendarenLookUpEdit()
        Me.LblTable = New DevExpress.XtraEditors.LabelControl()
        Me.BtnPrintPreview = New DevExpress.XtraEditors.SimpleButton()
        Me.LblTo = New DevExpress.XtraEditors.LabelControl()
        Me.DtEnd = New DevExpress.XtraEditors.DateEdit()
        Me.DtStart = New DevExpress.XtraEditors.DateEdit()
        Me.LblDataRange = New DevExpress.XtraEditors.LabelControl()
        Me.CmbUser = New FendarenControls.FendarenLookUpEdit()
        Me.LblUser = New DevExpress.XtraEditors.LabelControl()
        CType(Me.GridData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpFilterCriteria, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpFilterCriteria.SuspendLayout()
        CType(Me.CmbTable.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtEnd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtEnd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtStart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtStart.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbUser.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridData
        '
        Me.GridData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridData.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GridData.Location = New System.Drawing.Point(0, 205)
        Me.GridData.MainView = Me.GridViewData
        Me.GridData.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GridData.Name = "GridData"
        Me.GridData.Size = New System.Drawing.Size(1125, 526)
        Me.GridData.TabIndex = 3
        Me.GridData.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewData})
        '
        'GridViewData
        '
        Me.GridViewData.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvColEventID, Me.GvColActionDate, Me.GvColActionType, Me.GvColStatementQuery, Me.GvColStatementValues, Me.GvColTableName, Me.GvColUserID, Me.GvColIPAddress})
        Me.GridViewData.DetailHeight = 512
        Me.GridViewData.GridControl = Me.GridData
        Me.GridViewData.Name = "GridViewData"
        Me.GridViewData.OptionsBehavior.Editable = False
        Me.GridViewData.OptionsEditForm.PopupEditFormWidth = 1200
        Me.GridViewData.OptionsFind.AlwaysVisible = True
        Me.GridViewData.OptionsView.ShowFooter = True
        '
        'GvColEventID
        '
        Me.GvColEventID.Caption = "GvColEventID"
        Me.GvColEventID.FieldName = "A_ID"
        Me.GvColEventID.MinWidth = 30
        Me.GvColEventID.Name = "GvColEventID"
        Me.GvColEventID.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "A_ID", "Total Record :     {0}")})
        Me.GvColEventID.Visible = True
        Me.GvColEventID.VisibleIndex = 0
        Me.GvColEventID.Width = 112
        '
        'GvColActionDate
        '
        Me.GvColActionDate.Caption = "GvColActionDate"
        Me.GvColActionDate.DisplayFormat.FormatString = "dd-MMM-yyyy hh:mm:ss tt"
        Me.GvColActionDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GvColActionDate.FieldName = "ActionDate"
        Me.GvColActionDate.MinWidth = 30
        Me.GvColActionDate.Name = "GvColActionDate"
        Me.GvColActionDate.Visible = True
        Me.GvColActionDate.VisibleIndex = 1
        Me.GvColActionDate.Width = 112
        '
        'GvColActionType
        '
        Me.GvColActionType.Caption = "GvColActionType"
        Me.GvColActionType.FieldName = "ActionType"
        Me.GvColActionType.MinWidth = 30
        Me.GvColActionType.Name = "GvColActionType"
        Me.GvColActionType.Visible = True
        Me.GvColActionType.VisibleIndex = 2
        Me.GvColActionType.Width = 112
        '
        'GvColStatementQuery
        '
        Me.GvColStatementQuery.Caption = "GvColStatementQuery"
        Me.GvColStatementQuery.FieldName = "StatementQuery"
        Me.GvColStatementQuery.MinWidth = 30
        Me.GvColStatementQuery.Name = "GvColStatementQuery"
        Me.GvColStatementQuery.Visible = True
        Me.GvColStatementQuery.VisibleIndex = 3
        Me.GvColStatementQuery.Width = 112
        '
        'GvColStatementValues
        '
        Me.GvColStatementValues.Caption = "GvColStatementValues"
        Me.GvColStatementValues.FieldName = "StatementValues"
        Me.GvColStatementValues.MinWidth = 30
        Me.GvColStatementValues.Name = "GvColStatementValues"
        Me.GvColStatementValues.Visible = True
        Me.GvColStatementValues.VisibleIndex = 4
        Me.GvColStatementValues.Width = 112
        '
        'GvColTableName
        '
        Me.GvColTableName.Caption = "GvColTableName"
        Me.GvColTableName.FieldName = "TableName"
        Me.GvColTableName.MinWidth = 30
        Me.GvColTableName.Name = "GvColTableName"
        Me.GvColTableName.Visible = True
        Me.GvColTableName.VisibleIndex = 5
        Me.GvColTableName.Width = 112
        '
        'GvColUserID
        '
        Me.GvColUserID.Caption = "GvColUserID"
        Me.GvColUserID.FieldName = "UserID"
        Me.GvColUserID.MinWidth = 30
        Me.GvColUserID.Name = "GvColUserID"
        Me.GvColUserID.Visible = True
        Me.GvColUserID.VisibleIndex = 6
        Me.GvColUserID.Width = 112
        '
        'GvColIPAddress
        '
        Me.GvColIPAddress.Caption = "GvColIPAddress"
        Me.GvColIPAddress.FieldName = "IPAddress"
        Me.GvColIPAddress.MinWidth = 30
        Me.GvColIPAddress.Name = "GvColIPAddress"
        Me.GvColIPAddress.Visible = True
        Me.GvColIPAddress.VisibleIndex = 7
        Me.GvColIPAddress.Width = 112
        '
        'GrpFilterCriteria
        '
        Me.GrpFilterCriteria.Controls.Add(Me.BtnLoad)
        Me.GrpFilterCriteria.Controls.Add(Me.CmbTable)
        Me.GrpFilterCriteria.Controls.Add(Me.LblTable)
        Me.GrpFilterCriteria.Controls.Add(Me.BtnPrintPreview)
        Me.GrpFilterCriteria.Controls.Add(Me.LblTo)
        Me.GrpFilterCriteria.Controls.Add(Me.DtEnd)
        Me.GrpFilterCriteria.Controls.Add(Me.DtStart)
        Me.GrpFilterCriteria.Controls.Add(Me.LblDataRange)
        Me.GrpFilterCriteria.Controls.Add(Me.CmbUser)
        Me.GrpFilterCriteria.Controls.Add(Me.LblUser)
        Me.GrpFilterCriteria.Dock = System.Windows.Forms.DockStyle.Top
        Me.GrpFilterCriteria.Location = New System.Drawing.Point(0, 0)
        Me.GrpFilterCriteria.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GrpFilterCriteria.Name = "GrpFilterCriteria"
        Me.GrpFilterCriteria.Size = New System.Drawing.Size(1125, 205)
        Me.GrpFilterCriteria.TabIndex = 4
        Me.GrpFilterCriteria.Text = "GrpFilterCriteria"
        '
        'BtnLoad
        '
        Me.BtnLoad.ImageOptions.Image = CType(resources.GetObject("BtnLoad.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnLoad.Location = New System.Drawing.Point(608, 102)
        Me.BtnLoad.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BtnLoad.Name = "BtnLoad"
        Me.BtnLoad.Size = New System.Drawing.Size(150, 58)
        Me.BtnLoad.TabIndex = 4
        Me.BtnLoad.Text = "BtnLoad"
        '
        'CmbTable
        '
        Me.CmbTable.Location = New System.Drawing.Point(238, 137)
        Me.CmbTable.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CmbTable.Name = "CmbTable"
        Me.CmbTable.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbTable.Properties.DropDownRows = 8
        Me.CmbTable.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbTable.Properties.HotTrackItems = False
        Me.CmbTable.Properties.NullText = ""
        Me.CmbTable.Properties.PopupWidth = 525
        Me.CmbTable.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbTable.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbTable.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbTable.Size = New System.Drawing.Size(225, 26)
        Me.CmbTable.TabIndex = 3
        '
        'LblTable
        '
        Me.LblTable.Location = New System.Drawing.Point(68, 142)
        Me.LblTable.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LblTable.Name = "LblTable"
        Me.LblTable.Size = New System.Drawing.Size(60, 19)
        Me.LblTable.TabIndex = 15
        Me.LblTable.Text = "LblTable"
        '
        'BtnPrintPreview
        '
        Me.BtnPrintPreview.Appearance.Options.UseTextOptions = True
        Me.BtnPrintPreview.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BtnPrintPreview.ImageOptions.Image = CType(resources.GetObject("BtnPrintPreview.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnPrintPreview.Location = New System.Drawing.Point(766, 102)
        Me.BtnPrintPreview.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BtnPrintPreview.Name = "BtnPrintPreview"
        Me.BtnPrintPreview.Size = New System.Drawing.Size(150, 58)
        Me.BtnPrintPreview.TabIndex = 5
        Me.BtnPrintPreview.Text = "BtnPrintPreview"
        '
        'LblTo
        '
        Me.LblTo.Location = New System.Drawing.Point(398, 104)
        Me.LblTo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LblTo.Name = "LblTo"
        Me.LblTo.Size = New System.Drawing.Size(6, 19)
        Me.LblTo.TabIndex = 12
        Me.LblTo.Text = "-"
        '
        'DtEnd
        '
        Me.DtEnd.EditValue = Nothing
        Me.DtEnd.Location = New System.Drawing.Point(412, 99)
        Me.DtEnd.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DtEnd.Name = "DtEnd"
        Me.DtEnd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.DtEnd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.DtEnd.Size = New System.Drawing.Size(150, 26)
        Me.DtEnd.TabIndex = 2
        '
        'DtStart
        '
        Me.DtStart.EditValue = Nothing
        Me.DtStart.Location = New System.Drawing.Point(238, 99)
        Me.DtStart.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DtStart.Name = "DtStart"
        Me.DtStart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.DtStart.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.DtStart.Size = New System.Drawing.Size(150, 26)
        Me.DtStart.TabIndex = 1
        '
        'LblDataRange
        '
        Me.LblDataRange.Location = New System.Drawing.Point(68, 104)
        Me.LblDataRange.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LblDataRange.Name = "LblDataRange"
        Me.LblDataRange.Size = New System.Drawing.Size(97, 19)
        Me.LblDataRange.TabIndex = 9
        Me.LblDataRange.Text = "LblDataRange"
        '
        'CmbUser
        '
        Me.CmbUser.Location = New System.Drawing.Point(238, 61)
        Me.CmbUser.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CmbUser.Name = "CmbUser"
        Me.CmbUser.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbUser.Properties.DropDownRows = 8
        Me.CmbUser.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbUser.Properties.HotTrackItems = False
        Me.CmbUser.Properties.NullText = ""
        Me.CmbUser.Properties.PopupWidth = 525
        Me.CmbUser.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbUser.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbUser.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbUser.Size = New System.Drawing.Size(225, 26)
        Me.CmbUser.TabIndex = 0
        '
        'LblUser
        '
        Me.LblUser.Location = New System.Drawing.Point(68, 66)
        Me.LblUser.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LblUser.Name = "LblUser"
        Me.LblUser.Size = New System.Drawing.Size(53, 19)
        Me.LblUser.TabIndex = 7
        Me.LblUser.Text = "LblUser"
        '
        'UcAuditLogSDF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridData)
        Me.Controls.Add(Me.GrpFilterCriteria)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "UcAuditLogSDF"
        Me.Size = New System.Drawing.Size(1125, 731)
        CType(Me.GridData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpFilterCriteria, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpFilterCriteria.ResumeLayout(False)
        Me.GrpFilterCriteria.PerformLayout()
        CType(Me.CmbTable.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtEnd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtEnd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtStart.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbUser.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GridData As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewData As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GrpFilterCriteria As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LblTo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DtEnd As DevExpress.XtraEditors.DateEdit
    Friend WithEvents DtStart As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LblDataRange As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbUser As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblUser As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BtnPrintPreview As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmbTable As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblTable As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GvColEventID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColActionDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColActionType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColStatementQuery As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColStatementValues As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColTableName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColUserID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColIPAddress As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BtnLoad As DevExpress.XtraEditors.SimpleButton
End Class
