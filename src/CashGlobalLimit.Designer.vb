<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CashGlobalLimit
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GvIssuerGroup = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvTotalDeposit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvGlobalLimit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Breach"
        Me.GridColumn4.FieldName = "Breach"
        Me.GridColumn4.Name = "GridColumn4"
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(2, 2)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(531, 296)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvIssuerGroup, Me.GvTotalDeposit, Me.GvGlobalLimit, Me.GridColumn4})
        StyleFormatCondition1.Appearance.BackColor = System.Drawing.Color.LightCoral
        StyleFormatCondition1.Appearance.Options.UseBackColor = True
        StyleFormatCondition1.ApplyToRow = True
        StyleFormatCondition1.Column = Me.GridColumn4
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition1.Value1 = True
        Me.GridView1.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'GvIssuerGroup
        '
        Me.GvIssuerGroup.Caption = "GvIssuerGroup"
        Me.GvIssuerGroup.FieldName = "qIssuerGrpCode"
        Me.GvIssuerGroup.Name = "GvIssuerGroup"
        Me.GvIssuerGroup.Visible = True
        Me.GvIssuerGroup.VisibleIndex = 0
        '
        'GvTotalDeposit
        '
        Me.GvTotalDeposit.Caption = "GvTotalDeposit"
        Me.GvTotalDeposit.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvTotalDeposit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvTotalDeposit.FieldName = "TotalDeposit"
        Me.GvTotalDeposit.Name = "GvTotalDeposit"
        Me.GvTotalDeposit.Visible = True
        Me.GvTotalDeposit.VisibleIndex = 1
        '
        'GvGlobalLimit
        '
        Me.GvGlobalLimit.Caption = "GvGlobalLimit"
        Me.GvGlobalLimit.DisplayFormat.FormatString = "{0:p}"
        Me.GvGlobalLimit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvGlobalLimit.FieldName = "GlobalLimit"
        Me.GvGlobalLimit.Name = "GvGlobalLimit"
        Me.GvGlobalLimit.Visible = True
        Me.GvGlobalLimit.VisibleIndex = 2
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.btnPrint)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(535, 62)
        Me.PanelControl1.TabIndex = 1
        '
        'btnPrint
        '
        Me.btnPrint.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnPrint.Image = My.Resources.Resources.Print
        Me.btnPrint.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnPrint.Location = New System.Drawing.Point(432, 2)
        Me.btnPrint.Margin = New System.Windows.Forms.Padding(2)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(101, 58)
        Me.btnPrint.TabIndex = 2
        Me.btnPrint.Text = "btnPrint"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.GridControl1)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 62)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.ShowCaption = False
        Me.GroupControl1.Size = New System.Drawing.Size(535, 300)
        Me.GroupControl1.TabIndex = 2
        '
        'CashGlobalLimit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(535, 362)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "CashGlobalLimit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CashGlobalLimit"
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GvIssuerGroup As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvTotalDeposit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvGlobalLimit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
End Class
