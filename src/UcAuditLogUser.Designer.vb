<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcAuditLogUser
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcAuditLogUser))
        Me.GridData = New DevExpress.XtraGrid.GridControl()
        Me.GridViewData = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GvColEventID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColEventTime = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColEventType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColEventDetail = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColUser = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColIPAddress = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColMachineName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GrpFilterCriteria = New DevExpress.XtraEditors.GroupControl()
        Me.BtnLoad = New DevExpress.XtraEditors.SimpleButton()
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
        Me.GridData.Location = New System.Drawing.Point(0, 161)
        Me.GridData.MainView = Me.GridViewData
        Me.GridData.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GridData.Name = "GridData"
        Me.GridData.Size = New System.Drawing.Size(1050, 570)
        Me.GridData.TabIndex = 1
        Me.GridData.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewData})
        '
        'GridViewData
        '
        Me.GridViewData.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvColEventID, Me.GvColEventTime, Me.GvColEventType, Me.GvColEventDetail, Me.GvColUser, Me.GvColIPAddress, Me.GvColMachineName})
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
        Me.GvColEventID.FieldName = "qAutEvent_ID"
        Me.GvColEventID.MinWidth = 30
        Me.GvColEventID.Name = "GvColEventID"
        Me.GvColEventID.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "qAutEvent_ID", "Total Record :     {0}")})
        Me.GvColEventID.Visible = True
        Me.GvColEventID.VisibleIndex = 0
        Me.GvColEventID.Width = 112
        '
        'GvColEventTime
        '
        Me.GvColEventTime.Caption = "GvColEventTime"
        Me.GvColEventTime.DisplayFormat.FormatString = "dd-MMM-yyyy hh:mm:ss tt"
        Me.GvColEventTime.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GvColEventTime.FieldName = "Event_Time"
        Me.GvColEventTime.MinWidth = 30
        Me.GvColEventTime.Name = "GvColEventTime"
        Me.GvColEventTime.Visible = True
        Me.GvColEventTime.VisibleIndex = 1
        Me.GvColEventTime.Width = 112
        '
        'GvColEventType
        '
        Me.GvColEventType.Caption = "GvColEventType"
        Me.GvColEventType.FieldName = "Event_Type"
        Me.GvColEventType.MinWidth = 30
        Me.GvColEventType.Name = "GvColEventType"
        Me.GvColEventType.Visible = True
        Me.GvColEventType.VisibleIndex = 2
        Me.GvColEventType.Width = 112
        '
        'GvColEventDetail
        '
        Me.GvColEventDetail.Caption = "GvColEventDetail"
        Me.GvColEventDetail.FieldName = "Event_Details"
        Me.GvColEventDetail.MinWidth = 30
        Me.GvColEventDetail.Name = "GvColEventDetail"
        Me.GvColEventDetail.Visible = True
        Me.GvColEventDetail.VisibleIndex = 3
        Me.GvColEventDetail.Width = 112
        '
        'GvColUser
        '
        Me.GvColUser.Caption = "GvColUser"
        Me.GvColUser.FieldName = "U_ID"
        Me.GvColUser.MinWidth = 30
        Me.GvColUser.Name = "GvColUser"
        Me.GvColUser.Visible = True
        Me.GvColUser.VisibleIndex = 4
        Me.GvColUser.Width = 112
        '
        'GvColIPAddress
        '
        Me.GvColIPAddress.Caption = "GvColIPAddress"
        Me.GvColIPAddress.FieldName = "IP_Address"
        Me.GvColIPAddress.MinWidth = 30
        Me.GvColIPAddress.Name = "GvColIPAddress"
        Me.GvColIPAddress.Visible = True
        Me.GvColIPAddress.VisibleIndex = 5
        Me.GvColIPAddress.Width = 112
        '
        'GvColMachineName
        '
        Me.GvColMachineName.Caption = "GvColMachineName"
        Me.GvColMachineName.FieldName = "Machine_Name"
        Me.GvColMachineName.MinWidth = 30
        Me.GvColMachineName.Name = "GvColMachineName"
        Me.GvColMachineName.Visible = True
        Me.GvColMachineName.VisibleIndex = 6
        Me.GvColMachineName.Width = 112
        '
        'GrpFilterCriteria
        '
        Me.GrpFilterCriteria.Controls.Add(Me.BtnLoad)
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
        Me.GrpFilterCriteria.Size = New System.Drawing.Size(1050, 161)
        Me.GrpFilterCriteria.TabIndex = 2
        Me.GrpFilterCriteria.Text = "GrpFilterCriteria"
        '
        'BtnLoad
        '
        Me.BtnLoad.ImageOptions.Image = CType(resources.GetObject("BtnLoad.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnLoad.Location = New System.Drawing.Point(636, 72)
        Me.BtnLoad.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BtnLoad.Name = "BtnLoad"
        Me.BtnLoad.Size = New System.Drawing.Size(150, 58)
        Me.BtnLoad.TabIndex = 3
        Me.BtnLoad.Text = "BtnLoad"
        '
        'BtnPrintPreview
        '
        Me.BtnPrintPreview.Appearance.Options.UseTextOptions = True
        Me.BtnPrintPreview.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BtnPrintPreview.ImageOptions.Image = CType(resources.GetObject("BtnPrintPreview.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnPrintPreview.Location = New System.Drawing.Point(795, 72)
        Me.BtnPrintPreview.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BtnPrintPreview.Name = "BtnPrintPreview"
        Me.BtnPrintPreview.Size = New System.Drawing.Size(150, 58)
        Me.BtnPrintPreview.TabIndex = 4
        Me.BtnPrintPreview.Text = "BtnPrintPreview"
        '
        'LblTo
        '
        Me.LblTo.Location = New System.Drawing.Point(402, 105)
        Me.LblTo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LblTo.Name = "LblTo"
        Me.LblTo.Size = New System.Drawing.Size(6, 19)
        Me.LblTo.TabIndex = 12
        Me.LblTo.Text = "-"
        '
        'DtEnd
        '
        Me.DtEnd.EditValue = Nothing
        Me.DtEnd.Location = New System.Drawing.Point(417, 101)
        Me.DtEnd.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DtEnd.Name = "DtEnd"
        Me.DtEnd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtEnd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtEnd.Size = New System.Drawing.Size(150, 26)
        Me.DtEnd.TabIndex = 2
        '
        'DtStart
        '
        Me.DtStart.EditValue = Nothing
        Me.DtStart.Location = New System.Drawing.Point(243, 101)
        Me.DtStart.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DtStart.Name = "DtStart"
        Me.DtStart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtStart.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtStart.Size = New System.Drawing.Size(150, 26)
        Me.DtStart.TabIndex = 1
        '
        'LblDataRange
        '
        Me.LblDataRange.Location = New System.Drawing.Point(72, 105)
        Me.LblDataRange.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LblDataRange.Name = "LblDataRange"
        Me.LblDataRange.Size = New System.Drawing.Size(97, 19)
        Me.LblDataRange.TabIndex = 9
        Me.LblDataRange.Text = "LblDataRange"
        '
        'CmbUser
        '
        Me.CmbUser.Location = New System.Drawing.Point(243, 63)
        Me.CmbUser.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CmbUser.Name = "CmbUser"
        Me.CmbUser.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbUser.Properties.DropDownRows = 8
        Me.CmbUser.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbUser.Properties.HotTrackItems = False
        Me.CmbUser.Properties.NullText = ""
        Me.CmbUser.Properties.PopupWidth = 525
        Me.CmbUser.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbUser.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbUser.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbUser.Size = New System.Drawing.Size(225, 26)
        Me.CmbUser.TabIndex = 0
        '
        'LblUser
        '
        Me.LblUser.Location = New System.Drawing.Point(72, 67)
        Me.LblUser.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LblUser.Name = "LblUser"
        Me.LblUser.Size = New System.Drawing.Size(53, 19)
        Me.LblUser.TabIndex = 7
        Me.LblUser.Text = "LblUser"
        '
        'UcAuditLogUser
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridData)
        Me.Controls.Add(Me.GrpFilterCriteria)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "UcAuditLogUser"
        Me.Size = New System.Drawing.Size(1050, 731)
        CType(Me.GridData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpFilterCriteria, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpFilterCriteria.ResumeLayout(False)
        Me.GrpFilterCriteria.PerformLayout()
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
    Friend WithEvents CmbUser As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblUser As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblTo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DtEnd As DevExpress.XtraEditors.DateEdit
    Friend WithEvents DtStart As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LblDataRange As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbEventType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents GvColEventID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColEventTime As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColEventType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColEventDetail As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColUser As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColIPAddress As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColMachineName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BtnPrintPreview As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnLoad As DevExpress.XtraEditors.SimpleButton
End Class
