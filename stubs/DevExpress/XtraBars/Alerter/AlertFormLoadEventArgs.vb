' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.Alerter.AlertFormLoadEventArgs.
Namespace DevExpress.XtraBars.Alerter
    ''' <summary>
    ''' Buttons returns the form's own collection.
    ''' </summary>
    Public Class AlertFormLoadEventArgs
        Inherits AlertFormEventArgs

        Public Sub New(form As AlertForm)
            MyBase.New(form)
        End Sub

        Public ReadOnly Property Buttons As AlertButtonCollection
            Get
                Return AlertForm.Buttons
            End Get
        End Property
    End Class
End Namespace
