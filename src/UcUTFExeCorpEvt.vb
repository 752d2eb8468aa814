''' <summary>
''' The "Generate UTF Corporate Event" tab opened from the ribbon. No file of the program shows
''' what it lists or does, so it holds only its title.
''' </summary>
Public Class UcUTFExeCorpEvt
End Class
