<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormXenosImportException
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormXenosImportException))
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.LblSubTitle = New System.Windows.Forms.Label()
        Me.GridException = New DevExpress.XtraGrid.GridControl()
        Me.GvException = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GvColDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColExceptionType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColMessage = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridException, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GvException, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Controls.Add(Me.LblSubTitle)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(798, 50)
        Me.PnHeader.TabIndex = 65
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = CType(resources.GetObject("PicHeader.EditValue"), Object)
        Me.PicHeader.Location = New System.Drawing.Point(25, 5)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(40, 40)
        Me.PicHeader.TabIndex = 0
        '
        'LblSubTitle
        '
        Me.LblSubTitle.AutoSize = True
        Me.LblSubTitle.Location = New System.Drawing.Point(71, 18)
        Me.LblSubTitle.Name = "LblSubTitle"
        Me.LblSubTitle.Size = New System.Drawing.Size(58, 13)
        Me.LblSubTitle.TabIndex = 4
        Me.LblSubTitle.Text = "LblSubTitle"
        '
        'GridException
        '
        Me.GridException.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridException.Location = New System.Drawing.Point(0, 50)
        Me.GridException.MainView = Me.GvException
        Me.GridException.Name = "GridException"
        Me.GridException.Size = New System.Drawing.Size(798, 418)
        Me.GridException.TabIndex = 66
        Me.GridException.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GvException})
        '
        'GvException
        '
        Me.GvException.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvColDate, Me.GvColExceptionType, Me.GvColMessage})
        Me.GvException.GridControl = Me.GridException
        Me.GvException.Name = "GvException"
        Me.GvException.OptionsBehavior.Editable = False
        Me.GvException.OptionsView.BestFitMode = DevExpress.XtraGrid.Views.Grid.GridBestFitMode.Full
        Me.GvException.OptionsView.ColumnAutoWidth = False
        Me.GvException.OptionsView.ShowGroupPanel = False
        '
        'GvColDate
        '
        Me.GvColDate.Caption = "Date"
        Me.GvColDate.FieldName = "ActionDate"
        Me.GvColDate.Name = "GvColDate"
        Me.GvColDate.Visible = True
        Me.GvColDate.VisibleIndex = 0
        '
        'GvColExceptionType
        '
        Me.GvColExceptionType.Caption = "Exception Type"
        Me.GvColExceptionType.FieldName = "TableName"
        Me.GvColExceptionType.Name = "GvColExceptionType"
        Me.GvColExceptionType.Visible = True
        Me.GvColExceptionType.VisibleIndex = 1
        '
        'GvColMessage
        '
        Me.GvColMessage.Caption = "Message"
        Me.GvColMessage.FieldName = "StatementValues"
        Me.GvColMessage.Name = "GvColMessage"
        Me.GvColMessage.Visible = True
        Me.GvColMessage.VisibleIndex = 2
        '
        'FormXenosImportException
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(798, 468)
        Me.Controls.Add(Me.GridException)
        Me.Controls.Add(Me.PnHeader)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("FormXenosImportException.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FormXenosImportException"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "XENOS Import Exception"
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridException, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GvException, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LblSubTitle As System.Windows.Forms.Label
    Friend WithEvents GridException As DevExpress.XtraGrid.GridControl
    Friend WithEvents GvException As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GvColDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColExceptionType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColMessage As DevExpress.XtraGrid.Columns.GridColumn
End Class
