' Stand-in for the DevExpress WinForms suite: DevExpress.XtraPrinting.PrintingSystemBase.
Namespace DevExpress.XtraPrinting
    Public Class PrintingSystemBase
        Inherits System.ComponentModel.Component
        Implements System.ComponentModel.ISupportInitialize

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Sub New()
        End Sub

        Public Sub New(container As System.ComponentModel.IContainer)
            container.Add(Me)
        End Sub

        Public ReadOnly Property Links As New LinkCollection()
        Public ReadOnly Property PageSettings As New XtraPageSettings()
        Public ReadOnly Property Document As New PrintingDocument()

        ''' <summary>Rows of the last document a link created in this printing system.</summary>
        Friend Property Rows As New List(Of String())

        Public Sub ClearContent()
            Rows = New List(Of String())
        End Sub

        Public Sub InsertPageBreak(position As Single)
            ' The position argument is ignored in this stub; a page break is stored only as an
            ' empty row among the exported rows.
            Rows.Add(New String() {})
        End Sub

        Private Sub EnsureRows()
            If Rows.Count > 0 Then Return
            For Each l As LinkBase In Links
                l.AddRows(Me)
            Next
        End Sub

        ''' <summary>
        ''' Writes the rows gathered from Links, not the created document pages that the library
        ''' exports.
        ''' </summary>
        Public Sub ExportToPdf(fileName As String)
            EnsureRows()
            PrintOutput.WritePdf(fileName, Rows, PageSettings.Landscape)
        End Sub

        Public Sub ExportToXls(fileName As String)
            EnsureRows()
            PrintOutput.WriteSheet(fileName, Rows, DevExpress.Spreadsheet.DocumentFormat.Xls)
        End Sub

        Public Sub ExportToXlsx(fileName As String)
            EnsureRows()
            PrintOutput.WriteSheet(fileName, Rows, DevExpress.Spreadsheet.DocumentFormat.Xlsx)
        End Sub

        ''' <summary>The preview window ShowPreview last showed for this printing system.</summary>
        Friend Property PreviewForm As System.Windows.Forms.Form

        Public Sub ShowPreview()
            EnsureRows()
            PreviewForm = PrintOutput.Preview(Rows, False)
        End Sub

        Public Sub ShowPreviewDialog()
            EnsureRows()
            PrintOutput.Preview(Rows, True)
        End Sub
    End Class
End Namespace
