' Stand-in for the DevExpress WinForms suite: DevExpress.XtraWizard.WizardPageCollection (the pages in order).
Namespace DevExpress.XtraWizard
    Public Class WizardPageCollection
        Inherits System.Collections.ObjectModel.Collection(Of BaseWizardPage)

        Private ReadOnly m_Owner As WizardControl

        Public Sub New(owner As WizardControl)
            m_Owner = owner
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As BaseWizardPage)
            If Contains(item) Then Return
            MyBase.InsertItem(index, item)
            m_Owner.PageAdded(item)
        End Sub

        Public Sub AddRange(pages As BaseWizardPage())
            For Each p In pages
                Add(p)
            Next
        End Sub
    End Class
End Namespace
