<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class UcRPDevOptionEvent
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition2 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition3 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.grpOptionEvent = New DevExpress.XtraEditors.GroupControl()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.gcIRSFixing = New DevExpress.XtraGrid.GridControl()
        Me.gvIRSFixing = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccMasterID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccEventDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccEventType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccPayment = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSecurityToDeliver = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CalcRate = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.CalcAmount = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.lblEventType = New DevExpress.XtraEditors.LabelControl()
        Me.DateEdit1 = New DevExpress.XtraEditors.DateEdit()
        Me.lblEventDate = New DevExpress.XtraEditors.LabelControl()
        Me.FendarenLookUpEdit1 = New FendarenControls.FendarenLookUpEdit()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.lblPayment = New DevExpress.XtraEditors.LabelControl()
        Me.btnList = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblSecurityToDeliver = New DevExpress.XtraEditors.LabelControl()
        Me.dtpNCD = New DevExpress.XtraEditors.DateEdit()
        Me.btnClear = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblMasterID = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.chkAutoSettle = New DevExpress.XtraEditors.CheckEdit()
        Me.btnFix = New DevExpress.XtraEditors.SimpleButton()
        Me.lblFixDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpFixDate = New DevExpress.XtraEditors.DateEdit()
        CType(Me.grpOptionEvent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpOptionEvent.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.gcIRSFixing, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvIRSFixing, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.DateEdit1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FendarenLookUpEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpNCD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpNCD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.chkAutoSettle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFixDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFixDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpOptionEvent
        '
        Me.grpOptionEvent.Controls.Add(Me.PanelControl4)
        Me.grpOptionEvent.Controls.Add(Me.PanelControl1)
        Me.grpOptionEvent.Controls.Add(Me.PanelControl2)
        Me.grpOptionEvent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpOptionEvent.Location = New System.Drawing.Point(0, 0)
        Me.grpOptionEvent.Name = "grpOptionEvent"
        Me.grpOptionEvent.Size = New System.Drawing.Size(932, 500)
        Me.grpOptionEvent.TabIndex = 1
        Me.grpOptionEvent.Text = "grpOptionEvent"
        '
        'PanelControl4
        '
        Me.PanelControl4.Controls.Add(Me.gcIRSFixing)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl4.Location = New System.Drawing.Point(2, 168)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(928, 266)
        Me.PanelControl4.TabIndex = 3
        '
        'gcIRSFixing
        '
        Me.gcIRSFixing.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcIRSFixing.Location = New System.Drawing.Point(2, 2)
        Me.gcIRSFixing.MainView = Me.gvIRSFixing
        Me.gcIRSFixing.Name = "gcIRSFixing"
        Me.gcIRSFixing.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.CalcRate, Me.CalcAmount})
        Me.gcIRSFixing.Size = New System.Drawing.Size(924, 262)
        Me.gcIRSFixing.TabIndex = 0
        Me.gcIRSFixing.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvIRSFixing})
        '
        'gvIRSFixing
        '
        Me.gvIRSFixing.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccMasterID, Me.gccEventDate, Me.gccEventType, Me.gccPayment, Me.gccSecurityToDeliver})
        StyleFormatCondition1.Appearance.ForeColor = System.Drawing.Color.Red
        StyleFormatCondition1.Appearance.Options.UseForeColor = True
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Less
        StyleFormatCondition1.Value1 = 0.0R
        StyleFormatCondition2.Appearance.ForeColor = System.Drawing.Color.Red
        StyleFormatCondition2.Appearance.Options.UseForeColor = True
        StyleFormatCondition2.Condition = DevExpress.XtraGrid.FormatConditionEnum.Less
        StyleFormatCondition2.Value1 = 0.0R
        StyleFormatCondition3.Appearance.BackColor = System.Drawing.Color.Lime
        StyleFormatCondition3.Appearance.Options.UseBackColor = True
        StyleFormatCondition3.ApplyToRow = True
        StyleFormatCondition3.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition3.Value1 = "Fixed"
        Me.gvIRSFixing.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1, StyleFormatCondition2, StyleFormatCondition3})
        Me.gvIRSFixing.GridControl = Me.gcIRSFixing
        Me.gvIRSFixing.Name = "gvIRSFixing"
        Me.gvIRSFixing.OptionsCustomization.AllowGroup = False
        Me.gvIRSFixing.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvIRSFixing.OptionsView.ColumnAutoWidth = False
        Me.gvIRSFixing.OptionsView.ShowGroupPanel = False
        '
        'gccMasterID
        '
        Me.gccMasterID.Caption = "gccMasterID"
        Me.gccMasterID.FieldName = "qMasterID"
        Me.gccMasterID.Name = "gccMasterID"
        Me.gccMasterID.OptionsColumn.AllowEdit = False
        Me.gccMasterID.OptionsColumn.ReadOnly = True
        Me.gccMasterID.Visible = True
        Me.gccMasterID.VisibleIndex = 0
        '
        'gccEventDate
        '
        Me.gccEventDate.Caption = "gccEventDate"
        Me.gccEventDate.FieldName = "EventDate"
        Me.gccEventDate.Name = "gccEventDate"
        Me.gccEventDate.Visible = True
        Me.gccEventDate.VisibleIndex = 1
        '
        'gccEventType
        '
        Me.gccEventType.Caption = "gccEventType"
        Me.gccEventType.FieldName = "EventType"
        Me.gccEventType.Name = "gccEventType"
        Me.gccEventType.Visible = True
        Me.gccEventType.VisibleIndex = 2
        '
        'gccPayment
        '
        Me.gccPayment.Caption = "gccPayment"
        Me.gccPayment.FieldName = "Payment"
        Me.gccPayment.Name = "gccPayment"
        Me.gccPayment.Visible = True
        Me.gccPayment.VisibleIndex = 3
        '
        'gccSecurityToDeliver
        '
        Me.gccSecurityToDeliver.Caption = "gccSecurityToDeliver"
        Me.gccSecurityToDeliver.FieldName = "SecurityToDeliver"
        Me.gccSecurityToDeliver.Name = "gccSecurityToDeliver"
        Me.gccSecurityToDeliver.Visible = True
        Me.gccSecurityToDeliver.VisibleIndex = 4
        '
        'CalcRate
        '
        Me.CalcRate.AutoHeight = False
        Me.CalcRate.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcRate.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;0.00%"
        Me.CalcRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcRate.Mask.EditMask = "p"
        Me.CalcRate.Name = "CalcRate"
        '
        'CalcAmount
        '
        Me.CalcAmount.AutoHeight = False
        Me.CalcAmount.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcAmount.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.CalcAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcAmount.Mask.EditMask = "n"
        Me.CalcAmount.Name = "CalcAmount"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.lblEventType)
        Me.PanelControl1.Controls.Add(Me.DateEdit1)
        Me.PanelControl1.Controls.Add(Me.lblEventDate)
        Me.PanelControl1.Controls.Add(Me.FendarenLookUpEdit1)
        Me.PanelControl1.Controls.Add(Me.PanelControl3)
        Me.PanelControl1.Controls.Add(Me.cmbFundCode)
        Me.PanelControl1.Controls.Add(Me.lblMasterID)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(2, 20)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(928, 148)
        Me.PanelControl1.TabIndex = 1
        '
        'lblEventType
        '
        Me.lblEventType.Location = New System.Drawing.Point(17, 69)
        Me.lblEventType.Name = "lblEventType"
        Me.lblEventType.Size = New System.Drawing.Size(62, 13)
        Me.lblEventType.TabIndex = 195
        Me.lblEventType.Text = "lblEventType"
        '
        'DateEdit1
        '
        Me.DateEdit1.EditValue = Nothing
        Me.DateEdit1.EnterMoveNextControl = True
        Me.DateEdit1.Location = New System.Drawing.Point(115, 40)
        Me.DateEdit1.Name = "DateEdit1"
        Me.DateEdit1.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DateEdit1.Properties.Appearance.Options.UseBackColor = True
        Me.DateEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit1.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateEdit1.Size = New System.Drawing.Size(150, 20)
        Me.DateEdit1.TabIndex = 194
        '
        'lblEventDate
        '
        Me.lblEventDate.Location = New System.Drawing.Point(17, 43)
        Me.lblEventDate.Name = "lblEventDate"
        Me.lblEventDate.Size = New System.Drawing.Size(61, 13)
        Me.lblEventDate.TabIndex = 193
        Me.lblEventDate.Text = "lblEventDate"
        '
        'FendarenLookUpEdit1
        '
        Me.FendarenLookUpEdit1.Location = New System.Drawing.Point(115, 66)
        Me.FendarenLookUpEdit1.Name = "FendarenLookUpEdit1"
        Me.FendarenLookUpEdit1.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.FendarenLookUpEdit1.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem1.Text = "Fund Code"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Click to view Fund Code." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.FendarenLookUpEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, SuperToolTip1, True)})
        Me.FendarenLookUpEdit1.Properties.DropDownRows = 8
        Me.FendarenLookUpEdit1.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.FendarenLookUpEdit1.Properties.HotTrackItems = False
        Me.FendarenLookUpEdit1.Properties.NullText = ""
        Me.FendarenLookUpEdit1.Properties.PopupWidth = 350
        Me.FendarenLookUpEdit1.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.FendarenLookUpEdit1.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.FendarenLookUpEdit1.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.FendarenLookUpEdit1.Size = New System.Drawing.Size(150, 20)
        Me.FendarenLookUpEdit1.TabIndex = 192
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.lblPayment)
        Me.PanelControl3.Controls.Add(Me.btnList)
        Me.PanelControl3.Controls.Add(Me.cmbStockCode)
        Me.PanelControl3.Controls.Add(Me.lblSecurityToDeliver)
        Me.PanelControl3.Controls.Add(Me.dtpNCD)
        Me.PanelControl3.Controls.Add(Me.btnClear)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl3.Location = New System.Drawing.Point(2, 88)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(924, 58)
        Me.PanelControl3.TabIndex = 191
        '
        'lblPayment
        '
        Me.lblPayment.Location = New System.Drawing.Point(15, 6)
        Me.lblPayment.Name = "lblPayment"
        Me.lblPayment.Size = New System.Drawing.Size(52, 13)
        Me.lblPayment.TabIndex = 185
        Me.lblPayment.Text = "lblPayment"
        '
        'btnList
        '
        Me.btnList.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnList.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnList.Image = My.Resources.Resources.Fendaren_Search
        Me.btnList.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnList.Location = New System.Drawing.Point(740, 0)
        Me.btnList.Name = "btnList"
        Me.btnList.Size = New System.Drawing.Size(90, 58)
        Me.btnList.TabIndex = 3
        Me.btnList.Text = "btnList"
        '
        'cmbStockCode
        '
        Me.cmbStockCode.Location = New System.Drawing.Point(113, 29)
        Me.cmbStockCode.Name = "cmbStockCode"
        Me.cmbStockCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbStockCode.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem2.Text = "Fund Code"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Click to view Fund Code." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.cmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, "", Nothing, SuperToolTip2, True)})
        Me.cmbStockCode.Properties.DropDownRows = 8
        Me.cmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbStockCode.Properties.HotTrackItems = False
        Me.cmbStockCode.Properties.NullText = ""
        Me.cmbStockCode.Properties.PopupWidth = 350
        Me.cmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.cmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbStockCode.Size = New System.Drawing.Size(150, 20)
        Me.cmbStockCode.TabIndex = 1
        '
        'lblSecurityToDeliver
        '
        Me.lblSecurityToDeliver.Location = New System.Drawing.Point(15, 36)
        Me.lblSecurityToDeliver.Name = "lblSecurityToDeliver"
        Me.lblSecurityToDeliver.Size = New System.Drawing.Size(100, 13)
        Me.lblSecurityToDeliver.TabIndex = 190
        Me.lblSecurityToDeliver.Text = "lblSecurity To Deliver"
        '
        'dtpNCD
        '
        Me.dtpNCD.EditValue = Nothing
        Me.dtpNCD.EnterMoveNextControl = True
        Me.dtpNCD.Location = New System.Drawing.Point(113, 3)
        Me.dtpNCD.Name = "dtpNCD"
        Me.dtpNCD.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpNCD.Properties.Appearance.Options.UseBackColor = True
        Me.dtpNCD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpNCD.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpNCD.Size = New System.Drawing.Size(150, 20)
        Me.dtpNCD.TabIndex = 2
        '
        'btnClear
        '
        Me.btnClear.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnClear.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnClear.Image = My.Resources.Resources.Fendaren_Clear
        Me.btnClear.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnClear.Location = New System.Drawing.Point(830, 0)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(94, 58)
        Me.btnClear.TabIndex = 4
        Me.btnClear.Text = "btnClear"
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(115, 14)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFundCode.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem3.Text = "Fund Code"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Click to view Fund Code." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject3, "", Nothing, SuperToolTip3, True)})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.PopupWidth = 350
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(150, 20)
        Me.cmbFundCode.TabIndex = 0
        '
        'lblMasterID
        '
        Me.lblMasterID.Location = New System.Drawing.Point(17, 17)
        Me.lblMasterID.Name = "lblMasterID"
        Me.lblMasterID.Size = New System.Drawing.Size(54, 13)
        Me.lblMasterID.TabIndex = 181
        Me.lblMasterID.Text = "lblMasterID"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.chkAutoSettle)
        Me.PanelControl2.Controls.Add(Me.btnFix)
        Me.PanelControl2.Controls.Add(Me.lblFixDate)
        Me.PanelControl2.Controls.Add(Me.dtpFixDate)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(2, 434)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(928, 64)
        Me.PanelControl2.TabIndex = 2
        '
        'chkAutoSettle
        '
        Me.chkAutoSettle.Location = New System.Drawing.Point(101, 34)
        Me.chkAutoSettle.Name = "chkAutoSettle"
        Me.chkAutoSettle.Properties.Caption = "chkAutoSettle"
        Me.chkAutoSettle.Size = New System.Drawing.Size(152, 19)
        Me.chkAutoSettle.TabIndex = 6
        '
        'btnFix
        '
        Me.btnFix.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnFix.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnFix.Image = My.Resources.Resources.Generate
        Me.btnFix.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnFix.Location = New System.Drawing.Point(826, 2)
        Me.btnFix.Name = "btnFix"
        Me.btnFix.Size = New System.Drawing.Size(100, 60)
        Me.btnFix.TabIndex = 7
        Me.btnFix.Text = "btnFix"
        '
        'lblFixDate
        '
        Me.lblFixDate.Location = New System.Drawing.Point(5, 11)
        Me.lblFixDate.Name = "lblFixDate"
        Me.lblFixDate.Size = New System.Drawing.Size(47, 13)
        Me.lblFixDate.TabIndex = 183
        Me.lblFixDate.Text = "lblFixDate"
        '
        'dtpFixDate
        '
        Me.dtpFixDate.EditValue = Nothing
        Me.dtpFixDate.Location = New System.Drawing.Point(103, 8)
        Me.dtpFixDate.Name = "dtpFixDate"
        Me.dtpFixDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpFixDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpFixDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFixDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpFixDate.Size = New System.Drawing.Size(150, 20)
        Me.dtpFixDate.TabIndex = 5
        '
        'UcRPDevOptionEvent
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grpOptionEvent)
        Me.Name = "UcRPDevOptionEvent"
        Me.Size = New System.Drawing.Size(932, 500)
        CType(Me.grpOptionEvent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpOptionEvent.ResumeLayout(False)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.gcIRSFixing, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvIRSFixing, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.DateEdit1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FendarenLookUpEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpNCD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpNCD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.chkAutoSettle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFixDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFixDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grpOptionEvent As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents gcIRSFixing As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvIRSFixing As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gccMasterID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CalcRate As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents CalcAmount As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblPayment As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnList As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbStockCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblSecurityToDeliver As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpNCD As DevExpress.XtraEditors.DateEdit
    Friend WithEvents btnClear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblMasterID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents chkAutoSettle As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnFix As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblFixDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpFixDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblEventType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateEdit1 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblEventDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FendarenLookUpEdit1 As FendarenControls.FendarenLookUpEdit
    Friend WithEvents gccEventDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccEventType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccPayment As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccSecurityToDeliver As DevExpress.XtraGrid.Columns.GridColumn
End Class
