<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormAccountMovDrill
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
        Dim FormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim FormatRule2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim FormatRule4 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue4 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim FormatRule5 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue5 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim FormatRule6 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue6 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormAccountMovDrill))
        Me.Description = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Credit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Debit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Total = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridBand2 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gcAccDetail = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.AccDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GLCodedtl = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GLDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.KeyInBy = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.KeyInDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExport = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.SaveFile = New System.Windows.Forms.SaveFileDialog()
        Me.AssetCodeDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.gcAccDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Description
        '
        Me.Description.Caption = "Description"
        Me.Description.FieldName = "TranDesc"
        Me.Description.Name = "Description"
        Me.Description.Visible = True
        Me.Description.VisibleIndex = 7
        Me.Description.Width = 144
        '
        'Credit
        '
        Me.Credit.Caption = "Credit"
        Me.Credit.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.Credit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.Credit.FieldName = "AmountCR"
        Me.Credit.Name = "Credit"
        Me.Credit.OptionsColumn.AllowEdit = False
        Me.Credit.OptionsColumn.FixedWidth = True
        Me.Credit.OptionsFilter.AllowAutoFilter = False
        Me.Credit.OptionsFilter.AllowFilter = False
        Me.Credit.Visible = True
        Me.Credit.VisibleIndex = 5
        Me.Credit.Width = 150
        '
        'Debit
        '
        Me.Debit.Caption = "Debit"
        Me.Debit.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.Debit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.Debit.FieldName = "AmountDR"
        Me.Debit.Name = "Debit"
        Me.Debit.OptionsColumn.AllowEdit = False
        Me.Debit.OptionsColumn.FixedWidth = True
        Me.Debit.OptionsFilter.AllowAutoFilter = False
        Me.Debit.OptionsFilter.AllowFilter = False
        Me.Debit.Visible = True
        Me.Debit.VisibleIndex = 4
        Me.Debit.Width = 150
        '
        'Total
        '
        Me.Total.Caption = "Total"
        Me.Total.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.Total.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.Total.FieldName = "Total"
        Me.Total.Name = "Total"
        Me.Total.OptionsColumn.AllowEdit = False
        Me.Total.OptionsColumn.FixedWidth = True
        Me.Total.OptionsFilter.AllowAutoFilter = False
        Me.Total.OptionsFilter.AllowFilter = False
        Me.Total.Visible = True
        Me.Total.VisibleIndex = 6
        Me.Total.Width = 150
        '
        'GridBand1
        '
        Me.GridBand1.Caption = "GridBand1"
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.VisibleIndex = -1
        '
        'GridBand2
        '
        Me.GridBand2.Caption = "GridBand2"
        Me.GridBand2.Name = "GridBand2"
        Me.GridBand2.VisibleIndex = -1
        '
        'gcAccDetail
        '
        Me.gcAccDetail.Cursor = System.Windows.Forms.Cursors.Default
        Me.gcAccDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcAccDetail.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcAccDetail.Location = New System.Drawing.Point(2, 25)
        Me.gcAccDetail.MainView = Me.GridView2
        Me.gcAccDetail.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcAccDetail.Name = "gcAccDetail"
        Me.gcAccDetail.Size = New System.Drawing.Size(1104, 576)
        Me.gcAccDetail.TabIndex = 41
        Me.gcAccDetail.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
        '
        'GridView2
        '
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.AccDate, Me.GLCodedtl, Me.AssetCodeDescription, Me.GLDescription, Me.Debit, Me.Credit, Me.Total, Me.Description, Me.KeyInBy, Me.KeyInDate})
        FormatRule1.ApplyToRow = True
        FormatRule1.Column = Me.Description
        FormatRule1.Name = "Format0"
        FormatConditionRuleValue1.Appearance.BackColor = System.Drawing.Color.LightYellow
        FormatConditionRuleValue1.Appearance.BorderColor = System.Drawing.Color.Black
        FormatConditionRuleValue1.Appearance.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue1.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue1.Appearance.Options.UseBorderColor = True
        FormatConditionRuleValue1.Appearance.Options.UseFont = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = "Open Balance"
        FormatRule1.Rule = FormatConditionRuleValue1
        FormatRule2.ApplyToRow = True
        FormatRule2.Column = Me.Description
        FormatRule2.Name = "Format1"
        FormatConditionRuleValue2.Appearance.BackColor = System.Drawing.Color.LightYellow
        FormatConditionRuleValue2.Appearance.BorderColor = System.Drawing.Color.Black
        FormatConditionRuleValue2.Appearance.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue2.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue2.Appearance.Options.UseBorderColor = True
        FormatConditionRuleValue2.Appearance.Options.UseFont = True
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue2.Value1 = "End Balance"
        FormatRule2.Rule = FormatConditionRuleValue2
        FormatRule4.Column = Me.Credit
        FormatRule4.Name = "Format2"
        FormatConditionRuleValue4.Appearance.ForeColor = System.Drawing.Color.DarkRed
        FormatConditionRuleValue4.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue4.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue4.Value1 = New Decimal(New Integer() {0, 0, 0, 0})
        FormatRule4.Rule = FormatConditionRuleValue4
        FormatRule5.Column = Me.Debit
        FormatRule5.Name = "Format3"
        FormatConditionRuleValue5.Appearance.ForeColor = System.Drawing.Color.DarkRed
        FormatConditionRuleValue5.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue5.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue5.Value1 = New Decimal(New Integer() {0, 0, 0, 0})
        FormatRule5.Rule = FormatConditionRuleValue5
        FormatRule6.Column = Me.Total
        FormatRule6.Name = "Format4"
        FormatConditionRuleValue6.Appearance.ForeColor = System.Drawing.Color.DarkRed
        FormatConditionRuleValue6.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue6.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue6.Value1 = "0"
        FormatRule6.Rule = FormatConditionRuleValue6
        Me.GridView2.FormatRules.Add(FormatRule1)
        Me.GridView2.FormatRules.Add(FormatRule2)
        Me.GridView2.FormatRules.Add(FormatRule4)
        Me.GridView2.FormatRules.Add(FormatRule5)
        Me.GridView2.FormatRules.Add(FormatRule6)
        Me.GridView2.GridControl = Me.gcAccDetail
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.Editable = False
        Me.GridView2.OptionsCustomization.AllowFilter = False
        Me.GridView2.OptionsCustomization.AllowSort = False
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridView2.OptionsSelection.EnableAppearanceHideSelection = False
        Me.GridView2.OptionsView.ColumnAutoWidth = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'AccDate
        '
        Me.AccDate.Caption = "AccDate"
        Me.AccDate.FieldName = "TrnDate"
        Me.AccDate.Name = "AccDate"
        Me.AccDate.Visible = True
        Me.AccDate.VisibleIndex = 0
        Me.AccDate.Width = 166
        '
        'GLCodedtl
        '
        Me.GLCodedtl.Caption = "GLCodedtl"
        Me.GLCodedtl.FieldName = "GLCode"
        Me.GLCodedtl.Name = "GLCodedtl"
        Me.GLCodedtl.Visible = True
        Me.GLCodedtl.VisibleIndex = 1
        Me.GLCodedtl.Width = 166
        '
        'GLDescription
        '
        Me.GLDescription.Caption = "GLDescription"
        Me.GLDescription.FieldName = "GLDesc"
        Me.GLDescription.Name = "GLDescription"
        Me.GLDescription.Visible = True
        Me.GLDescription.VisibleIndex = 3
        Me.GLDescription.Width = 166
        '
        'KeyInBy
        '
        Me.KeyInBy.Caption = "KeyInBy"
        Me.KeyInBy.FieldName = "KeyInBy"
        Me.KeyInBy.Name = "KeyInBy"
        Me.KeyInBy.Visible = True
        Me.KeyInBy.VisibleIndex = 8
        Me.KeyInBy.Width = 144
        '
        'KeyInDate
        '
        Me.KeyInDate.Caption = "KeyInDate"
        Me.KeyInDate.FieldName = "KeyInDate"
        Me.KeyInDate.Name = "KeyInDate"
        Me.KeyInDate.Visible = True
        Me.KeyInDate.VisibleIndex = 9
        Me.KeyInDate.Width = 156
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.btnPrint)
        Me.GroupControl1.Controls.Add(Me.btnExport)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(1108, 96)
        Me.GroupControl1.TabIndex = 43
        '
        'btnPrint
        '
        Me.btnPrint.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnPrint.ImageOptions.Image = CType(resources.GetObject("btnPrint.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPrint.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnPrint.Location = New System.Drawing.Point(872, 25)
        Me.btnPrint.Margin = New System.Windows.Forms.Padding(2)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(117, 69)
        Me.btnPrint.TabIndex = 1
        Me.btnPrint.Text = "btnPrint"
        '
        'btnExport
        '
        Me.btnExport.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnExport.ImageOptions.Image = CType(resources.GetObject("btnExport.ImageOptions.Image"), System.Drawing.Image)
        Me.btnExport.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnExport.Location = New System.Drawing.Point(989, 25)
        Me.btnExport.Margin = New System.Windows.Forms.Padding(2)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(117, 69)
        Me.btnExport.TabIndex = 0
        Me.btnExport.Text = "btnExport"
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.gcAccDetail)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl2.Location = New System.Drawing.Point(0, 96)
        Me.GroupControl2.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(1108, 603)
        Me.GroupControl2.TabIndex = 44
        '
        'SaveFile
        '
        Me.SaveFile.DefaultExt = "xls"
        Me.SaveFile.FileName = "AccountMovement"
        '
        'AssetCodeDescription
        '
        Me.AssetCodeDescription.Caption = "AssetCodeDescription"
        Me.AssetCodeDescription.FieldName = "AssetCodeDescription"
        Me.AssetCodeDescription.Name = "AssetCodeDescription"
        Me.AssetCodeDescription.Visible = True
        Me.AssetCodeDescription.VisibleIndex = 2
        '
        'FormAccountMovDrill
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(1108, 699)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.GroupControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "FormAccountMovDrill"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FormAccountMovDrill"
        CType(Me.gcAccDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand2 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gcAccDetail As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents AccDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GLCodedtl As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GLDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Credit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Debit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Description As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents KeyInBy As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents KeyInDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnExport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SaveFile As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Total As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents AssetCodeDescription As DevExpress.XtraGrid.Columns.GridColumn
End Class
