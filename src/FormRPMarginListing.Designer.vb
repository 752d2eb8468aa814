<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRPMarginListing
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRPMarginListing))
        Me.lblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.gcRecord = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.qEventTrxID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TradeDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.UnitFaceValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Remarks = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnReverse = New DevExpress.XtraEditors.SimpleButton()
        Me.btnClose = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.gcRecord, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.Appearance.Font = New System.Drawing.Font("Tahoma", 15.0!)
        Me.lblTitle.Appearance.Options.UseFont = True
        Me.lblTitle.Location = New System.Drawing.Point(56, 28)
        Me.lblTitle.Margin = New System.Windows.Forms.Padding(4)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(74, 30)
        Me.lblTitle.TabIndex = 0
        Me.lblTitle.Text = "lblTitle"
        '
        'gcRecord
        '
        Me.gcRecord.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4)
        Me.gcRecord.Location = New System.Drawing.Point(0, 80)
        Me.gcRecord.MainView = Me.GridView1
        Me.gcRecord.Margin = New System.Windows.Forms.Padding(4)
        Me.gcRecord.Name = "gcRecord"
        Me.gcRecord.Size = New System.Drawing.Size(997, 340)
        Me.gcRecord.TabIndex = 1
        Me.gcRecord.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.qEventTrxID, Me.TradeDate, Me.UnitFaceValue, Me.Remarks})
        Me.GridView1.DetailHeight = 431
        Me.GridView1.GridControl = Me.gcRecord
        Me.GridView1.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.None, "", Nothing, "")})
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'qEventTrxID
        '
        Me.qEventTrxID.AppearanceHeader.Options.UseTextOptions = True
        Me.qEventTrxID.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.qEventTrxID.Caption = "Event ID"
        Me.qEventTrxID.FieldName = "GLKey"
        Me.qEventTrxID.MinWidth = 27
        Me.qEventTrxID.Name = "qEventTrxID"
        Me.qEventTrxID.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "GLKey", "{0}")})
        Me.qEventTrxID.Visible = True
        Me.qEventTrxID.VisibleIndex = 0
        Me.qEventTrxID.Width = 100
        '
        'TradeDate
        '
        Me.TradeDate.AppearanceHeader.Options.UseTextOptions = True
        Me.TradeDate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TradeDate.Caption = "TopUp Date"
        Me.TradeDate.FieldName = "AccDate"
        Me.TradeDate.MinWidth = 27
        Me.TradeDate.Name = "TradeDate"
        Me.TradeDate.Visible = True
        Me.TradeDate.VisibleIndex = 1
        Me.TradeDate.Width = 100
        '
        'UnitFaceValue
        '
        Me.UnitFaceValue.AppearanceHeader.Options.UseTextOptions = True
        Me.UnitFaceValue.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.UnitFaceValue.Caption = "Margin Amount"
        Me.UnitFaceValue.FieldName = "Amount"
        Me.UnitFaceValue.MinWidth = 27
        Me.UnitFaceValue.Name = "UnitFaceValue"
        Me.UnitFaceValue.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Amount", "SUM={0:n2}")})
        Me.UnitFaceValue.Visible = True
        Me.UnitFaceValue.VisibleIndex = 2
        Me.UnitFaceValue.Width = 100
        '
        'Remarks
        '
        Me.Remarks.AppearanceHeader.Options.UseTextOptions = True
        Me.Remarks.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Remarks.Caption = "Remarks"
        Me.Remarks.FieldName = "Description"
        Me.Remarks.MinWidth = 27
        Me.Remarks.Name = "Remarks"
        Me.Remarks.Visible = True
        Me.Remarks.VisibleIndex = 3
        Me.Remarks.Width = 100
        '
        'btnReverse
        '
        Me.btnReverse.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnReverse.ImageOptions.Image = CType(resources.GetObject("btnReverse.ImageOptions.Image"), System.Drawing.Image)
        Me.btnReverse.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnReverse.Location = New System.Drawing.Point(737, 427)
        Me.btnReverse.Margin = New System.Windows.Forms.Padding(4)
        Me.btnReverse.Name = "btnReverse"
        Me.btnReverse.Size = New System.Drawing.Size(119, 91)
        Me.btnReverse.TabIndex = 8
        Me.btnReverse.Text = "btnReverse"
        '
        'btnClose
        '
        Me.btnClose.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnClose.ImageOptions.Image = CType(resources.GetObject("btnClose.ImageOptions.Image"), System.Drawing.Image)
        Me.btnClose.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnClose.Location = New System.Drawing.Point(864, 427)
        Me.btnClose.Margin = New System.Windows.Forms.Padding(4)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(119, 91)
        Me.btnClose.TabIndex = 7
        Me.btnClose.Text = "btnClose"
        '
        'FormRPMarginListing
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(999, 529)
        Me.Controls.Add(Me.btnReverse)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.gcRecord)
        Me.Controls.Add(Me.lblTitle)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormRPMarginListing"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Margin Record"
        CType(Me.gcRecord, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gcRecord As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnReverse As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents qEventTrxID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TradeDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents UnitFaceValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Remarks As DevExpress.XtraGrid.Columns.GridColumn
End Class
