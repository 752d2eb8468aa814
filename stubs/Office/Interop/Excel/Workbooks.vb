' Stand-in for Office automation (Excel): Microsoft.Office.Interop.Excel.Workbooks, the open workbooks.
Imports System.Runtime.InteropServices
Namespace Microsoft.Office.Interop.Excel
    Public Class Workbooks
        Implements IEnumerable

        Private ReadOnly m_App As Application
        Private ReadOnly m_List As New List(Of Workbook)
        Friend Active As Workbook

        Friend Sub New(app As Application)
            m_App = app
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return m_List.Count
            End Get
        End Property

        ''' <summary>By 1-based position or by name.</summary>
        Default Public ReadOnly Property Item(Index As Object) As Workbook
            Get
                If TypeOf Index Is String Then
                    Dim wb = m_List.Find(Function(w) String.Equals(w.Name, CStr(Index), StringComparison.OrdinalIgnoreCase))
                    If wb Is Nothing Then Throw New COMException("Workbook not found: " & CStr(Index))
                    Return wb
                End If
                Dim i = CInt(Index)
                If i < 1 OrElse i > m_List.Count Then Throw New COMException("Workbook index out of range: " & i)
                Return m_List(i - 1)
            End Get
        End Property

        ''' <summary>A new workbook; a file name as Template opens that file as a new, unsaved copy.</summary>
        Public Function Add(Optional Template As Object = Nothing) As Workbook
            Dim wb As New Workbook(m_App)
            Dim sTemplate = TryCast(Template, String)
            If Not String.IsNullOrEmpty(sTemplate) Then
                sTemplate = WorkbookFile.LocalPath(sTemplate)
                wb.Load(sTemplate)
                wb.Name = System.IO.Path.GetFileNameWithoutExtension(sTemplate) & "1"
            Else
                ' Numbering from the current count can repeat a name that is still open: with
                ' Book1 and Book2 open, closing Book1 and adding gives a second Book2, whereas
                ' Excel keeps counting up within a session.
                wb.Name = "Book" & (m_List.Count + 1)
                For i = 1 To Math.Max(1, m_App.SheetsInNewWorkbook)
                    wb.Sheets.Add(After:=If(wb.Sheets.Count = 0, Nothing, wb.Sheets(wb.Sheets.Count)))
                Next
                wb.Sheets(1).Activate()
            End If
            Attach(wb)
            Return wb
        End Function

        ''' <summary>Reads the file (.xlsx through ClosedXML, .xls through NPOI) into a new workbook.</summary>
        Public Function Open(Filename As String, Optional UpdateLinks As Object = Nothing, Optional [ReadOnly] As Object = Nothing,
                             Optional Format As Object = Nothing, Optional Password As Object = Nothing, Optional WriteResPassword As Object = Nothing,
                             Optional IgnoreReadOnlyRecommended As Object = Nothing, Optional Origin As Object = Nothing, Optional Delimiter As Object = Nothing,
                             Optional Editable As Object = Nothing, Optional Notify As Object = Nothing, Optional Converter As Object = Nothing,
                             Optional AddToMru As Object = Nothing, Optional Local As Object = Nothing, Optional CorruptLoad As Object = Nothing) As Workbook
            ' ReadOnly, Password and the other options are ignored here, whereas Excel honours
            ' them, and a file that is already open is read again into a second workbook.
            Dim full = System.IO.Path.GetFullPath(WorkbookFile.LocalPath(Filename))
            Dim wb As New Workbook(m_App)
            wb.Load(full)
            wb.FullName = full
            wb.Name = System.IO.Path.GetFileName(full)
            Attach(wb)
            Return wb
        End Function

        Private Sub Attach(wb As Workbook)
            m_List.Add(wb)
            Active = wb
        End Sub

        Friend Sub Remove(wb As Workbook)
            m_List.Remove(wb)
            If Active Is wb Then Active = If(m_List.Count > 0, m_List(m_List.Count - 1), Nothing)
        End Sub

        ''' <summary>Closes every workbook without saving.</summary>
        Public Sub Close()
            For Each wb In m_List.ToArray()
                wb.Close(False)
            Next
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return m_List.ToArray().GetEnumerator()
        End Function
    End Class
End Namespace
