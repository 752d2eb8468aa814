' Stand-in for the DevExpress WinForms suite: DevExpress.Drawing.Printing.DXPaperKind.
Namespace DevExpress.Drawing.Printing
    Public Enum DXPaperKind
        Custom = 0
        Letter = 1
        Legal = 5
        A3 = 8
        A4 = 9
        A5 = 11
    End Enum
End Namespace
