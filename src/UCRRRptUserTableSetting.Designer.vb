<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCRRRptUserTableSetting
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UCRRRptUserTableSetting))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.grdMst = New DevExpress.XtraGrid.GridControl()
        Me.grdVMst = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Parameter = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepDataType = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.DefValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ParamValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepCMBAutoParam = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.CaptionValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepAutoParam = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.MemoQuery = New DevExpress.XtraEditors.MemoEdit()
        Me.btnReadParam = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.txtFileName = New DevExpress.XtraEditors.TextEdit()
        Me.LblFileName = New DevExpress.XtraEditors.LabelControl()
        Me.PanelTemplate = New DevExpress.XtraEditors.PanelControl()
        Me.CalcRow = New DevExpress.XtraEditors.CalcEdit()
        Me.CalcCol = New DevExpress.XtraEditors.CalcEdit()
        Me.LblStartRow = New DevExpress.XtraEditors.LabelControl()
        Me.LblStartCol = New DevExpress.XtraEditors.LabelControl()
        Me.CmbTemplatrPath = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LblPath = New DevExpress.XtraEditors.LabelControl()
        Me.CmbFileFormat = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ChkTemplate = New DevExpress.XtraEditors.CheckEdit()
        Me.LblFileFormat = New DevExpress.XtraEditors.LabelControl()
        Me.CmbProcType = New FendarenControls.FendarenLookUpEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbProcName = New FendarenControls.FendarenLookUpEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.DX = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.cmbFTP = New DevExpress.XtraEditors.PanelControl()
        Me.txtPassword = New DevExpress.XtraEditors.TextEdit()
        Me.LblPassword = New DevExpress.XtraEditors.LabelControl()
        Me.txtUser = New DevExpress.XtraEditors.TextEdit()
        Me.LblUser = New DevExpress.XtraEditors.LabelControl()
        Me.txtUrl = New DevExpress.XtraEditors.TextEdit()
        Me.LblUrl = New DevExpress.XtraEditors.LabelControl()
        Me.CheckFTP = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.grdMst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdVMst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepDataType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepCMBAutoParam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepAutoParam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.MemoQuery.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.txtFileName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTemplate.SuspendLayout()
        CType(Me.CalcRow.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcCol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbTemplatrPath.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbFileFormat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkTemplate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbProcType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbProcName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.DX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFTP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmbFTP.SuspendLayout()
        CType(Me.txtPassword.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUser.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUrl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckFTP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 9.5!, System.Drawing.FontStyle.Bold)
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.Controls.Add(Me.grdMst)
        Me.GroupControl1.Controls.Add(Me.PanelControl2)
        Me.GroupControl1.Controls.Add(Me.PanelControl1)
        Me.GroupControl1.Controls.Add(Me.PanelControl5)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(1009, 678)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "GroupControl1"
        '
        'grdMst
        '
        Me.grdMst.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdMst.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grdMst.Location = New System.Drawing.Point(2, 340)
        Me.grdMst.MainView = Me.grdVMst
        Me.grdMst.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grdMst.Name = "grdMst"
        Me.grdMst.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepCMBAutoParam, Me.RepAutoParam, Me.RepDataType})
        Me.grdMst.Size = New System.Drawing.Size(1005, 267)
        Me.grdMst.TabIndex = 47
        Me.grdMst.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdVMst})
        '
        'grdVMst
        '
        Me.grdVMst.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.Parameter, Me.GridColumn2, Me.DefValue, Me.ParamValue, Me.CaptionValue})
        Me.grdVMst.GridControl = Me.grdMst
        Me.grdVMst.Name = "grdVMst"
        Me.grdVMst.OptionsCustomization.AllowGroup = False
        Me.grdVMst.OptionsView.ShowGroupPanel = False
        '
        'Parameter
        '
        Me.Parameter.Caption = "Parameter"
        Me.Parameter.FieldName = "Param"
        Me.Parameter.Name = "Parameter"
        Me.Parameter.Visible = True
        Me.Parameter.VisibleIndex = 0
        Me.Parameter.Width = 91
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "GridColumn2"
        Me.GridColumn2.ColumnEdit = Me.RepDataType
        Me.GridColumn2.FieldName = "Type"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 2
        Me.GridColumn2.Width = 141
        '
        'RepDataType
        '
        Me.RepDataType.AutoHeight = False
        Me.RepDataType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepDataType.Name = "RepDataType"
        '
        'DefValue
        '
        Me.DefValue.Caption = "DefValue"
        Me.DefValue.FieldName = "DefValue"
        Me.DefValue.Name = "DefValue"
        Me.DefValue.Visible = True
        Me.DefValue.VisibleIndex = 4
        Me.DefValue.Width = 431
        '
        'ParamValue
        '
        Me.ParamValue.Caption = "ParamValue"
        Me.ParamValue.ColumnEdit = Me.RepCMBAutoParam
        Me.ParamValue.FieldName = "AutoValue"
        Me.ParamValue.Name = "ParamValue"
        Me.ParamValue.ToolTip = "Only system auto-fill parameter should be provided here. Eg. GETCOID, GETUSERID. " &
    "Parameter that is changeable by user should be put as blank"
        Me.ParamValue.Visible = True
        Me.ParamValue.VisibleIndex = 3
        Me.ParamValue.Width = 191
        '
        'RepCMBAutoParam
        '
        Me.RepCMBAutoParam.AutoHeight = False
        Me.RepCMBAutoParam.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepCMBAutoParam.Name = "RepCMBAutoParam"
        Me.RepCMBAutoParam.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        '
        'CaptionValue
        '
        Me.CaptionValue.Caption = "CaptionValue"
        Me.CaptionValue.FieldName = "CaptionValue"
        Me.CaptionValue.Name = "CaptionValue"
        Me.CaptionValue.Visible = True
        Me.CaptionValue.VisibleIndex = 1
        Me.CaptionValue.Width = 133
        '
        'RepAutoParam
        '
        Me.RepAutoParam.AutoHeight = False
        Me.RepAutoParam.Name = "RepAutoParam"
        Me.RepAutoParam.ValueGrayed = False
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.MemoQuery)
        Me.PanelControl2.Controls.Add(Me.btnReadParam)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(2, 258)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1005, 82)
        Me.PanelControl2.TabIndex = 40
        '
        'MemoQuery
        '
        Me.MemoQuery.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MemoQuery.Location = New System.Drawing.Point(2, 2)
        Me.MemoQuery.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MemoQuery.Name = "MemoQuery"
        Me.MemoQuery.Size = New System.Drawing.Size(893, 78)
        Me.MemoQuery.TabIndex = 51
        '
        'btnReadParam
        '
        Me.btnReadParam.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnReadParam.Appearance.ForeColor = System.Drawing.Color.Black
        Me.btnReadParam.Appearance.Options.UseForeColor = True
        Me.btnReadParam.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnReadParam.ImageOptions.Image = CType(resources.GetObject("btnReadParam.ImageOptions.Image"), System.Drawing.Image)
        Me.btnReadParam.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnReadParam.Location = New System.Drawing.Point(895, 2)
        Me.btnReadParam.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnReadParam.Name = "btnReadParam"
        Me.btnReadParam.Size = New System.Drawing.Size(108, 78)
        Me.btnReadParam.TabIndex = 50
        Me.btnReadParam.Text = "btnReadParam"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.txtFileName)
        Me.PanelControl1.Controls.Add(Me.LblFileName)
        Me.PanelControl1.Controls.Add(Me.PanelTemplate)
        Me.PanelControl1.Controls.Add(Me.CmbFileFormat)
        Me.PanelControl1.Controls.Add(Me.ChkTemplate)
        Me.PanelControl1.Controls.Add(Me.LblFileFormat)
        Me.PanelControl1.Controls.Add(Me.CmbProcType)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.cmbProcName)
        Me.PanelControl1.Controls.Add(Me.LabelControl6)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(2, 28)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1005, 230)
        Me.PanelControl1.TabIndex = 38
        '
        'txtFileName
        '
        Me.txtFileName.Location = New System.Drawing.Point(148, 122)
        Me.txtFileName.Name = "txtFileName"
        Me.txtFileName.Size = New System.Drawing.Size(377, 22)
        Me.txtFileName.TabIndex = 46
        Me.txtFileName.Visible = False
        '
        'LblFileName
        '
        Me.LblFileName.Location = New System.Drawing.Point(14, 127)
        Me.LblFileName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblFileName.Name = "LblFileName"
        Me.LblFileName.Size = New System.Drawing.Size(69, 16)
        ToolTipTitleItem1.Text = "Description"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Report Type Description"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.LblFileName.SuperTip = SuperToolTip1
        Me.LblFileName.TabIndex = 45
        Me.LblFileName.Text = "LblFileName"
        Me.LblFileName.Visible = False
        '
        'PanelTemplate
        '
        Me.PanelTemplate.Controls.Add(Me.CheckFTP)
        Me.PanelTemplate.Controls.Add(Me.cmbFTP)
        Me.PanelTemplate.Controls.Add(Me.CalcRow)
        Me.PanelTemplate.Controls.Add(Me.CalcCol)
        Me.PanelTemplate.Controls.Add(Me.LblStartRow)
        Me.PanelTemplate.Controls.Add(Me.LblStartCol)
        Me.PanelTemplate.Controls.Add(Me.CmbTemplatrPath)
        Me.PanelTemplate.Controls.Add(Me.LblPath)
        Me.PanelTemplate.Location = New System.Drawing.Point(546, 0)
        Me.PanelTemplate.Name = "PanelTemplate"
        Me.PanelTemplate.Size = New System.Drawing.Size(454, 233)
        Me.PanelTemplate.TabIndex = 44
        Me.PanelTemplate.Visible = False
        '
        'CalcRow
        '
        Me.CalcRow.Location = New System.Drawing.Point(113, 83)
        Me.CalcRow.Name = "CalcRow"
        Me.CalcRow.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcRow.Size = New System.Drawing.Size(138, 22)
        Me.CalcRow.TabIndex = 46
        '
        'CalcCol
        '
        Me.CalcCol.Location = New System.Drawing.Point(113, 48)
        Me.CalcCol.Name = "CalcCol"
        Me.CalcCol.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcCol.Size = New System.Drawing.Size(138, 22)
        Me.CalcCol.TabIndex = 45
        '
        'LblStartRow
        '
        Me.LblStartRow.Location = New System.Drawing.Point(20, 90)
        Me.LblStartRow.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblStartRow.Name = "LblStartRow"
        Me.LblStartRow.Size = New System.Drawing.Size(69, 16)
        Me.LblStartRow.TabIndex = 44
        Me.LblStartRow.Text = "LblStartRow"
        '
        'LblStartCol
        '
        Me.LblStartCol.Location = New System.Drawing.Point(20, 51)
        Me.LblStartCol.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblStartCol.Name = "LblStartCol"
        Me.LblStartCol.Size = New System.Drawing.Size(62, 16)
        Me.LblStartCol.TabIndex = 43
        Me.LblStartCol.Text = "LblStartCol"
        '
        'CmbTemplatrPath
        '
        Me.CmbTemplatrPath.Location = New System.Drawing.Point(113, 13)
        Me.CmbTemplatrPath.Name = "CmbTemplatrPath"
        Me.CmbTemplatrPath.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbTemplatrPath.Size = New System.Drawing.Size(311, 22)
        Me.CmbTemplatrPath.TabIndex = 42
        '
        'LblPath
        '
        Me.LblPath.Location = New System.Drawing.Point(20, 19)
        Me.LblPath.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblPath.Name = "LblPath"
        Me.LblPath.Size = New System.Drawing.Size(41, 16)
        Me.LblPath.TabIndex = 37
        Me.LblPath.Text = "LblPath"
        '
        'CmbFileFormat
        '
        Me.CmbFileFormat.Location = New System.Drawing.Point(148, 85)
        Me.CmbFileFormat.Name = "CmbFileFormat"
        Me.CmbFileFormat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbFileFormat.Properties.Items.AddRange(New Object() {"XLS", "CSV", "TXT"})
        Me.CmbFileFormat.Size = New System.Drawing.Size(216, 22)
        Me.CmbFileFormat.TabIndex = 43
        '
        'ChkTemplate
        '
        Me.ChkTemplate.Location = New System.Drawing.Point(403, 87)
        Me.ChkTemplate.Name = "ChkTemplate"
        Me.ChkTemplate.Properties.Caption = "chkTemplate"
        Me.ChkTemplate.Size = New System.Drawing.Size(109, 20)
        Me.ChkTemplate.TabIndex = 41
        '
        'LblFileFormat
        '
        Me.LblFileFormat.Location = New System.Drawing.Point(14, 92)
        Me.LblFileFormat.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblFileFormat.Name = "LblFileFormat"
        Me.LblFileFormat.Size = New System.Drawing.Size(77, 16)
        Me.LblFileFormat.TabIndex = 38
        Me.LblFileFormat.Text = "LblFileFormat"
        Me.LblFileFormat.Visible = False
        '
        'CmbProcType
        '
        Me.CmbProcType.Location = New System.Drawing.Point(148, 47)
        Me.CmbProcType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbProcType.Name = "CmbProcType"
        EditorButtonImageOptions1.EnableTransparency = False
        Me.CmbProcType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "...", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.CmbProcType.Properties.DropDownRows = 8
        Me.CmbProcType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbProcType.Properties.HotTrackItems = False
        Me.CmbProcType.Properties.NullText = ""
        Me.CmbProcType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbProcType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbProcType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbProcType.Size = New System.Drawing.Size(216, 22)
        Me.CmbProcType.TabIndex = 36
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.DX.SetValidationRule(Me.CmbProcType, ConditionValidationRule1)
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(13, 21)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(78, 16)
        Me.LabelControl2.TabIndex = 32
        Me.LabelControl2.Text = "LabelControl2"
        '
        'cmbProcName
        '
        Me.cmbProcName.Location = New System.Drawing.Point(148, 15)
        Me.cmbProcName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbProcName.Name = "cmbProcName"
        EditorButtonImageOptions2.EnableTransparency = False
        Me.cmbProcName.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "...", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.cmbProcName.Properties.DropDownRows = 8
        Me.cmbProcName.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbProcName.Properties.HotTrackItems = False
        Me.cmbProcName.Properties.NullText = ""
        Me.cmbProcName.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbProcName.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbProcName.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbProcName.Size = New System.Drawing.Size(377, 22)
        Me.cmbProcName.TabIndex = 33
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.DX.SetValidationRule(Me.cmbProcName, ConditionValidationRule2)
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(14, 53)
        Me.LabelControl6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(78, 16)
        Me.LabelControl6.TabIndex = 35
        Me.LabelControl6.Text = "LabelControl6"
        '
        'PanelControl5
        '
        Me.PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl5.Controls.Add(Me.btnCancel)
        Me.PanelControl5.Controls.Add(Me.btnDelete)
        Me.PanelControl5.Controls.Add(Me.btnSave)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl5.Location = New System.Drawing.Point(2, 607)
        Me.PanelControl5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(1005, 69)
        Me.PanelControl5.TabIndex = 31
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnCancel.Appearance.ForeColor = System.Drawing.Color.Black
        Me.btnCancel.Appearance.Options.UseForeColor = True
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnCancel.ImageOptions.Image = CType(resources.GetObject("btnCancel.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCancel.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnCancel.Location = New System.Drawing.Point(216, 0)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(108, 69)
        Me.btnCancel.TabIndex = 31
        Me.btnCancel.Text = "btnCancel"
        '
        'btnDelete
        '
        Me.btnDelete.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnDelete.ImageOptions.Image = CType(resources.GetObject("btnDelete.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDelete.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnDelete.Location = New System.Drawing.Point(108, 0)
        Me.btnDelete.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(108, 69)
        Me.btnDelete.TabIndex = 30
        Me.btnDelete.Tag = "CF"
        Me.btnDelete.Text = "btnDelete"
        '
        'btnSave
        '
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnSave.Appearance.ForeColor = System.Drawing.Color.Black
        Me.btnSave.Appearance.Options.UseForeColor = True
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnSave.ImageOptions.Image = CType(resources.GetObject("btnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnSave.Location = New System.Drawing.Point(0, 0)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(108, 69)
        Me.btnSave.TabIndex = 29
        Me.btnSave.Text = "btnSave"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'cmbFTP
        '
        Me.cmbFTP.Controls.Add(Me.txtPassword)
        Me.cmbFTP.Controls.Add(Me.LblPassword)
        Me.cmbFTP.Controls.Add(Me.txtUser)
        Me.cmbFTP.Controls.Add(Me.LblUser)
        Me.cmbFTP.Controls.Add(Me.txtUrl)
        Me.cmbFTP.Controls.Add(Me.LblUrl)
        Me.cmbFTP.Location = New System.Drawing.Point(0, 125)
        Me.cmbFTP.Name = "cmbFTP"
        Me.cmbFTP.Size = New System.Drawing.Size(454, 106)
        Me.cmbFTP.TabIndex = 49
        Me.cmbFTP.Visible = False
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(113, 74)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Properties.UseSystemPasswordChar = True
        Me.txtPassword.Size = New System.Drawing.Size(155, 22)
        Me.txtPassword.TabIndex = 52
        '
        'LblPassword
        '
        Me.LblPassword.Location = New System.Drawing.Point(20, 78)
        Me.LblPassword.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblPassword.Name = "LblPassword"
        Me.LblPassword.Size = New System.Drawing.Size(71, 16)
        Me.LblPassword.TabIndex = 51
        Me.LblPassword.Text = "LblPassword"
        '
        'txtUser
        '
        Me.txtUser.Location = New System.Drawing.Point(113, 44)
        Me.txtUser.Name = "txtUser"
        Me.txtUser.Size = New System.Drawing.Size(155, 22)
        Me.txtUser.TabIndex = 50
        '
        'LblUser
        '
        Me.LblUser.Location = New System.Drawing.Point(20, 48)
        Me.LblUser.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblUser.Name = "LblUser"
        Me.LblUser.Size = New System.Drawing.Size(42, 16)
        Me.LblUser.TabIndex = 49
        Me.LblUser.Text = "LblUser"
        '
        'txtUrl
        '
        Me.txtUrl.Location = New System.Drawing.Point(113, 11)
        Me.txtUrl.Name = "txtUrl"
        Me.txtUrl.Size = New System.Drawing.Size(318, 22)
        Me.txtUrl.TabIndex = 48
        '
        'LblUrl
        '
        Me.LblUrl.Location = New System.Drawing.Point(20, 15)
        Me.LblUrl.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblUrl.Name = "LblUrl"
        Me.LblUrl.Size = New System.Drawing.Size(32, 16)
        Me.LblUrl.TabIndex = 47
        Me.LblUrl.Text = "LblUrl"
        '
        'CheckFTP
        '
        Me.CheckFTP.Location = New System.Drawing.Point(288, 88)
        Me.CheckFTP.Name = "CheckFTP"
        Me.CheckFTP.Properties.Caption = "chkFTP"
        Me.CheckFTP.Size = New System.Drawing.Size(109, 20)
        Me.CheckFTP.TabIndex = 50
        '
        'UCRRRptUserTableSetting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupControl1)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "UCRRRptUserTableSetting"
        Me.Size = New System.Drawing.Size(1009, 678)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.grdMst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdVMst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepDataType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepCMBAutoParam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepAutoParam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.MemoQuery.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.txtFileName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelTemplate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTemplate.ResumeLayout(False)
        Me.PanelTemplate.PerformLayout()
        CType(Me.CalcRow.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcCol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbTemplatrPath.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbFileFormat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkTemplate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbProcType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbProcName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.DX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFTP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmbFTP.ResumeLayout(False)
        Me.cmbFTP.PerformLayout()
        CType(Me.txtPassword.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUser.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUrl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckFTP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbProcName As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents DX As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents CmbProcType As FendarenControls.FendarenLookUpEdit
    Friend WithEvents grdMst As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdVMst As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Parameter As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepDataType As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents DefValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ParamValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepCMBAutoParam As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepAutoParam As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents MemoQuery As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents btnReadParam As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmbFileFormat As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents CmbTemplatrPath As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ChkTemplate As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LblPath As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblFileFormat As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FolderBrowserDialog1 As FolderBrowserDialog
    Friend WithEvents CaptionValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelTemplate As DevExpress.XtraEditors.PanelControl
    Friend WithEvents CalcRow As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents CalcCol As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LblStartRow As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblStartCol As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents txtFileName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblFileName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CheckFTP As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmbFTP As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtPassword As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblPassword As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtUser As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblUser As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtUrl As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblUrl As DevExpress.XtraEditors.LabelControl
End Class
