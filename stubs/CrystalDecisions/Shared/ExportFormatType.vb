' Stand-in for the Crystal Reports engine: CrystalDecisions.Shared.ExportFormatType.
Namespace CrystalDecisions.Shared
    ''' <summary>
    ''' Only some of the library's export formats are listed here.
    ''' </summary>
    Public Enum ExportFormatType
        CrystalReport = 1
        RichText = 2
        WordForWindows = 3
        Excel = 4
        PortableDocFormat = 5
        Text = 8
        CharacterSeparatedValues = 9
        EditableRTF = 10
        Xml = 13
    End Enum
End Namespace
