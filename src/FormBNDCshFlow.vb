' Stages bond cashflow rate rows in a typed table shown in the grid, then sends the whole table to
' the bond service in one save. Adding a row first asks the service whether the stock code and
' date already exist, then checks the local table for a live duplicate, then appends a row stamped
' with system time and current user and resets the inputs. Search replaces the working table with
' service results and rebinds the grid. The business date is fetched once when the form is built
' and reused by load and reset.
Imports FendarenServiceRef.RS_SDFBond

Public Class FormBNDCshFlow
    ''' <summary>
    ''' Read once at construction; both the load handler and Reset fall back to this value, so it
    ''' does not follow a date change while the form stays open.
    ''' </summary>
    Dim dtBoBizDate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
    ''' <summary>
    ''' Working table behind the grid; search swaps in a new instance, so every place that replaces
    ''' it must also rebind GCCashflowRate.
    ''' </summary>
    Dim DTRate As New dsSDFBond.aaBNDVariableRateSdfDataTable
    Private sPdtType As String
    Sub New()
        InitializeComponent()
        ApplyUIText()
        ' These run alongside the Handles-based CmbStockCode_ButtonPressed, so one button press
        ' can reach both handlers: ellipsis reloads the list, delete clears the value.
        AddHandler CmbStockCode.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler CmbStockCode.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
    End Sub
    Private Sub ApplyUIText()

        Me.Text = "Bond Cashflow Entry"
        LabelControl1.Text = MYLanguage.Lbl_StartDate
        LabelControl2.Text = MYLanguage.Lbl_StockCode
        LabelControl3.Text = MYLanguage.Lbl_Source
        LblBalMatValue.Text = MYLanguage.Lbl_BalanceMaturityVal
        LblCashflowRate.Text = MYLanguage.Lbl_CashflowRate
        btnAdd.Text = MYLanguage.Btn_Add
        btnSave.Text = MYLanguage.Btn_Save

        grpNewPrice.Text = MYLanguage.Hdr_BNDCshflowStatic
        LblTitle.Text = MYLanguage.Hdr_BNDCshflowEntry
        Me.Text = MYLanguage.Hdr_BNDCshflowEntry

        HistoryDate.Caption = MYLanguage.Col_AccountDate
        gvColStockCode.Caption = MYLanguage.Col_StockCode
        gvColSource.Caption = MYLanguage.Col_Source
        colBalanceMaturityValue.Caption = MYLanguage.Col_BalanceMaturityValue
        colCashflowRate.Caption = MYLanguage.Col_CashflowRate


        dtpHistDate.SuperTip = GetSuperTips(MYLanguage.Stt_AccountDate, MYLanguage.Stc_AccountDate)
        CmbStockCode.SuperTip = GetSuperTips(MYLanguage.Stt_StockCode, MYLanguage.Stc_StockCode)
        cmbSource.SuperTip = GetSuperTips(MYLanguage.Stt_Source, MYLanguage.Stc_Source)
        btnAdd.SuperTip = GetSuperTips(MYLanguage.Stt_Add, MYLanguage.Stc_Add)
        btnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)


    End Sub


    Private Sub ComboControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Only the ellipsis button loads and opens the list; other buttons fall through to the
            ' other handler.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                LoadCMB(sender)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub ComboControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' VB treats Nothing as an empty string here, so any typed text, passed as the filter
            ' key, triggers a reload.
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub LoadCMB(v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing)
        Try
            ' Only the stock code combo is filled, limited to product type BND; calls for any
            ' other combo do nothing.
            If UCase(v_ObjCmb.Name) = "CMBSTOCKCODE" Then QuickCMBLoad("BNDSECURITYPDF", v_ObjCmb, v_sKey, "qProductType = 'BND' ", Nothing, Nothing, Nothing, 0, 0)

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub FormBNDCshFlow_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            dtpHistDate.DateTime = dtBoBizDate
            ' Binds the grid to the empty table until a search or add fills it.
            GCCashflowRate.DataSource = DTRate
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CmbStockCode_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles CmbStockCode.ButtonPressed
        ' Clearing to an empty string leaves Text blank, which a later search turns into the
        ' all-codes pattern.
        If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete Then
            sender.editvalue = ""
        End If
    End Sub

    Private Sub CmbStockCode_EditValueChanged(sender As Object, e As EventArgs) Handles CmbStockCode.EditValueChanged
        Try
            If sender.text <> "" Then
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click

        Try
            ' Nothing is added unless the dvpAdd validation provider passes.
            If dvpAdd.Validate Then
                Dim objDts As New dsSDFBond.aaBNDVariableRateSdfDataTable
                objDts = FendarenServiceRef.FendarenServices.SDFBondService.GetBNDCashflowRate(CmbStockCode.Text, dtpHistDate.DateTime)
                ' Any server row for the same code and date blocks the add, whatever its other
                ' values.
                If objDts.Rows.Count > 0 Then
                    MsgBox(MYLanguage.Str_DataExist, MsgBoxStyle.Information, MYLanguage.Str_DataFound)
                    Exit Sub
                End If
                For i As Integer = 0 To DTRate.Rows.Count - 1
                    ' Fields of a deleted row cannot be read through the current version, so those
                    ' rows are skipped before comparison.
                    If DTRate(i).RowState = DataRowState.Deleted Then Continue For
                    ' Only the date part counts: a picker value of 10:30 on a given day matches a
                    ' row stored for that day, since rows keep only .Date.
                    If (CmbStockCode.Text = DTRate(i).qStockCode) And (dtpHistDate.DateTime.Date = DTRate(i).HistoryDate) Then
                        MsgBox("Duplicated entry, please select another Stock Code or Start Date.")
                        Exit Sub
                    End If
                Next

                Dim objdr As dsSDFBond.aaBNDVariableRateSdfRow
                objdr = DTRate.NewaaBNDVariableRateSdfRow
                objdr.HistoryDate = dtpHistDate.DateTime.Date
                objdr.qStockCode = CmbStockCode.EditValue.ToString
                objdr.Source = cmbSource.Text
                objdr.BalanceMaturityValue = calBalMaturityVal.EditValue
                objdr.CashFlowRate = calCashflowRate.EditValue
                ' Audit stamp uses the service's system time and the signed-in user, not local
                ' values.
                objdr.KeyInDate = FendarenServiceRef.FendarenServices.UtilityService.g_dtSysNow()
                objdr.KeyInBy = FendarenServiceRef.SecurityManager.CurrentUser.U_ID
                DTRate.Rows.Add(objdr)

                ' Clearing the inputs after each add means the next entry starts from the business
                ' date again.
                Call Reset()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub RepositoryItemButtonEdit1_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RepositoryItemButtonEdit1.ButtonClick
        Try
            If MessageBox.Show(MYLanguage.Str_AreYouSureToDeleteThisBNDCshflowrate, MYLanguage.Str_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                ' The confirmation is asked before the button index is checked; only button 0 on a
                ' row with a stock code deletes.
                If e.Button.Index = 0 AndAlso GridView.GetRowCellDisplayText(GridView.FocusedRowHandle, "qStockCode") <> String.Empty Then
                    ' The row is found by its composite key of history date and stock code, the
                    ' same pair the add checks keep unique.
                    DTRate.FindByHistoryDateqStockCode(GridView.GetRowCellValue(GridView.FocusedRowHandle, "HistoryDate"), GridView.GetRowCellValue(GridView.FocusedRowHandle, "qStockCode")).Delete()
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            If MessageBox.Show(MYLanguage.Str_SureUploadBNDCshflowRate, MYLanguage.Str_Save, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                ' The full table goes to the service in one call; if it throws, the message, reset
                ' and clear below are skipped and the staged rows stay.
                FendarenServiceRef.FendarenServices.SDFBondService.UpdateBNDCashflowRateDT(DTRate)

                MessageBox.Show(MYLanguage.Str_BNDCashflowRateUploaded, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Call Reset()
                'Refresh grid
                DTRate.Clear()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub PictureEditSearch_Click(sender As Object, e As EventArgs) Handles PictureEditSearch.Click
        Try
            ' A blank stock code becomes the "%%" pattern to fetch all codes for the chosen date.
            DTRate = FendarenServiceRef.FendarenServices.SDFBondService.GetBNDCashflowRate(IIf(CmbStockCode.Text = "", "%%", CmbStockCode.Text), dtpHistDate.DateTime)
            ' Rebinding is required because DTRate now points to the returned table.
            GCCashflowRate.DataSource = DTRate
            GridView.BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub
    ''' <summary>
    ''' Restores the entry controls to their defaults; called after each successful add and save,
    ''' and leaves the grid untouched.
    ''' </summary>
    Private Sub Reset()
        Try
            dtpHistDate.DateTime = dtBoBizDate
            CmbStockCode.SetMyValue("")
            cmbSource.SelectedIndex = -1
            calBalMaturityVal.Value = 0.0D
            calCashflowRate.Value = 0.0D

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
