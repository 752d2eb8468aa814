' Stand-in for the DevExpress WinForms suite: DevExpress.Spreadsheet.WorksheetCollection.
Namespace DevExpress.Spreadsheet
    Public Class WorksheetCollection
        Implements IEnumerable(Of Worksheet)

        Private ReadOnly m_Workbook As Workbook
        Private ReadOnly m_List As New List(Of Worksheet)
        Private m_Active As Worksheet

        Friend Sub New(workbook As Workbook)
            m_Workbook = workbook
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As Worksheet
            Get
                Return m_List(index)
            End Get
        End Property

        Default Public ReadOnly Property Item(name As String) As Worksheet
            Get
                Return m_List.FirstOrDefault(Function(w) String.Equals(w.Name, name, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return m_List.Count
            End Get
        End Property

        Public Property ActiveWorksheet As Worksheet
            Get
                If m_Active Is Nothing OrElse Not m_List.Contains(m_Active) Then m_Active = m_List.FirstOrDefault()
                Return m_Active
            End Get
            Set(value As Worksheet)
                m_Active = value
            End Set
        End Property

        Public Function Add() As Worksheet
            Return Add("Sheet" & (m_List.Count + 1).ToString())
        End Function

        ''' <summary>
        ''' The name is not checked, so duplicates are added and lookup by name then returns the
        ''' first match, while DevExpress throws when a sheet with that name already exists.
        ''' </summary>
        Public Function Add(name As String) As Worksheet
            Dim ws As New Worksheet(m_Workbook, name)
            m_List.Add(ws)
            Return ws
        End Function

        Friend Sub Clear()
            m_List.Clear()
            m_Active = Nothing
        End Sub

        Public Function GetEnumerator() As IEnumerator(Of Worksheet) Implements IEnumerable(Of Worksheet).GetEnumerator
            Return m_List.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return m_List.GetEnumerator()
        End Function
    End Class
End Namespace
