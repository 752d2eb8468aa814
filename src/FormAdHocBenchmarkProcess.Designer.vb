<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormAdHocBenchmarkProcess
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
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
        components = New ComponentModel.Container()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        btnBatchUpload = New DevExpress.XtraEditors.SimpleButton()
        btnNormalEntry = New DevExpress.XtraEditors.SimpleButton()
        btnExport = New DevExpress.XtraEditors.SimpleButton()
        btnGenerate = New DevExpress.XtraEditors.SimpleButton()
        btnSave = New DevExpress.XtraEditors.SimpleButton()
        rgBMType = New DevExpress.XtraEditors.RadioGroup()
        lblBenchmark = New DevExpress.XtraEditors.LabelControl()
        lblStartDate = New DevExpress.XtraEditors.LabelControl()
        lblEndDate = New DevExpress.XtraEditors.LabelControl()
        dtpStartDate = New DevExpress.XtraEditors.DateEdit()
        dtpEndDate = New DevExpress.XtraEditors.DateEdit()
        PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        grpView = New DevExpress.XtraEditors.GroupControl()
        gcIndex = New DevExpress.XtraGrid.GridControl()
        gvIndex = New DevExpress.XtraGrid.Views.Grid.GridView()
        calcRate = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        dtpValDate = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        calcNo = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        grpFilter = New DevExpress.XtraEditors.GroupControl()
        grpBMType = New DevExpress.XtraEditors.GroupControl()
        btnSearch = New DevExpress.XtraEditors.SimpleButton()
        btnReset = New DevExpress.XtraEditors.SimpleButton()
        cmbBenchmark = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        dvpIndex = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(components)
        CType(rgBMType.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(dtpStartDate.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).BeginInit()
        CType(dtpStartDate.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(dtpEndDate.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).BeginInit()
        CType(dtpEndDate.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(PanelControl2, ComponentModel.ISupportInitialize).BeginInit()
        PanelControl2.SuspendLayout()
        CType(grpView, ComponentModel.ISupportInitialize).BeginInit()
        grpView.SuspendLayout()
        CType(gcIndex, ComponentModel.ISupportInitialize).BeginInit()
        CType(gvIndex, ComponentModel.ISupportInitialize).BeginInit()
        CType(calcRate, ComponentModel.ISupportInitialize).BeginInit()
        CType(dtpValDate, ComponentModel.ISupportInitialize).BeginInit()
        CType(dtpValDate.CalendarTimeProperties, ComponentModel.ISupportInitialize).BeginInit()
        CType(calcNo, ComponentModel.ISupportInitialize).BeginInit()
        CType(grpFilter, ComponentModel.ISupportInitialize).BeginInit()
        grpFilter.SuspendLayout()
        CType(grpBMType, ComponentModel.ISupportInitialize).BeginInit()
        grpBMType.SuspendLayout()
        CType(cmbBenchmark.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(dvpIndex, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' btnBatchUpload
        ' 
        btnBatchUpload.Image = My.Resources.Resources.Fendaren_Upload
        btnBatchUpload.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        btnBatchUpload.Location = New Point(119, 85)
        btnBatchUpload.Name = "btnBatchUpload"
        btnBatchUpload.Size = New Size(90, 61)
        btnBatchUpload.TabIndex = 3
        btnBatchUpload.Text = "btnBatchUpload"
        ' 
        ' btnNormalEntry
        ' 
        btnNormalEntry.Image = My.Resources.Resources.Fendaren_New
        btnNormalEntry.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        btnNormalEntry.Location = New Point(23, 85)
        btnNormalEntry.Name = "btnNormalEntry"
        btnNormalEntry.Size = New Size(90, 61)
        btnNormalEntry.TabIndex = 2
        btnNormalEntry.Text = "btnNormalEntry"
        ' 
        ' btnExport
        ' 
        btnExport.Image = My.Resources.Resources.Fendaren_Excel
        btnExport.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        btnExport.Location = New Point(23, 449)
        btnExport.Name = "btnExport"
        btnExport.Size = New Size(90, 66)
        btnExport.TabIndex = 10
        btnExport.Text = "btnExport"
        btnExport.ToolTip = "Click here to Upload"
        ' 
        ' btnGenerate
        ' 
        btnGenerate.Image = My.Resources.Resources.Fendaren_ReportTool
        btnGenerate.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        btnGenerate.Location = New Point(119, 379)
        btnGenerate.Name = "btnGenerate"
        btnGenerate.Size = New Size(90, 64)
        btnGenerate.TabIndex = 9
        btnGenerate.Text = "btnGenerate"
        btnGenerate.ToolTip = "Click here to Upload"
        ' 
        ' btnSave
        ' 
        btnSave.Image = My.Resources.Resources.Fendaren_Save
        btnSave.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        btnSave.Location = New Point(23, 379)
        btnSave.Name = "btnSave"
        btnSave.Size = New Size(90, 64)
        btnSave.TabIndex = 8
        btnSave.Text = "btnSave"
        btnSave.ToolTip = "Click here to Upload"
        ' 
        ' rgBMType
        ' 
        rgBMType.Location = New Point(18, 24)
        rgBMType.Name = "rgBMType"
        rgBMType.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "rgIndex"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "rgRate")})
        rgBMType.Size = New Size(232, 22)
        rgBMType.TabIndex = 6
        ' 
        ' lblBenchmark
        ' 
        lblBenchmark.Location = New Point(23, 216)
        lblBenchmark.Name = "lblBenchmark"
        lblBenchmark.Size = New Size(62, 13)
        lblBenchmark.TabIndex = 45
        lblBenchmark.Text = "lblBenchmark"
        ' 
        ' lblStartDate
        ' 
        lblStartDate.Location = New Point(23, 164)
        lblStartDate.Name = "lblStartDate"
        lblStartDate.Size = New Size(57, 13)
        lblStartDate.TabIndex = 10
        lblStartDate.Text = "lblStartDate"
        ' 
        ' lblEndDate
        ' 
        lblEndDate.Location = New Point(23, 190)
        lblEndDate.Name = "lblEndDate"
        lblEndDate.Size = New Size(51, 13)
        lblEndDate.TabIndex = 11
        lblEndDate.Text = "lblEndDate"
        ' 
        ' dtpStartDate
        ' 
        dtpStartDate.EditValue = Nothing
        dtpStartDate.Location = New Point(108, 161)
        dtpStartDate.Name = "dtpStartDate"
        dtpStartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtpStartDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        dtpStartDate.Size = New Size(147, 20)
        dtpStartDate.TabIndex = 4
        ' 
        ' dtpEndDate
        ' 
        dtpEndDate.EditValue = Nothing
        dtpEndDate.Location = New Point(108, 187)
        dtpEndDate.Name = "dtpEndDate"
        dtpEndDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtpEndDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        dtpEndDate.Size = New Size(147, 20)
        dtpEndDate.TabIndex = 5
        ' 
        ' PanelControl2
        ' 
        PanelControl2.Controls.Add(grpView)
        PanelControl2.Controls.Add(grpFilter)
        PanelControl2.Dock = DockStyle.Fill
        PanelControl2.Location = New Point(0, 0)
        PanelControl2.Name = "PanelControl2"
        PanelControl2.Size = New Size(1077, 612)
        PanelControl2.TabIndex = 1
        ' 
        ' grpView
        ' 
        grpView.Controls.Add(gcIndex)
        grpView.Dock = DockStyle.Fill
        grpView.Location = New Point(277, 2)
        grpView.Name = "grpView"
        grpView.Size = New Size(798, 608)
        grpView.TabIndex = 12
        grpView.Text = "grpView"
        ' 
        ' gcIndex
        ' 
        gcIndex.Dock = DockStyle.Fill
        gcIndex.Location = New Point(2, 21)
        gcIndex.MainView = gvIndex
        gcIndex.Name = "gcIndex"
        gcIndex.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {calcRate, dtpValDate, calcNo})
        gcIndex.Size = New Size(794, 585)
        gcIndex.TabIndex = 13
        gcIndex.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvIndex})
        ' 
        ' gvIndex
        ' 
        gvIndex.Appearance.EvenRow.BackColor = Color.Azure
        gvIndex.Appearance.EvenRow.Options.UseBackColor = True
        gvIndex.GridControl = gcIndex
        gvIndex.Name = "gvIndex"
        gvIndex.OptionsView.ColumnAutoWidth = False
        gvIndex.OptionsView.ShowGroupPanel = False
        ' 
        ' calcRate
        ' 
        calcRate.AllowNullInput = DevExpress.Utils.DefaultBoolean.True
        calcRate.AutoHeight = False
        calcRate.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        calcRate.DisplayFormat.FormatString = "p2"
        calcRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        calcRate.Mask.EditMask = "p"
        calcRate.Name = "calcRate"
        ' 
        ' dtpValDate
        ' 
        dtpValDate.AutoHeight = False
        dtpValDate.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtpValDate.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtpValDate.Name = "dtpValDate"
        ' 
        ' calcNo
        ' 
        calcNo.AllowNullInput = DevExpress.Utils.DefaultBoolean.True
        calcNo.AutoHeight = False
        calcNo.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        calcNo.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        calcNo.Mask.EditMask = "n"
        calcNo.Name = "calcNo"
        ' 
        ' grpFilter
        ' 
        grpFilter.Controls.Add(grpBMType)
        grpFilter.Controls.Add(btnSearch)
        grpFilter.Controls.Add(btnReset)
        grpFilter.Controls.Add(cmbBenchmark)
        grpFilter.Controls.Add(btnNormalEntry)
        grpFilter.Controls.Add(btnBatchUpload)
        grpFilter.Controls.Add(dtpEndDate)
        grpFilter.Controls.Add(dtpStartDate)
        grpFilter.Controls.Add(lblEndDate)
        grpFilter.Controls.Add(btnExport)
        grpFilter.Controls.Add(lblStartDate)
        grpFilter.Controls.Add(btnGenerate)
        grpFilter.Controls.Add(lblBenchmark)
        grpFilter.Controls.Add(btnSave)
        grpFilter.Dock = DockStyle.Left
        grpFilter.Location = New Point(2, 2)
        grpFilter.Name = "grpFilter"
        grpFilter.Size = New Size(275, 608)
        grpFilter.TabIndex = 1
        grpFilter.Text = "grpFilter"
        ' 
        ' grpBMType
        ' 
        grpBMType.Controls.Add(rgBMType)
        grpBMType.Location = New Point(5, 24)
        grpBMType.Name = "grpBMType"
        grpBMType.Size = New Size(266, 55)
        grpBMType.TabIndex = 49
        grpBMType.Text = "grpBMType"
        ' 
        ' btnSearch
        ' 
        btnSearch.Image = My.Resources.Resources.Fendaren_Search
        btnSearch.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        btnSearch.Location = New Point(165, 249)
        btnSearch.Name = "btnSearch"
        btnSearch.Size = New Size(90, 64)
        btnSearch.TabIndex = 48
        btnSearch.Text = "btnSearch"
        btnSearch.ToolTip = "Click here to Upload"
        ' 
        ' btnReset
        ' 
        btnReset.Image = My.Resources.Resources.Fendaren_Clear
        btnReset.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        btnReset.Location = New Point(119, 449)
        btnReset.Name = "btnReset"
        btnReset.Size = New Size(90, 66)
        btnReset.TabIndex = 11
        btnReset.Text = "btnReset"
        btnReset.ToolTip = "Click here to Upload"
        ' 
        ' cmbBenchmark
        ' 
        cmbBenchmark.Location = New Point(108, 213)
        cmbBenchmark.Name = "cmbBenchmark"
        cmbBenchmark.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbBenchmark.Size = New Size(147, 20)
        cmbBenchmark.TabIndex = 7
        ' 
        ' dvpIndex
        ' 
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "Please Enter Benchmark"
        dvpIndex.SetValidationRule(cmbBenchmark, ConditionValidationRule2)
        ' 
        ' FormAdHocBenchmarkProcess
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(1077, 612)
        Controls.Add(PanelControl2)
        Name = "FormAdHocBenchmarkProcess"
        Text = "FormAdHocBenchmarkProcess"
        CType(rgBMType.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(dtpStartDate.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).EndInit()
        CType(dtpStartDate.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(dtpEndDate.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).EndInit()
        CType(dtpEndDate.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(PanelControl2, ComponentModel.ISupportInitialize).EndInit()
        PanelControl2.ResumeLayout(False)
        CType(grpView, ComponentModel.ISupportInitialize).EndInit()
        grpView.ResumeLayout(False)
        CType(gcIndex, ComponentModel.ISupportInitialize).EndInit()
        CType(gvIndex, ComponentModel.ISupportInitialize).EndInit()
        CType(calcRate, ComponentModel.ISupportInitialize).EndInit()
        CType(dtpValDate.CalendarTimeProperties, ComponentModel.ISupportInitialize).EndInit()
        CType(dtpValDate, ComponentModel.ISupportInitialize).EndInit()
        CType(calcNo, ComponentModel.ISupportInitialize).EndInit()
        CType(grpFilter, ComponentModel.ISupportInitialize).EndInit()
        grpFilter.ResumeLayout(False)
        grpFilter.PerformLayout()
        CType(grpBMType, ComponentModel.ISupportInitialize).EndInit()
        grpBMType.ResumeLayout(False)
        CType(cmbBenchmark.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(dvpIndex, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub

    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents gcIndex As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvIndex As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lblStartDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblEndDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpStartDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtpEndDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents rgBMType As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents lblBenchmark As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnExport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnGenerate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnBatchUpload As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNormalEntry As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbBenchmark As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents grpView As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grpFilter As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnReset As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSearch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents calcRate As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents dvpIndex As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents grpBMType As DevExpress.XtraEditors.GroupControl
    Friend WithEvents dtpValDate As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents calcNo As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
End Class
