''' <summary>
''' Formats the settings screens use to store and read dates as text.
''' </summary>
Public Module MdlGlobal
    Public g_DefaultDateFormatString As String = "dd-MMM-yyyy"
    Public g_DefaultLocalization As String = "en-US"
End Module
