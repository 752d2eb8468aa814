<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRAGLodgement_Upload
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
        Me.components = New System.ComponentModel.Container()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRAGLodgement_Upload))
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.dvpData = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.txtAccPolicyNo = New DevExpress.XtraEditors.TextEdit()
        Me.txtCommissionAmt = New DevExpress.XtraEditors.TextEdit()
        Me.txtClientName = New DevExpress.XtraEditors.TextEdit()
        Me.TextUploadFilename = New DevExpress.XtraEditors.TextEdit()
        Me.txtSubProductID = New DevExpress.XtraEditors.TextEdit()
        Me.txtContributionAmt = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.CmbRecordType = New FendarenControls.FendarenLookUpEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.btnBatchUploadCADI = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.btnBatchUpload = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.btnSingleEntry = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.CmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.dtpEffectiveDate = New DevExpress.XtraEditors.DateEdit()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColProductCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColRecordType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColAccPolicyNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColContributionAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColCommissionAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColClientName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColSubProductID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColEffectiveDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColDelete = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemButtonEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.BehaviorManager1 = New DevExpress.Utils.Behaviors.BehaviorManager(Me.components)
        CType(Me.dvpData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAccPolicyNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCommissionAmt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtClientName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextUploadFilename.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSubProductID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContributionAmt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.CmbRecordType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEffectiveDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEffectiveDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dvpData
        '
        '
        'txtAccPolicyNo
        '
        Me.txtAccPolicyNo.Location = New System.Drawing.Point(120, 54)
        Me.txtAccPolicyNo.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtAccPolicyNo.Name = "txtAccPolicyNo"
        Me.txtAccPolicyNo.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtAccPolicyNo.Properties.Appearance.Options.UseBackColor = True
        Me.txtAccPolicyNo.Properties.MaxLength = 500
        Me.txtAccPolicyNo.Size = New System.Drawing.Size(129, 20)
        Me.txtAccPolicyNo.TabIndex = 3
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.txtAccPolicyNo, ConditionValidationRule1)
        '
        'txtCommissionAmt
        '
        Me.txtCommissionAmt.Location = New System.Drawing.Point(120, 102)
        Me.txtCommissionAmt.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtCommissionAmt.Name = "txtCommissionAmt"
        Me.txtCommissionAmt.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtCommissionAmt.Properties.Appearance.Options.UseBackColor = True
        Me.txtCommissionAmt.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtCommissionAmt.Properties.MaskSettings.Set("mask", "n4")
        Me.txtCommissionAmt.Size = New System.Drawing.Size(129, 20)
        Me.txtCommissionAmt.TabIndex = 5
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.txtCommissionAmt, ConditionValidationRule2)
        '
        'txtClientName
        '
        Me.txtClientName.Location = New System.Drawing.Point(120, 124)
        Me.txtClientName.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtClientName.Name = "txtClientName"
        Me.txtClientName.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtClientName.Properties.Appearance.Options.UseBackColor = True
        Me.txtClientName.Size = New System.Drawing.Size(129, 20)
        Me.txtClientName.TabIndex = 6
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.txtClientName, ConditionValidationRule3)
        '
        'TextUploadFilename
        '
        Me.TextUploadFilename.Location = New System.Drawing.Point(120, 193)
        Me.TextUploadFilename.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextUploadFilename.Name = "TextUploadFilename"
        Me.TextUploadFilename.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TextUploadFilename.Properties.Appearance.Options.UseBackColor = True
        Me.TextUploadFilename.Size = New System.Drawing.Size(129, 20)
        Me.TextUploadFilename.TabIndex = 9
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.TextUploadFilename, ConditionValidationRule4)
        '
        'txtSubProductID
        '
        Me.txtSubProductID.Location = New System.Drawing.Point(120, 148)
        Me.txtSubProductID.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSubProductID.Name = "txtSubProductID"
        Me.txtSubProductID.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtSubProductID.Properties.Appearance.Options.UseBackColor = True
        Me.txtSubProductID.Size = New System.Drawing.Size(129, 20)
        Me.txtSubProductID.TabIndex = 7
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.txtSubProductID, ConditionValidationRule5)
        '
        'txtContributionAmt
        '
        Me.txtContributionAmt.Location = New System.Drawing.Point(120, 79)
        Me.txtContributionAmt.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtContributionAmt.Name = "txtContributionAmt"
        Me.txtContributionAmt.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtContributionAmt.Properties.Appearance.Options.UseBackColor = True
        Me.txtContributionAmt.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtContributionAmt.Properties.MaskSettings.Set("mask", "n4")
        Me.txtContributionAmt.Size = New System.Drawing.Size(129, 20)
        Me.txtContributionAmt.TabIndex = 4
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.txtContributionAmt, ConditionValidationRule6)
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.LabelControl9)
        Me.GroupControl2.Controls.Add(Me.txtContributionAmt)
        Me.GroupControl2.Controls.Add(Me.LabelControl8)
        Me.GroupControl2.Controls.Add(Me.CmbRecordType)
        Me.GroupControl2.Controls.Add(Me.LabelControl7)
        Me.GroupControl2.Controls.Add(Me.txtSubProductID)
        Me.GroupControl2.Controls.Add(Me.TextUploadFilename)
        Me.GroupControl2.Controls.Add(Me.LabelControl6)
        Me.GroupControl2.Controls.Add(Me.btnBatchUploadCADI)
        Me.GroupControl2.Controls.Add(Me.LabelControl1)
        Me.GroupControl2.Controls.Add(Me.txtClientName)
        Me.GroupControl2.Controls.Add(Me.btnBatchUpload)
        Me.GroupControl2.Controls.Add(Me.LabelControl5)
        Me.GroupControl2.Controls.Add(Me.LabelControl2)
        Me.GroupControl2.Controls.Add(Me.btnSingleEntry)
        Me.GroupControl2.Controls.Add(Me.txtCommissionAmt)
        Me.GroupControl2.Controls.Add(Me.txtAccPolicyNo)
        Me.GroupControl2.Controls.Add(Me.LabelControl3)
        Me.GroupControl2.Controls.Add(Me.CmbStockCode)
        Me.GroupControl2.Controls.Add(Me.LabelControl4)
        Me.GroupControl2.Controls.Add(Me.dtpEffectiveDate)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl2.Location = New System.Drawing.Point(2, 23)
        Me.GroupControl2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.ShowCaption = False
        Me.GroupControl2.Size = New System.Drawing.Size(772, 220)
        Me.GroupControl2.TabIndex = 68
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(9, 81)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(103, 13)
        Me.LabelControl9.TabIndex = 78
        Me.LabelControl9.Text = "Contribution Amount:"
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(9, 34)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(65, 13)
        Me.LabelControl8.TabIndex = 76
        Me.LabelControl8.Text = "Record Type:"
        '
        'CmbRecordType
        '
        Me.CmbRecordType.Location = New System.Drawing.Point(120, 32)
        Me.CmbRecordType.Name = "CmbRecordType"
        Me.CmbRecordType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbRecordType.Properties.Appearance.Options.UseBackColor = True
        EditorButtonImageOptions3.EnableTransparency = False
        Me.CmbRecordType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "...", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.CmbRecordType.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", "Data", 150, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", "Data", 150, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", "Data", 150, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.CmbRecordType.Properties.DropDownRows = 8
        Me.CmbRecordType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbRecordType.Properties.HotTrackItems = False
        Me.CmbRecordType.Properties.NullText = ""
        Me.CmbRecordType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbRecordType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbRecordType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbRecordType.Size = New System.Drawing.Size(129, 20)
        Me.CmbRecordType.TabIndex = 2
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(9, 150)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(55, 13)
        Me.LabelControl7.TabIndex = 74
        Me.LabelControl7.Text = "Product ID:"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(9, 193)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(88, 13)
        Me.LabelControl6.TabIndex = 71
        Me.LabelControl6.Text = "Upload Filename : "
        '
        'btnBatchUploadCADI
        '
        Me.btnBatchUploadCADI.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnBatchUploadCADI.Appearance.Options.UseTextOptions = True
        Me.btnBatchUploadCADI.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnBatchUploadCADI.ImageOptions.Image = CType(resources.GetObject("btnBatchUploadCADI.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBatchUploadCADI.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnBatchUploadCADI.Location = New System.Drawing.Point(430, 137)
        Me.btnBatchUploadCADI.Name = "btnBatchUploadCADI"
        Me.btnBatchUploadCADI.Size = New System.Drawing.Size(96, 68)
        Me.btnBatchUploadCADI.TabIndex = 10
        Me.btnBatchUploadCADI.Text = "Batch Upload (CADI format)"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(9, 127)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(64, 13)
        Me.LabelControl1.TabIndex = 69
        Me.LabelControl1.Text = "Client Name :"
        '
        'btnBatchUpload
        '
        Me.btnBatchUpload.Appearance.Options.UseTextOptions = True
        Me.btnBatchUpload.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnBatchUpload.ImageOptions.Image = CType(resources.GetObject("btnBatchUpload.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBatchUpload.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnBatchUpload.Location = New System.Drawing.Point(532, 137)
        Me.btnBatchUpload.Name = "btnBatchUpload"
        Me.btnBatchUpload.Size = New System.Drawing.Size(96, 68)
        Me.btnBatchUpload.TabIndex = 11
        Me.btnBatchUpload.Text = "Batch Upload (OP Format)"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(9, 56)
        Me.LabelControl5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(90, 13)
        Me.LabelControl5.TabIndex = 65
        Me.LabelControl5.Text = "Account/Policy No:"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(9, 105)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(99, 13)
        Me.LabelControl2.TabIndex = 67
        Me.LabelControl2.Text = "Commission Amount:"
        '
        'btnSingleEntry
        '
        Me.btnSingleEntry.ImageOptions.Image = CType(resources.GetObject("btnSingleEntry.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSingleEntry.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnSingleEntry.Location = New System.Drawing.Point(325, 139)
        Me.btnSingleEntry.Name = "btnSingleEntry"
        Me.btnSingleEntry.Size = New System.Drawing.Size(100, 68)
        Me.btnSingleEntry.TabIndex = 9
        Me.btnSingleEntry.Text = "Add Single Entry"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(9, 169)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(73, 13)
        Me.LabelControl3.TabIndex = 60
        Me.LabelControl3.Text = "Effective Date:"
        '
        'CmbStockCode
        '
        Me.CmbStockCode.Location = New System.Drawing.Point(120, 8)
        Me.CmbStockCode.Name = "CmbStockCode"
        Me.CmbStockCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbStockCode.Properties.Appearance.Options.UseBackColor = True
        EditorButtonImageOptions2.EnableTransparency = False
        Me.CmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "...", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.CmbStockCode.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", "Data", 150, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", "Data", 150, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", "Data", 150, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.CmbStockCode.Properties.DropDownRows = 8
        Me.CmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbStockCode.Properties.HotTrackItems = False
        Me.CmbStockCode.Properties.NullText = ""
        Me.CmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbStockCode.Size = New System.Drawing.Size(129, 20)
        Me.CmbStockCode.TabIndex = 1
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(9, 9)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(72, 13)
        Me.LabelControl4.TabIndex = 61
        Me.LabelControl4.Text = "Product Code :"
        '
        'dtpEffectiveDate
        '
        Me.dtpEffectiveDate.EditValue = Nothing
        Me.dtpEffectiveDate.EnterMoveNextControl = True
        Me.dtpEffectiveDate.Location = New System.Drawing.Point(120, 170)
        Me.dtpEffectiveDate.Name = "dtpEffectiveDate"
        Me.dtpEffectiveDate.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.dtpEffectiveDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpEffectiveDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpEffectiveDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpEffectiveDate.Size = New System.Drawing.Size(129, 20)
        ToolTipTitleItem1.Text = "Payment Date"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Please Select Payment Date"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.dtpEffectiveDate.SuperTip = SuperToolTip1
        Me.dtpEffectiveDate.TabIndex = 8
        '
        'GroupControl3
        '
        Me.GroupControl3.Controls.Add(Me.btnSave)
        Me.GroupControl3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupControl3.Location = New System.Drawing.Point(2, 486)
        Me.GroupControl3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.ShowCaption = False
        Me.GroupControl3.Size = New System.Drawing.Size(772, 55)
        Me.GroupControl3.TabIndex = 69
        '
        'btnSave
        '
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.ImageOptions.Image = CType(resources.GetObject("btnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(665, 2)
        Me.btnSave.LookAndFeel.SkinName = "Money Twins"
        Me.btnSave.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(105, 51)
        ToolTipTitleItem2.Text = "Save"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Save all ""Item To Add"" data into database"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.btnSave.SuperTip = SuperToolTip2
        Me.btnSave.TabIndex = 10
        Me.btnSave.Text = "&Save"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.GroupControl4)
        Me.GroupControl1.Controls.Add(Me.GroupControl3)
        Me.GroupControl1.Controls.Add(Me.GroupControl2)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(776, 543)
        Me.GroupControl1.TabIndex = 17
        Me.GroupControl1.Text = "Lodgement - Agent Commission Statement Upload"
        '
        'GroupControl4
        '
        Me.GroupControl4.AutoSize = True
        Me.GroupControl4.Controls.Add(Me.GridControl1)
        Me.GroupControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl4.Location = New System.Drawing.Point(2, 243)
        Me.GroupControl4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(772, 243)
        Me.GroupControl4.TabIndex = 70
        Me.GroupControl4.Text = "Item To Add"
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GridControl1.Location = New System.Drawing.Point(2, 23)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemButtonEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(768, 218)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColProductCode, Me.gvColRecordType, Me.gvColAccPolicyNo, Me.gvColContributionAmt, Me.gvColCommissionAmt, Me.gvColClientName, Me.gvColSubProductID, Me.gvColEffectiveDate, Me.gvColDelete})
        Me.GridView1.DetailHeight = 284
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsEditForm.PopupEditFormWidth = 686
        Me.GridView1.OptionsMenu.EnableFooterMenu = False
        Me.GridView1.OptionsView.ShowFooter = True
        '
        'gvColProductCode
        '
        Me.gvColProductCode.Caption = "Product Code"
        Me.gvColProductCode.FieldName = "ProductCode"
        Me.gvColProductCode.MinWidth = 21
        Me.gvColProductCode.Name = "gvColProductCode"
        Me.gvColProductCode.OptionsColumn.AllowEdit = False
        Me.gvColProductCode.Visible = True
        Me.gvColProductCode.VisibleIndex = 0
        Me.gvColProductCode.Width = 81
        '
        'gvColRecordType
        '
        Me.gvColRecordType.Caption = "Record Type"
        Me.gvColRecordType.FieldName = "RecordType"
        Me.gvColRecordType.MinWidth = 21
        Me.gvColRecordType.Name = "gvColRecordType"
        Me.gvColRecordType.OptionsColumn.AllowEdit = False
        Me.gvColRecordType.Visible = True
        Me.gvColRecordType.VisibleIndex = 1
        Me.gvColRecordType.Width = 81
        '
        'gvColAccPolicyNo
        '
        Me.gvColAccPolicyNo.Caption = "Account/Policy No"
        Me.gvColAccPolicyNo.FieldName = "AccPolicyNo"
        Me.gvColAccPolicyNo.MinWidth = 21
        Me.gvColAccPolicyNo.Name = "gvColAccPolicyNo"
        Me.gvColAccPolicyNo.OptionsColumn.AllowEdit = False
        Me.gvColAccPolicyNo.Visible = True
        Me.gvColAccPolicyNo.VisibleIndex = 2
        Me.gvColAccPolicyNo.Width = 81
        '
        'gvColContributionAmt
        '
        Me.gvColContributionAmt.Caption = "Contribution Amount"
        Me.gvColContributionAmt.DisplayFormat.FormatString = "n2"
        Me.gvColContributionAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColContributionAmt.FieldName = "ContributionAmount"
        Me.gvColContributionAmt.MinWidth = 21
        Me.gvColContributionAmt.Name = "gvColContributionAmt"
        Me.gvColContributionAmt.OptionsColumn.AllowEdit = False
        Me.gvColContributionAmt.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ContributionAmount", "{0:n2}")})
        Me.gvColContributionAmt.Visible = True
        Me.gvColContributionAmt.VisibleIndex = 3
        Me.gvColContributionAmt.Width = 81
        '
        'gvColCommissionAmt
        '
        Me.gvColCommissionAmt.Caption = "Commission Amount"
        Me.gvColCommissionAmt.DisplayFormat.FormatString = "n2"
        Me.gvColCommissionAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColCommissionAmt.FieldName = "CommissionAmount"
        Me.gvColCommissionAmt.MinWidth = 21
        Me.gvColCommissionAmt.Name = "gvColCommissionAmt"
        Me.gvColCommissionAmt.OptionsColumn.AllowEdit = False
        Me.gvColCommissionAmt.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "CommissionAmount", "{0:n2}")})
        Me.gvColCommissionAmt.Visible = True
        Me.gvColCommissionAmt.VisibleIndex = 4
        Me.gvColCommissionAmt.Width = 81
        '
        'gvColClientName
        '
        Me.gvColClientName.Caption = "Client Name"
        Me.gvColClientName.FieldName = "ClientName"
        Me.gvColClientName.MinWidth = 21
        Me.gvColClientName.Name = "gvColClientName"
        Me.gvColClientName.OptionsColumn.AllowEdit = False
        Me.gvColClientName.Visible = True
        Me.gvColClientName.VisibleIndex = 5
        Me.gvColClientName.Width = 81
        '
        'gvColSubProductID
        '
        Me.gvColSubProductID.Caption = "Product ID"
        Me.gvColSubProductID.FieldName = "SubProductID"
        Me.gvColSubProductID.Name = "gvColSubProductID"
        Me.gvColSubProductID.OptionsColumn.AllowEdit = False
        Me.gvColSubProductID.Visible = True
        Me.gvColSubProductID.VisibleIndex = 6
        '
        'gvColEffectiveDate
        '
        Me.gvColEffectiveDate.Caption = "EffectiveDate"
        Me.gvColEffectiveDate.DisplayFormat.FormatString = "d"
        Me.gvColEffectiveDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gvColEffectiveDate.FieldName = "EffectiveDate"
        Me.gvColEffectiveDate.MinWidth = 21
        Me.gvColEffectiveDate.Name = "gvColEffectiveDate"
        Me.gvColEffectiveDate.OptionsColumn.AllowEdit = False
        Me.gvColEffectiveDate.Visible = True
        Me.gvColEffectiveDate.VisibleIndex = 7
        Me.gvColEffectiveDate.Width = 81
        '
        'gvColDelete
        '
        Me.gvColDelete.Caption = "Delete"
        Me.gvColDelete.ColumnEdit = Me.RepositoryItemButtonEdit1
        Me.gvColDelete.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.gvColDelete.MinWidth = 17
        Me.gvColDelete.Name = "gvColDelete"
        Me.gvColDelete.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
        Me.gvColDelete.Visible = True
        Me.gvColDelete.VisibleIndex = 8
        Me.gvColDelete.Width = 81
        '
        'RepositoryItemButtonEdit1
        '
        Me.RepositoryItemButtonEdit1.AutoHeight = False
        EditorButtonImageOptions1.Image = CType(resources.GetObject("EditorButtonImageOptions3.Image"), System.Drawing.Image)
        Me.RepositoryItemButtonEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", 13, True, True, True, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.RepositoryItemButtonEdit1.Name = "RepositoryItemButtonEdit1"
        Me.RepositoryItemButtonEdit1.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'FormRAGLodgement_Upload
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(776, 543)
        Me.Controls.Add(Me.GroupControl1)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "FormRAGLodgement_Upload"
        Me.Text = "Lodgement - Agent Commission Statement Upload"
        CType(Me.dvpData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAccPolicyNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCommissionAmt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtClientName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextUploadFilename.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSubProductID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContributionAmt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.CmbRecordType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEffectiveDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEffectiveDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dvpData As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnBatchUpload As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnSingleEntry As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtCommissionAmt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAccPolicyNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbStockCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpEffectiveDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtClientName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents gvColProductCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColAccPolicyNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColCommissionAmt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColClientName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColEffectiveDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColDelete As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemButtonEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents BehaviorManager1 As DevExpress.Utils.Behaviors.BehaviorManager
    Friend WithEvents btnBatchUploadCADI As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TextUploadFilename As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gvColSubProductID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtSubProductID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gvColContributionAmt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColRecordType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbRecordType As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtContributionAmt As DevExpress.XtraEditors.TextEdit
End Class
