<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormRRDataSource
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRRDataSource))
        Me.WizUR = New DevExpress.XtraWizard.WizardControl()
        Me.WizPg0 = New DevExpress.XtraWizard.WelcomeWizardPage()
        Me.WizPg1 = New DevExpress.XtraWizard.WizardPage()
        Me.CompletionWizardPage1 = New DevExpress.XtraWizard.CompletionWizardPage()
        Me.WizardPage1 = New DevExpress.XtraWizard.WizardPage()
        CType(Me.WizUR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizUR.SuspendLayout()
        Me.SuspendLayout()
        '
        'WizUR
        '
        Me.WizUR.Controls.Add(Me.WizPg0)
        Me.WizUR.Controls.Add(Me.WizPg1)
        Me.WizUR.Controls.Add(Me.CompletionWizardPage1)
        Me.WizUR.Controls.Add(Me.WizardPage1)
        Me.WizUR.Name = "WizUR"
        Me.WizUR.Pages.AddRange(New DevExpress.XtraWizard.BaseWizardPage() {Me.WizPg0, Me.WizPg1, Me.WizardPage1, Me.CompletionWizardPage1})
        '
        'WizPg0
        '
        Me.WizPg0.IntroductionText = ""
        Me.WizPg0.Name = "WizPg0"
        Me.WizPg0.ProceedText = ""
        Me.WizPg0.Text = ""
        '
        'WizPg1
        '
        Me.WizPg1.DescriptionText = ""
        Me.WizPg1.Name = "WizPg1"
        Me.WizPg1.Text = ""
        '
        'CompletionWizardPage1
        '
        Me.CompletionWizardPage1.FinishText = ""
        Me.CompletionWizardPage1.Name = "CompletionWizardPage1"
        Me.CompletionWizardPage1.ProceedText = ""
        Me.CompletionWizardPage1.Text = ""
        '
        'WizardPage1
        '
        Me.WizardPage1.DescriptionText = ""
        Me.WizardPage1.Name = "WizardPage1"
        Me.WizardPage1.Text = ""
        '
        'FormRRDataSource
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(766, 582)
        Me.Controls.Add(Me.WizUR)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormRRDataSource"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormRRDataSource"
        CType(Me.WizUR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizUR.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents WizUR As DevExpress.XtraWizard.WizardControl
    Friend WithEvents WizPg0 As DevExpress.XtraWizard.WelcomeWizardPage
    Friend WithEvents WizPg1 As DevExpress.XtraWizard.WizardPage
    Friend WithEvents CompletionWizardPage1 As DevExpress.XtraWizard.CompletionWizardPage
    Friend WithEvents UCDataSource As UCRRRptUserTableSetting
    Friend WithEvents WizardPage1 As DevExpress.XtraWizard.WizardPage
End Class
