<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormRollPendingList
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRollPendingList))
        Me.GridData = New DevExpress.XtraGrid.GridControl()
        Me.GridViewData = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GvColRollIndex = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColRoll = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColStartDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColTriggerDateTime = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColTriggerBy = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.GridData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridData
        '
        Me.GridData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridData.Location = New System.Drawing.Point(0, 0)
        Me.GridData.MainView = Me.GridViewData
        Me.GridData.Name = "GridData"
        Me.GridData.Size = New System.Drawing.Size(798, 608)
        Me.GridData.TabIndex = 0
        Me.GridData.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewData})
        '
        'GridViewData
        '
        Me.GridViewData.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvColRollIndex, Me.GvColRoll, Me.GvColFundCode, Me.gvColStockCode, Me.GvColStartDate, Me.GridColumn1, Me.GvColTriggerDateTime, Me.GvColTriggerBy})
        Me.GridViewData.GridControl = Me.GridData
        Me.GridViewData.GroupCount = 1
        Me.GridViewData.Name = "GridViewData"
        Me.GridViewData.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridViewData.OptionsBehavior.Editable = False
        Me.GridViewData.OptionsView.ShowGroupedColumns = True
        Me.GridViewData.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GvColFundCode, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GvColStartDate, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GvColRollIndex
        '
        Me.GvColRollIndex.Caption = "GvColRollIndex"
        Me.GvColRollIndex.FieldName = "qRollIndex"
        Me.GvColRollIndex.Name = "GvColRollIndex"
        '
        'GvColRoll
        '
        Me.GvColRoll.Caption = "Roll"
        Me.GvColRoll.FieldName = "RollIndexDesc"
        Me.GvColRoll.Name = "GvColRoll"
        Me.GvColRoll.Visible = True
        Me.GvColRoll.VisibleIndex = 0
        '
        'GvColFundCode
        '
        Me.GvColFundCode.Caption = "Fund Code"
        Me.GvColFundCode.FieldName = "qFundCode"
        Me.GvColFundCode.Name = "GvColFundCode"
        Me.GvColFundCode.Visible = True
        Me.GvColFundCode.VisibleIndex = 2
        '
        'gvColStockCode
        '
        Me.gvColStockCode.Caption = "Stock Code"
        Me.gvColStockCode.FieldName = "qStockCode"
        Me.gvColStockCode.Name = "gvColStockCode"
        Me.gvColStockCode.Visible = True
        Me.gvColStockCode.VisibleIndex = 1
        '
        'GvColStartDate
        '
        Me.GvColStartDate.Caption = "Start Date"
        Me.GvColStartDate.FieldName = "RollStartDate"
        Me.GvColStartDate.Name = "GvColStartDate"
        Me.GvColStartDate.Visible = True
        Me.GvColStartDate.VisibleIndex = 3
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Last Trigger"
        Me.GridColumn1.FieldName = "LastTriggerFrom"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 4
        '
        'GvColTriggerDateTime
        '
        Me.GvColTriggerDateTime.Caption = "Trigger DateTime"
        Me.GvColTriggerDateTime.DisplayFormat.FormatString = "dd-MMM-yyyy HH:mm:ss"
        Me.GvColTriggerDateTime.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GvColTriggerDateTime.FieldName = "KeyInDate"
        Me.GvColTriggerDateTime.Name = "GvColTriggerDateTime"
        Me.GvColTriggerDateTime.Visible = True
        Me.GvColTriggerDateTime.VisibleIndex = 5
        '
        'GvColTriggerBy
        '
        Me.GvColTriggerBy.Caption = "Trigger By"
        Me.GvColTriggerBy.FieldName = "KeyInBy"
        Me.GvColTriggerBy.Name = "GvColTriggerBy"
        Me.GvColTriggerBy.Visible = True
        Me.GvColTriggerBy.VisibleIndex = 6
        '
        'FormRollPendingList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(798, 608)
        Me.Controls.Add(Me.GridData)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("FormRollPendingList.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FormRollPendingList"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pending Roll List"
        CType(Me.GridData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GridData As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewData As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GvColRollIndex As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColRoll As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColStartDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColTriggerDateTime As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColTriggerBy As DevExpress.XtraGrid.Columns.GridColumn
End Class
