' Stand-in for the DevExpress WinForms suite: DevExpress.XtraReports.UI.XtraReport.
Namespace DevExpress.XtraReports.UI
    Public Class XtraReport
        Inherits XRControl
        Implements System.ComponentModel.ISupportInitialize

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public ReadOnly Property Bands As New BandCollection()
        Public ReadOnly Property Parameters As New DevExpress.XtraReports.Parameters.ParameterCollection()
        Public Property DataSource As Object
        Public Property DataMember As String
        Public Property FilterString As String
        Public Property Landscape As Boolean
        Public Property PaperKind As Object
        Public Property RequestParameters As Boolean = True

        ''' <summary>The layout text last loaded; it is written back unchanged by SaveLayout (layouts are not rendered).</summary>
        Public Property LayoutText As String

        Public Event ParametersRequestSubmit As DevExpress.XtraReports.Parameters.ParametersRequestEventHandler

        Public Sub LoadLayout(stream As IO.Stream)
            If stream.CanSeek Then stream.Position = 0
            LayoutText = New IO.StreamReader(stream).ReadToEnd()
            ReadDataSource()
        End Sub

        Public Sub LoadLayout(fileName As String)
            LayoutText = IO.File.ReadAllText(fileName)
            ReadDataSource()
        End Sub

        ''' <summary>
        ''' A layout in XML form keeps its SQL data source among its stored components (ComponentStorage,
        ''' the source's own XML in its Base64 attribute or inside it): that source, with its queries by
        ''' name, becomes the report's DataSource. A layout of another form leaves DataSource as it is.
        ''' </summary>
        Private Sub ReadDataSource()
            Dim layout As System.Xml.Linq.XDocument
            Try
                layout = System.Xml.Linq.XDocument.Parse(If(LayoutText, ""))
            Catch ex As System.Xml.XmlException
                Return
            End Try
            Dim stored = layout.Descendants("ComponentStorage").Elements().FirstOrDefault(Function(item) CStr(item.Attribute("ObjectType")) IsNot Nothing AndAlso CStr(item.Attribute("ObjectType")).StartsWith("DevExpress.DataAccess.Sql.SqlDataSource"))
            If stored Is Nothing Then Return
            Dim content As System.Xml.Linq.XElement = stored.Element("SqlDataSource")
            If stored.Attribute("Base64") IsNot Nothing Then content = System.Xml.Linq.XElement.Parse(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String(CStr(stored.Attribute("Base64")))))
            Dim source As New DevExpress.DataAccess.Sql.SqlDataSource With {.Name = CStr(stored.Attribute("Name"))}
            If content IsNot Nothing Then
                For Each query In content.Elements("Query")
                    source.Queries.Add(New DevExpress.DataAccess.Sql.SqlQuery With {.Name = CStr(query.Attribute("Name"))})
                Next
            End If
            DataSource = source
        End Sub


        Public Sub SaveLayout(stream As IO.Stream)
            Dim w As New IO.StreamWriter(stream)
            w.Write(If(LayoutText, ""))
            w.Flush()
        End Sub

        Public Sub SaveLayout(fileName As String)
            IO.File.WriteAllText(fileName, If(LayoutText, ""))
        End Sub

        Public Iterator Function AllControls(Of T As XRControl)() As IEnumerable(Of T)
            Dim stack As New Stack(Of XRControl)(Bands.Cast(Of XRControl)())
            While stack.Count > 0
                Dim c As XRControl = stack.Pop()
                If TypeOf c Is T Then Yield DirectCast(c, T)
                For Each child As XRControl In c.Controls
                    stack.Push(child)
                Next
            End While
        End Function

        ''' <summary>The rows the report prints: its name, then the bound table (DataSource, DataMember) with a header row.</summary>
        Friend Function Rows() As List(Of String())
            Dim list As New List(Of String())
            If Not String.IsNullOrEmpty(Name) Then list.Add(New String() {Name})
            For Each p As DevExpress.XtraReports.Parameters.Parameter In Parameters
                list.Add(New String() {If(p.Description, p.Name), Convert.ToString(p.Value)})
            Next
            Dim table As DataTable = TryCast(DataSource, DataTable)
            Dim ds As DataSet = TryCast(DataSource, DataSet)
            If ds IsNot Nothing Then
                If Not String.IsNullOrEmpty(DataMember) AndAlso ds.Tables.Contains(DataMember) Then table = ds.Tables(DataMember) Else If ds.Tables.Count > 0 Then table = ds.Tables(0)
            End If
            If table Is Nothing AndAlso TypeOf DataSource Is DataView Then table = DirectCast(DataSource, DataView).ToTable()
            If table IsNot Nothing Then list.AddRange(DevExpress.XtraPrinting.PrintOutput.RowsOf(table))
            Return list
        End Function

        ''' <summary>
        ''' Does nothing in this stub; each export or preview rebuilds its rows, whereas the library
        ''' builds the report's pages here.
        ''' </summary>
        Public Sub CreateDocument()
        End Sub

        ''' <summary>
        ''' Bands and controls are not rendered; only the rows from Rows are written.
        ''' </summary>
        Public Sub ExportToPdf(fileName As String)
            DevExpress.XtraPrinting.PrintOutput.WritePdf(fileName, Rows(), Landscape)
        End Sub

        ''' <summary>
        ''' The options are ignored in this stub, unlike the library, which applies them to the PDF.
        ''' </summary>
        Public Sub ExportToPdf(fileName As String, options As DevExpress.XtraPrinting.PdfExportOptions)
            ExportToPdf(fileName)
        End Sub

        Public Sub ExportToXlsx(fileName As String)
            DevExpress.XtraPrinting.PrintOutput.WriteSheet(fileName, Rows(), DevExpress.Spreadsheet.DocumentFormat.Xlsx)
        End Sub

        Public Sub ExportToXls(fileName As String)
            DevExpress.XtraPrinting.PrintOutput.WriteSheet(fileName, Rows(), DevExpress.Spreadsheet.DocumentFormat.Xls)
        End Sub

        Public Sub ShowPreview()
            DevExpress.XtraPrinting.PrintOutput.Preview(Rows(), False)
        End Sub

        Public Sub ShowPreviewDialog()
            DevExpress.XtraPrinting.PrintOutput.Preview(Rows(), True)
        End Sub

        ''' <summary>
        ''' Opens the same plain preview as ShowPreview, not a ribbon preview window.
        ''' </summary>
        Public Sub ShowRibbonPreview()
            ShowPreview()
        End Sub

        ''' <summary>Raises ParametersRequestSubmit, as the preview's parameter panel does when submitted.</summary>
        Protected Sub OnParametersRequestSubmit(e As DevExpress.XtraReports.Parameters.ParametersRequestEventArgs)
            RaiseEvent ParametersRequestSubmit(Me, e)
        End Sub
    End Class
End Namespace
