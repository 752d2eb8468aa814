' Stand-in for the DevExpress WinForms suite: DevExpress.Utils.Trimming.
Namespace DevExpress.Utils
    Public Enum Trimming
        [Default]
        None
        Character
        Word
        EllipsisCharacter
        EllipsisWord
        EllipsisPath
    End Enum
End Namespace
