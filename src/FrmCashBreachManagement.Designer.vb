<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmCashBreachManagement
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim StyleFormatCondition4 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvFund = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvStock = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvLimitType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvCashLimit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvTotalPlacement = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvApprove = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvRemarks = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.Panel1.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "GridColumn9"
        Me.GridColumn9.FieldName = "Breach"
        Me.GridColumn9.Name = "GridColumn9"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.PanelControl1)
        Me.Panel1.Controls.Add(Me.GridControl1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(694, 316)
        Me.Panel1.TabIndex = 0
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(2)
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Margin = New System.Windows.Forms.Padding(2)
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(694, 316)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GvFund, Me.GvStock, Me.GvLimitType, Me.GvCashLimit, Me.GvTotalPlacement, Me.GvApprove, Me.GvRemarks, Me.GridColumn9})
        StyleFormatCondition4.Appearance.BackColor = System.Drawing.Color.IndianRed
        StyleFormatCondition4.Appearance.Options.HighPriority = True
        StyleFormatCondition4.Appearance.Options.UseBackColor = True
        StyleFormatCondition4.ApplyToRow = True
        StyleFormatCondition4.Column = Me.GridColumn9
        StyleFormatCondition4.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition4.Value1 = True
        Me.GridView1.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition4})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "GridColumn1"
        Me.GridColumn1.FieldName = "qEventTrxID"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        '
        'GvFund
        '
        Me.GvFund.AppearanceCell.BackColor = System.Drawing.Color.LightYellow
        Me.GvFund.AppearanceCell.Options.UseBackColor = True
        Me.GvFund.Caption = "GvFund"
        Me.GvFund.FieldName = "qFundCode"
        Me.GvFund.Name = "GvFund"
        Me.GvFund.OptionsColumn.AllowEdit = False
        Me.GvFund.Visible = True
        Me.GvFund.VisibleIndex = 0
        '
        'GvStock
        '
        Me.GvStock.AppearanceCell.BackColor = System.Drawing.Color.LightYellow
        Me.GvStock.AppearanceCell.Options.UseBackColor = True
        Me.GvStock.Caption = "GvStock"
        Me.GvStock.FieldName = "qStockCode"
        Me.GvStock.Name = "GvStock"
        Me.GvStock.OptionsColumn.AllowEdit = False
        Me.GvStock.Visible = True
        Me.GvStock.VisibleIndex = 1
        '
        'GvLimitType
        '
        Me.GvLimitType.AppearanceCell.BackColor = System.Drawing.Color.LightYellow
        Me.GvLimitType.AppearanceCell.Options.UseBackColor = True
        Me.GvLimitType.Caption = "GvLimitType"
        Me.GvLimitType.FieldName = "LimitType"
        Me.GvLimitType.Name = "GvLimitType"
        Me.GvLimitType.Visible = True
        Me.GvLimitType.VisibleIndex = 2
        '
        'GvCashLimit
        '
        Me.GvCashLimit.AppearanceCell.BackColor = System.Drawing.Color.LightYellow
        Me.GvCashLimit.AppearanceCell.Options.UseBackColor = True
        Me.GvCashLimit.Caption = "GvCashLimit"
        Me.GvCashLimit.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvCashLimit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvCashLimit.FieldName = "AvailableLimit"
        Me.GvCashLimit.Name = "GvCashLimit"
        Me.GvCashLimit.OptionsColumn.AllowEdit = False
        Me.GvCashLimit.Visible = True
        Me.GvCashLimit.VisibleIndex = 3
        '
        'GvTotalPlacement
        '
        Me.GvTotalPlacement.AppearanceCell.BackColor = System.Drawing.Color.LightYellow
        Me.GvTotalPlacement.AppearanceCell.Options.UseBackColor = True
        Me.GvTotalPlacement.Caption = "GvTotalPlacement"
        Me.GvTotalPlacement.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvTotalPlacement.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvTotalPlacement.FieldName = "Total"
        Me.GvTotalPlacement.Name = "GvTotalPlacement"
        Me.GvTotalPlacement.OptionsColumn.AllowEdit = False
        Me.GvTotalPlacement.Visible = True
        Me.GvTotalPlacement.VisibleIndex = 4
        '
        'GvApprove
        '
        Me.GvApprove.AppearanceCell.BackColor = System.Drawing.Color.LightGreen
        Me.GvApprove.AppearanceCell.Options.UseBackColor = True
        Me.GvApprove.Caption = "GvApprove"
        Me.GvApprove.FieldName = "Approved"
        Me.GvApprove.Name = "GvApprove"
        Me.GvApprove.Visible = True
        Me.GvApprove.VisibleIndex = 5
        '
        'GvRemarks
        '
        Me.GvRemarks.AppearanceCell.BackColor = System.Drawing.Color.LightGreen
        Me.GvRemarks.AppearanceCell.Options.UseBackColor = True
        Me.GvRemarks.Caption = "GvRemarks"
        Me.GvRemarks.FieldName = "Notes"
        Me.GvRemarks.Name = "GvRemarks"
        Me.GvRemarks.Visible = True
        Me.GvRemarks.VisibleIndex = 6
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 291)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(694, 25)
        Me.PanelControl1.TabIndex = 1
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(10, 5)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(178, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "* Double Click to show Breach Details"
        '
        'FrmCashBreachManagement
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(694, 316)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmCashBreachManagement"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FrmCashBreachManagement"
        Me.Panel1.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As Panel
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvFund As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvStock As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvCashLimit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvTotalPlacement As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvApprove As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvRemarks As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvLimitType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
End Class
