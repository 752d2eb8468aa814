' Stand-in for the DevExpress WinForms suite: DevExpress.Spreadsheet.Workbook.
Namespace DevExpress.Spreadsheet
    Public Class Workbook
        Implements IDisposable

        Private ReadOnly m_Worksheets As WorksheetCollection
        Private ReadOnly m_Options As New WorkbookOptions()

        Public Sub New()
            m_Worksheets = New WorksheetCollection(Me)
            m_Worksheets.Add("Sheet1")
        End Sub

        Public ReadOnly Property Worksheets As WorksheetCollection
            Get
                Return m_Worksheets
            End Get
        End Property

        Public ReadOnly Property Sheets As WorksheetCollection
            Get
                Return m_Worksheets
            End Get
        End Property

        Public ReadOnly Property Options As WorkbookOptions
            Get
                Return m_Options
            End Get
        End Property

        ''' <summary>Ranges of the active sheet, or of the sheet named before "!".</summary>
        Public ReadOnly Property Range As RangeProvider
            Get
                Return New RangeProvider(Me, Nothing)
            End Get
        End Property

        Public Event DocumentLoaded As EventHandler

        Public Function LoadDocument(fileName As String) As Boolean
            Return LoadDocument(fileName, WorkbookFile.FormatOf(fileName))
        End Function

        Public Function LoadDocument(fileName As String, format As DocumentFormat) As Boolean
            Using s As New IO.FileStream(fileName, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)
                Return LoadDocument(s, format)
            End Using
        End Function

        Public Function LoadDocument(stream As IO.Stream, format As DocumentFormat) As Boolean
            m_Worksheets.Clear()
            WorkbookFile.Load(Me, stream, format)
            If m_Worksheets.Count = 0 Then m_Worksheets.Add("Sheet1")
            RaiseEvent DocumentLoaded(Me, EventArgs.Empty)
            Return True
        End Function

        Public Sub SaveDocument(fileName As String)
            SaveDocument(fileName, WorkbookFile.FormatOf(fileName))
        End Sub

        Public Sub SaveDocument(fileName As String, format As DocumentFormat)
            Using s As New IO.FileStream(fileName, IO.FileMode.Create, IO.FileAccess.Write)
                SaveDocument(s, format)
            End Using
        End Sub

        Public Sub SaveDocument(stream As IO.Stream, format As DocumentFormat)
            WorkbookFile.Save(Me, stream, format)
        End Sub

        Public Sub Calculate()
            For Each ws As Worksheet In m_Worksheets
                ws.Calculate()
            Next
        End Sub

        Public Sub Close()
        End Sub

        ''' <summary>
        ''' This is empty here and holds only managed objects; a DevExpress Workbook releases its
        ''' document on Dispose.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class
End Namespace
