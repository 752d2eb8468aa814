' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.Views.BandedGrid.OptionsBand (band settings, kept as set).
Namespace DevExpress.XtraGrid.Views.BandedGrid
    Public Class OptionsBand
        Public Property AllowMove As Boolean = True
        Public Property AllowSize As Boolean = True
        Public Property AllowHotTrack As Boolean = True
        Public Property FixedWidth As Boolean
        Public Property ShowCaption As Boolean = True
    End Class
End Namespace
