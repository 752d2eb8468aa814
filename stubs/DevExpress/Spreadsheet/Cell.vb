' Stand-in for the DevExpress WinForms suite: DevExpress.Spreadsheet.Cell.
Namespace DevExpress.Spreadsheet
    Public Class Cell
        Inherits CellRange

        Private m_Value As CellValue = CellValue.Empty

        Friend Sub New(sheet As Worksheet, row As Integer, column As Integer)
            MyBase.New(sheet, row, column, row, column)
        End Sub

        Public ReadOnly Property RowIndex As Integer
            Get
                Return TopRowIndex
            End Get
        End Property

        Public ReadOnly Property ColumnIndex As Integer
            Get
                Return LeftColumnIndex
            End Get
        End Property

        Public Overrides Property Value As CellValue
            Get
                Return m_Value
            End Get
            Set(v As CellValue)
                m_Value = If(v, CellValue.Empty)
                m_Formula = Nothing
            End Set
        End Property

        Private m_Formula As String

        Public Overrides Property Formula As String
            Get
                Return m_Formula
            End Get
            Set(v As String)
                m_Formula = v
                ' Only COUNTA, COUNT and SUM over one range are calculated here, and any other
                ' formula leaves the previous value in place; DevExpress calculates every formula
                ' it supports.
                If Not String.IsNullOrEmpty(v) Then m_Value = If(FormulaEvaluator.Evaluate(Worksheet, v), m_Value)
            End Set
        End Property

        ''' <summary>The Excel number format the cell was read with.</summary>
        Public Property NumberFormat As String = ""

        ''' <summary>The value as text, in the workbook's culture and the cell's number format.</summary>
        Public Overrides ReadOnly Property DisplayText As String
            Get
                Return m_Value.Format(NumberFormat, Worksheet.Workbook.Options.Culture)
            End Get
        End Property

        Friend Sub SetCalculated(v As CellValue)
            m_Value = v
        End Sub

        Friend Sub SetLoadedFormula(formula As String)
            m_Formula = formula
        End Sub

        Friend Sub CopyCell(source As Cell)
            m_Value = source.Value
            m_Formula = source.Formula
            NumberFormat = source.NumberFormat
        End Sub
    End Class
End Namespace
