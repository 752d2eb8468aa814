' A user control that shows the valuation history for one property code picked in a lookup combo,
' and lets the user add, edit, delete and export those rows. The combo fills its list on demand
' through QuickCMBLoad, either when its glyph button is pressed or when new text is typed.
' Validating the combo refills the grid from RadarPropertyService. Add, edit and double-click open
' FormRProValuation as a modal dialog for the current code, then call LoadGrid so the grid picks
' up any changes. Every handler passes exceptions to ExceptionPolicy under "PresentationPolicy"
' and rethrows only when that call returns True.
Imports FendarenServiceRef.FendarenServices

Imports DevExpress.Utils

Public Class UcRProValuation

#Region "Declarations"

    ''' <summary>
    ''' The combo handlers are attached with AddHandler and work on sender, so the same routines
    ''' could serve any lookup that LoadCMB knows by name.
    ''' </summary>
    Public Sub New()

        InitializeComponent()
        ApplyUIText()
        AddHandler CmbStockCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbStockCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbStockCode.Spin, AddressOf CmbControl_Spin

    End Sub

    ''' <summary>
    ''' Captions, the group header and the combo tooltip all come from MYLanguage, so the UI text
    ''' follows whatever language that object holds.
    ''' </summary>
    Private Sub ApplyUIText()
        lblPropertyCode.Text = MYLanguage.Lbl_PropertyCode
        gvColValueDate.Caption = MYLanguage.Col_ValueDate
        gvColValuer.Caption = MYLanguage.Col_Valuer
        gvColAge.Caption = MYLanguage.Col_AgeOfProperty
        gvColLandAreaSF.Caption = MYLanguage.Col_LandAreaSF
        gvColLandValue.Caption = MYLanguage.Col_LandValue
        gvColPropValue.Caption = MYLanguage.Col_PropertyValue
        GrpValuation.Text = MYLanguage.Hdr_PropertyValuation

        CmbStockCode.SuperTip = GetSuperTips(MYLanguage.Stt_PropertyCode, MYLanguage.Stc_PropertyCode)
    End Sub
#End Region

#Region "Lookup_Edit"

    ''' <summary>
    ''' The choice is made on the upper-cased control Name, so only a control named CmbStockCode (in
    ''' any casing) is loaded; any other control falls through and nothing happens. v_sKey is passed
    ''' to QuickCMBLoad unchanged and is Nothing when the caller gives no key.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Try

            Select Case UCase(v_ObjCmb.Name)
                Case "CMBSTOCKCODE"
                    QuickCMBLoad("PROPERTYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' The glyph button reloads the list every time before the popup opens. The delete button sets
    ''' the value to an empty string. Any other button kind is ignored.
    ''' </summary>
    Private Sub CmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph Then
                LoadCMB(sender)
                sender.ShowPopup()
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete Then
                sender.EditValue = ""
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Typed text the list does not contain is passed to LoadCMB as the key, and the popup is then
    ''' opened. Nothing happens when there is no text.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


    ''' <summary>
    ''' Marking Spin as handled stops the mouse wheel and arrow keys from stepping through the
    ''' combo's values.
    ''' </summary>
    Private Sub CmbControl_Spin(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.SpinEventArgs)
        e.Handled = True
    End Sub


#End Region

#Region "Events"

    Private Sub BtnExportToExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExportToExcel.Click
        Try
            Dim dlgSave As New SaveFileDialog
            dlgSave.Filter = "Excel file|*.xls"
            ' The dialog result is not checked; cancelling leaves FileName empty, and that empty
            ' name is what skips the export.
            dlgSave.ShowDialog()
            If dlgSave.FileName <> "" Then
                GridValuation.ExportToXls(dlgSave.FileName)
            End If
            dlgSave.Dispose()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        Try

            ' The dialog opens only when the dvpValuation validation provider accepts the form's
            ' controls.
            If dvpValuation.Validate Then

                Dim Obj As New FormRProValuation
                Obj.Code = CmbStockCode.Text
                Obj.ShowDialog()
                Obj.Dispose()

                LoadGrid()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CmbStockCode_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbStockCode.Validated
        Try
            ' An empty code skips the reload, so the grid keeps the rows it already shows.
            If CmbStockCode.Text <> "" Then
                LoadGrid()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnRefresh.Click
        Try
            LoadGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        Try
            ' A negative handle means no data row has focus, so the button does nothing.
            If GridView.FocusedRowHandle >= 0 Then
                ' The date is read from the cell's display text and converted implicitly to Date,
                ' so this depends on the displayed format parsing back under the current culture.
                Dim dtValueDate As Date = GridView.GetRowCellDisplayText(GridView.FocusedRowHandle, "ValueDate")
                Dim Obj As New FormRProValuation
                Obj.Code = CmbStockCode.Text
                ' ValueDate is an indexed property; here it is set to True with the row's date as
                ' its argument.
                Obj.ValueDate(dtValueDate) = True
                Obj.ShowDialog()
                Obj.Dispose()
                LoadGrid()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub BtnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        Try
            If GridView.FocusedRowHandle >= 0 Then
                Dim dtValueDate As Date = GridView.GetRowCellDisplayText(GridView.FocusedRowHandle, "ValueDate")
                If MessageBox.Show(MYLanguage.Str_Delete + ": " + CmbStockCode.Text + " - " + dtValueDate.ToShortDateString + " ?", MYLanguage.Str_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    Dim dtValuation As New FendarenServiceRef.RS_RadarProperty.dsProProFo.BoProValuationHstDataTable
                    ' Rows are fetched by code and date. Only the first match is deleted, and when
                    ' none match there is no message and no reload.
                    dtValuation = FendarenServiceRef.FendarenServices.RadarPropertyService.GetBoProValuationHstByCode_ValueDate(CmbStockCode.Text, dtValueDate)
                    If dtValuation.Rows.Count > 0 Then
                        ' Delete only marks the row as deleted in the DataTable; the removal takes
                        ' effect when the table is sent to Update_BoProValuationHst.
                        dtValuation(0).Delete()
                        FendarenServiceRef.FendarenServices.RadarPropertyService.Update_BoProValuationHst(dtValuation)
                        MessageBox.Show("Valuation for: " + CmbStockCode.Text + " - " + dtValueDate.ToShortDateString + " deleted.", MYLanguage.Str_Delete, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        LoadGrid()
                    End If
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Does the same as the Edit button, so a double-click on a data row opens that valuation.
    ''' </summary>
    Private Sub GridView_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView.DoubleClick
        Try
            If GridView.FocusedRowHandle >= 0 Then
                Dim dtValueDate As Date = GridView.GetRowCellDisplayText(GridView.FocusedRowHandle, "ValueDate")
                Dim Obj As New FormRProValuation
                Obj.Code = CmbStockCode.Text
                Obj.ValueDate(dtValueDate) = True
                Obj.ShowDialog()
                Obj.Dispose()
                LoadGrid()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub LoadGrid()
        Try
            Dim dtValuation As New FendarenServiceRef.RS_RadarProperty.dsProProFo.BoProValuationHstDataTable
            ' The current combo text is sent even when it is empty, for example when Refresh is
            ' pressed before a code is chosen.
            dtValuation = FendarenServiceRef.FendarenServices.RadarPropertyService.GetBoProValuationHstByCode(CmbStockCode.Text)
            ' The data source is cleared before the new table is assigned, and BestFitColumns then
            ' sizes the columns to the loaded values.
            GridValuation.DataSource = Nothing
            GridValuation.DataSource = dtValuation
            GridView.BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

#End Region

End Class
