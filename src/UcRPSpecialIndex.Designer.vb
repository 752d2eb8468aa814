<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRPSpecialIndex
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
        Dim serializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton
        Me.gcGenSpIndex = New DevExpress.XtraEditors.GroupControl
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.btnIndexBasket = New DevExpress.XtraEditors.SimpleButton
        Me.btnAdHoc = New DevExpress.XtraEditors.SimpleButton
        Me.lblGenStartDate = New DevExpress.XtraEditors.LabelControl
        Me.dtpGenStartDate = New DevExpress.XtraEditors.DateEdit
        Me.btnGenSpIndex = New DevExpress.XtraEditors.SimpleButton
        Me.dtpGenEndDate = New DevExpress.XtraEditors.DateEdit
        Me.chkSelectAll = New DevExpress.XtraEditors.CheckEdit
        Me.lblGenEndDate = New DevExpress.XtraEditors.LabelControl
        Me.lstRemarks = New DevExpress.XtraEditors.ListBoxControl
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.grpSpecialIndex = New DevExpress.XtraEditors.GroupControl
        Me.gcSpecialIndex = New DevExpress.XtraGrid.GridControl
        Me.gvSpIndex = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.chkSelectIndex = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.gccIndex = New DevExpress.XtraGrid.Columns.GridColumn
        Me.CmbBenchmark = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.gccIndexType = New DevExpress.XtraGrid.Columns.GridColumn
        Me.CmbIndexType = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.gccInceptionDate = New DevExpress.XtraGrid.Columns.GridColumn
        Me.gccFinYearEnd = New DevExpress.XtraGrid.Columns.GridColumn
        Me.gccBenchmarkPlus = New DevExpress.XtraGrid.Columns.GridColumn
        Me.CalcRate = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
        Me.gccRoundDec = New DevExpress.XtraGrid.Columns.GridColumn
        Me.gccSubIndexA = New DevExpress.XtraGrid.Columns.GridColumn
        Me.gccRateA = New DevExpress.XtraGrid.Columns.GridColumn
        Me.gccSubIndexB = New DevExpress.XtraGrid.Columns.GridColumn
        Me.gccRateB = New DevExpress.XtraGrid.Columns.GridColumn
        Me.gccSubIndexC = New DevExpress.XtraGrid.Columns.GridColumn
        Me.gccRateC = New DevExpress.XtraGrid.Columns.GridColumn
        Me.gccKeyInDate = New DevExpress.XtraGrid.Columns.GridColumn
        Me.gccKeyInBy = New DevExpress.XtraGrid.Columns.GridColumn
        Me.btnBasket = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.btnNewSpIndex = New DevExpress.XtraEditors.SimpleButton
        Me.btnSaveSpIndex = New DevExpress.XtraEditors.SimpleButton
        Me.grpStatusMsg = New DevExpress.XtraEditors.GroupControl
        Me.lstMsg = New DevExpress.XtraEditors.ListBoxControl
        Me.grpRemarks = New DevExpress.XtraEditors.GroupControl
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl
        CType(Me.gcGenSpIndex, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcGenSpIndex.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.dtpGenStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpGenStartDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpGenEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpGenEndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSelectAll.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lstRemarks, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.grpSpecialIndex, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSpecialIndex.SuspendLayout()
        CType(Me.gcSpecialIndex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvSpIndex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbBenchmark, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbIndexType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnBasket, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.grpStatusMsg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpStatusMsg.SuspendLayout()
        CType(Me.lstMsg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpRemarks, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpRemarks.SuspendLayout()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnCancel.Image = My.Resources.Resources.Fendaren_Refresh
        Me.btnCancel.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnCancel.Location = New System.Drawing.Point(504, 0)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(93, 57)
        Me.btnCancel.TabIndex = 17
        Me.btnCancel.Text = "bCancel"
        Me.btnCancel.ToolTip = "Click here to cancel all the changes made"
        '
        'gcGenSpIndex
        '
        Me.gcGenSpIndex.Controls.Add(Me.PanelControl2)
        Me.gcGenSpIndex.Dock = System.Windows.Forms.DockStyle.Top
        Me.gcGenSpIndex.Location = New System.Drawing.Point(2, 2)
        Me.gcGenSpIndex.Name = "gcGenSpIndex"
        Me.gcGenSpIndex.Size = New System.Drawing.Size(788, 124)
        Me.gcGenSpIndex.TabIndex = 22
        Me.gcGenSpIndex.Text = "gcGenSpIndex"
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.btnIndexBasket)
        Me.PanelControl2.Controls.Add(Me.btnAdHoc)
        Me.PanelControl2.Controls.Add(Me.lblGenStartDate)
        Me.PanelControl2.Controls.Add(Me.dtpGenStartDate)
        Me.PanelControl2.Controls.Add(Me.btnGenSpIndex)
        Me.PanelControl2.Controls.Add(Me.dtpGenEndDate)
        Me.PanelControl2.Controls.Add(Me.chkSelectAll)
        Me.PanelControl2.Controls.Add(Me.lblGenEndDate)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(2, 20)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(784, 102)
        Me.PanelControl2.TabIndex = 47
        '
        'btnIndexBasket
        '
        Me.btnIndexBasket.Image = My.Resources.Resources.BuySell
        Me.btnIndexBasket.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnIndexBasket.Location = New System.Drawing.Point(481, 37)
        Me.btnIndexBasket.Name = "btnIndexBasket"
        Me.btnIndexBasket.Size = New System.Drawing.Size(103, 60)
        Me.btnIndexBasket.TabIndex = 6
        Me.btnIndexBasket.Text = "btnIndexBasket"
        '
        'btnAdHoc
        '
        Me.btnAdHoc.Image = My.Resources.Resources.Other
        Me.btnAdHoc.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnAdHoc.Location = New System.Drawing.Point(385, 37)
        Me.btnAdHoc.Name = "btnAdHoc"
        Me.btnAdHoc.Size = New System.Drawing.Size(90, 60)
        Me.btnAdHoc.TabIndex = 5
        Me.btnAdHoc.Text = "btnAdHoc"
        '
        'lblGenStartDate
        '
        Me.lblGenStartDate.Location = New System.Drawing.Point(16, 14)
        Me.lblGenStartDate.Name = "lblGenStartDate"
        Me.lblGenStartDate.Size = New System.Drawing.Size(76, 13)
        Me.lblGenStartDate.TabIndex = 0
        Me.lblGenStartDate.Text = "lblGenStartDate"
        '
        'dtpGenStartDate
        '
        Me.dtpGenStartDate.EditValue = Nothing
        Me.dtpGenStartDate.Location = New System.Drawing.Point(111, 7)
        Me.dtpGenStartDate.Name = "dtpGenStartDate"
        Me.dtpGenStartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Default])})
        Me.dtpGenStartDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpGenStartDate.Size = New System.Drawing.Size(125, 20)
        Me.dtpGenStartDate.TabIndex = 1
        Me.dtpGenStartDate.ToolTip = "Please Enter Start Date"
        '
        'btnGenSpIndex
        '
        Me.btnGenSpIndex.Image = My.Resources.Resources.Fendaren_Process
        Me.btnGenSpIndex.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnGenSpIndex.Location = New System.Drawing.Point(289, 37)
        Me.btnGenSpIndex.Name = "btnGenSpIndex"
        Me.btnGenSpIndex.Size = New System.Drawing.Size(90, 60)
        Me.btnGenSpIndex.TabIndex = 4
        Me.btnGenSpIndex.Text = "bGenerate"
        '
        'dtpGenEndDate
        '
        Me.dtpGenEndDate.EditValue = Nothing
        Me.dtpGenEndDate.Location = New System.Drawing.Point(111, 37)
        Me.dtpGenEndDate.Name = "dtpGenEndDate"
        Me.dtpGenEndDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Default])})
        Me.dtpGenEndDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpGenEndDate.Size = New System.Drawing.Size(125, 20)
        Me.dtpGenEndDate.TabIndex = 2
        Me.dtpGenEndDate.ToolTip = "Please Enter End Date"
        '
        'chkSelectAll
        '
        Me.chkSelectAll.Location = New System.Drawing.Point(14, 64)
        Me.chkSelectAll.Name = "chkSelectAll"
        Me.chkSelectAll.Properties.Caption = "fSelect All"
        Me.chkSelectAll.Size = New System.Drawing.Size(75, 19)
        Me.chkSelectAll.TabIndex = 3
        Me.chkSelectAll.ToolTip = "Check here to select all Index Benchmarks"
        '
        'lblGenEndDate
        '
        Me.lblGenEndDate.Location = New System.Drawing.Point(16, 40)
        Me.lblGenEndDate.Name = "lblGenEndDate"
        Me.lblGenEndDate.Size = New System.Drawing.Size(70, 13)
        Me.lblGenEndDate.TabIndex = 3
        Me.lblGenEndDate.Text = "lblGenEndDate"
        '
        'lstRemarks
        '
        Me.lstRemarks.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstRemarks.Location = New System.Drawing.Point(2, 20)
        Me.lstRemarks.Name = "lstRemarks"
        Me.lstRemarks.Size = New System.Drawing.Size(424, 215)
        Me.lstRemarks.TabIndex = 45
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.grpSpecialIndex)
        Me.PanelControl1.Controls.Add(Me.gcGenSpIndex)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(792, 527)
        Me.PanelControl1.TabIndex = 45
        '
        'grpSpecialIndex
        '
        Me.grpSpecialIndex.Controls.Add(Me.gcSpecialIndex)
        Me.grpSpecialIndex.Controls.Add(Me.PanelControl3)
        Me.grpSpecialIndex.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpSpecialIndex.Location = New System.Drawing.Point(2, 126)
        Me.grpSpecialIndex.Name = "grpSpecialIndex"
        Me.grpSpecialIndex.Size = New System.Drawing.Size(788, 399)
        Me.grpSpecialIndex.TabIndex = 5
        Me.grpSpecialIndex.Text = "grpSpecialIndex"
        '
        'gcSpecialIndex
        '
        Me.gcSpecialIndex.Cursor = System.Windows.Forms.Cursors.Default
        Me.gcSpecialIndex.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcSpecialIndex.Location = New System.Drawing.Point(2, 20)
        Me.gcSpecialIndex.MainView = Me.gvSpIndex
        Me.gcSpecialIndex.Name = "gcSpecialIndex"
        Me.gcSpecialIndex.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1, Me.CalcRate, Me.CmbBenchmark, Me.CmbIndexType, Me.btnBasket})
        Me.gcSpecialIndex.Size = New System.Drawing.Size(784, 320)
        Me.gcSpecialIndex.TabIndex = 30
        Me.gcSpecialIndex.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvSpIndex, Me.GridView1})
        '
        'gvSpIndex
        '
        Me.gvSpIndex.Appearance.SelectedRow.ForeColor = System.Drawing.Color.Black
        Me.gvSpIndex.Appearance.SelectedRow.Options.UseForeColor = True
        Me.gvSpIndex.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.chkSelectIndex, Me.gccIndex, Me.gccIndexType, Me.gccInceptionDate, Me.gccFinYearEnd, Me.gccBenchmarkPlus, Me.gccRoundDec, Me.gccSubIndexA, Me.gccRateA, Me.gccSubIndexB, Me.gccRateB, Me.gccSubIndexC, Me.gccRateC, Me.gccKeyInDate, Me.gccKeyInBy})
        Me.gvSpIndex.GridControl = Me.gcSpecialIndex
        Me.gvSpIndex.Name = "gvSpIndex"
        Me.gvSpIndex.OptionsCustomization.AllowSort = False
        Me.gvSpIndex.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvSpIndex.OptionsView.ColumnAutoWidth = False
        Me.gvSpIndex.OptionsView.ShowGroupPanel = False
        '
        'chkSelectIndex
        '
        Me.chkSelectIndex.Caption = "fSelect"
        Me.chkSelectIndex.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.chkSelectIndex.FieldName = "SelectIndex"
        Me.chkSelectIndex.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.chkSelectIndex.Name = "chkSelectIndex"
        Me.chkSelectIndex.ToolTip = "Select"
        Me.chkSelectIndex.Visible = True
        Me.chkSelectIndex.VisibleIndex = 0
        Me.chkSelectIndex.Width = 51
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Caption = "Check"
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'gccIndex
        '
        Me.gccIndex.Caption = "fBenchmark"
        Me.gccIndex.ColumnEdit = Me.CmbBenchmark
        Me.gccIndex.FieldName = "qIndexBenchmark"
        Me.gccIndex.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.gccIndex.Name = "gccIndex"
        Me.gccIndex.ToolTip = "Main Index"
        Me.gccIndex.Visible = True
        Me.gccIndex.VisibleIndex = 1
        Me.gccIndex.Width = 72
        '
        'CmbBenchmark
        '
        Me.CmbBenchmark.AutoHeight = False
        Me.CmbBenchmark.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Default])})
        Me.CmbBenchmark.Name = "CmbBenchmark"
        Me.CmbBenchmark.NullText = ""
        '
        'gccIndexType
        '
        Me.gccIndexType.Caption = "fIndex Type"
        Me.gccIndexType.ColumnEdit = Me.CmbIndexType
        Me.gccIndexType.FieldName = "qIndexType"
        Me.gccIndexType.Name = "gccIndexType"
        Me.gccIndexType.ToolTip = "Index Type"
        Me.gccIndexType.Visible = True
        Me.gccIndexType.VisibleIndex = 2
        Me.gccIndexType.Width = 65
        '
        'CmbIndexType
        '
        Me.CmbIndexType.AutoHeight = False
        Me.CmbIndexType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Default])})
        Me.CmbIndexType.Name = "CmbIndexType"
        Me.CmbIndexType.NullText = ""
        '
        'gccInceptionDate
        '
        Me.gccInceptionDate.Caption = "fInception Date"
        Me.gccInceptionDate.FieldName = "InceptionDate"
        Me.gccInceptionDate.Name = "gccInceptionDate"
        Me.gccInceptionDate.ToolTip = "Inception Date"
        Me.gccInceptionDate.Visible = True
        Me.gccInceptionDate.VisibleIndex = 3
        Me.gccInceptionDate.Width = 97
        '
        'gccFinYearEnd
        '
        Me.gccFinYearEnd.Caption = "fFin. Year End"
        Me.gccFinYearEnd.FieldName = "FinancialYearEnd"
        Me.gccFinYearEnd.Name = "gccFinYearEnd"
        Me.gccFinYearEnd.Visible = True
        Me.gccFinYearEnd.VisibleIndex = 4
        '
        'gccBenchmarkPlus
        '
        Me.gccBenchmarkPlus.Caption = "fBenchmark Plus"
        Me.gccBenchmarkPlus.ColumnEdit = Me.CalcRate
        Me.gccBenchmarkPlus.DisplayFormat.FormatString = "###.#0%;(###.#0%);0.00%"
        Me.gccBenchmarkPlus.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccBenchmarkPlus.FieldName = "BenchmarkPlus"
        Me.gccBenchmarkPlus.Name = "gccBenchmarkPlus"
        Me.gccBenchmarkPlus.ToolTip = "Benchmark Plus"
        Me.gccBenchmarkPlus.Visible = True
        Me.gccBenchmarkPlus.VisibleIndex = 5
        Me.gccBenchmarkPlus.Width = 90
        '
        'CalcRate
        '
        Me.CalcRate.AutoHeight = False
        Me.CalcRate.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Default])})
        Me.CalcRate.DisplayFormat.FormatString = "p2"
        Me.CalcRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcRate.Mask.EditMask = "p"
        Me.CalcRate.Name = "CalcRate"
        '
        'gccRoundDec
        '
        Me.gccRoundDec.Caption = "gccRoundDec"
        Me.gccRoundDec.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccRoundDec.FieldName = "RoundDec"
        Me.gccRoundDec.Name = "gccRoundDec"
        Me.gccRoundDec.Visible = True
        Me.gccRoundDec.VisibleIndex = 6
        '
        'gccSubIndexA
        '
        Me.gccSubIndexA.Caption = "fSub Index  A"
        Me.gccSubIndexA.ColumnEdit = Me.CmbBenchmark
        Me.gccSubIndexA.FieldName = "SubIndexA"
        Me.gccSubIndexA.Name = "gccSubIndexA"
        Me.gccSubIndexA.ToolTip = "Sub Index A"
        Me.gccSubIndexA.Visible = True
        Me.gccSubIndexA.VisibleIndex = 7
        Me.gccSubIndexA.Width = 78
        '
        'gccRateA
        '
        Me.gccRateA.Caption = "fRate\Weight A"
        Me.gccRateA.ColumnEdit = Me.CalcRate
        Me.gccRateA.DisplayFormat.FormatString = "###.#0%;(###.#0%);0.00%"
        Me.gccRateA.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccRateA.FieldName = "RateA"
        Me.gccRateA.Name = "gccRateA"
        Me.gccRateA.ToolTip = "The latest rate\weight for Index A"
        Me.gccRateA.Visible = True
        Me.gccRateA.VisibleIndex = 8
        Me.gccRateA.Width = 84
        '
        'gccSubIndexB
        '
        Me.gccSubIndexB.Caption = "fSub Index B"
        Me.gccSubIndexB.ColumnEdit = Me.CmbBenchmark
        Me.gccSubIndexB.FieldName = "SubIndexB"
        Me.gccSubIndexB.Name = "gccSubIndexB"
        Me.gccSubIndexB.ToolTip = "Sub Index B"
        Me.gccSubIndexB.Visible = True
        Me.gccSubIndexB.VisibleIndex = 9
        Me.gccSubIndexB.Width = 100
        '
        'gccRateB
        '
        Me.gccRateB.Caption = "fRate\Weight B"
        Me.gccRateB.ColumnEdit = Me.CalcRate
        Me.gccRateB.DisplayFormat.FormatString = "###.#0%;(###.#0%);0.00%"
        Me.gccRateB.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccRateB.FieldName = "RateB"
        Me.gccRateB.Name = "gccRateB"
        Me.gccRateB.ToolTip = "The latest rate\weight for Index B"
        Me.gccRateB.Visible = True
        Me.gccRateB.VisibleIndex = 10
        Me.gccRateB.Width = 112
        '
        'gccSubIndexC
        '
        Me.gccSubIndexC.Caption = "fSub Index C"
        Me.gccSubIndexC.ColumnEdit = Me.CmbBenchmark
        Me.gccSubIndexC.FieldName = "SubIndexC"
        Me.gccSubIndexC.Name = "gccSubIndexC"
        Me.gccSubIndexC.ToolTip = "Sub Index C"
        Me.gccSubIndexC.Visible = True
        Me.gccSubIndexC.VisibleIndex = 11
        Me.gccSubIndexC.Width = 81
        '
        'gccRateC
        '
        Me.gccRateC.Caption = "fRate\Weight C"
        Me.gccRateC.ColumnEdit = Me.CalcRate
        Me.gccRateC.DisplayFormat.FormatString = "###.#0%;(###.#0%);0.00%"
        Me.gccRateC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccRateC.FieldName = "RateC"
        Me.gccRateC.Name = "gccRateC"
        Me.gccRateC.ToolTip = "The latest rate\weight for Index C"
        Me.gccRateC.Visible = True
        Me.gccRateC.VisibleIndex = 12
        Me.gccRateC.Width = 82
        '
        'gccKeyInDate
        '
        Me.gccKeyInDate.Caption = "KeyInDate"
        Me.gccKeyInDate.FieldName = "KeyInDate"
        Me.gccKeyInDate.Name = "gccKeyInDate"
        '
        'gccKeyInBy
        '
        Me.gccKeyInBy.Caption = "KeyInBy"
        Me.gccKeyInBy.FieldName = "KeyInBy"
        Me.gccKeyInBy.Name = "gccKeyInBy"
        '
        'btnBasket
        '
        Me.btnBasket.AutoHeight = False
        Me.btnBasket.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "View", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), serializableAppearanceObject3, "", Nothing, Nothing, True)})
        Me.btnBasket.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnBasket.Name = "btnBasket"
        Me.btnBasket.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'GridView1
        '
        Me.GridView1.GridControl = Me.gcSpecialIndex
        Me.GridView1.Name = "GridView1"
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.btnCancel)
        Me.PanelControl3.Controls.Add(Me.LabelControl2)
        Me.PanelControl3.Controls.Add(Me.btnNewSpIndex)
        Me.PanelControl3.Controls.Add(Me.btnSaveSpIndex)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl3.Location = New System.Drawing.Point(2, 340)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(784, 57)
        Me.PanelControl3.TabIndex = 29
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Italic)
        Me.LabelControl2.Location = New System.Drawing.Point(3, 3)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(450, 13)
        Me.LabelControl2.TabIndex = 44
        Me.LabelControl2.Text = "Index are generated from start date to end date based on the rates or weights stat" & _
            "ed above" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'btnNewSpIndex
        '
        Me.btnNewSpIndex.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnNewSpIndex.Image = My.Resources.Resources.Fendaren_New
        Me.btnNewSpIndex.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnNewSpIndex.Location = New System.Drawing.Point(597, 0)
        Me.btnNewSpIndex.Name = "btnNewSpIndex"
        Me.btnNewSpIndex.Size = New System.Drawing.Size(97, 57)
        Me.btnNewSpIndex.TabIndex = 5
        Me.btnNewSpIndex.Text = "bNew"
        Me.btnNewSpIndex.ToolTip = "Click here to insert new Index Benchmark"
        '
        'btnSaveSpIndex
        '
        Me.btnSaveSpIndex.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSaveSpIndex.Image = My.Resources.Resources.Fendaren_Save
        Me.btnSaveSpIndex.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnSaveSpIndex.Location = New System.Drawing.Point(694, 0)
        Me.btnSaveSpIndex.Name = "btnSaveSpIndex"
        Me.btnSaveSpIndex.Size = New System.Drawing.Size(90, 57)
        Me.btnSaveSpIndex.TabIndex = 6
        Me.btnSaveSpIndex.Text = "bSave"
        Me.btnSaveSpIndex.ToolTip = "Click here if there is any changes in the Special Index table"
        '
        'grpStatusMsg
        '
        Me.grpStatusMsg.Controls.Add(Me.lstMsg)
        Me.grpStatusMsg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpStatusMsg.Location = New System.Drawing.Point(2, 239)
        Me.grpStatusMsg.Name = "grpStatusMsg"
        Me.grpStatusMsg.Size = New System.Drawing.Size(428, 286)
        Me.grpStatusMsg.TabIndex = 1
        Me.grpStatusMsg.Text = "grpStatusMsg"
        '
        'lstMsg
        '
        Me.lstMsg.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lstMsg.Appearance.Options.UseForeColor = True
        Me.lstMsg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstMsg.HorizontalScrollbar = True
        Me.lstMsg.Location = New System.Drawing.Point(2, 20)
        Me.lstMsg.Name = "lstMsg"
        Me.lstMsg.Size = New System.Drawing.Size(424, 264)
        Me.lstMsg.TabIndex = 46
        '
        'grpRemarks
        '
        Me.grpRemarks.Controls.Add(Me.lstRemarks)
        Me.grpRemarks.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpRemarks.Location = New System.Drawing.Point(2, 2)
        Me.grpRemarks.Name = "grpRemarks"
        Me.grpRemarks.Size = New System.Drawing.Size(428, 237)
        Me.grpRemarks.TabIndex = 0
        Me.grpRemarks.Text = "grpRemarks"
        '
        'PanelControl6
        '
        Me.PanelControl6.Controls.Add(Me.grpStatusMsg)
        Me.PanelControl6.Controls.Add(Me.grpRemarks)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl6.Location = New System.Drawing.Point(792, 0)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(432, 527)
        Me.PanelControl6.TabIndex = 6
        '
        'UcRPSpecialIndex
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.PanelControl6)
        Me.Name = "UcRPSpecialIndex"
        Me.Size = New System.Drawing.Size(1224, 527)
        CType(Me.gcGenSpIndex, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcGenSpIndex.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.dtpGenStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpGenStartDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpGenEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpGenEndDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSelectAll.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lstRemarks, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.grpSpecialIndex, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSpecialIndex.ResumeLayout(False)
        CType(Me.gcSpecialIndex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvSpIndex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbBenchmark, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbIndexType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnBasket, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.grpStatusMsg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpStatusMsg.ResumeLayout(False)
        CType(Me.lstMsg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpRemarks, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpRemarks.ResumeLayout(False)
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gcGenSpIndex As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblGenEndDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpGenEndDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblGenStartDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpGenStartDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents chkSelectAll As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnGenSpIndex As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lstRemarks As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents grpSpecialIndex As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gcSpecialIndex As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvSpIndex As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents chkSelectIndex As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents gccIndex As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccIndexType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccInceptionDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccBenchmarkPlus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccSubIndexA As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccRateA As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccSubIndexB As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccRateB As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccSubIndexC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccRateC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccKeyInDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccKeyInBy As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnNewSpIndex As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSaveSpIndex As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gccFinYearEnd As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CalcRate As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents CmbBenchmark As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents CmbIndexType As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents grpStatusMsg As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lstMsg As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents grpRemarks As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnBasket As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents btnAdHoc As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl6 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnIndexBasket As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gccRoundDec As DevExpress.XtraGrid.Columns.GridColumn

End Class
