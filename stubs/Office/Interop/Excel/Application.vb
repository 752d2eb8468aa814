' Stand-in for Office automation (Excel): Microsoft.Office.Interop.Excel.Application, the Excel host
' program. CreateObject("Excel.Application") finds this class by its ProgId; it holds workbooks in memory.
Imports System.IO
Imports System.Runtime.InteropServices

Namespace Microsoft.Office.Interop.Excel
    <ProgId("Excel.Application")>
    Public Class Application
        Implements _Application

        Private m_Visible As Boolean
        Private m_Function As WorksheetFunction
        Friend CopiedRange As Excel.Range

        Public Sub New()
            Workbooks = New Workbooks(Me)
        End Sub

        Public ReadOnly Property Workbooks As Workbooks
        Public Property DisplayAlerts As Boolean = True
        Public Property ScreenUpdating As Boolean = True
        Public Property WindowState As XlWindowState
        Public Property SheetsInNewWorkbook As Integer = 1
        Public Property UserControl As Boolean
        Public Property Caption As String = "Microsoft Excel"

        ''' <summary>Excel's main window handle; there is no window here.</summary>
        Public ReadOnly Property Hwnd As Integer
            Get
                Return 0
            End Get
        End Property

        Public ReadOnly Property Parent As Application
            Get
                Return Me
            End Get
        End Property

        Public ReadOnly Property Application As Application
            Get
                Return Me
            End Get
        End Property

        ''' <summary>Showing Excel shows its workbooks: here each open workbook is written to the
        ''' folder <see cref="ShownFolder"/>, where the user can open it, at once and again when the
        ''' program next goes idle (code often fills the workbook after making Excel visible).</summary>
        Public Property Visible As Boolean
            Get
                Return m_Visible
            End Get
            Set(value As Boolean)
                If value AndAlso Not m_Visible Then AddHandler System.Windows.Forms.Application.Idle, AddressOf ShowOnIdle
                m_Visible = value
                If value Then ShowWorkbooks()
            End Set
        End Property

        Private Sub ShowOnIdle(sender As Object, e As EventArgs)
            RemoveHandler System.Windows.Forms.Application.Idle, AddressOf ShowOnIdle
            ShowWorkbooks()
        End Sub

        Private Sub ShowWorkbooks()
            For Each wb As Workbook In Workbooks
                wb.SaveCopy(Path.Combine(ShownFolder, wb.Name))
            Next
        End Sub

        ''' <summary>Where workbooks go when the code makes Excel visible:
        ''' LocalApplicationData/ObreRo/Excel.</summary>
        Public Shared ReadOnly Property ShownFolder As String
            Get
                Return Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "ObreRo", "Excel")
            End Get
        End Property

        Public ReadOnly Property ActiveWorkbook As Workbook
            Get
                Return Workbooks.Active
            End Get
        End Property

        Public ReadOnly Property ActiveSheet As Object
            Get
                Return If(ActiveWorkbook Is Nothing, Nothing, ActiveWorkbook.ActiveSheet)
            End Get
        End Property

        Public ReadOnly Property ActiveCell As Excel.Range
            Get
                Return If(ActiveSheet Is Nothing, Nothing, ActiveSheet.Range("A1"))
            End Get
        End Property

        Public ReadOnly Property Sheets As Sheets
            Get
                Return If(ActiveWorkbook Is Nothing, Nothing, ActiveWorkbook.Sheets)
            End Get
        End Property

        Public ReadOnly Property Worksheets As Sheets
            Get
                Return Sheets
            End Get
        End Property

        Public ReadOnly Property Range(Cell1 As Object, Optional Cell2 As Object = Nothing) As Excel.Range Implements _Application.Range
            Get
                Return ActiveSheet.Range(Cell1, Cell2)
            End Get
        End Property

        Public ReadOnly Property Cells As Excel.Range
            Get
                Return ActiveSheet.Cells
            End Get
        End Property

        Public ReadOnly Property Rows As Excel.Range
            Get
                Return ActiveSheet.Rows
            End Get
        End Property

        Public ReadOnly Property Columns As Excel.Range
            Get
                Return ActiveSheet.Columns
            End Get
        End Property

        ''' <summary>Late-bound Application("A1") reads a range of the active sheet.</summary>
        Default Public ReadOnly Property Item(Cell1 As Object) As Excel.Range
            Get
                Return Range(Cell1)
            End Get
        End Property

        Public ReadOnly Property WorksheetFunction As WorksheetFunction
            Get
                If m_Function Is Nothing Then m_Function = New WorksheetFunction()
                Return m_Function
            End Get
        End Property

        ''' <summary>Evaluates a single worksheet function call such as =YIELD("1-Jan-2020",...).</summary>
        Public Function Evaluate(Name As Object) As Object
            Return WorksheetFunction.EvaluateCall(CStr(Name))
        End Function

        ''' <summary>Workbook macros don't run here.</summary>
        Public Function Run(Macro As Object) As Object
            Return Nothing
        End Function

        ''' <summary>Formulas are not evaluated here: values stay as written.</summary>
        Public Sub Calculate()
        End Sub

        Public Sub Quit()
            Workbooks.Close()
        End Sub
    End Class
End Namespace
