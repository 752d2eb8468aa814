' Builds a start page with quick-access tiles and cycle gauges. LoadDashboard inner-joins the
' ribbon's BarButtonItems with the user's stored "QA" dashboard rows to make the tiles. A left
' click on a tile runs its button and selects the ribbon page that holds it, and Delete removes
' the selected tiles' rows and saves them. On load, a background worker calls SetValue every
' 300000 ms (five minutes), and SetValue marshals itself onto the UI thread to refresh the gauges,
' labels and exception button. _DashboardItems is shared between loading and deleting, and
' iBgWLoop is shared between the worker and SetValue.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Tile
Imports DevExpress.XtraGrid.Views.Tile.ViewInfo
Imports FendarenServiceRef
Imports FendarenServiceRef.std_message
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.DocumentView.Controls
Imports FendarenServiceRef.RS_Setting.dsClSecurity

Public Class UcRPMain

    ''' <summary>
    ''' Holds the rows fetched by the last LoadDashboard; GrdDashboard_KeyUp deletes rows in this
    ''' same table and sends it back, so the two rely on it being the current copy.
    ''' </summary>
    Dim _DashboardItems As New RS_Setting.dsClSecurity._User_DashBoardDataTable
    Dim Strt As System.Threading.Thread
    Dim iBgWLoop As Integer = 1

    Public Sub New()
        InitializeComponent()
        ' Runs after InitializeComponent because the labels it sets are created there.
        ApplyUIText()
    End Sub

    Private Sub ApplyUIText()
        Try
            LblQuickAccess.Text = MYLanguage.Str_QuickAccess
            LblCycleInformation.Text = MYLanguage.Str_CycleInformation
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


    Public Sub LoadDashboard()
        Try
            Dim Items As IEnumerable(Of DevExpress.XtraBars.BarItem) = FormMainInstance.RibbonControl.Items.Cast(Of DevExpress.XtraBars.BarItem)()
            ' Only BarButtonItem entries are kept, so FavButton is never another kind of bar item.
            Dim ListItems As List(Of DevExpress.XtraBars.BarItem) = Items.Where(Function(A) TypeOf (A) Is DevExpress.XtraBars.BarButtonItem).ToList
            _DashboardItems = FendarenServices.SettingService.Get_User_DashBoardByID_Type(SecurityManager.CurrentUser.U_ID, "QA")
            Dim List_DB As List(Of RS_Setting.dsClSecurity._User_DashBoardRow) = _DashboardItems.ToList
            ' The join is inner: stored rows whose qItemID matches no button name are dropped, as
            ' are buttons the user has not stored. The glyph prefers LargeGlyph and falls back to
            ' Glyph when LargeGlyph is Nothing.
            Dim List As IEnumerable(Of QuickAccessButtons) = ListItems.Join(List_DB, Function(A) A.Name, Function(B) B.qItemID, Function(A, B) New QuickAccessButtons With {.ButtonCaption = A.Caption, .ButtonName = A.Name, .GlyphIcon = CType(If(A.LargeGlyph, A.Glyph), Bitmap), .FavButton = TryCast(A, DevExpress.XtraBars.BarButtonItem)})
            ' Sorting happens before truncation, so tiles are ordered by their full captions.
            List = List.OrderBy(Function(r) r.ButtonCaption)
            Dim dt As New DataTable
            dt.Columns.Add("ButtonCaption", GetType(String))
            dt.Columns.Add("ButtonFullCaption", GetType(String))
            dt.Columns.Add("GlyphIcon", GetType(Bitmap))
            dt.Columns.Add("ButtonName", GetType(String))
            dt.Columns.Add("FavButton", GetType(DevExpress.XtraBars.BarButtonItem))
            ' Starts False for every tile; the Delete handler reads this column to decide which
            ' entries to remove.
            dt.Columns.Add("Selected", GetType(Boolean))
            For Each r As QuickAccessButtons In List
                Dim ButtonFullCaption As String = r.ButtonCaption
                ' A 30-character caption becomes its first 25 characters plus "..", 27 in all; the
                ' untruncated text stays in ButtonFullCaption for the tooltip.
                If r.ButtonCaption.Length > 25 Then r.ButtonCaption = r.ButtonCaption.Substring(0, 25) & ".."
                dt.Rows.Add(r.ButtonCaption, ButtonFullCaption, r.GlyphIcon, r.ButtonName, r.FavButton, False)
            Next
            ' Assigning a new table replaces the previous binding, so any Selected flags from
            ' earlier are lost.
            GrdDashboard.DataSource = dt
            TileViewDashboard.RefreshData()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub TileViewDashboard_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TileViewDashboard.MouseUp
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then

                Dim info As TileViewHitInfo = TileViewDashboard.CalcHitInfo(e.Location)
                If info.InItem Then
                    Dim selectedId As Integer = info.RowHandle
                    Dim button As DevExpress.XtraBars.BarButtonItem = TryCast(TileViewDashboard.GetFocusedRowCellValue("FavButton"), DevExpress.XtraBars.BarButtonItem)
                    ' Runs the ribbon command as if the button itself had been clicked, before
                    ' switching the visible ribbon page.
                    button.PerformClick()
                    Dim Page As DevExpress.XtraBars.Ribbon.RibbonPage = RetrieveRibbtonPage(button)
                    If Page IsNot Nothing Then FormMainInstance.RibbonControl.SelectedPage = Page
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Starts at the button's first link. While the linked object is a BarSubItem, it climbs to
    ''' that sub item's first link. For a button inside one sub menu inside a page group, the loop
    ''' runs once and then ends on the group's link collection. Any other end point leaves the
    ''' result Nothing, and the caller then keeps the current page.
    ''' </summary>
    Private Function RetrieveRibbtonPage(ByRef button As DevExpress.XtraBars.BarButtonItem) As DevExpress.XtraBars.Ribbon.RibbonPage
        Try
            Dim Page As DevExpress.XtraBars.Ribbon.RibbonPage = Nothing
            Dim ContextMenu As Object = CType(button, DevExpress.XtraBars.BarItem).Links(0).LinkedObject
            Do Until Not (TypeOf (ContextMenu) Is DevExpress.XtraBars.BarSubItem)
                ContextMenu = CType(CType(ContextMenu, DevExpress.XtraBars.BarSubItem), DevExpress.XtraBars.BarItem).Links(0).LinkedObject
            Loop
            Dim PageGroupItemLinkCollection As DevExpress.XtraBars.Ribbon.RibbonPageGroupItemLinkCollection = TryCast(ContextMenu, DevExpress.XtraBars.Ribbon.RibbonPageGroupItemLinkCollection)
            If PageGroupItemLinkCollection IsNot Nothing Then
                Page = PageGroupItemLinkCollection.PageGroup.Page

            End If
            Return Page
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Function
    Private Sub ToolTipControllerFavBtn_GetActiveObjectInfo(ByVal sender As Object, ByVal e As DevExpress.Utils.ToolTipControllerGetActiveObjectInfoEventArgs) Handles ToolTipControllerFavBtn.GetActiveObjectInfo
        Try
            ' Acts only when no tooltip has been set yet and the pointer is over this grid.
            If e.Info Is Nothing AndAlso e.SelectedControl Is Me.GrdDashboard Then
                Dim info As TileViewHitInfo = TileViewDashboard.CalcHitInfo(e.ControlMousePosition)
                If info.InItem Then
                    Dim text As String = TileViewDashboard.GetRowCellDisplayText(info.RowHandle, "ButtonFullCaption")
                    ' The row handle is the tooltip's object id, so moving to another tile shows
                    ' that tile's text instead of reusing the old tooltip.
                    Dim id As Object = info.RowHandle.ToString()
                    e.Info = New DevExpress.Utils.ToolTipControlInfo(id, text)
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub GrdDashboard_KeyUp(sender As Object, e As KeyEventArgs) Handles GrdDashboard.KeyUp
        Try
            If e.KeyCode = Keys.Delete Then
                ' Walks the grid's data rows by index, so Selected and ButtonName come from the
                ' same tile.
                For i As Integer = 0 To TileViewDashboard.DataRowCount - 1
                    Dim selected As Boolean = Convert.ToBoolean(TileViewDashboard.GetRowCellValue(i, "Selected"))
                    Dim Button As String = TileViewDashboard.GetRowCellValue(i, "ButtonName")
                    If selected Then
                        For Each DRow As _User_DashBoardRow In _DashboardItems.Rows
                            ' Rows already marked Deleted are checked first because reading
                            ' qItemID from a deleted DataRow throws. Delete marks the row so that
                            ' the update that follows can send its removal.
                            If DRow.RowState <> DataRowState.Deleted AndAlso DRow.qItemID = Button Then DRow.Delete()
                        Next
                    End If
                Next
                ' Saves and reloads even when no tile was selected. The reload fetches a fresh
                ' table, replacing the one just changed.
                FendarenServices.SettingService.Update_User_DashBoard(_DashboardItems)
                LoadDashboard()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub UcRPMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            Dim CompList As New RS_SDFCommon.dsSDFCommon.aaAAACompanySdfDataTable
            CompList = FendarenServices.SDFCommonService.GetCompanyByID(g_CurrentCompanyID)
            ' The logo comes from the first row returned for the current company.
            PicCompanyLogo.Image = ByteArrayToImage(CompList(0).CompanyLogo)

            LoadDashboard()
            ' Started after the first tile load; the worker's first pass calls SetValue at once
            ' and only then sleeps.
            BgWDashBoard.RunWorkerAsync()

            ' The exception button is shown only for company "NM", matching the check in SetValue
            ' that updates its text.
            If g_CurrentCompanyID = "NM" Then
                BtnXenosException.Visible = True
            Else
                BtnXenosException.Visible = False
            End If


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Runs on a worker thread and touches no controls itself; SetValue does the marshalling.
    ''' </summary>
    Private Sub BgWDashBoard_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BgWDashBoard.DoWork
        Try
            ' The loop ends only when iBgWLoop is 0, and only the catch in SetValue sets it. After
            ' the control is disposed the periodic refresh stops.
            Do Until iBgWLoop = 0
                SetValue()
                Threading.Thread.Sleep(300000)
            Loop
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Matches SetValue's signature so SetValue can pass itself to Invoke.
    ''' </summary>
    Public Delegate Sub UpdateInfo()

    Public Sub SetValue()
        Try
            ' When called from the worker, Invoke runs SetValue on the UI thread and waits, then
            ' this call returns. The body below therefore runs only on the UI thread.
            If Me.InvokeRequired Then
                Me.Invoke(New UpdateInfo(AddressOf SetValue))
                Exit Sub
            End If

            ' The easing settings are reapplied on every refresh, so each new value animates.
            GaugeCycle1_ArcScale2.EnableAnimation = True
            GaugeCycle1_ArcScale2.EasingMode = DevExpress.XtraGauges.Core.Model.EasingMode.EaseOut
            GaugeCycle1_ArcScale2.EasingFunction = New DevExpress.XtraGauges.Core.Model.BackEase() With {.Amplitude = 0.4F}

            GaugeCycle2_ArcScale2.EnableAnimation = True
            GaugeCycle2_ArcScale2.EasingMode = DevExpress.XtraGauges.Core.Model.EasingMode.EaseOut
            GaugeCycle2_ArcScale2.EasingFunction = New DevExpress.XtraGauges.Core.Model.ElasticEase() With {.Oscillations = 2}

            Dim Dtime As Date
            Dim Details As String = ""
            Dim C1Flag As Boolean, C2Flag As Boolean
            Dim Seq1 As Integer, Seq2 As Integer
            Dim Details2 As String = ""
            Dim Dtime2 As DateTime

            Dim C1Count As Integer
            Dim C2Count As Integer
            FendarenServices.SDFSODEODService.GetMaxCycleSeq(C1Count, C2Count)
            ' MaxValue is set before Value. Value later takes the current cycle sequence.
            GaugeCycle1_ArcScale2.MaxValue = C1Count
            GaugeCycle2_ArcScale2.MaxValue = C2Count

            ' The first argument picks the cycle, 0 for cycle 1 and 1 for cycle 2. The locals
            ' passed here are what the gauges and labels show below.
            FendarenServices.SDFSODEODService.GetCycleInfoByCycleRootScriptID(0, "SOD", Dtime, Seq1, 0, 0, Details, C1Flag)
            FendarenServices.SDFSODEODService.GetCycleInfoByCycleRootScriptID(1, "SOD", Dtime2, Seq2, 0, 0, Details2, C2Flag)


            If g_CurrentCompanyID = "NM" Then

                Dim XenosDataCount As Double = FendarenServices.TransactionService.GetFoAAATransactionTrn_ErrorCount()
                Dim XenosSchedulerCount As Double = FendarenServices.TransactionService.GetXenosSchedulerExceptionCount()

                ' With 2 scheduler and 0 data exceptions the text is "2 - Import Exception(s)".
                ' With both counts positive both parts are joined with " | ". With both at zero
                ' the text is cleared and the default color comes back.
                If XenosDataCount + XenosSchedulerCount > 0 Then
                    If XenosSchedulerCount > 0 And XenosDataCount > 0 Then

                        BtnXenosException.Text = XenosSchedulerCount & " - Import Exception(s) | " & XenosDataCount & " - Data Exception(s)"
                    ElseIf XenosSchedulerCount > 0 Then

                        BtnXenosException.Text = XenosSchedulerCount & " - Import Exception(s)"
                    Else

                        BtnXenosException.Text = XenosDataCount & " - Data Exception(s)"
                    End If
                    BtnXenosException.ForeColor = Color.Crimson
                Else

                    BtnXenosException.Text = ""
                    BtnXenosException.ForeColor = BtnXenosException.DefaultForeColor
                End If

            End If

            ' Set after MaxValue so the needle is placed on a scale that already has this
            ' refresh's maximum.
            GaugeCycle1_ArcScale2.Value = Seq1
            GaugeCycle2_ArcScale2.Value = Seq2

            ' The date is turned into text by an implicit conversion, so the current culture
            ' decides its format.
            LblCycle1Date.Text = Dtime
            LblCycle1EOD.Text = C1Flag.ToString
            LblCycle1Seq.Text = Seq1.ToString
            LblCycle1Detail.Text = Details

            ' "-" is shown when the cycle 2 date is unset.
            If Dtime2 = Date.MinValue Then LblCycle2Date.Text = "-" Else LblCycle2Date.Text = Dtime2
            LblCycle2EOD.Text = C2Flag.ToString
            LblCycle2Seq.Text = Seq2.ToString
            LblCycle2Detail.Text = Details2


            lbLastUpdated.Text = DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss tt")
            ' Lets pending paint messages run so the new label values show before control returns
            ' to the worker.
            Application.DoEvents()
        Catch ex As Exception
            ' Errors here are passed to the exception policy and the next refresh tries again.
            ' Once the control is disposed this flag stops the worker loop after its current sleep.
            If Me.IsDisposed Then
                iBgWLoop = 0
            Else
                ExceptionPolicy.HandleException(ex, "PresentationPolicy")
            End If
        End Try

    End Sub

    Private Sub btnRefreshLastUpdate_Click(sender As Object, e As EventArgs) Handles btnRefreshLastUpdate.Click
        ' Runs on the UI thread, so SetValue skips the Invoke branch; the worker's timing is
        ' unaffected.
        SetValue()
    End Sub

    Private Sub BtnXenosException_Click(sender As Object, e As EventArgs) Handles BtnXenosException.Click
        Try
            ' A new control instance is created on every click and handed to the main form to
            ' display.
            Dim uc As New UcXenos
            FormRadarPortFolioMain.AddUC(uc, "Xenos Integration")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
