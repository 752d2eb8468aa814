' Stand-in for the DevExpress WinForms suite: DevExpress.Spreadsheet.Column.
Namespace DevExpress.Spreadsheet
    Public Class Column
        Inherits CellRange

        Friend Sub New(sheet As Worksheet, index As Integer)
            MyBase.New(sheet, 0, index, 1048575, index)
        End Sub

        Public ReadOnly Property Index As Integer
            Get
                Return LeftColumnIndex
            End Get
        End Property

        ''' <summary>The cell of this column at a zero-based row.</summary>
        Default Public Overloads ReadOnly Property Item(row As Integer) As Cell
            Get
                Return Worksheet.GetCell(row, LeftColumnIndex)
            End Get
        End Property

        Public Property Width As Double

        Public Sub AutoFit()
        End Sub
    End Class
End Namespace
