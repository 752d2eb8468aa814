<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRAAMLBreachAction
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRAAMLBreachAction))
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.BtnNewRes = New DevExpress.XtraEditors.SimpleButton()
        Me.txtResolutionNumber = New DevExpress.XtraEditors.TextEdit()
        Me.lblResolutionNumber = New DevExpress.XtraEditors.LabelControl()
        Me.lblUpload = New DevExpress.XtraEditors.LabelControl()
        Me.btnUploadDocument = New DevExpress.XtraEditors.SimpleButton()
        Me.dtEndDate = New DevExpress.XtraEditors.DateEdit()
        Me.dtStartDate = New DevExpress.XtraEditors.DateEdit()
        Me.txtNote = New DevExpress.XtraEditors.TextEdit()
        Me.txtFundCode = New DevExpress.XtraEditors.TextEdit()
        Me.lblNote = New DevExpress.XtraEditors.LabelControl()
        Me.lblActionTaken = New DevExpress.XtraEditors.LabelControl()
        Me.lblEndDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblStartDate = New DevExpress.XtraEditors.LabelControl()
        Me.txtBreachSerialCode = New DevExpress.XtraEditors.TextEdit()
        Me.lblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.lblBreachSerialCode = New DevExpress.XtraEditors.LabelControl()
        Me.lblStatus = New DevExpress.XtraEditors.LabelControl()
        Me.lblCurrentEntryMode = New DevExpress.XtraEditors.LabelControl()
        Me.BtnEdit = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.lblTip = New DevExpress.XtraEditors.LabelControl()
        Me.gcAMLBreachAction = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gcBreachSerialCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcResolutionNumber = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcResolutionStartDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcResolutionCloseDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcBreachScore = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcActionTaken = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcNote = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cmbActionTaken = New FendarenControls.FendarenLookUpEdit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.txtResolutionNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtEndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtStartDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNote.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBreachSerialCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.gcAMLBreachAction, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbActionTaken.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.cmbActionTaken)
        Me.GroupControl1.Controls.Add(Me.BtnNewRes)
        Me.GroupControl1.Controls.Add(Me.txtResolutionNumber)
        Me.GroupControl1.Controls.Add(Me.lblResolutionNumber)
        Me.GroupControl1.Controls.Add(Me.lblUpload)
        Me.GroupControl1.Controls.Add(Me.btnUploadDocument)
        Me.GroupControl1.Controls.Add(Me.dtEndDate)
        Me.GroupControl1.Controls.Add(Me.dtStartDate)
        Me.GroupControl1.Controls.Add(Me.txtNote)
        Me.GroupControl1.Controls.Add(Me.txtFundCode)
        Me.GroupControl1.Controls.Add(Me.lblNote)
        Me.GroupControl1.Controls.Add(Me.lblActionTaken)
        Me.GroupControl1.Controls.Add(Me.lblEndDate)
        Me.GroupControl1.Controls.Add(Me.lblStartDate)
        Me.GroupControl1.Controls.Add(Me.txtBreachSerialCode)
        Me.GroupControl1.Controls.Add(Me.lblFundCode)
        Me.GroupControl1.Controls.Add(Me.lblBreachSerialCode)
        Me.GroupControl1.Controls.Add(Me.lblStatus)
        Me.GroupControl1.Controls.Add(Me.lblCurrentEntryMode)
        Me.GroupControl1.Controls.Add(Me.BtnEdit)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(892, 367)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "GroupControl1"
        '
        'BtnNewRes
        '
        Me.BtnNewRes.ImageOptions.Image = My.Resources.Resources.Fendaren_Add
        Me.BtnNewRes.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.BtnNewRes.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnNewRes.Location = New System.Drawing.Point(226, 41)
        Me.BtnNewRes.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnNewRes.Name = "BtnNewRes"
        Me.BtnNewRes.Size = New System.Drawing.Size(178, 46)
        Me.BtnNewRes.TabIndex = 51
        Me.BtnNewRes.Text = "BtnNewRes"
        '
        'txtResolutionNumber
        '
        Me.txtResolutionNumber.Location = New System.Drawing.Point(527, 95)
        Me.txtResolutionNumber.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtResolutionNumber.Name = "txtResolutionNumber"
        Me.txtResolutionNumber.Size = New System.Drawing.Size(47, 22)
        Me.txtResolutionNumber.TabIndex = 49
        '
        'lblResolutionNumber
        '
        Me.lblResolutionNumber.Location = New System.Drawing.Point(411, 98)
        Me.lblResolutionNumber.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.lblResolutionNumber.Name = "lblResolutionNumber"
        Me.lblResolutionNumber.Size = New System.Drawing.Size(117, 16)
        Me.lblResolutionNumber.TabIndex = 48
        Me.lblResolutionNumber.Text = "lblResolutionNumber"
        '
        'lblUpload
        '
        Me.lblUpload.Location = New System.Drawing.Point(68, 330)
        Me.lblUpload.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.lblUpload.Name = "lblUpload"
        Me.lblUpload.Size = New System.Drawing.Size(52, 16)
        Me.lblUpload.TabIndex = 47
        Me.lblUpload.Text = "lblUpload"
        '
        'btnUploadDocument
        '
        Me.btnUploadDocument.ImageOptions.Image = CType(resources.GetObject("btnUploadDocument.ImageOptions.Image"), System.Drawing.Image)
        Me.btnUploadDocument.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnUploadDocument.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnUploadDocument.Location = New System.Drawing.Point(206, 320)
        Me.btnUploadDocument.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnUploadDocument.Name = "btnUploadDocument"
        Me.btnUploadDocument.Size = New System.Drawing.Size(192, 35)
        Me.btnUploadDocument.TabIndex = 46
        Me.btnUploadDocument.Text = "Attachments"
        '
        'dtEndDate
        '
        Me.dtEndDate.EditValue = Nothing
        Me.dtEndDate.Location = New System.Drawing.Point(206, 206)
        Me.dtEndDate.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.dtEndDate.Name = "dtEndDate"
        Me.dtEndDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtEndDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtEndDate.Size = New System.Drawing.Size(175, 22)
        Me.dtEndDate.TabIndex = 45
        '
        'dtStartDate
        '
        Me.dtStartDate.EditValue = Nothing
        Me.dtStartDate.Location = New System.Drawing.Point(206, 168)
        Me.dtStartDate.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.dtStartDate.Name = "dtStartDate"
        Me.dtStartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtStartDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtStartDate.Size = New System.Drawing.Size(175, 22)
        Me.dtStartDate.TabIndex = 44
        '
        'txtNote
        '
        Me.txtNote.Location = New System.Drawing.Point(206, 284)
        Me.txtNote.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Size = New System.Drawing.Size(320, 22)
        Me.txtNote.TabIndex = 43
        '
        'txtFundCode
        '
        Me.txtFundCode.Location = New System.Drawing.Point(206, 130)
        Me.txtFundCode.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtFundCode.Name = "txtFundCode"
        Me.txtFundCode.Size = New System.Drawing.Size(175, 22)
        Me.txtFundCode.TabIndex = 41
        '
        'lblNote
        '
        Me.lblNote.Location = New System.Drawing.Point(68, 286)
        Me.lblNote.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(39, 16)
        Me.lblNote.TabIndex = 40
        Me.lblNote.Text = "lblNote"
        '
        'lblActionTaken
        '
        Me.lblActionTaken.Location = New System.Drawing.Point(68, 247)
        Me.lblActionTaken.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.lblActionTaken.Name = "lblActionTaken"
        Me.lblActionTaken.Size = New System.Drawing.Size(83, 16)
        Me.lblActionTaken.TabIndex = 39
        Me.lblActionTaken.Text = "lblActionTaken"
        '
        'lblEndDate
        '
        Me.lblEndDate.Location = New System.Drawing.Point(68, 209)
        Me.lblEndDate.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.lblEndDate.Name = "lblEndDate"
        Me.lblEndDate.Size = New System.Drawing.Size(60, 16)
        Me.lblEndDate.TabIndex = 38
        Me.lblEndDate.Text = "lblEndDate"
        '
        'lblStartDate
        '
        Me.lblStartDate.Location = New System.Drawing.Point(68, 171)
        Me.lblStartDate.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.lblStartDate.Name = "lblStartDate"
        Me.lblStartDate.Size = New System.Drawing.Size(67, 16)
        Me.lblStartDate.TabIndex = 37
        Me.lblStartDate.Text = "lblStartDate"
        '
        'txtBreachSerialCode
        '
        Me.txtBreachSerialCode.Location = New System.Drawing.Point(206, 95)
        Me.txtBreachSerialCode.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtBreachSerialCode.Name = "txtBreachSerialCode"
        Me.txtBreachSerialCode.Size = New System.Drawing.Size(175, 22)
        Me.txtBreachSerialCode.TabIndex = 36
        '
        'lblFundCode
        '
        Me.lblFundCode.Location = New System.Drawing.Point(68, 132)
        Me.lblFundCode.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.lblFundCode.Name = "lblFundCode"
        Me.lblFundCode.Size = New System.Drawing.Size(70, 16)
        Me.lblFundCode.TabIndex = 35
        Me.lblFundCode.Text = "lblFundCode"
        '
        'lblBreachSerialCode
        '
        Me.lblBreachSerialCode.Location = New System.Drawing.Point(68, 98)
        Me.lblBreachSerialCode.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.lblBreachSerialCode.Name = "lblBreachSerialCode"
        Me.lblBreachSerialCode.Size = New System.Drawing.Size(114, 16)
        Me.lblBreachSerialCode.TabIndex = 34
        Me.lblBreachSerialCode.Text = "lblBreachSerialCode"
        '
        'lblStatus
        '
        Me.lblStatus.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.lblStatus.Location = New System.Drawing.Point(574, 56)
        Me.lblStatus.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(53, 20)
        Me.lblStatus.TabIndex = 33
        Me.lblStatus.Text = "lblStatus"
        '
        'lblCurrentEntryMode
        '
        Me.lblCurrentEntryMode.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrentEntryMode.Appearance.Options.UseFont = True
        Me.lblCurrentEntryMode.Location = New System.Drawing.Point(411, 59)
        Me.lblCurrentEntryMode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblCurrentEntryMode.Name = "lblCurrentEntryMode"
        Me.lblCurrentEntryMode.Size = New System.Drawing.Size(145, 17)
        Me.lblCurrentEntryMode.TabIndex = 32
        Me.lblCurrentEntryMode.Text = "lblCurrentEntryMode"
        '
        'BtnEdit
        '
        Me.BtnEdit.ImageOptions.Image = My.Resources.Resources.Edit
        Me.BtnEdit.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.BtnEdit.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnEdit.Location = New System.Drawing.Point(33, 41)
        Me.BtnEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnEdit.Name = "BtnEdit"
        Me.BtnEdit.Size = New System.Drawing.Size(187, 46)
        Me.BtnEdit.TabIndex = 31
        Me.BtnEdit.Text = "BtnEdit"
        '
        'btnSave
        '
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.ImageOptions.Image = My.Resources.Resources.Fendaren_Save
        Me.btnSave.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnSave.Location = New System.Drawing.Point(783, 2)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(107, 55)
        Me.btnSave.TabIndex = 50
        Me.btnSave.Text = "Save"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.lblTip)
        Me.PanelControl2.Controls.Add(Me.btnSave)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 367)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(892, 59)
        Me.PanelControl2.TabIndex = 3
        '
        'lblTip
        '
        Me.lblTip.AllowHtmlString = True
        Me.lblTip.Appearance.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Italic)
        Me.lblTip.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblTip.Appearance.Options.UseFont = True
        Me.lblTip.Appearance.Options.UseForeColor = True
        Me.lblTip.Location = New System.Drawing.Point(33, 24)
        Me.lblTip.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.lblTip.Name = "lblTip"
        Me.lblTip.Size = New System.Drawing.Size(33, 16)
        Me.lblTip.TabIndex = 51
        Me.lblTip.Text = "lblTip"
        '
        'gcAMLBreachAction
        '
        Me.gcAMLBreachAction.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcAMLBreachAction.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.gcAMLBreachAction.Location = New System.Drawing.Point(0, 426)
        Me.gcAMLBreachAction.MainView = Me.GridView1
        Me.gcAMLBreachAction.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.gcAMLBreachAction.Name = "gcAMLBreachAction"
        Me.gcAMLBreachAction.Size = New System.Drawing.Size(892, 365)
        Me.gcAMLBreachAction.TabIndex = 4
        Me.gcAMLBreachAction.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gcBreachSerialCode, Me.gcResolutionNumber, Me.gcFundCode, Me.gcResolutionStartDate, Me.gcResolutionCloseDate, Me.gcBreachScore, Me.gcActionTaken, Me.gcNote})
        Me.GridView1.DetailHeight = 295
        Me.GridView1.GridControl = Me.gcAMLBreachAction
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsEditForm.PopupEditFormWidth = 622
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'gcBreachSerialCode
        '
        Me.gcBreachSerialCode.Caption = "BreachSerialCode"
        Me.gcBreachSerialCode.FieldName = "BreachSerialCode"
        Me.gcBreachSerialCode.MinWidth = 23
        Me.gcBreachSerialCode.Name = "gcBreachSerialCode"
        Me.gcBreachSerialCode.OptionsColumn.AllowEdit = False
        Me.gcBreachSerialCode.Visible = True
        Me.gcBreachSerialCode.VisibleIndex = 0
        Me.gcBreachSerialCode.Width = 87
        '
        'gcResolutionNumber
        '
        Me.gcResolutionNumber.Caption = "ResNo"
        Me.gcResolutionNumber.FieldName = "ResolutionNumber"
        Me.gcResolutionNumber.MinWidth = 23
        Me.gcResolutionNumber.Name = "gcResolutionNumber"
        Me.gcResolutionNumber.OptionsColumn.AllowEdit = False
        Me.gcResolutionNumber.Visible = True
        Me.gcResolutionNumber.VisibleIndex = 1
        Me.gcResolutionNumber.Width = 87
        '
        'gcFundCode
        '
        Me.gcFundCode.Caption = "FundCode"
        Me.gcFundCode.FieldName = "qFundCode"
        Me.gcFundCode.MinWidth = 23
        Me.gcFundCode.Name = "gcFundCode"
        Me.gcFundCode.OptionsColumn.AllowEdit = False
        Me.gcFundCode.Visible = True
        Me.gcFundCode.VisibleIndex = 2
        Me.gcFundCode.Width = 87
        '
        'gcResolutionStartDate
        '
        Me.gcResolutionStartDate.Caption = "StartDate"
        Me.gcResolutionStartDate.FieldName = "ResolutionStartDate"
        Me.gcResolutionStartDate.MinWidth = 23
        Me.gcResolutionStartDate.Name = "gcResolutionStartDate"
        Me.gcResolutionStartDate.OptionsColumn.AllowEdit = False
        Me.gcResolutionStartDate.Visible = True
        Me.gcResolutionStartDate.VisibleIndex = 3
        Me.gcResolutionStartDate.Width = 87
        '
        'gcResolutionCloseDate
        '
        Me.gcResolutionCloseDate.Caption = "CloseDate"
        Me.gcResolutionCloseDate.FieldName = "ResolutionCloseDate"
        Me.gcResolutionCloseDate.MinWidth = 23
        Me.gcResolutionCloseDate.Name = "gcResolutionCloseDate"
        Me.gcResolutionCloseDate.OptionsColumn.AllowEdit = False
        Me.gcResolutionCloseDate.Visible = True
        Me.gcResolutionCloseDate.VisibleIndex = 4
        Me.gcResolutionCloseDate.Width = 87
        '
        'gcBreachScore
        '
        Me.gcBreachScore.Caption = "BreachScore"
        Me.gcBreachScore.FieldName = "BreachScore"
        Me.gcBreachScore.MinWidth = 23
        Me.gcBreachScore.Name = "gcBreachScore"
        Me.gcBreachScore.OptionsColumn.AllowEdit = False
        Me.gcBreachScore.Visible = True
        Me.gcBreachScore.VisibleIndex = 5
        Me.gcBreachScore.Width = 87
        '
        'gcActionTaken
        '
        Me.gcActionTaken.Caption = "ActionTaken"
        Me.gcActionTaken.FieldName = "ActionTaken"
        Me.gcActionTaken.MinWidth = 23
        Me.gcActionTaken.Name = "gcActionTaken"
        Me.gcActionTaken.OptionsColumn.AllowEdit = False
        Me.gcActionTaken.Visible = True
        Me.gcActionTaken.VisibleIndex = 6
        Me.gcActionTaken.Width = 87
        '
        'gcNote
        '
        Me.gcNote.Caption = "Note"
        Me.gcNote.FieldName = "Note"
        Me.gcNote.MinWidth = 23
        Me.gcNote.Name = "gcNote"
        Me.gcNote.OptionsColumn.AllowEdit = False
        Me.gcNote.Visible = True
        Me.gcNote.VisibleIndex = 7
        Me.gcNote.Width = 87
        '
        'cmbActionTaken
        '
        Me.cmbActionTaken.Location = New System.Drawing.Point(206, 244)
        Me.cmbActionTaken.Name = "cmbActionTaken"
        Me.cmbActionTaken.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbActionTaken.Properties.Appearance.Options.UseBackColor = True
        Me.cmbActionTaken.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus)})
        Me.cmbActionTaken.Properties.DropDownRows = 8
        Me.cmbActionTaken.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbActionTaken.Properties.HotTrackItems = False
        Me.cmbActionTaken.Properties.NullText = ""
        Me.cmbActionTaken.Properties.PopupWidth = 408
        Me.cmbActionTaken.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbActionTaken.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbActionTaken.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbActionTaken.Size = New System.Drawing.Size(175, 22)
        Me.cmbActionTaken.TabIndex = 150
        '
        'FormRAAMLBreachAction
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(892, 791)
        Me.Controls.Add(Me.gcAMLBreachAction)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.GroupControl1)
        Me.IconOptions.Image = My.Resources.Resources.Fendaren_Company_Diamond
        Me.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Name = "FormRAAMLBreachAction"
        Me.Text = "FormRAAMLBreachAction"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.txtResolutionNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtEndDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtStartDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNote.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBreachSerialCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.gcAMLBreachAction, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbActionTaken.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents gcAMLBreachAction As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gcBreachSerialCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcResolutionNumber As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcResolutionStartDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcResolutionCloseDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcBreachScore As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcActionTaken As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcNote As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblUpload As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnUploadDocument As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dtEndDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtStartDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtNote As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtFundCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblNote As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblActionTaken As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblEndDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblStartDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtBreachSerialCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBreachSerialCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblStatus As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCurrentEntryMode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BtnEdit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtResolutionNumber As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblResolutionNumber As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnNewRes As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblTip As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbActionTaken As FendarenControls.FendarenLookUpEdit
End Class
