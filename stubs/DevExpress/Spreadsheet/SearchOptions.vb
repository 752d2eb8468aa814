' Stand-in for the DevExpress WinForms suite: DevExpress.Spreadsheet.SearchOptions.
Namespace DevExpress.Spreadsheet
    Public Class SearchOptions
        Public Property SearchBy As SearchBy = SearchBy.Rows
        ''' <summary>
        ''' Search ignores this setting here.
        ''' </summary>
        Public Property SearchIn As SearchIn = SearchIn.ValuesAndFormulas
        Public Property MatchCase As Boolean
        Public Property MatchEntireCellContents As Boolean
    End Class
End Namespace
