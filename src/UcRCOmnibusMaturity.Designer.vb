<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRCOmnibusMaturity
    Inherits DevExpress.XtraEditors.XtraUserControl

    'XtraUserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  Do not modify it
    'using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim GridLevelNode2 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GvFundCode2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvPrinciple2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvInterest2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvAdjustment2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvTotal2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvSettled2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcGroup = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GvSelect = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvPaymentEntity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvPrinciple = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvInterest = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvAdjustment = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvTotal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvPlacementType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvFinancialInstitution = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvPlaceDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvMaturityDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnUpload = New DevExpress.XtraEditors.SimpleButton()
        Me.gvCurr = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GridView2
        '
        Me.GridView2.Appearance.Row.BackColor = System.Drawing.Color.MintCream
        Me.GridView2.Appearance.Row.Options.UseBackColor = True
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvFundCode2, Me.GvPrinciple2, Me.GvInterest2, Me.GvAdjustment2, Me.GvTotal2, Me.GvSettled2, Me.GridColumn17})
        Me.GridView2.GridControl = Me.gcGroup
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'GvFundCode2
        '
        Me.GvFundCode2.Caption = "GvFundCode2"
        Me.GvFundCode2.FieldName = "qFundCode"
        Me.GvFundCode2.Name = "GvFundCode2"
        Me.GvFundCode2.OptionsColumn.AllowEdit = False
        Me.GvFundCode2.Visible = True
        Me.GvFundCode2.VisibleIndex = 0
        '
        'GvPrinciple2
        '
        Me.GvPrinciple2.Caption = "GvPrinciple2"
        Me.GvPrinciple2.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvPrinciple2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvPrinciple2.FieldName = "UnitFaceValue"
        Me.GvPrinciple2.Name = "GvPrinciple2"
        Me.GvPrinciple2.OptionsColumn.AllowEdit = False
        Me.GvPrinciple2.Visible = True
        Me.GvPrinciple2.VisibleIndex = 1
        '
        'GvInterest2
        '
        Me.GvInterest2.Caption = "GvInterest2"
        Me.GvInterest2.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvInterest2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvInterest2.FieldName = "TranIncome"
        Me.GvInterest2.Name = "GvInterest2"
        Me.GvInterest2.OptionsColumn.AllowEdit = False
        Me.GvInterest2.Visible = True
        Me.GvInterest2.VisibleIndex = 2
        '
        'GvAdjustment2
        '
        Me.GvAdjustment2.AppearanceCell.BackColor = System.Drawing.Color.LightGreen
        Me.GvAdjustment2.AppearanceCell.Options.UseBackColor = True
        Me.GvAdjustment2.Caption = "GvAdjustment2"
        Me.GvAdjustment2.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvAdjustment2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvAdjustment2.FieldName = "Adjustment"
        Me.GvAdjustment2.Name = "GvAdjustment2"
        Me.GvAdjustment2.Visible = True
        Me.GvAdjustment2.VisibleIndex = 3
        '
        'GvTotal2
        '
        Me.GvTotal2.Caption = "GvTotal2"
        Me.GvTotal2.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvTotal2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvTotal2.FieldName = "Total"
        Me.GvTotal2.Name = "GvTotal2"
        Me.GvTotal2.OptionsColumn.AllowEdit = False
        Me.GvTotal2.Visible = True
        Me.GvTotal2.VisibleIndex = 4
        '
        'GvSettled2
        '
        Me.GvSettled2.Caption = "GvSettled2"
        Me.GvSettled2.FieldName = "Settled"
        Me.GvSettled2.Name = "GvSettled2"
        Me.GvSettled2.OptionsColumn.AllowEdit = False
        Me.GvSettled2.Visible = True
        Me.GvSettled2.VisibleIndex = 5
        '
        'GridColumn17
        '
        Me.GridColumn17.Caption = "GridColumn17"
        Me.GridColumn17.FieldName = "qEventTrxID"
        Me.GridColumn17.Name = "GridColumn17"
        '
        'gcGroup
        '
        Me.gcGroup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcGroup.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(2)
        GridLevelNode2.LevelTemplate = Me.GridView2
        GridLevelNode2.RelationName = "Level1"
        Me.gcGroup.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode2})
        Me.gcGroup.Location = New System.Drawing.Point(0, 84)
        Me.gcGroup.MainView = Me.GridView1
        Me.gcGroup.Margin = New System.Windows.Forms.Padding(2)
        Me.gcGroup.Name = "gcGroup"
        Me.gcGroup.Size = New System.Drawing.Size(900, 404)
        Me.gcGroup.TabIndex = 18
        Me.gcGroup.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1, Me.GridView2})
        '
        'GridView1
        '
        Me.GridView1.Appearance.Row.BackColor = System.Drawing.Color.SeaShell
        Me.GridView1.Appearance.Row.Options.UseBackColor = True
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvSelect, Me.GvPaymentEntity, Me.GvPrinciple, Me.GvInterest, Me.GvAdjustment, Me.GvTotal, Me.GvRate, Me.gvCurr, Me.GvPlacementType, Me.GvFinancialInstitution, Me.GvPlaceDate, Me.GvMaturityDate})
        Me.GridView1.GridControl = Me.gcGroup
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'GvSelect
        '
        Me.GvSelect.Caption = "GvSelect"
        Me.GvSelect.FieldName = "Selection"
        Me.GvSelect.Name = "GvSelect"
        Me.GvSelect.Visible = True
        Me.GvSelect.VisibleIndex = 0
        '
        'GvPaymentEntity
        '
        Me.GvPaymentEntity.Caption = "GvPaymentEntity"
        Me.GvPaymentEntity.FieldName = "PaymentEntity"
        Me.GvPaymentEntity.Name = "GvPaymentEntity"
        Me.GvPaymentEntity.OptionsColumn.AllowEdit = False
        Me.GvPaymentEntity.Visible = True
        Me.GvPaymentEntity.VisibleIndex = 1
        '
        'GvPrinciple
        '
        Me.GvPrinciple.Caption = "GvPrinciple"
        Me.GvPrinciple.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvPrinciple.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvPrinciple.FieldName = "Principle"
        Me.GvPrinciple.Name = "GvPrinciple"
        Me.GvPrinciple.OptionsColumn.AllowEdit = False
        Me.GvPrinciple.Visible = True
        Me.GvPrinciple.VisibleIndex = 2
        '
        'GvInterest
        '
        Me.GvInterest.Caption = "GvInterest"
        Me.GvInterest.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvInterest.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvInterest.FieldName = "Interest"
        Me.GvInterest.Name = "GvInterest"
        Me.GvInterest.OptionsColumn.AllowEdit = False
        Me.GvInterest.Visible = True
        Me.GvInterest.VisibleIndex = 3
        '
        'GvAdjustment
        '
        Me.GvAdjustment.Caption = "GvAdjustment"
        Me.GvAdjustment.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvAdjustment.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvAdjustment.FieldName = "Adjustment"
        Me.GvAdjustment.Name = "GvAdjustment"
        Me.GvAdjustment.OptionsColumn.AllowEdit = False
        Me.GvAdjustment.Visible = True
        Me.GvAdjustment.VisibleIndex = 4
        '
        'GvTotal
        '
        Me.GvTotal.Caption = "GvTotal"
        Me.GvTotal.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvTotal.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvTotal.FieldName = "Total"
        Me.GvTotal.Name = "GvTotal"
        Me.GvTotal.OptionsColumn.AllowEdit = False
        Me.GvTotal.Visible = True
        Me.GvTotal.VisibleIndex = 5
        '
        'GvRate
        '
        Me.GvRate.Caption = "GvRate"
        Me.GvRate.DisplayFormat.FormatString = "{0:p4}"
        Me.GvRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvRate.FieldName = "Rate"
        Me.GvRate.Name = "GvRate"
        Me.GvRate.OptionsColumn.AllowEdit = False
        Me.GvRate.Visible = True
        Me.GvRate.VisibleIndex = 6
        '
        'GvPlacementType
        '
        Me.GvPlacementType.Caption = "GvPlacementType"
        Me.GvPlacementType.FieldName = "CashType"
        Me.GvPlacementType.Name = "GvPlacementType"
        Me.GvPlacementType.OptionsColumn.AllowEdit = False
        Me.GvPlacementType.Visible = True
        Me.GvPlacementType.VisibleIndex = 8
        '
        'GvFinancialInstitution
        '
        Me.GvFinancialInstitution.Caption = "GvFinancialInstitution"
        Me.GvFinancialInstitution.FieldName = "CPCode"
        Me.GvFinancialInstitution.Name = "GvFinancialInstitution"
        Me.GvFinancialInstitution.OptionsColumn.AllowEdit = False
        Me.GvFinancialInstitution.Visible = True
        Me.GvFinancialInstitution.VisibleIndex = 9
        '
        'GvPlaceDate
        '
        Me.GvPlaceDate.Caption = "GvPlaceDate"
        Me.GvPlaceDate.FieldName = "DatePlaced"
        Me.GvPlaceDate.Name = "GvPlaceDate"
        Me.GvPlaceDate.OptionsColumn.AllowEdit = False
        '
        'GvMaturityDate
        '
        Me.GvMaturityDate.Caption = "GvMaturityDate"
        Me.GvMaturityDate.FieldName = "Maturity"
        Me.GvMaturityDate.Name = "GvMaturityDate"
        Me.GvMaturityDate.OptionsColumn.AllowEdit = False
        Me.GvMaturityDate.Visible = True
        Me.GvMaturityDate.VisibleIndex = 10
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.PanelControl1)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(900, 84)
        Me.GroupControl1.TabIndex = 17
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.btnUpload)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl1.Location = New System.Drawing.Point(775, 23)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(2)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(123, 59)
        Me.PanelControl1.TabIndex = 67
        '
        'btnUpload
        '
        Me.btnUpload.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnUpload.ImageOptions.Image = My.Resources.Resources.Save
        Me.btnUpload.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnUpload.Location = New System.Drawing.Point(22, 3)
        Me.btnUpload.Name = "btnUpload"
        Me.btnUpload.Size = New System.Drawing.Size(98, 56)
        Me.btnUpload.TabIndex = 3
        Me.btnUpload.Text = "btnUpload"
        Me.btnUpload.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'gvCurr
        '
        Me.gvCurr.Caption = "Currency"
        Me.gvCurr.FieldName = "Currency"
        Me.gvCurr.Name = "gvCurr"
        Me.gvCurr.OptionsColumn.AllowEdit = False
        Me.gvCurr.Visible = True
        Me.gvCurr.VisibleIndex = 7
        '
        'UcRCOmnibusMaturity
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.gcGroup)
        Me.Controls.Add(Me.GroupControl1)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "UcRCOmnibusMaturity"
        Me.Size = New System.Drawing.Size(900, 488)
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnUpload As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gcGroup As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GvFundCode2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvPrinciple2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvInterest2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvAdjustment2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvTotal2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvPaymentEntity As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvPrinciple As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvInterest As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvAdjustment As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvPlacementType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvFinancialInstitution As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvPlaceDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvMaturityDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvSelect As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn17 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvSettled2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvCurr As DevExpress.XtraGrid.Columns.GridColumn
End Class
