''' <summary>
''' The "Equity Handling Fee" tab opened from the ribbon. No file of the program shows
''' what it lists or does, so it holds only its title.
''' </summary>
Public Class UcRSFeeHandling
End Class
