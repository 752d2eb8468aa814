' Builds user status reports by picking one of five fixed queries, loading the result into a grid
' and opening a DevExpress print preview of that grid. The Print Preview button maps the combo box
' index to a type string, stores it through StrType, then calls GetReport. GetReport sets the
' shared reportTitle field and wires a header handler. During document creation, that handler
' reads reportTitle and draws it next to a company logo. Errors in each entry point go to the
' "PresentationPolicy" exception policy, which decides whether they are rethrown.
Imports System.IO
Imports DevExpress.XtraPrinting
Imports FendarenServiceRef

Public Class FormUserStatusReport

    ''' <summary>
    ''' Holds the report type string that GetReport matches on; StrType writes it.
    ''' </summary>
    Private ReportType As String
    ''' <summary>
    ''' Set by GetReport before the document is created, and read later by the header handler when
    ''' it draws the title.
    ''' </summary>
    Private reportTitle As String

    Public Property StrType() As String
        Get
            Return ReportType
        End Get
        Set(ByVal Value As String)
            Me.ReportType = Value
        End Set
    End Property
    ''' <summary>
    ''' ApplyUIText must run after InitializeComponent, because the labels it sets are only created
    ''' there.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ApplyUIText()
    End Sub

    ''' <summary>
    ''' Takes the title and label captions from the language object in MainMdl, so the form follows
    ''' the current language.
    ''' </summary>
    Public Sub ApplyUIText()
        Me.LblTitle.Text = MainMdl.MYLanguage.Str_UserStatusReportForm
        Me.LblReportType.Text = MainMdl.MYLanguage.Lbl_UserReportType

        Me.Text = MainMdl.MYLanguage.Str_UserStatusReportForm
    End Sub

    ''' <summary>
    ''' Picks the title and query for ReportType, binds the result to the grid, then builds and
    ''' previews a printable link of that grid; nothing is shown when the result has no tables.
    ''' </summary>
    Public Sub GetReport()
        Try
            Dim ds As New DataSet
            Dim qry As String = ""
            Select Case ReportType
                Case "Active"
                    reportTitle = "Active Users Report"
                    ' Dates use SQL Server CONVERT styles: 22 gives date and time with AM/PM, and
                    ' 101 gives mm/dd/yyyy.
                    qry = "Select U_ID as [User ID], (FirstName + ' ' + LastName) as [Name] , MobilePhone, CONVERT(VARCHAR(20), LastLogin, 22) as [Last Login] , CONVERT(VARCHAR(10), LastPasswordChange, 101) as [Last Password Change] from _user Where Active = 1"
                Case "InActive"
                    reportTitle = "Inactive Users Report"
                    ' The join keeps only rows whose LastLogin equals that user's latest
                    ' LastLogin, so rows with a null LastLogin drop out; Days Inactive counts
                    ' whole day boundaries from that login to now.
                    qry = "Select U.U_ID as [User ID], U.FirstName + ' ' + U.LastName as Name, U.MobilePhone, CONVERT(VARCHAR(20), U.LastLogin, 22) as [Last Login], CONVERT(VARCHAR(10), U.LastPasswordChange, 101) as [Last Password Change],  DATEDIFF(Day,U.LastLogin,Getdate()) as [Days Inactive] from _User U inner join (Select b.U_ID, Max(b.LastLogin) as [last Login] from _User b group by b.U_ID) t1 on U.U_ID = t1.U_ID and U.LastLogin = t1.[last Login] Where u.Active = 0"
                Case "Locked"
                    reportTitle = "Locked Users Report"
                    qry = "Select U_ID as [User ID], (FirstName + ' ' + LastName) as [Name] , MobilePhone, CONVERT(VARCHAR(20), LastLogin, 22) as [Last Login] , CONVERT(VARCHAR(10), LastPasswordChange, 101) as [Last Password Change] from _user Where locked = 1"
                Case "Suspended"
                    reportTitle = "Suspended Users Report"
                    qry = "Select U_ID as [User ID], (FirstName + ' ' + LastName) as [Name] , MobilePhone, CONVERT(VARCHAR(20), LastLogin, 22) as [Last Login] , CONVERT(VARCHAR(10), LastPasswordChange, 101) as [Last Password Change] from _user Where Suspend = 1"
                Case "Dormant"
                    reportTitle = "Dormant Users Report"
                    qry = "Select U_ID as [User ID], (FirstName + ' ' + LastName) as [Name] , MobilePhone, CONVERT(VARCHAR(20), LastLogin, 22) as [Last Login] , CONVERT(VARCHAR(10), LastPasswordChange, 101) as [Last Password Change] from _user Where Dormant = 1"
            End Select

            ' The old binding and columns are cleared so that the columns of the new result set
            ' replace those of the previous report.
            ds.Tables.Clear()
            GridData.DataSource = Nothing
            Me.GridViewData.Columns.Clear()
            ds = FendarenServices.CommonService.RunQuery(qry)
            If ds.Tables.Count > 0 Then
                GridData.DataSource = ds.Tables(0)
                GridViewData.BestFitColumns()
                Dim printingSystem As New PrintingSystem
                printingSystem.ClearContent()
                Dim printable As New PrintableComponentLink()
                printingSystem.Links.AddRange(New Object() {printable})
                ' The header handler is attached to the new link before CreateDocument, which
                ' raises the event that draws the logo and title.
                AddHandler printable.CreateReportHeaderArea, AddressOf Me.PrintableCom__CreateReportHeaderArea
                printable.Component = Me.GridData

                printable.PaperKind = DevExpress.Drawing.Printing.DXPaperKind.A4
                printable.Margins = New System.Drawing.Printing.Margins(50, 50, 50, 50)
                ' The footer's bracketed tokens are DevExpress placeholders that are filled with
                ' page numbers and the print date when the pages are built.
                printable.PageHeaderFooter = New PageHeaderFooter(New PageHeaderArea(New String() {}, New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), DevExpress.XtraPrinting.BrickAlignment.Center), New PageFooterArea(New String() {"", "", "Page No.:[Page # of Pages #]" & ControlChars.CrLf & " Date Printed:[Date Printed]" & ControlChars.CrLf & ""}, New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), DevExpress.XtraPrinting.BrickAlignment.Near))
                printable.PrintingSystemBase = printingSystem

                printable.CreateDocument()
                printable.ShowPreview()
            End If
        Catch ex As Exception
            ' The exception is rethrown only when the policy asks for it; otherwise it is
            ' swallowed here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Draws the report header: the company logo, if one is stored for the configured company ID,
    ''' then reportTitle beside it, or at x 20 when there is no logo.
    ''' </summary>
    Private Sub PrintableCom__CreateReportHeaderArea(ByVal sender As Object, ByVal e As CreateAreaEventArgs)
        Dim myImage As Image
        Dim rect As New RectangleF(20, 20, 300, 50)
        Try
            e.Graph.StringFormat = New BrickStringFormat(StringAlignment.Center)
            e.Graph.Font = New Font("Tahoma", 11, FontStyle.Bold)

            Dim ds As New DataSet

            'client data fetching
            Dim CompanyId As String = FendarenServices.UtilityService.GetDesc("S_Value", "_Setting", "S_Name", "GlobalID", "").ToString.Trim
            Dim qry As String = "Select * From dbo.aaAAACompanySdf"
            ds.Tables.Clear()
            Dim dt As DataTable = FendarenServices.CommonService.RunQuery(qry).Tables(0)

            ' Matches rows on qCompanyID against the trimmed setting value; with no match, the
            ' title is drawn without a logo.
            Dim Dr As DataRow = dt.AsEnumerable().Where(Function(x) x("qCompanyID").ToString() = CompanyId).FirstOrDefault()
            If Dr IsNot Nothing AndAlso Dr("CompanyLogo") IsNot Nothing AndAlso Dr("CompanyLogo") IsNot DBNull.Value Then
                Dim img As Byte() = New Byte(-1) {}
                img = DirectCast(Dr("CompanyLogo"), Byte())
                myImage = Image.FromStream(New MemoryStream(img))

                ' The title box starts 20 units past the logo's drawn width, at y 20, and is 300
                ' by 50.
                rect = New RectangleF(CSng(50 / myImage.Size.Height * myImage.Size.Width) + 20, 20, 300, 50)
                ' Scales the logo to 50 units high and keeps its aspect ratio; for example, a 200
                ' by 100 image is drawn at 100 by 50, so the title box starts at x 120.
                Dim newRect As New System.Drawing.RectangleF(New PointF(0.0!, 0.0!), New SizeF(CSng(50 / myImage.Size.Height * myImage.Size.Width), CSng(50 / myImage.Size.Height * myImage.Size.Height)))
                e.Graph.DrawImage(myImage, newRect, DevExpress.XtraPrinting.BorderSide.Right, Color.Gray)
            End If

            e.Graph.DrawString(reportTitle, Color.Black,
            rect, DevExpress.XtraPrinting.BorderSide.None)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Centers every grid cell horizontally, whatever its data type.
    ''' </summary>
    Private Sub GridView1_RowCellDefaultAlignment(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowCellAlignmentEventArgs) Handles GridViewData.RowCellDefaultAlignment
        e.HorzAlignment = DevExpress.Utils.HorzAlignment.Center
    End Sub

    Private Sub BtnPrintPreview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnPrintPreview.Click
        Try
            ' An index of -1 means no item is selected, so no report is run; indexes 0 to 4 must
            ' stay in the same order as the combo box items.
            If CmbReportTypes.SelectedIndex > -1 Then
                Select Case CmbReportTypes.SelectedIndex
                    Case 0
                        StrType = "Active"
                        GetReport()
                    Case 1
                        StrType = "InActive"
                        GetReport()
                    Case 2
                        StrType = "Locked"
                        GetReport()
                    Case 3
                        StrType = "Suspended"
                        GetReport()
                    Case 4
                        StrType = "Dormant"
                        GetReport()
                End Select
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
