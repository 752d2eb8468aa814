''' <summary>
''' A user control that lists the parcels of one property code in a grid and lets the user add,
''' edit, delete, export and refresh them. The property code comes from the CmbStockCode lookup,
''' which is filled through ModClientUtility.QuickCMBLoad when its list button is pressed or when
''' typed text is not in the list. Leaving the lookup with text loads the grid. Every action uses
''' CmbStockCode.Text as the shared key, so the grid, the parcel form and the service calls all
''' follow the lookup's current text. Each handler passes exceptions to ExceptionPolicy under
''' PresentationPolicy and rethrows only when that call returns True.
''' </summary>
Public Class UcRProParcelSDF
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Call ApplyUIText()
        ' The handlers take the lookup from sender rather than naming CmbStockCode, so the same
        ' three subs could serve any LookUpEdit wired here.
        AddHandler CmbStockCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbStockCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbStockCode.Spin, AddressOf CmbControl_Spin
    End Sub

    ''' <summary>
    ''' Called once from the constructor, so captions and the tooltip take their MYLanguage values
    ''' at construction time.
    ''' </summary>
    Private Sub ApplyUIText()
        'Add any Text into label
        lblPropertyCode.Text = MYLanguage.Lbl_PropertyCode
        'Grid Column
        gvColParcelCode.Caption = MYLanguage.Col_ParcelCode
        gvColParcelType.Caption = MYLanguage.Col_ParcelType
        gvColGrossRent.Caption = MYLanguage.Col_GrossRent
        gvColRentedFlag.Caption = MYLanguage.Col_RentedFlag
        gvColTenant.Caption = MYLanguage.Col_Tenant
        gvColLastPaymentDate.Caption = MYLanguage.Col_LastPaymentDate
        gvColOutstanding.Caption = MYLanguage.Col_OutstandingMonth
        'Groupbox
        GrpProperty.Text = MYLanguage.Hdr_PropertyParcelList
        'Tooltip 
        CmbStockCode.SuperTip = GetSuperTips(MYLanguage.Stt_PropertyCode, MYLanguage.Stc_PropertyCode)
    End Sub

    Private Sub LoadCMB(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        ' This sub loads the combo box
        Try
            ' The list source is chosen by control name, compared in upper case, so a lookup with
            ' any other name is left as it is.
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBSTOCKCODE"
                    ' v_sKey is passed straight through: it is Nothing when the list button is
                    ' pressed and the typed text when a new value is processed.
                    Call ModClientUtility.QuickCMBLoad("PROPERTYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CmbControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        ' This event loads the drop-down list/control will show all data when the list button is pressed
        Try
            Select Case e.Button.Kind
                ' The button with the Delete glyph reloads the full list with no key and opens it,
                ' while the Combo button clears the value.
                Case DevExpress.XtraEditors.Controls.ButtonPredefines.Delete ' To Drop Down List
                    Call LoadCMB(sender)
                    sender.ShowPopup()
                Case DevExpress.XtraEditors.Controls.ButtonPredefines.Combo
                    ' After clearing, Validated sees empty text and skips LoadGrid, so the grid
                    ' keeps the previous property's rows until a refresh.
                    sender.EditValue = ""
                Case Else
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CmbControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        ' This event is use to call combobox load() method
        Try
            ' In VB, comparing a string with Nothing treats Nothing as an empty string, so blank
            ' text is skipped; otherwise the list is reloaded filtered by the typed text and
            ' opened.
            If sender.Text <> Nothing Then
                Call LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CmbControl_Spin(sender As Object, e As DevExpress.XtraEditors.Controls.SpinEventArgs)
        'Disable spin button for lookup edit
        e.Handled = True
    End Sub

    Private Sub BtnExportToExcel_Click(sender As Object, e As EventArgs) Handles BtnExportToExcel.Click
        'This event is to invoke export to Excel
        Try
            Dim Dlg1 = New SaveFileDialog With {
                .Filter = "Excel file|*.xls"
            }
            ' The dialog result is not read; an empty FileName after cancelling a fresh dialog is
            ' what prevents the export.
            Dlg1.ShowDialog()
            If Dlg1.FileName <> "" Then
                GridParcel.ExportToXls(Dlg1.FileName)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CmbStockCode_Validated(sender As Object, e As EventArgs) Handles CmbStockCode.Validated
        'This event load the grid
        Try
            ' An empty code skips the load, so the grid keeps the rows of the last property shown.
            If CmbStockCode.Text <> "" Then
                Call LoadGrid()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnDelete_Click(sender As Object, e As EventArgs) Handles BtnDelete.Click
        'This Method to delete a specified data
        Try
            ' A negative handle means no data row is focused, for example on an empty grid, and
            ' the click does nothing.
            If GridView.FocusedRowHandle >= 0 Then
                Dim sParcelCode As String
                sParcelCode = GridView.GetRowCellDisplayText(GridView.FocusedRowHandle, "qParcelCode")
                ' Or evaluates both sides; either value empty aborts the delete without a message.
                If CmbStockCode.Text = "" Or sParcelCode = "" Then
                    Exit Sub
                End If
                If MessageBox.Show(MYLanguage.Str_Delete + " - " + sParcelCode + "?", MYLanguage.Str_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    Dim v_dtParcel As New FendarenServiceRef.RS_RadarProperty.dsProProFo.aaProParcelPdfDataTable
                    ' The row is fetched again from the service by property code and parcel code
                    ' rather than taken from the grid, then marked deleted and sent back; if
                    ' nothing matches, no row is deleted and no message appears.
                    v_dtParcel = FendarenServiceRef.FendarenServices.RadarPropertyService.GetaaProParcelSdfByStockCode_ParcelCode(CmbStockCode.Text, sParcelCode)
                    If v_dtParcel.Rows.Count > 0 Then
                        Call v_dtParcel(0).Delete()
                        Call FendarenServiceRef.FendarenServices.RadarPropertyService.Update_aaProParcelPdf(v_dtParcel)
                        MessageBox.Show("Parcel: " + sParcelCode + " deleted.", MYLanguage.Str_Delete, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Call LoadGrid()
                    End If
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnNew_Click(sender As Object, e As EventArgs) Handles BtnNew.Click
        'This method to invoke RProperty Sdf form
        Try
            ' dvpPropertyCode must validate before a new parcel form opens.
            If dvpPropertyCode.Validate Then
                Dim v_frm As New FormRProParcel
                ' Code is an indexed property: the property code is the index, and the parcel code
                ' assigned is empty here, unlike the edit paths.
                v_frm.Code(CmbStockCode.Text) = ""
                Call v_frm.ShowDialog()
                ' The grid reloads after the modal form closes, whatever the user did there.
                Call LoadGrid()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRefresh_Click(sender As Object, e As EventArgs) Handles BtnRefresh.Click
        'This method to invoke load Grid
        Try
            ' Unlike Validated, this calls LoadGrid even when the lookup text is empty.
            Call LoadGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnEdit_Click(sender As Object, e As EventArgs) Handles BtnEdit.Click
        'This method to invoke RProperty Sdf form
        Try
            If GridView.FocusedRowHandle >= 0 Then
                Dim sParcelCode As String
                sParcelCode = GridView.GetRowCellDisplayText(GridView.FocusedRowHandle, "qParcelCode")
                If CmbStockCode.Text = "" Or sParcelCode = "" Then
                    Exit Sub
                Else
                    Dim v_frm As New FormRProParcel
                    ' The focused row's parcel code is assigned so the form opens on that parcel
                    ' of the selected property.
                    v_frm.Code(CmbStockCode.Text) = sParcelCode
                    Call v_frm.ShowDialog()
                    Call LoadGrid()
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same steps as BtnEdit_Click, so a change to one should be made in the other too.
    ''' </summary>
    Private Sub GridView_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles GridView.DoubleClick
        'This method to invoke RProperty Sdf form
        Try
            If GridView.FocusedRowHandle >= 0 Then
                Dim sParcelCode As String
                sParcelCode = GridView.GetRowCellDisplayText(GridView.FocusedRowHandle, "qParcelCode")
                If CmbStockCode.Text = "" Or sParcelCode = "" Then
                    Exit Sub
                Else
                    Dim v_frm As New FormRProParcel
                    v_frm.Code(CmbStockCode.Text) = sParcelCode
                    Call v_frm.ShowDialog()
                    Call LoadGrid()
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub LoadGrid()
        'this methods load Grid
        Try
            ' LoadGrid does not check the lookup text itself; callers decide whether an empty code
            ' is loaded.
            Dim v_dt As New FendarenServiceRef.RS_RadarProperty.dsProProFo.aaProParcelPdfDataTable
            'get all data
            v_dt = FendarenServiceRef.FendarenServices.RadarPropertyService.GetaaProParcelSdfByStockCode(Me.CmbStockCode.Text)
            ' DataSource is cleared first so the grid drops its binding to the old table before it
            ' binds to the new one.
            GridParcel.DataSource = Nothing
            GridParcel.DataSource = v_dt
            ' Column widths are fitted to the newly loaded content on every load.
            GridView.BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
