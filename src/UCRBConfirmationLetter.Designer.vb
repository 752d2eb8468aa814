<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCRBConfirmationLetter
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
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
        SuspendLayout()
        '
        'Appearance
        '
        Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Appearance.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Name = "UCRBConfirmationLetter"
        Size = New System.Drawing.Size(901, 508)
        ResumeLayout(False)

    End Sub
End Class
