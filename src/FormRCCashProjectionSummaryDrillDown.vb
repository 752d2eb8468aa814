Public Class FormRCCashProjectionSummaryDrillDown

    ''' <summary>
    ''' Captions keep their designer placeholders and no data is bound here.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

End Class
