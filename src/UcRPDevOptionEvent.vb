Public Class UcRPDevOptionEvent
    ''' <summary>
    ''' The Handles clause attaches this to gcIRSFixing's Click event without any AddHandler call.
    ''' </summary>
    Private Sub gcIRSFixing_Click(sender As Object, e As EventArgs) Handles gcIRSFixing.Click

    End Sub
End Class
