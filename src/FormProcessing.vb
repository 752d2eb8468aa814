' The wait form that SplashScreenManager.ShowForm(Me, GetType(FormProcessing), ...) shows while a long job runs;
' no file of the program defines it: written from its callers (a caption and a description line).
Public Class FormProcessing
    Inherits DevExpress.XtraEditors.XtraForm

    Private ReadOnly lblCaption As New Label()
    Private ReadOnly lblDescription As New Label()

    Public Sub New()
        Me.FormBorderStyle = FormBorderStyle.FixedSingle
        Me.ControlBox = False
        Me.Size = New Drawing.Size(260, 80)
        lblCaption.Text = "Please Wait"
        lblCaption.SetBounds(12, 10, 230, 20)
        lblDescription.Text = "Loading ..."
        lblDescription.SetBounds(12, 34, 230, 20)
        Me.Controls.Add(lblCaption)
        Me.Controls.Add(lblDescription)
    End Sub

    Public Sub SetCaption(ByVal caption As String)
        lblCaption.Text = caption
    End Sub

    Public Sub SetDescription(ByVal description As String)
        lblDescription.Text = description
    End Sub
End Class
