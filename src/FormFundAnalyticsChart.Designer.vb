<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormFundAnalyticsChart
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
        Dim ChartTitle1 As DevExpress.XtraCharts.ChartTitle = New DevExpress.XtraCharts.ChartTitle()
        Me.ccFA = New DevExpress.XtraCharts.ChartControl()
        CType(Me.ccFA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ccFA
        '
        Me.ccFA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ccFA.Location = New System.Drawing.Point(0, 0)
        Me.ccFA.Name = "ccFA"
        Me.ccFA.SeriesSerializable = New DevExpress.XtraCharts.Series(-1) {}
        Me.ccFA.Size = New System.Drawing.Size(693, 409)
        Me.ccFA.TabIndex = 0
        ChartTitle1.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.ccFA.Titles.AddRange(New DevExpress.XtraCharts.ChartTitle() {ChartTitle1})
        '
        'FormFundAnalyticsChart
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(693, 409)
        Me.Controls.Add(Me.ccFA)
        Me.Name = "FormFundAnalyticsChart"
        Me.Text = "FormFundAnalyticsChart"
        CType(Me.ccFA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ccFA As DevExpress.XtraCharts.ChartControl
End Class
