' Stand-in for the DevExpress WinForms suite: DevExpress.XtraPrinting.LinkBase.
Namespace DevExpress.XtraPrinting
    Public Class LinkBase
        Inherits System.ComponentModel.Component

        Private m_PrintingSystem As PrintingSystemBase

        Public Sub New()
        End Sub

        Public Sub New(ps As PrintingSystemBase)
            m_PrintingSystem = ps
        End Sub

        Public Sub New(container As System.ComponentModel.IContainer)
            container.Add(Me)
        End Sub

        Public Property PrintingSystemBase As PrintingSystemBase
            Get
                If m_PrintingSystem Is Nothing Then m_PrintingSystem = New PrintingSystem()
                Return m_PrintingSystem
            End Get
            Set(value As PrintingSystemBase)
                m_PrintingSystem = value
            End Set
        End Property

        Public Property PrintingSystem As PrintingSystemBase
            Get
                Return PrintingSystemBase
            End Get
            Set(value As PrintingSystemBase)
                PrintingSystemBase = value
            End Set
        End Property

        Public Property Landscape As Boolean
        Public Property PaperKind As Object
        Public Property Margins As New System.Drawing.Printing.Margins(100, 100, 100, 100)
        Public Property MinMargins As New System.Drawing.Printing.Margins(0, 0, 0, 0)
        Public Property EnablePageDialog As Boolean
        Public Property PageHeaderFooter As Object
        Public Property RtfReportHeader As String
        Public Property ImageCollection As Object

        Public Event CreateMarginalHeaderArea As CreateAreaEventHandler
        Public Event CreateReportHeaderArea As CreateAreaEventHandler
        Public Event CreateDetailArea As CreateAreaEventHandler
        Public Event CreateReportFooterArea As CreateAreaEventHandler
        Public Event CreateMarginalFooterArea As CreateAreaEventHandler

        ''' <summary>Builds the document: the header areas, the component's rows, the detail and footer areas.</summary>
        Public Sub CreateDocument()
            Dim ps As PrintingSystemBase = PrintingSystemBase
            ps.PageSettings.Landscape = Landscape
            ps.Rows = New List(Of String())
            AddRows(ps)
        End Sub

        Public Sub CreateDocument(ps As PrintingSystemBase)
            PrintingSystemBase = ps
            CreateDocument()
        End Sub

        Friend Sub AddRows(ps As PrintingSystemBase)
            Dim g As New BrickGraphics(ps)
            RaiseEvent CreateMarginalHeaderArea(Me, New CreateAreaEventArgs(g))
            RaiseEvent CreateReportHeaderArea(Me, New CreateAreaEventArgs(g))
            If Not String.IsNullOrEmpty(RtfReportHeader) Then
                For Each line As String In RtfReportHeader.Split(New String() {vbCrLf, vbLf}, StringSplitOptions.None)
                    ps.Rows.Add(New String() {line})
                Next
            End If
            AddContent(ps)
            RaiseEvent CreateDetailArea(Me, New CreateAreaEventArgs(g))
            RaiseEvent CreateReportFooterArea(Me, New CreateAreaEventArgs(g))
            RaiseEvent CreateMarginalFooterArea(Me, New CreateAreaEventArgs(g))
        End Sub

        Friend Overridable Sub AddContent(ps As PrintingSystemBase)
        End Sub

        ''' <summary>Builds the document afresh, so it shows the component's current rows.</summary>
        Private Sub EnsureDocument()
            CreateDocument()
        End Sub

        Public Sub ShowPreview()
            EnsureDocument()
            PrintingSystemBase.ShowPreview()
        End Sub

        Public Sub ShowPreviewDialog()
            EnsureDocument()
            PrintingSystemBase.ShowPreviewDialog()
        End Sub

        Public Sub ShowRibbonPreview()
            ShowPreview()
        End Sub

        Public Sub ExportToPdf(fileName As String)
            EnsureDocument()
            PrintingSystemBase.ExportToPdf(fileName)
        End Sub

        Public Sub ExportToPdf(fileName As String, options As PdfExportOptions)
            ExportToPdf(fileName)
        End Sub

        Public Sub ExportToXls(fileName As String)
            EnsureDocument()
            PrintingSystemBase.ExportToXls(fileName)
        End Sub

        Public Sub ExportToXlsx(fileName As String)
            EnsureDocument()
            PrintingSystemBase.ExportToXlsx(fileName)
        End Sub

        Public Sub Print()
        End Sub
    End Class
End Namespace
