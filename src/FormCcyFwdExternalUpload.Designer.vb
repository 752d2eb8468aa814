<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormCcyFwdExternalUpload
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
        Me.GcCcyExternalUpload = New DevExpress.XtraEditors.GroupControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.btnProcess = New DevExpress.XtraEditors.SimpleButton()
        Me.ListBoxExcelUpload = New DevExpress.XtraEditors.ListBoxControl()
        CType(Me.GcCcyExternalUpload, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GcCcyExternalUpload.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ListBoxExcelUpload, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GcCcyExternalUpload
        '
        Me.GcCcyExternalUpload.Controls.Add(Me.ListBoxExcelUpload)
        Me.GcCcyExternalUpload.Controls.Add(Me.btnProcess)
        Me.GcCcyExternalUpload.Dock = System.Windows.Forms.DockStyle.Top
        Me.GcCcyExternalUpload.Location = New System.Drawing.Point(0, 0)
        Me.GcCcyExternalUpload.Name = "GcCcyExternalUpload"
        Me.GcCcyExternalUpload.Size = New System.Drawing.Size(821, 148)
        Me.GcCcyExternalUpload.TabIndex = 0
        Me.GcCcyExternalUpload.Text = "GcCcyExternalUpload"
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 148)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(821, 278)
        Me.GridControl1.TabIndex = 1
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        '
        'btnProcess
        '
        Me.btnProcess.Location = New System.Drawing.Point(250, 47)
        Me.btnProcess.Name = "btnProcess"
        Me.btnProcess.Size = New System.Drawing.Size(109, 70)
        Me.btnProcess.TabIndex = 0
        Me.btnProcess.Text = "btnProcess"
        '
        'ListBoxExcelUpload
        '
        Me.ListBoxExcelUpload.Dock = System.Windows.Forms.DockStyle.Right
        Me.ListBoxExcelUpload.Location = New System.Drawing.Point(505, 21)
        Me.ListBoxExcelUpload.Name = "ListBoxExcelUpload"
        Me.ListBoxExcelUpload.Size = New System.Drawing.Size(314, 125)
        Me.ListBoxExcelUpload.TabIndex = 1
        '
        'FormCcyFwdExternalUpload
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(821, 426)
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.GcCcyExternalUpload)
        Me.Name = "FormCcyFwdExternalUpload"
        Me.Text = "FormCcyFwdExternalUpload"
        CType(Me.GcCcyExternalUpload, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GcCcyExternalUpload.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ListBoxExcelUpload, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GcCcyExternalUpload As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ListBoxExcelUpload As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents btnProcess As DevExpress.XtraEditors.SimpleButton
End Class
