<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormGeneralStaticHst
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormGeneralStaticHst))
        Me.gcGeneralStatic = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvEffectiveDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvIDCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvFieldName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnExport = New DevExpress.XtraEditors.SimpleButton()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.lblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.gvTableName = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.gcGeneralStatic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gcGeneralStatic
        '
        Me.gcGeneralStatic.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcGeneralStatic.Location = New System.Drawing.Point(0, 105)
        Me.gcGeneralStatic.MainView = Me.GridView1
        Me.gcGeneralStatic.Name = "gcGeneralStatic"
        Me.gcGeneralStatic.Size = New System.Drawing.Size(865, 345)
        Me.gcGeneralStatic.TabIndex = 2
        Me.gcGeneralStatic.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvEffectiveDate, Me.gvIDCode, Me.gvTableName, Me.gvFieldName, Me.gvValue})
        Me.GridView1.GridControl = Me.gcGeneralStatic
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsFind.AlwaysVisible = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'gvEffectiveDate
        '
        Me.gvEffectiveDate.Caption = "gvEffectiveDate"
        Me.gvEffectiveDate.FieldName = "EffectiveDate"
        Me.gvEffectiveDate.Name = "gvEffectiveDate"
        Me.gvEffectiveDate.Visible = True
        Me.gvEffectiveDate.VisibleIndex = 0
        '
        'gvIDCode
        '
        Me.gvIDCode.Caption = "gvIDCode"
        Me.gvIDCode.FieldName = "IDCode"
        Me.gvIDCode.Name = "gvIDCode"
        Me.gvIDCode.Visible = True
        Me.gvIDCode.VisibleIndex = 2
        '
        'gvFieldName
        '
        Me.gvFieldName.Caption = "gvFieldName"
        Me.gvFieldName.FieldName = "FieldName"
        Me.gvFieldName.Name = "gvFieldName"
        Me.gvFieldName.Visible = True
        Me.gvFieldName.VisibleIndex = 3
        '
        'gvValue
        '
        Me.gvValue.Caption = "gvValue"
        Me.gvValue.FieldName = "Value"
        Me.gvValue.Name = "gvValue"
        Me.gvValue.Visible = True
        Me.gvValue.VisibleIndex = 4
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.btnExport)
        Me.PanelControl1.Controls.Add(Me.PictureEdit1)
        Me.PanelControl1.Controls.Add(Me.lblTitle)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(865, 105)
        Me.PanelControl1.TabIndex = 3
        '
        'btnExport
        '
        Me.btnExport.ImageOptions.Image = CType(resources.GetObject("btnExport.ImageOptions.Image"), System.Drawing.Image)
        Me.btnExport.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnExport.Location = New System.Drawing.Point(745, 19)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(90, 67)
        Me.btnExport.TabIndex = 5
        Me.btnExport.Text = "btnExport"
        '
        'PictureEdit1
        '
        Me.PictureEdit1.EditValue = Global.ObreRo.My.Resources.Resources.Fendaren_Icon_Wizard_B
        Me.PictureEdit1.Location = New System.Drawing.Point(12, 12)
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit1.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit1.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureEdit1.Size = New System.Drawing.Size(90, 74)
        Me.PictureEdit1.TabIndex = 1
        '
        'lblTitle
        '
        Me.lblTitle.Appearance.Font = New System.Drawing.Font("Tahoma", 16.0!)
        Me.lblTitle.Appearance.Options.UseFont = True
        Me.lblTitle.Location = New System.Drawing.Point(120, 28)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(62, 25)
        Me.lblTitle.TabIndex = 0
        Me.lblTitle.Text = "lblTitle"
        '
        'gvTableName
        '
        Me.gvTableName.Caption = "gvTableName"
        Me.gvTableName.FieldName = "TableName"
        Me.gvTableName.Name = "gvTableName"
        Me.gvTableName.Visible = True
        Me.gvTableName.VisibleIndex = 1
        '
        'FormGeneralStaticHst
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(865, 450)
        Me.Controls.Add(Me.gcGeneralStatic)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormGeneralStaticHst"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormGeneralStaticHst"
        CType(Me.gcGeneralStatic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gcGeneralStatic As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gvEffectiveDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvIDCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents lblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gvFieldName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnExport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gvTableName As DevExpress.XtraGrid.Columns.GridColumn
End Class
