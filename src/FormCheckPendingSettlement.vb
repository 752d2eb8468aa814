' Shows the settlement rows still pending for one pay date and the current company in a grid. The
' constructor sets the pay date from the business date of the given cycle. Showing the form, or
' pressing the generate button, queries the service with that date. Lookup editors are filled on
' demand from a list chosen by the editor's name.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenServiceRef
Imports System.ComponentModel

Public Class FormCheckPendingSettlement

#Region "Forms Load"

    Sub New(ByVal v_iCycle As Integer)
        ' This method is required by the Windows Form Designer.
        InitializeComponent()

        ApplyUIText()

        Me.Text = "Pending Settlement Check"

        ' The date set here is what LoadPendingCheck reads every time it runs.
        dtPayDate.DateTime = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(v_iCycle, 0)
        Call Init()
    End Sub

    Private Sub Init()

    End Sub

    Private Sub ApplyUIText()

    End Sub


#End Region

    Private Sub Form1_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Lets pending paint messages run before the service call blocks the UI thread.
        Application.DoEvents()
        Call LoadPendingCheck()
    End Sub

    Private Sub LoadPendingCheck()
        Dim dtPendingCheck As New RS_SDFSODEOD.DsProGenBo.sp_CheckPendingSettlementDataTable()
        ' The empty table created above is replaced by the one the service returns, and the grid
        ' binds to that returned table.
        dtPendingCheck = FendarenServiceRef.FendarenServices.SDFSODEODService.CheckPendingSettlement(dtPayDate.DateTime, g_CurrentCompanyID)
        GridControl2.DataSource = dtPendingCheck
        ' Auto width is turned off so BestFitColumns can size each column to its content instead
        ' of squeezing columns into the view width.
        GridView3.OptionsView.ColumnAutoWidth = False
        GridView3.BestFitColumns()
    End Sub

    Private Sub BtnGenerate_Click(sender As Object, e As EventArgs) Handles BtnGenerate.Click
        LoadPendingCheck()
        MessageBox.Show(MYLanguage.Str_Done, MYLanguage.Btn_ReasonCheck, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub LoadCMB(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Try

            ' The name is upper-cased so the match ignores case, and an editor matching neither
            ' name is left untouched.
            Select Case UCase(v_ObjCmb.Name)

                Case "CMBFUNDCODE" : ModClientUtility.QuickCMBLoad("FUNDGRPSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBCYCLE" : ModClientUtility.QuickCMBLoad("STOCKCYCLE", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 1)
            End Select

        Catch ex As Exception
            ' A True result means the policy asks for a rethrow, so the original exception
            ' propagates.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CmbControl_ButtonPressed(ByVal sender As Object, ByVal e As ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                LoadCMB(DirectCast(sender, DevExpress.XtraEditors.LookUpEdit), Nothing)
                sender.ShowPopup()
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete Then
                ' Delete clears the selection by setting an empty string as the value.
                sender.EditValue = ""
            Else
                'Do Nothing
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As ProcessNewValueEventArgs)
        Try
            ' Comparing with Nothing treats it as an empty string, so only non-empty typed text
            ' reloads the list, using that text as the key.
            If sender.Text <> Nothing Then
                LoadCMB(DirectCast(sender, DevExpress.XtraEditors.LookUpEdit), CStr(sender.text))
                sender.ShowPopup()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub GridControl2_Click(sender As Object, e As EventArgs) Handles GridControl2.Click

    End Sub

    Private Sub lblPayDate_Click(sender As Object, e As EventArgs) Handles lblPayDate.Click

    End Sub
End Class
