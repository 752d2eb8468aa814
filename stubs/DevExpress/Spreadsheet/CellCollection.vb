' Stand-in for the DevExpress WinForms suite: DevExpress.Spreadsheet.CellCollection.
Namespace DevExpress.Spreadsheet
    Public Class CellCollection
        Private ReadOnly m_Sheet As Worksheet

        Friend Sub New(sheet As Worksheet)
            m_Sheet = sheet
        End Sub

        ''' <summary>The cell at a zero-based row and column.</summary>
        Default Public ReadOnly Property Item(row As Integer, column As Integer) As Cell
            Get
                Return m_Sheet.GetCell(row, column)
            End Get
        End Property

        Default Public ReadOnly Property Item(reference As String) As Cell
            Get
                Return m_Sheet(reference)(0, 0)
            End Get
        End Property
    End Class
End Namespace
