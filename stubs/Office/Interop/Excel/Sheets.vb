' Stand-in for Office automation (Excel): Microsoft.Office.Interop.Excel.Sheets, the worksheets of a workbook.
Imports System.Runtime.InteropServices

Namespace Microsoft.Office.Interop.Excel
    Public Class Sheets
        Implements IEnumerable

        Private ReadOnly m_Book As Workbook
        Private ReadOnly m_List As New List(Of Worksheet)
        Friend Active As Worksheet

        Friend Sub New(book As Workbook)
            m_Book = book
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return m_List.Count
            End Get
        End Property

        ''' <summary>By 1-based position or by name (any case).</summary>
        Default Public ReadOnly Property Item(Index As Object) As Object
            Get
                If TypeOf Index Is String Then
                    Dim ws = Find(CStr(Index))
                    If ws Is Nothing Then Throw New COMException("Worksheet not found: " & CStr(Index))
                    Return ws
                End If
                Dim i = CInt(Index)
                If i < 1 OrElse i > m_List.Count Then Throw New COMException("Worksheet index out of range: " & i)
                Return m_List(i - 1)
            End Get
        End Property

        Friend Function Find(name As String) As Worksheet
            Return m_List.Find(Function(w) String.Equals(w.Name, name, StringComparison.OrdinalIgnoreCase))
        End Function

        ''' <summary>Adds Count new sheets before Before, after After, or else before the active sheet;
        ''' the last one added becomes the active sheet.</summary>
        Public Function Add(Optional Before As Object = Nothing, Optional After As Object = Nothing,
                            Optional Count As Object = Nothing, Optional Type As Object = Nothing) As Object
            ' Type is ignored, so every sheet added is a worksheet, whereas Excel's Type can add
            ' other kinds of sheet, such as a chart sheet.
            Dim n = If(Count Is Nothing OrElse TypeOf Count Is System.Reflection.Missing, 1, CInt(Count))
            Dim ws As Worksheet = Nothing
            For i = 1 To n
                Dim number = m_List.Count + 1
                While Find("Sheet" & number) IsNot Nothing
                    number += 1
                End While
                ws = AddNamed("Sheet" & number)
                m_List.Remove(ws)
                Dim pos As Integer
                If TypeOf Before Is Worksheet Then
                    pos = m_List.IndexOf(CType(Before, Worksheet))
                ElseIf TypeOf After Is Worksheet Then
                    pos = m_List.IndexOf(CType(After, Worksheet)) + 1
                ElseIf Active IsNot Nothing Then
                    pos = m_List.IndexOf(Active)
                Else
                    pos = m_List.Count
                End If
                m_List.Insert(Math.Max(0, pos), ws)
                Active = ws
            Next
            Return ws
        End Function

        Friend Function AddNamed(name As String) As Worksheet
            Dim ws As New Worksheet(m_Book) With {.Name = name}
            m_List.Add(ws)
            Return ws
        End Function

        Friend Sub Remove(ws As Worksheet)
            ' Any sheet can be removed here, even the last one, whereas Excel refuses to delete a
            ' workbook's last visible sheet.
            m_List.Remove(ws)
            If Active Is ws Then Active = If(m_List.Count > 0, m_List(0), Nothing)
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return m_List.ToArray().GetEnumerator()
        End Function
    End Class
End Namespace
