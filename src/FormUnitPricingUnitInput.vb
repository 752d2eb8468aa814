' Partial DevExpress XtraForm class with two event-handler methods whose bodies are empty, so this
' part adds no behaviour to the form.
Imports System.Windows.Forms
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports FendarenCommonLib
Imports FendarenControls.Form
Imports FendarenMultilingual
Imports ObreRo.FormManager
Imports ObreRo.ModAxiomGlobal


Partial Public Class FormUnitPricingUnitInput
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Bound by Handles to the form's own Load event, which fires before the form is first shown.
    ''' </summary>
    Private Sub FormUnitPricingUnitInput_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub TableLayoutPanel2_Paint(sender As Object, e As PaintEventArgs)

    End Sub

End Class
