' Lists corporate events whose ex date is tied to the previous back-office business date, and lets
' users add, edit or delete events that were keyed in by hand. On load the grid columns are set
' up, manual event declarations are imported if nothing has been uploaded for that date yet, and
' the grid is filled. A 100 ms timer adds 0.1 to T on each tick, and when T reaches 30 the grid is
' reloaded. FillGrid resets T, so the list refreshes roughly every 30 seconds. Edit and delete act
' only on rows whose Manual column reads "YES", which Recalc derives from ManualFlag.
Imports DevExpress.XtraEditors
Imports FendarenServiceRef
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Net.Mail
Imports System.Drawing.Printing
Imports System.IO
Imports FendarenCommonLib
Imports DevExpress.XtraCharts.Printing
Imports System.Security.Cryptography

Public Class UcRSCorpEx
    ''' <summary>
    ''' Both dates are read once, when the control is constructed; the one offset by -1 is what
    ''' every query, clear and import check below uses.
    ''' </summary>
    Dim dtBoBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    Dim dtLstBoBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, -1)
    Dim DT As New RS_RadarStock.DsProEqtBo.BoEqtEvtDeclareManualTrnDataTable
    Dim DR As RS_RadarStock.DsProEqtBo.BoEqtEvtDeclareManualTrnRow = DT.NewRow
    ''' <summary>
    ''' Approximate seconds since the last grid fill, counted in 0.1 steps by Timer_Tick and reset
    ''' by FillGrid.
    ''' </summary>
    Dim T As Double = 0
    Dim timer As New Timer()
    Dim ErrMsgImp As String = ""
    Dim FilterString As String = ""

    Private Sub UcRSCorpEx_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try

            GridUC1._AddColumn("Stock Code", "qStockCode", 10, True)
            GridUC1._AddColumn("Ex Date", "ExDate", 10, True)
            GridUC1._AddColumn("Pay Date", "PayDate", 10, True)
            GridUC1._AddColumn("Description", "Description", 300, True)
            GridUC1._AddColumn("Manual", "Manual", 0, True)
            GridUC1._AddColumn("qEvtID", "qEvtID", 100, False)
            GridUC1._AddColumn("ManualFlag", "ManualFlag", 100, False)
            ' The toolbar items are hidden by position, so this depends on the order in which
            ' GridUC1 builds its toolbar.
            GridUC1._ToolBar.Items(4).Visible = False
            GridUC1._ToolBar.Items(8).Visible = False

            ' The 100 ms interval matches the 0.1 added to T on each tick.
            timer.Interval = 100
            AddHandler timer.Tick, AddressOf Timer_Tick

            ' When not forced, the import runs only if nothing has yet been uploaded for the
            ' previous business date.
            RefreshManualTable(False)
            FillGrid()

        Catch ex As ServiceModel.FaultException

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try

    End Sub
    Private Sub UcRSCorpEx_Disposed(sender As Object, e As EventArgs) Handles MyBase.Disposed
        timer.Stop()
        timer.Dispose()
    End Sub
    Private Sub Timer_Tick(ByVal sender As Object, ByVal e As EventArgs)
        Try

            T += 0.1

            ' About 300 ticks are needed, and floating-point drift can add one more. FillGrid sets
            ' T back to 0, so the reload repeats instead of firing on every tick.
            If 30 - T <= 0 Then
                FillGrid()
            End If

        Catch ex As Exception


            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try
    End Sub
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing)

        Try

            'Default and Quick Load
            Select Case UCase(v_ObjCmb.Name)
                ' Only this combo name is handled; any other name leaves the control untouched.
                Case "CMBSTOCKCODE"
                    Call QuickCMBLoad("STOCKSDF", v_ObjCmb, v_sKey, "Inactive = 0", Nothing, Nothing, Nothing, 0, 0)
            End Select

        Catch ex As Exception

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try

    End Sub

    Private Sub GridUC1_Add() Handles GridUC1._NewRecord

        Try
            Using FormEx As New FormRadarStockCorpEx

                FormEx.ShowDialog()
            End Using
            ' The grid is reloaded however the dialog was closed, so saved changes appear at once.
            FillGrid()

        Catch ex As Exception

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try

    End Sub
    Private Sub GridUC1_Reset() Handles GridUC1._FillGrid
        Try


            ' This handler answers the grid's fill event, so a reload from the toolbar becomes a
            ' forced clear and re-import after the user confirms.
            If MessageBox.Show("Are you sure you want to re-upload? All the excel file obtained data will be deleted and re-upload.", MYLanguage.Str_Reset, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                RefreshManualTable(True)
                FillGrid()
            End If


        Catch ex As Exception

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try

    End Sub
    Private Sub GridUC1_Edit() Handles GridUC1._EditRecord
        Try

            If GridUC1._GridView.FocusedRowHandle > -1 Then
                ' The Manual value is the display text that Recalc wrote from ManualFlag.
                If GridUC1._GridView.GetDataRow(GridUC1._GridView.FocusedRowHandle).Item("Manual").ToString = "YES" Then
                    Using FormEx As New FormRadarStockCorpEx
                        ' The dialog is loaded with the event's qEvtID before it is shown, so it
                        ' opens on that event.
                        FormEx.ImportManualData(GridUC1._GridView.GetDataRow(GridUC1._GridView.FocusedRowHandle).Item("qEvtID").ToString)
                        FormEx.ShowDialog()
                    End Using
                    FillGrid()
                Else
                    MessageBox.Show("Only manual key-in event can be edited", MYLanguage.Str_ActionDeny, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            End If

        Catch ex As Exception

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try

    End Sub
    Private Sub GridUC1_Delete() Handles GridUC1._DeleteRecord
        Try

            ' Auto-refresh is paused so the focused row is not replaced while the prompts are
            ' open; Finally restarts it on every path.
            timer.Stop()

            If GridUC1._GridView.FocusedRowHandle > -1 Then
                If GridUC1._GridView.GetDataRow(GridUC1._GridView.FocusedRowHandle).Item("Manual").ToString = "YES" Then
                    If MessageBox.Show(MYLanguage.Str_AreYouSureToDeleteThisData, MYLanguage.Str_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        FendarenServices.RadarStockService.DeleteManualEventByEvtID(GridUC1._GridView.GetDataRow(GridUC1._GridView.FocusedRowHandle).Item("qEvtID").ToString)
                        MessageBox.Show(MYLanguage.Str_SuccessfullyDeleted, MYLanguage.Str_DeleteDone, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        FillGrid()
                    End If
                Else
                    MessageBox.Show("Only manual key-in event can be deleted", MYLanguage.Str_ActionDeny, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    ' The grid is reloaded even when the delete is refused.
                    FillGrid()
                End If
            End If

        Catch ex As Exception

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        Finally
            timer.Start()
        End Try

    End Sub
    Private Sub FillGrid()
        Try

            ' T is reset both before and after the service call, so time spent fetching does not
            ' count toward the next refresh.
            T = 0
            ' The grid is detached before DT is replaced, so it never binds to the old table while
            ' the new one is built.
            GridUC1._Grid.DataSource = Nothing
            DT = FendarenServices.RadarStockService.GetManualbyExDate(dtLstBoBizDate)
            ' Manual is display-only; it has to exist before Recalc writes into it.
            DT.Columns.Add("Manual", Type.GetType("System.String"))
            Recalc()
            GridUC1._Grid.DataSource = DT
            GridUC1._GridView.Columns("ExDate").SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
            T = 0
            timer.Start()

        Catch ex As ServiceModel.FaultException

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try
    End Sub
    Public Sub RefreshManualTable(ByVal Forced As Boolean)
        Try

            ' A forced refresh always clears outdated events and re-imports. The normal path does
            ' this only when GetManualbyUploadDate returns no rows, which gives one import per
            ' upload date.
            If Forced = True Then
                FendarenServices.RadarStockService.ClearOutdatedManualEvent(dtLstBoBizDate)

                ' On a failed import, the text left in ErrMsgImp is shown to the user.
                If FendarenServices.RadarStockService.ImportManualEventDec(ErrMsgImp) = False Then
                    MessageBox.Show(ErrMsgImp, "Import Message", MessageBoxButtons.OK)
                End If

            Else
                Dim cDt = FendarenServices.RadarStockService.GetManualbyUploadDate(dtLstBoBizDate)

                If cDt.Rows.Count = 0 Then

                    FendarenServices.RadarStockService.ClearOutdatedManualEvent(dtLstBoBizDate)

                    If FendarenServices.RadarStockService.ImportManualEventDec(ErrMsgImp) = False Then
                        MessageBox.Show(ErrMsgImp, "Import Message", MessageBoxButtons.OK)
                    End If
                End If
            End If

        Catch ex As Exception

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try
    End Sub
    Private Sub Recalc()
        Try

            For i = 0 To DT.Rows.Count - 1
                ' For example, a ManualFlag of 1 shows "YES", and 0 or any other value shows "NO".
                If DT(i)("ManualFlag") = 1 Then
                    DT(i)("Manual") = "YES"
                Else
                    DT(i)("Manual") = "NO"
                End If
            Next

        Catch ex As Exception

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try
    End Sub
End Class
