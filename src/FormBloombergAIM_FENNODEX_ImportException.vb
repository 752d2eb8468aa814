' Loads the flagged rows of an imported trade table from the RadarPortFolio service into a grid so
' the user can correct them. It then saves the corrected rows and runs the Bloomberg AIM trade
' file processing again. On load, Initial fetches the table into the form-level DT and binds it to
' the grid, so edits in the grid land in that same table. The save button asks for confirmation
' and shows a processing splash. It then sends DT back, runs processing, reports the resulting
' message and closes the form.
Imports DevExpress.Utils

Public Class FormBloombergAIM_FENNODEX_ImportException

    ''' <summary>
    ''' Shared between Initial, which replaces it with the service result, and the save handler,
    ''' which sends it back with the user's edits.
    ''' </summary>
    Dim DT As New FendarenServiceRef.RS_RadarPortFolio.DsProGenFo.TmpFENNODEX_AIMS_TradeImportDataTable()

    Private Sub FormBloombergAIM_FENNODEX_ImportException_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Initial()
        Catch ex As Exception
            ' The exception is rethrown only when the policy returns True; otherwise the form
            ' stays open.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ' ********************************************************************************
    '   Initial
    ' ********************************************************************************
    Private Sub Initial()
        Try

            DT = FendarenServiceRef.FendarenServices.RadarPortFolioService.FENNODEX_GetImportedTransactionProcessFlagX()

            ' Clears the previous binding before attaching the newly fetched table.
            GridException.DataSource = Nothing
            GridException.DataSource = DT


            ' Runs after binding so column widths fit the loaded data.
            Me.GridViewException.BestFitColumns()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ' ********************************************************************************
    '   Save Fixes | Process File | Close Form
    ' ********************************************************************************
    Private Sub BtnSaveFixes_Click(sender As Object, e As EventArgs) Handles BtnSaveFixes.Click

        Try
            Dim Cnf As String = "Do you want to save changes? Please import all transactions after saving."
            Dim CmbTitle As String = MYLanguage.Str_Warning

            If DevExpress.XtraEditors.XtraMessageBox.Show(Cnf, CmbTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                Dim Str As String = ""

                ' Closes any splash still open before ShowForm opens a new one.
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(FormProcessing), False, False, False)
                System.Threading.Thread.Sleep(300)

                '
                ' 1. Save fixes
                '
                FendarenServiceRef.FendarenServices.RadarPortFolioService.UpdateTmpFENNODEX_AIMS_TradeImport(DT)

                '
                ' 2. Process file
                '
                If FendarenServiceRef.FendarenServices.RadarPortFolioService.FENNODEX_ProcessBloombergAIMTradeFiles(Str) = True Then
                    ' The splash is closed in both branches before the message box appears, and
                    ' Str is shown as the result text either way.
                    DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                    MessageBox.Show(Str, MYLanguage.Str_Completed, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                    MessageBox.Show(Str, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

                '
                ' 3. Close
                '
                Me.Close()

            End If

        Catch ex As Exception
            ' Closes the splash when a service call fails, so it is not left open behind the error
            ' handling.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

End Class
