' Stand-in for the DevExpress WinForms suite: DevExpress.Spreadsheet.RowCollection.
Namespace DevExpress.Spreadsheet
    Public Class RowCollection
        Private ReadOnly m_Sheet As Worksheet

        Friend Sub New(sheet As Worksheet)
            m_Sheet = sheet
        End Sub

        Public ReadOnly Property LastUsedIndex As Integer
            Get
                Return m_Sheet.LastUsedRow
            End Get
        End Property

        ''' <summary>A zero-based row as a range.</summary>
        Default Public ReadOnly Property Item(index As Integer) As CellRange
            Get
                ' This returns a plain range here; DevExpress returns a Row.
                Return New CellRange(m_Sheet, index, 0, index, 16383)
            End Get
        End Property
    End Class
End Namespace
