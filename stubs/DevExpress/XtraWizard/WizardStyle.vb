' Stand-in for the DevExpress WinForms suite: DevExpress.XtraWizard.WizardStyle.
Namespace DevExpress.XtraWizard
    Public Enum WizardStyle
        Wizard97
        WizardAero
    End Enum
End Namespace
