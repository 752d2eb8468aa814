<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRLLoanHolding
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
        Me.grpLoanFilter = New DevExpress.XtraEditors.GroupControl()
        Me.lblMaturityDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpMaturityDate = New DevExpress.XtraEditors.DateEdit()
        Me.btnList = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbLoanAccCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblLoanAccCode = New DevExpress.XtraEditors.LabelControl()
        Me.gcLoan = New DevExpress.XtraGrid.GridControl()
        Me.gvLoan = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccMasterID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccParcelID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccMaturityDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccUFV = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAccruedInt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccIntRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccIntEarned = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccIntPaid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccIntCapitalise = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccPenaltyIntPaid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccExpensePaid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccLPD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccNPD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.rdgLoan = New DevExpress.XtraEditors.RadioGroup()
        Me.btnSelect = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.grpLoanFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpLoanFilter.SuspendLayout()
        CType(Me.dtpMaturityDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpMaturityDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbLoanAccCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcLoan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvLoan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.rdgLoan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpLoanFilter
        '
        Me.grpLoanFilter.Controls.Add(Me.lblMaturityDate)
        Me.grpLoanFilter.Controls.Add(Me.dtpMaturityDate)
        Me.grpLoanFilter.Controls.Add(Me.btnList)
        Me.grpLoanFilter.Controls.Add(Me.cmbLoanAccCode)
        Me.grpLoanFilter.Controls.Add(Me.lblLoanAccCode)
        Me.grpLoanFilter.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpLoanFilter.Location = New System.Drawing.Point(0, 0)
        Me.grpLoanFilter.Name = "grpLoanFilter"
        Me.grpLoanFilter.Size = New System.Drawing.Size(1048, 79)
        Me.grpLoanFilter.TabIndex = 61
        Me.grpLoanFilter.Text = "grpLoanFilter"
        '
        'lblMaturityDate
        '
        Me.lblMaturityDate.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblMaturityDate.Location = New System.Drawing.Point(23, 56)
        Me.lblMaturityDate.Name = "lblMaturityDate"
        Me.lblMaturityDate.Size = New System.Drawing.Size(73, 13)
        Me.lblMaturityDate.TabIndex = 199
        Me.lblMaturityDate.Text = "lblMaturityDate"
        '
        'dtpMaturityDate
        '
        Me.dtpMaturityDate.EditValue = Nothing
        Me.dtpMaturityDate.Location = New System.Drawing.Point(133, 53)
        Me.dtpMaturityDate.Name = "dtpMaturityDate"
        Me.dtpMaturityDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpMaturityDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpMaturityDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpMaturityDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpMaturityDate.Size = New System.Drawing.Size(150, 20)
        Me.dtpMaturityDate.TabIndex = 198
        '
        'btnList
        '
        Me.btnList.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnList.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnList.Image = My.Resources.Resources.Search
        Me.btnList.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnList.Location = New System.Drawing.Point(962, 20)
        Me.btnList.Name = "btnList"
        Me.btnList.Size = New System.Drawing.Size(84, 57)
        Me.btnList.TabIndex = 186
        Me.btnList.Text = "btnList"
        '
        'cmbLoanAccCode
        '
        Me.cmbLoanAccCode.Location = New System.Drawing.Point(133, 30)
        Me.cmbLoanAccCode.Name = "cmbLoanAccCode"
        Me.cmbLoanAccCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbLoanAccCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbLoanAccCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbLoanAccCode.Properties.DropDownRows = 8
        Me.cmbLoanAccCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbLoanAccCode.Properties.HotTrackItems = False
        Me.cmbLoanAccCode.Properties.NullText = ""
        Me.cmbLoanAccCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbLoanAccCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbLoanAccCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbLoanAccCode.Size = New System.Drawing.Size(150, 20)
        Me.cmbLoanAccCode.TabIndex = 185
        '
        'lblLoanAccCode
        '
        Me.lblLoanAccCode.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblLoanAccCode.Location = New System.Drawing.Point(23, 33)
        Me.lblLoanAccCode.Name = "lblLoanAccCode"
        Me.lblLoanAccCode.Size = New System.Drawing.Size(75, 13)
        Me.lblLoanAccCode.TabIndex = 184
        Me.lblLoanAccCode.Text = "lblLoanAccCode"
        '
        'gcLoan
        '
        Me.gcLoan.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcLoan.Location = New System.Drawing.Point(0, 79)
        Me.gcLoan.MainView = Me.gvLoan
        Me.gcLoan.Name = "gcLoan"
        Me.gcLoan.Size = New System.Drawing.Size(1048, 438)
        Me.gcLoan.TabIndex = 63
        Me.gcLoan.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvLoan})
        '
        'gvLoan
        '
        Me.gvLoan.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccMasterID, Me.gccParcelID, Me.gccFundCode, Me.gccMaturityDate, Me.gccUFV, Me.gccAccruedInt, Me.gccIntRate, Me.gccIntEarned, Me.gccIntPaid, Me.gccIntCapitalise, Me.gccPenaltyIntPaid, Me.gccExpensePaid, Me.gccStatus, Me.gccLPD, Me.gccNPD})
        Me.gvLoan.GridControl = Me.gcLoan
        Me.gvLoan.Name = "gvLoan"
        Me.gvLoan.OptionsBehavior.Editable = False
        Me.gvLoan.OptionsBehavior.ReadOnly = True
        Me.gvLoan.OptionsView.ColumnAutoWidth = False
        Me.gvLoan.OptionsView.ShowGroupPanel = False
        '
        'gccMasterID
        '
        Me.gccMasterID.Caption = "gccMasterID"
        Me.gccMasterID.FieldName = "qMasterID"
        Me.gccMasterID.Name = "gccMasterID"
        Me.gccMasterID.Visible = True
        Me.gccMasterID.VisibleIndex = 0
        '
        'gccParcelID
        '
        Me.gccParcelID.Caption = "gccParcelID"
        Me.gccParcelID.FieldName = "ParcelID"
        Me.gccParcelID.Name = "gccParcelID"
        Me.gccParcelID.Visible = True
        Me.gccParcelID.VisibleIndex = 1
        '
        'gccFundCode
        '
        Me.gccFundCode.Caption = "gccFundCode"
        Me.gccFundCode.FieldName = "qFundCode"
        Me.gccFundCode.Name = "gccFundCode"
        Me.gccFundCode.Visible = True
        Me.gccFundCode.VisibleIndex = 2
        '
        'gccMaturityDate
        '
        Me.gccMaturityDate.Caption = "gccMaturityDate"
        Me.gccMaturityDate.FieldName = "MaturityDate"
        Me.gccMaturityDate.Name = "gccMaturityDate"
        Me.gccMaturityDate.Visible = True
        Me.gccMaturityDate.VisibleIndex = 3
        '
        'gccUFV
        '
        Me.gccUFV.Caption = "gccUFV"
        Me.gccUFV.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccUFV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccUFV.FieldName = "UnitFaceValue"
        Me.gccUFV.Name = "gccUFV"
        Me.gccUFV.Visible = True
        Me.gccUFV.VisibleIndex = 4
        '
        'gccAccruedInt
        '
        Me.gccAccruedInt.Caption = "gccAccruedInt"
        Me.gccAccruedInt.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccAccruedInt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccAccruedInt.FieldName = "AccruedInterest"
        Me.gccAccruedInt.Name = "gccAccruedInt"
        Me.gccAccruedInt.Visible = True
        Me.gccAccruedInt.VisibleIndex = 5
        '
        'gccIntRate
        '
        Me.gccIntRate.Caption = "gccIntRate"
        Me.gccIntRate.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;0.00%"
        Me.gccIntRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccIntRate.FieldName = "PurchaseYTM"
        Me.gccIntRate.Name = "gccIntRate"
        Me.gccIntRate.Visible = True
        Me.gccIntRate.VisibleIndex = 6
        '
        'gccIntEarned
        '
        Me.gccIntEarned.Caption = "gccIntEarned"
        Me.gccIntEarned.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccIntEarned.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccIntEarned.FieldName = "IntEarned"
        Me.gccIntEarned.Name = "gccIntEarned"
        Me.gccIntEarned.Visible = True
        Me.gccIntEarned.VisibleIndex = 7
        '
        'gccIntPaid
        '
        Me.gccIntPaid.Caption = "gccIntPaid"
        Me.gccIntPaid.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccIntPaid.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccIntPaid.FieldName = "IntPaid"
        Me.gccIntPaid.Name = "gccIntPaid"
        Me.gccIntPaid.Visible = True
        Me.gccIntPaid.VisibleIndex = 8
        '
        'gccIntCapitalise
        '
        Me.gccIntCapitalise.Caption = "gccIntCapitalise"
        Me.gccIntCapitalise.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccIntCapitalise.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccIntCapitalise.FieldName = "IntCapitalise"
        Me.gccIntCapitalise.Name = "gccIntCapitalise"
        Me.gccIntCapitalise.Visible = True
        Me.gccIntCapitalise.VisibleIndex = 9
        '
        'gccPenaltyIntPaid
        '
        Me.gccPenaltyIntPaid.Caption = "gccPenaltyIntPaid"
        Me.gccPenaltyIntPaid.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccPenaltyIntPaid.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccPenaltyIntPaid.FieldName = "PenaltyIntPaid"
        Me.gccPenaltyIntPaid.Name = "gccPenaltyIntPaid"
        Me.gccPenaltyIntPaid.Visible = True
        Me.gccPenaltyIntPaid.VisibleIndex = 10
        '
        'gccExpensePaid
        '
        Me.gccExpensePaid.Caption = "gccExpensePaid"
        Me.gccExpensePaid.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccExpensePaid.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccExpensePaid.FieldName = "ExpensePaid"
        Me.gccExpensePaid.Name = "gccExpensePaid"
        Me.gccExpensePaid.Visible = True
        Me.gccExpensePaid.VisibleIndex = 11
        '
        'gccStatus
        '
        Me.gccStatus.Caption = "gccStatus"
        Me.gccStatus.FieldName = "Status"
        Me.gccStatus.Name = "gccStatus"
        Me.gccStatus.Visible = True
        Me.gccStatus.VisibleIndex = 12
        '
        'gccLPD
        '
        Me.gccLPD.Caption = "gccLPD"
        Me.gccLPD.FieldName = "LCD"
        Me.gccLPD.Name = "gccLPD"
        Me.gccLPD.Visible = True
        Me.gccLPD.VisibleIndex = 13
        '
        'gccNPD
        '
        Me.gccNPD.Caption = "gccNPD"
        Me.gccNPD.FieldName = "NCD"
        Me.gccNPD.Name = "gccNPD"
        Me.gccNPD.Visible = True
        Me.gccNPD.VisibleIndex = 14
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.rdgLoan)
        Me.PanelControl1.Controls.Add(Me.btnSelect)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 517)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1048, 64)
        Me.PanelControl1.TabIndex = 64
        '
        'rdgLoan
        '
        Me.rdgLoan.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rdgLoan.Location = New System.Drawing.Point(2, 2)
        Me.rdgLoan.Name = "rdgLoan"
        Me.rdgLoan.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Select Single Holding by Master ID"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Select multiple Holding by Parcel ID")})
        Me.rdgLoan.Size = New System.Drawing.Size(946, 60)
        Me.rdgLoan.TabIndex = 61
        '
        'btnSelect
        '
        Me.btnSelect.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnSelect.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSelect.Image = My.Resources.Resources.OK
        Me.btnSelect.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSelect.Location = New System.Drawing.Point(948, 2)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(98, 60)
        Me.btnSelect.TabIndex = 60
        Me.btnSelect.Text = "btnSelect"
        '
        'FormRLLoanHolding
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1048, 581)
        Me.Controls.Add(Me.gcLoan)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.grpLoanFilter)
        Me.Name = "FormRLLoanHolding"
        Me.Text = "FormRLLoanHolding"
        CType(Me.grpLoanFilter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpLoanFilter.ResumeLayout(False)
        Me.grpLoanFilter.PerformLayout()
        CType(Me.dtpMaturityDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpMaturityDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbLoanAccCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcLoan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvLoan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.rdgLoan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpLoanFilter As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblMaturityDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpMaturityDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents btnList As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbLoanAccCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblLoanAccCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gcLoan As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvLoan As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gccMasterID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccParcelID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMaturityDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccUFV As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccAccruedInt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccIntRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccIntEarned As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccIntPaid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccIntCapitalise As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccPenaltyIntPaid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccExpensePaid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccLPD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccNPD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents rdgLoan As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents btnSelect As DevExpress.XtraEditors.SimpleButton
End Class
