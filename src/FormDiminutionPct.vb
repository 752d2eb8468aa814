' Shows the diminution-percentage rows for one date in a grid and lets the user add, open or
' delete them. On load, the date picker is set from the utility service's business date and the
' grid is filled. Search, add, double-click edit and delete all finish by calling LoadGrid, so the
' grid is re-queried from the service after each change. Edit and delete both build the same key
' (date, agency, stage, secured, rank) from the focused row's first five grid columns. Every
' method except the constructor passes exceptions to ExceptionPolicy under "PresentationPolicy"
' and rethrows only when that policy returns True.
Imports FendarenControls
Imports FendarenServiceRef
Public Class FormDiminutionPct
    ''' <summary>
    ''' Fills every caption, grid column header and button tooltip from MYLanguage, so the form's
    ''' text follows the current language object rather than designer text.
    ''' </summary>
    Private Sub ApplyUIText()

        Try
            LblTitle.Text = MYLanguage.Str_DiminutionPercentage
            LblDate.Text = MYLanguage.Lbl_Date

            Me.Text = MYLanguage.Str_DiminutionPercentage
            BtnSearch.Text = MYLanguage.Btn_Search
            BtnAddNew.Text = MYLanguage.Btn_AddNew
            BtnUpload.Text = MYLanguage.Btn_UploadS


            GvColDate.Caption = MYLanguage.Col_Date
            GvColAgency.Caption = MYLanguage.Col_Agency
            GvColStage.Caption = MYLanguage.Col_Stage
            GvColSecured.Caption = MYLanguage.Col_Secured
            GvColRank.Caption = MYLanguage.Col_Rank
            GvColPDRate.Caption = MYLanguage.Col_PDRate
            GvColLGDRate.Caption = MYLanguage.Col_LGDRate


            'SuperTips
            BtnSearch.SuperTip = GetSuperTips(MYLanguage.Stt_Search, MYLanguage.Stc_Search)
            BtnAddNew.SuperTip = GetSuperTips(MYLanguage.Stt_Add, MYLanguage.Stc_AddNew)
            BtnUpload.SuperTip = GetSuperTips(MYLanguage.Stt_BatchUpload, MYLanguage.Stc_BatchUpload)
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then

                Throw

            End If
        End Try
    End Sub
    ''' <summary>
    ''' ApplyUIText has to come after InitializeComponent because it writes to controls that
    ''' InitializeComponent creates.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()
    End Sub
    Private Sub FormDiminutionPct_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            ' The first LoadGrid call below queries by this date, so the grid opens on the
            ' service's business date.
            DtDate.DateTime = FendarenServices.UtilityService.GetBoBizDate(0, 0)

            BtnUpload.Visible = False

            Call LoadGrid()
        Catch ex As Exception

            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then

                Throw

            End If
        End Try
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click

        Try
            ' The grid is re-queried only when DvpSave validation passes, so a failed validation
            ' leaves the previous rows on screen.
            If DvpSave.Validate() = True Then
                Call LoadGrid()
            End If
        Catch ex As Exception

            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then

                Throw

            End If
        End Try
    End Sub

    Private Sub BtnDelete_Click(sender As Object, e As EventArgs) Handles BtnDelete.Click

        Try
            If MessageBox.Show(MYLanguage.Str_AreYouSureToDeleteThisData, MYLanguage.Str_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                ''get selected row
                Dim iDate As Date = CDate(GridViewData.GetRowCellDisplayText(GridViewData.FocusedRowHandle, GridViewData.Columns(0).FieldName))
                ' The key is read by column position (0 to 4) from display text, so reordering the
                ' grid columns changes which values form the key. Text that CDate or CDbl cannot
                ' convert throws and lands in the catch block.
                Dim iAgency As String = CStr(GridViewData.GetRowCellDisplayText(GridViewData.FocusedRowHandle, GridViewData.Columns(1).FieldName))
                ' Stage and secured are parsed as Double and passed through CInt, while rank stays
                ' a Double. For example, the text "2" becomes 2.0 and then 2.
                Dim iStage As Double = CDbl(GridViewData.GetRowCellDisplayText(GridViewData.FocusedRowHandle, GridViewData.Columns(2).FieldName))
                Dim iSecured As Double = CDbl(GridViewData.GetRowCellDisplayText(GridViewData.FocusedRowHandle, GridViewData.Columns(3).FieldName))
                Dim iranking As Double = CDbl(GridViewData.GetRowCellDisplayText(GridViewData.FocusedRowHandle, GridViewData.Columns(4).FieldName))

                ' An empty agency text skips the lookup and delete entirely.
                If iAgency.Length > 0 Then
                    Dim _dt As New RS_SDFSystem.dsSDFSystem.BoAAADiminutionPctTrnDataTable
                    ' The empty table created above is replaced by the service's result for this
                    ' key.
                    _dt = FendarenServices.SDFSystemService.GetBoAAADiminutionPctTrnByDateStock(iDate, iAgency, CInt(iStage), CInt(iSecured), iranking)

                    If _dt.Rows.Count > 0 Then
                        ' Only the first matching row is marked deleted. If the lookup returns no
                        ' rows, nothing is deleted, no message appears and the grid is not
                        ' reloaded.
                        _dt(0).Delete()

                        ' The table is handed back with its row in the Deleted state, so the
                        ' service call is what removes the record.
                        FendarenServices.SDFSystemService.UpdateBoAAADiminutionPctTrn(_dt)

                        MessageBox.Show(MYLanguage.Str_SuccessfullyDeleted, MYLanguage.Str_Delete, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Call LoadGrid()
                    End If
                End If
            End If

        Catch ex As Exception

            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then

                Throw

            End If
        End Try
    End Sub

    Private Sub BtnAddNew_Click(sender As Object, e As EventArgs) Handles BtnAddNew.Click

        Try
            ' The entry dialog opens only after validation passes. The dialog is disposed
            ' explicitly because a form shown with ShowDialog is not disposed on close, and the
            ' grid is reloaded whatever the dialog's result.
            If DvpSave.Validate = True Then
                Dim _FormAdd As New FormDiminutionPctEntry
                _FormAdd.ShowDialog()
                _FormAdd.Dispose()
                Call LoadGrid()
            End If

        Catch ex As Exception

            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then

                Throw

            End If
        End Try
    End Sub

    Private Sub GridViewData_DoubleClick(sender As Object, e As EventArgs) Handles GridViewData.DoubleClick

        Try
            Dim iDate As Date = CDate(GridViewData.GetRowCellDisplayText(GridViewData.FocusedRowHandle, GridViewData.Columns(0).FieldName))
            Dim iAgency As String = CStr(GridViewData.GetRowCellDisplayText(GridViewData.FocusedRowHandle, GridViewData.Columns(1).FieldName))
            Dim iStage As Double = CDbl(GridViewData.GetRowCellDisplayText(GridViewData.FocusedRowHandle, GridViewData.Columns(2).FieldName))
            Dim iSecured As Double = CDbl(GridViewData.GetRowCellDisplayText(GridViewData.FocusedRowHandle, GridViewData.Columns(3).FieldName))
            Dim iranking As Double = CDbl(GridViewData.GetRowCellDisplayText(GridViewData.FocusedRowHandle, GridViewData.Columns(4).FieldName))

            If iAgency.Length > 0 Then
                Dim fDet As New FormDiminutionPctEntry
                ' Passes the same five-part key that delete uses, so the entry form opens on the
                ' focused record.
                fDet.Set_Key(iDate, iAgency, CInt(iStage), CInt(iSecured), iranking)

                fDet.ShowDialog()
                fDet.Dispose()
                Call LoadGrid()
            End If
        Catch ex As Exception

            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then

                Throw

            End If
        End Try
    End Sub
    Private Sub BtnBatchUpload_Click(sender As Object, e As EventArgs) Handles BtnUpload.Click

        Try
            Dim FileDialogDetail As New OpenFileDialog

            FileDialogDetail.ShowDialog()

            ' When the dialog is cancelled, FileName stays empty, so this check skips that case.
            If FileDialogDetail.FileName <> "" Then
                Dim FilePath As String = FileDialogDetail.FileName
            End If
        Catch ex As Exception

            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then

                Throw

            End If
        End Try
    End Sub
    Private Sub LoadGrid()
        Try
            Dim _dt As New RS_SDFSystem.dsSDFSystem.BoAAADiminutionPctTrnDataTable
            ' The grid always shows the rows for the date currently in DtDate.
            _dt = FendarenServices.SDFSystemService.GetBoAAADiminutionPctTrnByDate(DtDate.DateTime)

            ' Clearing the data source before assigning the new table makes the grid drop the
            ' previous binding.
            GridData.DataSource = Nothing
            GridData.DataSource = _dt

            ' Columns are resized to fit each newly loaded result.
            GridViewData.BestFitColumns()
        Catch ex As Exception

            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then

                Throw

            End If
        End Try
    End Sub
End Class
