' Shows a script list in a grid and lets the user edit three of its columns, save them or export
' the grid. Loading and Refresh fetch the full list from SDFSODEODService.GetAllScriptList and
' bind it to GridControl1. Edit unlocks and highlights the ScriptDesc, Sequence1 and Sequence2
' columns and enables Save. Save matches a fresh copy of the list against the grid rows by
' qScriptID, copies the changed values into it and sends it back. Refresh then reloads the list
' and locks the columns again. Every handler passes exceptions to the "PresentationPolicy" handler
' and rethrows only when that handler returns True.
Imports DevExpress.XtraGrid.Views.BandedGrid

Public Class UCSODEODSDFList


    ''' <summary>
    ''' Starts in read-only mode, so Save stays disabled until Edit is pressed.
    ''' </summary>
    Private Sub UCSODEODSDF_Load(sender As Object, e As EventArgs) Handles Me.Load

        Try
            FillGrid()
            btnSave1.Enabled = False
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub FillGrid()
        Try
            Dim dtSODEOD As New FendarenServiceRef.RS_SDFSODEOD.dsSDFSODEOD.BoAAASODEODSdfDataTable
            ' Clearing the binding first means the grid drops the old table before the new one is
            ' attached.
            GridControl1.DataSource = Nothing
            dtSODEOD = FendarenServiceRef.FendarenServices.SDFSODEODService.GetAllScriptList()
            GridControl1.DataSource = dtSODEOD

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


    ''' <summary>
    ''' Gives outside code access to this control's ToolStrip1, for reading or replacing it.
    ''' </summary>
    Public Property _ToolBar As ToolStrip
        Get
            Return Me.ToolStrip1
        End Get
        Set(value As ToolStrip)
            Me.ToolStrip1 = value
        End Set
    End Property

    Friend WithEvents BandedGridView2 As BandedGridView

    ''' <summary>
    ''' Reloading discards unsaved grid edits. It also puts the columns and buttons back to the
    ''' state that EditData_Click reverses.
    ''' </summary>
    Private Sub Refresh_Click(sender As Object, e As EventArgs) Handles btnRefresh1.Click
        Try
            FillGrid()
            btnSave1.Enabled = False
            btnEdit1.Enabled = True
            GridView1.Columns("ScriptDesc").OptionsColumn.AllowEdit = False
            GridView1.Columns("ScriptDesc").AppearanceCell.BackColor = Color.Empty
            GridView1.Columns("Sequence1").OptionsColumn.AllowEdit = False
            GridView1.Columns("Sequence1").AppearanceCell.BackColor = Color.Empty
            GridView1.Columns("Sequence2").OptionsColumn.AllowEdit = False
            GridView1.Columns("Sequence2").AppearanceCell.BackColor = Color.Empty
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub ExportToExcel_Click(sender As System.Object, e As System.EventArgs) Handles btnExport1.Click
        Try
            Dim saveFileDialog1 As New SaveFileDialog With {
            .Filter = "Excel file|*.xls"
        }
            ' The dialog result is not checked. A cancelled dialog leaves FileName empty, so the
            ' empty-name test skips the export.
            saveFileDialog1.ShowDialog()
            If (saveFileDialog1.FileName <> "") Then
                GridControl1.ExportToXls(saveFileDialog1.FileName)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub SaveToDatabase_Click(sender As System.Object, e As System.EventArgs) Handles btnSave1.Click

        Try
            ' Moves focus away from the grid before its data is read.
            PicHeader.Focus()
            Dim Result As DialogResult = MessageBox.Show(MYLanguage.Str_ConfirmToSave, MYLanguage.Btn_Save, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If Result = DialogResult.Yes Then
                Dim dtNew As New FendarenServiceRef.RS_SDFSODEOD.dsSDFSODEOD.BoAAASODEODSdfDataTable
                Dim dtOld As New FendarenServiceRef.RS_SDFSODEOD.dsSDFSODEOD.BoAAASODEODSdfDataTable

                dtNew = CType(GridControl1.DataSource, FendarenServiceRef.RS_SDFSODEOD.dsSDFSODEOD.BoAAASODEODSdfDataTable)
                ' AcceptChanges clears the row states. Changes are found only by comparing field
                ' values with the fresh server copy.
                dtNew.AcceptChanges()
                dtOld = FendarenServiceRef.FendarenServices.SDFSODEODService.GetAllScriptList()

                ' The nested loops match rows on qScriptID. Only old rows with a differing
                ' ScriptDesc, Sequence1 or Sequence2 get the new values and a KeyInDate/KeyInBy
                ' stamp. For example, if ID 5 has Sequence1 3 on the server and 4 in the grid, its
                ' old row becomes 4 and is stamped. Grid rows with no matching ID are not sent.
                For i As Integer = 0 To dtOld.Rows.Count - 1
                    For j As Integer = 0 To dtNew.Rows.Count - 1
                        If dtOld(i).qScriptID = dtNew(j).qScriptID Then

                            If dtOld(i).ScriptDesc <> dtNew(j).ScriptDesc Or dtOld(i).Sequence1 <> dtNew(j).Sequence1 Or dtOld(i).Sequence2 <> dtNew(j).Sequence2 Then
                                dtOld(i).ScriptDesc = dtNew(j).ScriptDesc
                                dtOld(i).Sequence1 = dtNew(j).Sequence1
                                dtOld(i).Sequence2 = dtNew(j).Sequence2
                                dtNew(j).KeyInDate = FendarenServiceRef.FendarenServices.UtilityService.g_dtSysNow
                                dtOld(i).KeyInDate = dtNew(j).KeyInDate
                                dtNew(j).KeyInBy = FendarenServiceRef.SecurityManager.CurrentUser.U_ID
                                dtOld(i).KeyInBy = dtNew(j).KeyInBy
                                Exit For
                            End If
                        End If
                    Next
                Next

                ' The whole server copy is sent, changed and unchanged rows alike.
                FendarenServiceRef.FendarenServices.SDFSODEODService.UpdateSequencesSdf(dtOld)


                MessageBox.Show(MYLanguage.Str_ScriptListSaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            ' Runs whether or not the user confirmed, so answering No also discards the edits and
            ' leaves edit mode.
            Refresh_Click(sender, e)

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub EditData_Click(sender As Object, e As EventArgs) Handles btnEdit1.Click
        Try
            GridView1.Columns("ScriptDesc").OptionsColumn.AllowEdit = True
            GridView1.Columns("ScriptDesc").AppearanceCell.BackColor = Color.LightGoldenrodYellow
            GridView1.Columns("Sequence1").OptionsColumn.AllowEdit = True
            GridView1.Columns("Sequence1").AppearanceCell.BackColor = Color.LightGoldenrodYellow
            GridView1.Columns("Sequence2").OptionsColumn.AllowEdit = True
            GridView1.Columns("Sequence2").AppearanceCell.BackColor = Color.LightGoldenrodYellow
            btnSave1.Enabled = True
            btnEdit1.Enabled = False
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
