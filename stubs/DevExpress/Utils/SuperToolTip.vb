' Stand-in for the DevExpress WinForms suite: DevExpress.Utils.SuperToolTip (kept, shown as plain text).
Namespace DevExpress.Utils
    ''' <summary>
    ''' AllowHtmlText and MaxWidth are stored, but nothing here reads them.
    ''' </summary>
    Public Class SuperToolTip
        Public ReadOnly Property Items As New ToolTipItemCollection()
        Public Property AllowHtmlText As DefaultBoolean = DefaultBoolean.Default
        Public Property MaxWidth As Integer

        Public Sub Setup(args As SuperToolTipSetupArgs)
            Items.Clear()
            If Not String.IsNullOrEmpty(args.Title.Text) Then Items.Add(args.Title)
            If Not String.IsNullOrEmpty(args.Contents.Text) Then Items.Add(args.Contents)
        End Sub

        Public Overrides Function ToString() As String
            Return String.Join(Environment.NewLine, Items.Select(Function(i) i.Text))
        End Function
    End Class
End Namespace
