' Stand-in for the DevExpress WinForms suite: DevExpress.XtraSpreadsheet.SpreadsheetControl.
Imports System.Windows.Forms
Imports DevExpress.Spreadsheet

Namespace DevExpress.XtraSpreadsheet
    Public Class SpreadsheetControl
        Inherits System.Windows.Forms.UserControl

        Private ReadOnly m_Grid As New DataGridView()
        Private m_Document As Workbook

        ''' <summary>
        ''' The sheet is shown as display text in a read-only grid, so users cannot edit cells as
        ''' they can in the library's control.
        ''' </summary>
        Public Sub New()
            m_Grid.Dock = DockStyle.Fill
            m_Grid.AllowUserToAddRows = False
            m_Grid.ReadOnly = True
            Controls.Add(m_Grid)
            Document = New Workbook()
        End Sub

        ''' <summary>The workbook shown; its active sheet fills the grid.</summary>
        Public Property Document As Workbook
            Get
                Return m_Document
            End Get
            Set(value As Workbook)
                m_Document = value
                ShowSheet()
            End Set
        End Property

        Public ReadOnly Property ActiveWorksheet As Worksheet
            Get
                Return m_Document.Worksheets.ActiveWorksheet
            End Get
        End Property

        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel()
        ''' <summary>
        ''' Only stored in this stub; nothing here reads it.
        ''' </summary>
        Public Property MenuManager As Object

        Public Function LoadDocument(fileName As String) As Boolean
            Dim ok As Boolean = m_Document.LoadDocument(fileName)
            ShowSheet()
            Return ok
        End Function

        Public Function LoadDocument(fileName As String, format As DevExpress.Spreadsheet.DocumentFormat) As Boolean
            Dim ok As Boolean = m_Document.LoadDocument(fileName, format)
            ShowSheet()
            Return ok
        End Function

        Public Sub SaveDocument(fileName As String, format As DevExpress.Spreadsheet.DocumentFormat)
            m_Document.SaveDocument(fileName, format)
        End Sub

        Public Sub SaveDocument(fileName As String)
            m_Document.SaveDocument(fileName)
        End Sub

        Private m_Shown As Worksheet

        ''' <summary>Fills the grid with the active sheet's cells (columns A, B, ...; one grid row a sheet row).</summary>
        Friend Sub ShowSheet()
            If m_Shown IsNot Nothing Then RemoveHandler m_Shown.Changed, AddressOf Sheet_Changed
            m_Shown = ActiveWorksheet
            If m_Shown Is Nothing Then Return
            AddHandler m_Shown.Changed, AddressOf Sheet_Changed
            m_Grid.Rows.Clear()
            m_Grid.Columns.Clear()
            Dim lastCol As Integer = m_Shown.Columns.LastUsedIndex
            Dim lastRow As Integer = m_Shown.Rows.LastUsedIndex
            For c As Integer = 0 To lastCol
                Dim name As String = m_Shown.GetCell(0, c).GetReferenceA1()
                m_Grid.Columns.Add(name, name.TrimEnd("0"c, "1"c, "2"c, "3"c, "4"c, "5"c, "6"c, "7"c, "8"c, "9"c))
            Next
            For r As Integer = 0 To lastRow
                Dim values(lastCol) As Object
                For c As Integer = 0 To lastCol
                    values(c) = m_Shown.GetCell(r, c).DisplayText
                Next
                m_Grid.Rows.Add(values)
                m_Grid.Rows(r).HeaderCell.Value = (r + 1).ToString()
            Next
        End Sub

        Private Sub Sheet_Changed(sender As Object, e As EventArgs)
            ShowSheet()
        End Sub
    End Class
End Namespace
