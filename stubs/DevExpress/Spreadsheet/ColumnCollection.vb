' Stand-in for the DevExpress WinForms suite: DevExpress.Spreadsheet.ColumnCollection.
Namespace DevExpress.Spreadsheet
    Public Class ColumnCollection
        Private ReadOnly m_Sheet As Worksheet

        Friend Sub New(sheet As Worksheet)
            m_Sheet = sheet
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As Column
            Get
                ' A new Column is made on each call, so a Width set on it is kept nowhere; in
                ' DevExpress it changes the sheet's column.
                Return New Column(m_Sheet, index)
            End Get
        End Property

        Default Public ReadOnly Property Item(name As String) As Column
            Get
                Return New Column(m_Sheet, CellRange.Parse(m_Sheet, name & "1").LeftColumnIndex)
            End Get
        End Property

        Public ReadOnly Property LastUsedIndex As Integer
            Get
                Return m_Sheet.LastUsedColumn
            End Get
        End Property

        ''' <summary>Column widths are not kept by this stand-in.</summary>
        Public Sub AutoFit(firstColumnIndex As Integer, lastColumnIndex As Integer)
        End Sub

        Public Sub AutoFit()
        End Sub

        Friend Shared Function ColumnName(index As Integer) As String
            Dim s As String = ""
            Dim n As Integer = index + 1
            While n > 0
                Dim m As Integer = (n - 1) Mod 26
                s = ChrW(65 + m) & s
                n = (n - m - 1) \ 26
            End While
            Return s
        End Function
    End Class
End Namespace
