Public Class FormEmailTemplate
    Public Sub New(ByVal htmlText As String)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ' Must follow InitializeComponent, which creates WebBrowser1; before that it is Nothing.
        WebBrowser1.DocumentText = htmlText
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
    End Sub


End Class
