<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRPAccountMov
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRPAccountMov))
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition2 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition3 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition4 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition5 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Me.StartBal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TotDebit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TotCredit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TotMov = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.EndBal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcAccMovement = New DevExpress.XtraEditors.GroupControl()
        Me.lblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.lblEndDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblStartDate = New DevExpress.XtraEditors.LabelControl()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.dtpEndDate = New DevExpress.XtraEditors.DateEdit()
        Me.dtpStartdate = New DevExpress.XtraEditors.DateEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExport = New DevExpress.XtraEditors.SimpleButton()
        Me.btnView = New DevExpress.XtraEditors.SimpleButton()
        Me.gcAccMov = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GLCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ShortGL = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.AssetCodeDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GLDescriptionMov = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.qRptGrp1ID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SaveFile = New System.Windows.Forms.SaveFileDialog()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.gcFilter = New DevExpress.XtraEditors.GroupControl()
        Me.CmbReportingGrp1 = New FendarenControls.FendarenLookUpEdit()
        Me.lblReportingGrp1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblSelection = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        CType(Me.gcAccMovement, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcAccMovement.SuspendLayout()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpStartdate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpStartdate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.gcAccMov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.gcFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcFilter.SuspendLayout()
        CType(Me.CmbReportingGrp1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        Me.SuspendLayout()
        '
        'StartBal
        '
        Me.StartBal.Caption = "StartBal"
        Me.StartBal.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.StartBal.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.StartBal.FieldName = "StartBal"
        Me.StartBal.Name = "StartBal"
        Me.StartBal.Visible = True
        Me.StartBal.VisibleIndex = 4
        '
        'TotDebit
        '
        Me.TotDebit.Caption = "TotDebit"
        Me.TotDebit.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.TotDebit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.TotDebit.FieldName = "TotDebit"
        Me.TotDebit.Name = "TotDebit"
        Me.TotDebit.Visible = True
        Me.TotDebit.VisibleIndex = 5
        '
        'TotCredit
        '
        Me.TotCredit.Caption = "TotCredit"
        Me.TotCredit.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.TotCredit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.TotCredit.FieldName = "TotCredit"
        Me.TotCredit.Name = "TotCredit"
        Me.TotCredit.Visible = True
        Me.TotCredit.VisibleIndex = 6
        '
        'TotMov
        '
        Me.TotMov.Caption = "TotMov"
        Me.TotMov.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.TotMov.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.TotMov.FieldName = "TotMov"
        Me.TotMov.Name = "TotMov"
        Me.TotMov.Visible = True
        Me.TotMov.VisibleIndex = 7
        '
        'EndBal
        '
        Me.EndBal.Caption = "EndBal"
        Me.EndBal.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.EndBal.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.EndBal.FieldName = "EndBal"
        Me.EndBal.Name = "EndBal"
        Me.EndBal.Visible = True
        Me.EndBal.VisibleIndex = 8
        '
        'gcAccMovement
        '
        Me.gcAccMovement.Controls.Add(Me.lblFundCode)
        Me.gcAccMovement.Controls.Add(Me.lblEndDate)
        Me.gcAccMovement.Controls.Add(Me.lblStartDate)
        Me.gcAccMovement.Controls.Add(Me.cmbFundCode)
        Me.gcAccMovement.Controls.Add(Me.dtpEndDate)
        Me.gcAccMovement.Controls.Add(Me.dtpStartdate)
        Me.gcAccMovement.Dock = System.Windows.Forms.DockStyle.Left
        Me.gcAccMovement.Location = New System.Drawing.Point(2, 2)
        Me.gcAccMovement.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcAccMovement.Name = "gcAccMovement"
        Me.gcAccMovement.Size = New System.Drawing.Size(394, 144)
        Me.gcAccMovement.TabIndex = 38
        Me.gcAccMovement.Text = "gcAccMovement"
        '
        'lblFundCode
        '
        Me.lblFundCode.Location = New System.Drawing.Point(40, 103)
        Me.lblFundCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblFundCode.Name = "lblFundCode"
        Me.lblFundCode.Size = New System.Drawing.Size(70, 16)
        Me.lblFundCode.TabIndex = 30
        Me.lblFundCode.Text = "lblFundCode"
        '
        'lblEndDate
        '
        Me.lblEndDate.Location = New System.Drawing.Point(40, 71)
        Me.lblEndDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblEndDate.Name = "lblEndDate"
        Me.lblEndDate.Size = New System.Drawing.Size(60, 16)
        Me.lblEndDate.TabIndex = 29
        Me.lblEndDate.Text = "lblEndDate"
        '
        'lblStartDate
        '
        Me.lblStartDate.Location = New System.Drawing.Point(40, 39)
        Me.lblStartDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblStartDate.Name = "lblStartDate"
        Me.lblStartDate.Size = New System.Drawing.Size(67, 16)
        Me.lblStartDate.TabIndex = 28
        Me.lblStartDate.Text = "lblStartDate"
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(151, 100)
        Me.cmbFundCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFundCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(175, 22)
        Me.cmbFundCode.TabIndex = 3
        '
        'dtpEndDate
        '
        Me.dtpEndDate.EditValue = Nothing
        Me.dtpEndDate.Location = New System.Drawing.Point(151, 68)
        Me.dtpEndDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpEndDate.Name = "dtpEndDate"
        Me.dtpEndDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpEndDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpEndDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpEndDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpEndDate.Size = New System.Drawing.Size(175, 22)
        Me.dtpEndDate.TabIndex = 2
        '
        'dtpStartdate
        '
        Me.dtpStartdate.EditValue = Nothing
        Me.dtpStartdate.Location = New System.Drawing.Point(151, 36)
        Me.dtpStartdate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpStartdate.Name = "dtpStartdate"
        Me.dtpStartdate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpStartdate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpStartdate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpStartdate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpStartdate.Size = New System.Drawing.Size(175, 22)
        Me.dtpStartdate.TabIndex = 1
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.PanelControl2)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl1.Location = New System.Drawing.Point(498, 28)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(359, 114)
        Me.PanelControl1.TabIndex = 32
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.btnPrint)
        Me.PanelControl2.Controls.Add(Me.btnExport)
        Me.PanelControl2.Controls.Add(Me.btnView)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 45)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(359, 69)
        Me.PanelControl2.TabIndex = 33
        '
        'btnPrint
        '
        Me.btnPrint.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnPrint.ImageOptions.Image = CType(resources.GetObject("btnPrint.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPrint.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnPrint.Location = New System.Drawing.Point(117, 0)
        Me.btnPrint.Margin = New System.Windows.Forms.Padding(2)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(124, 69)
        Me.btnPrint.TabIndex = 6
        Me.btnPrint.Text = "btnPrint"
        '
        'btnExport
        '
        Me.btnExport.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnExport.ImageOptions.Image = CType(resources.GetObject("btnExport.ImageOptions.Image"), System.Drawing.Image)
        Me.btnExport.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnExport.Location = New System.Drawing.Point(241, 0)
        Me.btnExport.Margin = New System.Windows.Forms.Padding(2)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(118, 69)
        Me.btnExport.TabIndex = 7
        Me.btnExport.Text = "btnExport"
        '
        'btnView
        '
        Me.btnView.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnView.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnView.ImageOptions.Image = CType(resources.GetObject("btnView.ImageOptions.Image"), System.Drawing.Image)
        Me.btnView.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnView.Location = New System.Drawing.Point(0, 0)
        Me.btnView.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnView.Name = "btnView"
        Me.btnView.Size = New System.Drawing.Size(117, 69)
        Me.btnView.TabIndex = 5
        Me.btnView.Text = "btnView"
        '
        'gcAccMov
        '
        Me.gcAccMov.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'gcAccMov.EmbeddedNavigator
        '
        Me.gcAccMov.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcAccMov.Location = New System.Drawing.Point(2, 2)
        Me.gcAccMov.MainView = Me.GridView1
        Me.gcAccMov.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcAccMov.Name = "gcAccMov"
        Me.gcAccMov.Size = New System.Drawing.Size(1253, 586)
        Me.gcAccMov.TabIndex = 39
        Me.gcAccMov.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GLCode, Me.ShortGL, Me.AssetCodeDescription, Me.GLDescriptionMov, Me.StartBal, Me.TotDebit, Me.TotCredit, Me.TotMov, Me.EndBal, Me.qRptGrp1ID})
        StyleFormatCondition1.Appearance.ForeColor = System.Drawing.Color.DarkRed
        StyleFormatCondition1.Appearance.Options.UseForeColor = True
        StyleFormatCondition1.Column = Me.StartBal
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Less
        StyleFormatCondition1.Value1 = New Decimal(New Integer() {0, 0, 0, 0})
        StyleFormatCondition2.Appearance.ForeColor = System.Drawing.Color.DarkRed
        StyleFormatCondition2.Appearance.Options.UseForeColor = True
        StyleFormatCondition2.Column = Me.TotDebit
        StyleFormatCondition2.Condition = DevExpress.XtraGrid.FormatConditionEnum.Less
        StyleFormatCondition2.Value1 = New Decimal(New Integer() {0, 0, 0, 0})
        StyleFormatCondition3.Appearance.ForeColor = System.Drawing.Color.DarkRed
        StyleFormatCondition3.Appearance.Options.UseForeColor = True
        StyleFormatCondition3.Column = Me.TotCredit
        StyleFormatCondition3.Condition = DevExpress.XtraGrid.FormatConditionEnum.Less
        StyleFormatCondition3.Value1 = New Decimal(New Integer() {0, 0, 0, 0})
        StyleFormatCondition4.Appearance.ForeColor = System.Drawing.Color.DarkRed
        StyleFormatCondition4.Appearance.Options.UseForeColor = True
        StyleFormatCondition4.Column = Me.TotMov
        StyleFormatCondition4.Condition = DevExpress.XtraGrid.FormatConditionEnum.Less
        StyleFormatCondition4.Value1 = New Decimal(New Integer() {0, 0, 0, 0})
        StyleFormatCondition5.Appearance.ForeColor = System.Drawing.Color.DarkRed
        StyleFormatCondition5.Appearance.Options.UseForeColor = True
        StyleFormatCondition5.Column = Me.EndBal
        StyleFormatCondition5.Condition = DevExpress.XtraGrid.FormatConditionEnum.Less
        StyleFormatCondition5.Value1 = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GridView1.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1, StyleFormatCondition2, StyleFormatCondition3, StyleFormatCondition4, StyleFormatCondition5})
        Me.GridView1.GridControl = Me.gcAccMov
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'GLCode
        '
        Me.GLCode.Caption = "GLCode"
        Me.GLCode.FieldName = "GLCode"
        Me.GLCode.Name = "GLCode"
        Me.GLCode.Visible = True
        Me.GLCode.VisibleIndex = 0
        '
        'ShortGL
        '
        Me.ShortGL.Caption = "Short GL"
        Me.ShortGL.FieldName = "ShortGL"
        Me.ShortGL.Name = "ShortGL"
        Me.ShortGL.OptionsColumn.AllowEdit = False
        Me.ShortGL.Visible = True
        Me.ShortGL.VisibleIndex = 1
        '
        'AssetCodeDescription
        '
        Me.AssetCodeDescription.Caption = "AssetCodeDescription"
        Me.AssetCodeDescription.FieldName = "AssetCodeDescription"
        Me.AssetCodeDescription.Name = "AssetCodeDescription"
        Me.AssetCodeDescription.Visible = True
        Me.AssetCodeDescription.VisibleIndex = 2
        '
        'GLDescriptionMov
        '
        Me.GLDescriptionMov.Caption = "GLDescriptionMov"
        Me.GLDescriptionMov.FieldName = "GLDescription"
        Me.GLDescriptionMov.Name = "GLDescriptionMov"
        Me.GLDescriptionMov.Visible = True
        Me.GLDescriptionMov.VisibleIndex = 3
        '
        'qRptGrp1ID
        '
        Me.qRptGrp1ID.Caption = "qRptGrp1ID"
        Me.qRptGrp1ID.FieldName = "qRptGrp1ID"
        Me.qRptGrp1ID.Name = "qRptGrp1ID"
        '
        'SaveFile
        '
        Me.SaveFile.DefaultExt = "xls"
        Me.SaveFile.FileName = "AccountMovement"
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.gcFilter)
        Me.PanelControl3.Controls.Add(Me.gcAccMovement)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1257, 148)
        Me.PanelControl3.TabIndex = 40
        '
        'gcFilter
        '
        Me.gcFilter.Controls.Add(Me.PanelControl1)
        Me.gcFilter.Controls.Add(Me.CmbReportingGrp1)
        Me.gcFilter.Controls.Add(Me.lblReportingGrp1)
        Me.gcFilter.Controls.Add(Me.lblSelection)
        Me.gcFilter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcFilter.Location = New System.Drawing.Point(396, 2)
        Me.gcFilter.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcFilter.Name = "gcFilter"
        Me.gcFilter.Size = New System.Drawing.Size(859, 144)
        Me.gcFilter.TabIndex = 43
        Me.gcFilter.Text = "gcFilter"
        '
        'CmbReportingGrp1
        '
        Me.CmbReportingGrp1.Location = New System.Drawing.Point(197, 36)
        Me.CmbReportingGrp1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbReportingGrp1.Name = "CmbReportingGrp1"
        Me.CmbReportingGrp1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CmbReportingGrp1.Properties.DropDownRows = 8
        Me.CmbReportingGrp1.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbReportingGrp1.Properties.HotTrackItems = False
        Me.CmbReportingGrp1.Properties.NullText = ""
        Me.CmbReportingGrp1.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbReportingGrp1.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbReportingGrp1.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbReportingGrp1.Size = New System.Drawing.Size(177, 22)
        Me.CmbReportingGrp1.TabIndex = 4
        '
        'lblReportingGrp1
        '
        Me.lblReportingGrp1.Location = New System.Drawing.Point(20, 39)
        Me.lblReportingGrp1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblReportingGrp1.Name = "lblReportingGrp1"
        Me.lblReportingGrp1.Size = New System.Drawing.Size(95, 16)
        Me.lblReportingGrp1.TabIndex = 26
        Me.lblReportingGrp1.Text = "lblReportingGrp1"
        '
        'lblSelection
        '
        Me.lblSelection.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblSelection.Appearance.ForeColor = System.Drawing.Color.Maroon
        Me.lblSelection.Appearance.Options.UseFont = True
        Me.lblSelection.Appearance.Options.UseForeColor = True
        Me.lblSelection.Location = New System.Drawing.Point(233, 39)
        Me.lblSelection.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblSelection.Name = "lblSelection"
        Me.lblSelection.Size = New System.Drawing.Size(0, 17)
        Me.lblSelection.TabIndex = 23
        '
        'PanelControl4
        '
        Me.PanelControl4.Controls.Add(Me.gcAccMov)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl4.Location = New System.Drawing.Point(0, 148)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(1257, 590)
        Me.PanelControl4.TabIndex = 41
        '
        'UcRPAccountMov
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PanelControl4)
        Me.Controls.Add(Me.PanelControl3)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "UcRPAccountMov"
        Me.Size = New System.Drawing.Size(1257, 738)
        CType(Me.gcAccMovement, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcAccMovement.ResumeLayout(False)
        Me.gcAccMovement.PerformLayout()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEndDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpStartdate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpStartdate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.gcAccMov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.gcFilter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcFilter.ResumeLayout(False)
        Me.gcFilter.PerformLayout()
        CType(Me.CmbReportingGrp1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents gcAccMovement As DevExpress.XtraEditors.GroupControl
    Friend WithEvents cmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents dtpEndDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtpStartdate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblEndDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblStartDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnView As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gcAccMov As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GLCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents StartBal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TotDebit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TotCredit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TotMov As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents EndBal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GLDescriptionMov As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnExport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SaveFile As System.Windows.Forms.SaveFileDialog
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ShortGL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents gcFilter As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CmbReportingGrp1 As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblReportingGrp1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSelection As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents qRptGrp1ID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents AssetCodeDescription As DevExpress.XtraGrid.Columns.GridColumn
End Class
