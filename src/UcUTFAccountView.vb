' Builds an account view enquiry screen from a date range and a product type. LoadAccListing
' fetches three tables through GetAccountViewListing with modes 1, 2 and 3 and places them in one
' DataSet. The mode 1 table is the grid's master, and the other two become child levels through
' relations on tagID. The field DS and the field keyColumn are set in LoadAccListing and reused by
' LoadClientSdf, so the client level can only be added after the master is loaded. The
' product-type lookup is filled when its combo button is pressed or a new value is typed, and it
' gets an extra ALL row.
Imports FendarenServiceRef.FendarenServices
Imports FendarenCommonLib
Imports FendarenMultilingual.Class_EN_US
Imports FendarenServiceRef.RS_UtilityService
Imports DevExpress.XtraGrid
Public Class UcUTFAccountView

    Private DS As New DataSet
    Private keyColumn As DataColumn
    Private keyClientCodeColumn As DataColumn
 
    Sub New()
        InitializeComponent()
        ApplyUIText()

        ' The search range starts and ends on the date the service returns, so the first load
        ' covers one day.
        StartDate.Value = UtilityService.GetBoBizDate(0, 0)
        EndDate.Value = StartDate.Value

        ' The lookup list stays unloaded here and is filled by the two handlers wired below.
        CmbProductType.SetMyValue("")
        AddHandler CmbProductType.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbProductType.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
    End Sub

    Private Sub ApplyUIText()
        With MYLanguage
            LblFundListing.Text = .Hdr_AccountView
            LblFundListingScreen.Text = .Hdr_AccountViewEnquiry
            LblStart.Text = .Lbl_StartDate
            LblEnd.Text = .Lbl_EndDate
            LblProductType.Text = .Lbl_ProductType
            BtnSearch.Text = .Btn_Search
        End With
    End Sub

    Private Sub CmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then
                LoadCmb(CType(sender, DevExpress.XtraEditors.LookUpEdit))
                sender.ShowPopup()
            End If
        Catch ex As Exception
            ' HandleException returns True when the named policy asks for a rethrow, so errors are
            ' otherwise logged or shown by the policy and swallowed.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            If sender.Text IsNot Nothing Then
                ' The typed text goes to LoadCmb as the key that narrows the lookup query.
                LoadCmb(CType(sender, DevExpress.XtraEditors.LookUpEdit), sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Public Sub LoadCmb(v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional v_sKey As String = "")
        Dim sNAme As String
        Dim objDTGeneral As dsSDFGeneral.GeneralLookUpDataTable
        Dim sMbr As String = Nothing
        Dim sTitle As String = Nothing
        Dim sLength As String = Nothing
        Try
            sNAme = v_ObjCmb.Name
            If sNAme = "CmbProductType" Then
                objDTGeneral = New dsSDFGeneral.GeneralLookUpDataTable
                ' The three strings are parallel pipe-separated lists: field names, column titles
                ' and pixel widths, e.g. qProductType gets width 100 and ProductTypeDesc gets 250.
                If Len(sMbr) = 0 Then sMbr = "qProductType|ProductTypeDesc"
                If Len(sTitle) = 0 Then sTitle = "Type | Description"
                If Len(sLength) = 0 Then sLength = "100|250"
                objDTGeneral = UtilityService.GetLookUpData(sMbr, "aaAAAProductTypeSdf", v_sKey, Nothing, Nothing, Nothing)
                Dim objRowGeneral As dsSDFGeneral.GeneralLookUpRow = objDTGeneral.NewGeneralLookUpRow
                ' The ALL row is appended after the fetched rows, so it sits at the end of the
                ' list.
                objRowGeneral("qProductType") = "%%"
                objRowGeneral("ProductTypeDesc") = "ALL"
                objDTGeneral.Rows.Add(objRowGeneral)
                SetCMB(v_ObjCmb, objDTGeneral, sMbr, sTitle, sLength, 0, 0)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub LoadAccListing()
        Try
            Dim DT As New DataTable
            Dim dtAccByFundHst As New DataTable
            DS = New DataSet
            ' The text boxes are converted to Date implicitly. Text that cannot be parsed throws,
            ' and the policy handler below catches it.
            Dim sStartdate As Date = StartDate.Text
            Dim sEndDate As Date = EndDate.Text
            Dim sProdType As String = CmbProductType.Text

            GCAccListing.DataSource = Nothing
            DT = TransactionService.GetAccountViewListing(sStartdate, sEndDate, sProdType, 1)
            DT.TableName = "DTAcc"

            dtAccByFundHst = TransactionService.GetAccountViewListing(sStartdate, sEndDate, sProdType, 2)
            dtAccByFundHst.TableName = "DTAccByFundHst"

            ' keyColumn is kept in a field because LoadClientSdf hangs a second relation off the
            ' same parent column.
            keyColumn = DT.Columns("tagID")
            Dim dtAccByFundHstColumn As DataColumn = dtAccByFundHst.Columns("tagID")

            DS.Tables.Add(DT)
            DS.Tables.Add(dtAccByFundHst)

            ' By default, Relations.Add also creates constraints, so a duplicate tagID in the
            ' master table or an orphan tagID in the child table makes this call throw. The
            ' relation name must match the LevelTree node name for the grid to show that detail
            ' level.
            DS.Relations.Add("BoAAAPositionMstHst", keyColumn, dtAccByFundHstColumn)

            Me.GCAccListing.DataSource = DT
            ' LevelTree survives across searches, so the node is added only once.
            If GCAccListing.LevelTree.Nodes("BoAAAPositionMstHst") Is Nothing Then
                GCAccListing.LevelTree.Nodes.Add("BoAAAPositionMstHst", Me.GridViewAccountByFundHst)
            End If
            Me.GridViewAccountByFundHst.ViewCaption = "Stock By Fund History"
            ' The grid is initialized before the detail view's columns are formatted by name.
            GCAccListing.ForceInitialize()
            FormatColumn(Me.GridViewAccountByFundHst, {"Units", "Cost"})
            Me.GridViewAccountByFundHst.OptionsBehavior.Editable = False
            GridViewAccountByFundHst.BestFitColumns()
            ' This must run after the master table and keyColumn are in DS.
            LoadClientSdf()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    Private Sub LoadClientSdf()
        Try
            Dim DT As New DataTable
            Dim sStartdate As Date = StartDate.Text
            Dim sEndDate As Date = EndDate.Text
            Dim sProdType As String = CmbProductType.Text
            DT = TransactionService.GetAccountViewListing(sStartdate, sEndDate, sProdType, 3)

            Dim DTClientColumn As DataColumn = DT.Columns("tagID")
            DT.TableName = "DTClient"

            DS.Tables.Add(DT)
            ' This is a second relation on the same master column, so each master row gets two
            ' child levels: fund history and client details.
            DS.Relations.Add("Client", keyColumn, DTClientColumn)

            If GCAccListing.LevelTree.Nodes("Client") Is Nothing Then
                GCAccListing.LevelTree.Nodes.Add("Client", Me.GridViewClientSdf)
            End If
            Me.GridViewClientSdf.ViewCaption = "Client Details"
            Me.GridViewClientSdf.OptionsBehavior.Editable = False
            GridViewClientSdf.BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub FormatColumn(v_GV As Views.Grid.GridView, v_sCol As String())
        Try
            ' With a Custom summary the grid computes no value itself, and the format has no
            ' placeholder, so the footer shows the label Total:.
            v_GV.Columns("qFundCode").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Custom
            v_GV.Columns("qFundCode").SummaryItem.FieldName = "Fund Code"
            v_GV.Columns("qFundCode").SummaryItem.DisplayFormat = "Total: "

            For Each sCol As String In v_sCol
                ' Every name in v_sCol must exist in the view. A missing one gives Nothing, throws
                ' on the next line and leaves the later columns unformatted.
                Dim gcColCash As DevExpress.XtraGrid.Columns.GridColumn = v_GV.Columns(sCol)
                gcColCash.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                ' The n format gives group separators and two decimals, e.g. 1234.5 shows as
                ' 1,234.50 under an en-US culture.
                gcColCash.DisplayFormat.FormatString = "{0:n}"
                gcColCash.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                gcColCash.SummaryItem.FieldName = sCol
                gcColCash.SummaryItem.DisplayFormat = "{0:n}"
            Next
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRefresh_Click(sender As Object, e As EventArgs) Handles BtnRefresh.Click
        Try
            DS = New DataSet
            LoadAccListing()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub BtnExcel_Click(sender As Object, e As EventArgs) Handles BtnExcel.Click
        Try
            Dim objGVs = {GridViewAccountSdf, GridViewAccountByFundHst}
            Using ps As New DevExpress.XtraPrinting.PrintingSystemBase()
                Using cl As New DevExpress.XtraPrintingLinks.CompositeLinkBase()
                    cl.PrintingSystemBase = ps
                    Using dlgdb As New SaveFileDialog()
                        dlgdb.Filter = "Excel SpreadSheet (*.xls)|*.xls"
                        dlgdb.ShowDialog()
                        ' Cancelling the dialog leaves FileName empty, so nothing is written.
                        ' Otherwise the whole grid control, with its detail levels, goes to the
                        ' xls file.
                        If Not dlgdb.FileName = "" Then
                            GCAccListing.ExportToXls(dlgdb.FileName)
                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub BtnPrint_Click(sender As Object, e As EventArgs) Handles BtnPrint.Click
        Try
            GCAccListing.ShowPrintPreview()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        ' There is no handler here because LoadAccListing catches its own errors.
        LoadAccListing()
    End Sub
    Private Sub UcHomeAccountListing_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            DS = New DataSet
            LoadAccListing()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

End Class
