<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class UC_SDF
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UC_SDF))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.TreeSDF = New System.Windows.Forms.TreeView()
        Me.ImageListMain = New System.Windows.Forms.ImageList(Me.components)
        Me.MainTabControl = New DevExpress.XtraTab.XtraTabControl()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.MainTabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.TreeSDF)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.MainTabControl)
        Me.SplitContainer1.Size = New System.Drawing.Size(646, 458)
        Me.SplitContainer1.SplitterDistance = 103
        Me.SplitContainer1.TabIndex = 0
        '
        'TreeSDF
        '
        Me.TreeSDF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeSDF.ImageIndex = 0
        Me.TreeSDF.ImageList = Me.ImageListMain
        Me.TreeSDF.Location = New System.Drawing.Point(0, 0)
        Me.TreeSDF.Name = "TreeSDF"
        Me.TreeSDF.SelectedImageIndex = 0
        Me.TreeSDF.Size = New System.Drawing.Size(103, 458)
        Me.TreeSDF.TabIndex = 1
        '
        'ImageListMain
        '
        Me.ImageListMain.ImageStream = CType(resources.GetObject("ImageListMain.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListMain.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageListMain.Images.SetKeyName(0, "Refresh_S.png")
        '
        'MainTabControl
        '
        Me.MainTabControl.Appearance.BackColor = System.Drawing.Color.White
        Me.MainTabControl.Appearance.Options.UseBackColor = True
        Me.MainTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTabControl.HeaderButtons = CType(((DevExpress.XtraTab.TabButtons.Prev Or DevExpress.XtraTab.TabButtons.Next) _
            Or DevExpress.XtraTab.TabButtons.Close), DevExpress.XtraTab.TabButtons)
        Me.MainTabControl.Location = New System.Drawing.Point(0, 0)
        Me.MainTabControl.Name = "MainTabControl"
        Me.MainTabControl.Size = New System.Drawing.Size(539, 458)
        Me.MainTabControl.TabIndex = 0
        '
        'UC_SDF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "UC_SDF"
        Me.Size = New System.Drawing.Size(646, 458)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.MainTabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents SplitContainer1 As SplitContainer
    Friend WithEvents TreeSDF As TreeView
    Friend WithEvents TabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents MainTabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents ImageListMain As ImageList
End Class
