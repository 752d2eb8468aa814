' Stand-in for COM automation (ADO): ADODB.Stream; the screens only create one, so it holds nothing.
Namespace ADODB
    Public Class Stream
    End Class
End Namespace
