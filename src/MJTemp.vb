' Gives the partial user control its DevExpress base type and defines MJTemp, a field-only record
' pairing qFundCode and qCurrencyCode with Debit and Credit amounts.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Spreadsheet
Imports DevExpress.Export
Imports DevExpress.XtraPrinting

Imports DevExpress.Spreadsheet.Forms

Partial Public Class UcRPManualJournalEntryScr
    Inherits DevExpress.XtraEditors.XtraUserControl

End Class

Public Class MJTemp
    Public qFundCode As String
    Public qCurrencyCode As String
    ''' <summary>
    ''' Debit and Credit are Decimal, so sums avoid binary rounding, and both read as zero until
    ''' assigned.
    ''' </summary>
    Public Debit As Decimal
    Public Credit As Decimal
End Class
