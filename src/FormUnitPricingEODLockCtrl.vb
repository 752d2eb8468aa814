' Lets a user view and edit cycle rows in a grid and save them back through the setting service.
' The constructor sets all captions and tooltips from the language object, then fetches the cycle
' table and binds it to the grid. Save sends the grid's table to UpdateCycle and then reloads;
' Refresh only reloads.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.Grid
Imports System.ServiceModel
Imports FendarenCommonLibrary.ExceptionPolicy
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_Setting.dsClSetting
Imports FendarenServiceRef.RS_General.dsClGeneral

Public Class FormUnitPricingEODLockCtrl


    ''' <summary>
    ''' Holds the table bound to the grid; each load replaces it with the table returned by
    ''' GetCycle.
    ''' </summary>
    Dim DTCycle As New _aaAAACycleSdfDataTable

    Public Sub New()
        MyBase.New()

        InitializeComponent()

        ApplyUIText()
        ' Runs after InitializeComponent because it binds to the grid controls created there.
        LoadCycleTable()
    End Sub

    Private Sub ApplyUIText()
        With MYLanguage
            gccDescription.Caption = .Col_Cycle
            gccEODLock.Caption = .Col_CycleEODLock

            Me.Text = .Hdr_CycleControlProcess
            LblTitle.Text = .Hdr_CycleControl

            btnRefresh.Text = .Btn_Refresh
            btnSave.Text = .Btn_Save

            lblCheckToLock.Text = .Str_CheckToLockCycle
            LblUncheckToUnlock.Text = .Str_UnCheckToUnLockCycle

            btnRefresh.SuperTip = GetSuperTips(.Stt_Refresh, .Stc_EODLock)
            btnSave.SuperTip = GetSuperTips(.Stt_Save, .Stc_Save)

            gccEODLock.ToolTip = .Stc_EODLock

        End With

    End Sub

    Private Sub LoadCycleTable()
        Try
            DTCycle = FendarenServices.SettingService.GetCycle
            gcEODLock.DataSource = DTCycle
            gvEODLock.BestFitColumns()

        Catch ex As Exception
            ' Rethrows only when the policy's handler returns True; otherwise the grid keeps its
            ' previous data source.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        Finally

        End Try

    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            ' Reads the table back from the grid, so edits made in the grid are what gets sent.
            DTCycle = gcEODLock.DataSource
            FendarenServices.SettingService.UpdateCycle(DTCycle)
            MessageBox.Show(MYLanguage.Str_Done, MYLanguage.Btn_Update, MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Reloads so the grid shows the rows as the service now holds them.
            LoadCycleTable()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        Finally

        End Try

    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        Try
            LoadCycleTable()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        Finally

        End Try

    End Sub

End Class
