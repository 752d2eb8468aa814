' Stand-in for Office automation (Excel): Microsoft.Office.Interop.Excel.Workbook, a workbook held in
' memory, read from and written to real files by WorkbookFile.
Imports System.IO

Namespace Microsoft.Office.Interop.Excel
    Public Class Workbook
        Implements _Workbook

        Private ReadOnly m_App As Application
        Private m_Closed As Boolean
        Private m_Name As String

        Friend Sub New(app As Application)
            m_App = app
            Sheets = New Sheets(Me)
        End Sub

        Public ReadOnly Property Sheets As Sheets
        Public Property Name As String
            Get
                Return m_Name
            End Get
            Friend Set(value As String)
                m_Name = value
            End Set
        End Property
        ''' <summary>The file the workbook was opened from or saved to; empty while unsaved.</summary>
        Friend FullName As String = ""

        Public ReadOnly Property Worksheets As Sheets
            Get
                Return Sheets
            End Get
        End Property

        Public ReadOnly Property Application As Application
            Get
                Return m_App
            End Get
        End Property

        Public ReadOnly Property ActiveSheet As Object
            Get
                Return Sheets.Active
            End Get
        End Property

        Friend Sub Load(fileName As String)
            WorkbookFile.Read(fileName, Me)
            If Sheets.Count > 0 AndAlso Sheets.Active Is Nothing Then Sheets(1).Activate()
        End Sub

        ''' <summary>Writes the file: .xls (or FileFormat xlWorkbookNormal without an extension)
        ''' through NPOI, anything else through ClosedXML as .xlsx.</summary>
        Public Sub SaveAs(Optional Filename As Object = Nothing, Optional FileFormat As Object = Nothing, Optional Password As Object = Nothing,
                          Optional WriteResPassword As Object = Nothing, Optional ReadOnlyRecommended As Object = Nothing,
                          Optional CreateBackup As Object = Nothing, Optional AccessMode As Object = Nothing,
                          Optional ConflictResolution As Object = Nothing, Optional AddToMru As Object = Nothing,
                          Optional TextCodepage As Object = Nothing, Optional TextVisualLayout As Object = Nothing, Optional Local As Object = Nothing)
            Dim sFile = WorkbookFile.LocalPath(CStr(Filename))
            If System.IO.Path.GetExtension(sFile) = "" Then
                Dim isXls = TypeOf FileFormat Is XlFileFormat AndAlso CType(FileFormat, XlFileFormat) = XlFileFormat.xlWorkbookNormal
                sFile &= If(isXls, ".xls", ".xlsx")
            End If
            sFile = System.IO.Path.GetFullPath(sFile)
            ' a folder of the program's install on Windows (C:\Program Files\...) is a folder under the working
            ' folder here, made when first written to
            System.IO.Directory.CreateDirectory(System.IO.Path.GetDirectoryName(sFile))
            WorkbookFile.Write(sFile, Me)
            FullName = sFile
            Name = System.IO.Path.GetFileName(sFile)
        End Sub

        Friend Sub SaveCopy(fileName As String)
            If System.IO.Path.GetExtension(fileName) = "" Then fileName &= ".xlsx"
            Directory.CreateDirectory(System.IO.Path.GetDirectoryName(fileName))
            WorkbookFile.Write(fileName, Me)
        End Sub

        Public Sub Close(Optional SaveChanges As Object = Nothing, Optional Filename As Object = Nothing, Optional RouteWorkbook As Object = Nothing) Implements _Workbook.Close
            If m_Closed Then Return
            If TypeOf SaveChanges Is Boolean AndAlso CBool(SaveChanges) Then
                If TypeOf Filename Is String AndAlso CStr(Filename) <> "" Then
                    SaveAs(Filename)
                ElseIf FullName <> "" Then
                    SaveAs(FullName)
                End If
            End If
            m_Closed = True
            m_App.Workbooks.Remove(Me)
        End Sub

        Public Sub Activate()
            m_App.Workbooks.Active = Me
        End Sub

        ''' <summary>Workbook macros don't run here.</summary>
        Public Sub RunAutoMacros(Which As XlRunAutoMacro)
        End Sub
    End Class
End Namespace
