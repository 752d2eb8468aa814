' A form for finding one stored SPPI test result history record by date and stock code, changing
' its result with a radio group, and saving it back. On load the date is set from the utility
' service's business date and the form is reset. Search fills DTSearch and DTSearchDate, and Save
' reuses both: it writes the edited row and then updates master data for that same date. Save is
' enabled only after a search returns rows, so a search has to run before each save. The stock
' lookup list is loaded only from the editor's ellipsis button or from typed text.
Imports DevExpress.XtraEditors

Public Class FormSPPIResultOverwrite
    ''' <summary>
    ''' Rows from the last search. Save changes only the first row but sends the whole table to the
    ''' service.
    ''' </summary>
    Private DTSearch As New FendarenServiceRef.RS_RadarPortFolio.DsProBndBo.BoAAASPPIHstDataTable
    ''' <summary>
    ''' The date as it was when the search ran. If the date picker is changed afterwards, the master
    ''' update in Save still uses this date.
    ''' </summary>
    Private DTSearchDate As Date

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ApplyUIText()

        ' Each cast exposes a different base-editor event: ellipsis and delete buttons, typed new
        ' values, and spinning.
        AddHandler CType(Me.CmbStock, DevExpress.XtraEditors.ButtonEdit).ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CType(Me.CmbStock, DevExpress.XtraEditors.LookUpEditBase).ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CType(Me.CmbStock, DevExpress.XtraEditors.TextEdit).Spin, AddressOf CmbControl_Spin

    End Sub

    Private Sub ApplyUIText()
        Try
            Me.Text = MYLanguage.Hdr_SPPITestResultOverwrite
            GrpHeader.Text = MYLanguage.Hdr_SPPITestResultOverwrite
            GrpContent.Text = MYLanguage.Str_Result
            LblDate.Text = MYLanguage.Lbl_Date
            LblStockCode.Text = MYLanguage.Lbl_StockCode
            LblSPPITestResult.Text = MYLanguage.Lbl_SPPITestResult

            BtnSearch.Text = MYLanguage.Btn_Search
            BtnSave.Text = MYLanguage.Btn_Save

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Picks the data source by the upper-cased control name. A control not named CmbStock (in any
    ''' letter case) is silently not loaded.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Try
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBSTOCK"
                    QuickCMBLoad("BNDSECURITYPDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    Private Sub CmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Ellipsis reloads the list with no key and opens it. Delete clears the value to an
            ' empty string.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                LoadCMB(sender)
                sender.ShowPopup()
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete Then
                sender.EditValue = ""
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' Empty text is skipped. Otherwise the list is reloaded using the typed text as the
            ' key and the popup is reopened.
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbControl_Spin(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.SpinEventArgs)
        ' Marking the event handled stops the editor's default spin from changing the stock value.
        e.Handled = True
    End Sub

    Private Sub FormSPPIResultOverwrite_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            DtDate.DateTime = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
            Call Initial()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Try
            ' Nothing is queried unless the validation provider accepts the inputs.
            If DvpSearch.Validate = True Then
                DTSearch.Clear()
                DTSearchDate = DtDate.DateTime
                DTSearch = FendarenServiceRef.FendarenServices.RadarPortFolioService.GetBoAAASSPIHstByDateStock(DTSearchDate, CmbStock.Text)
                If DTSearch.Rows.Count > 0 Then
                    GrpContent.Enabled = True
                    ' Maps the stored result text to a radio index. For example, "FAIL" gives 1,
                    ' and any unrecognised text falls back to index 3, the same as "PENDING".
                    Select Case DTSearch.Item(0).SPPITestResult
                        Case "PASS"
                            RgResult.SelectedIndex = 0
                        Case "FAIL"
                            RgResult.SelectedIndex = 1
                        Case "NEEDS FURTHER REVIEW"
                            RgResult.SelectedIndex = 2
                        Case "PENDING"
                            RgResult.SelectedIndex = 3
                        Case Else
                            RgResult.SelectedIndex = 3
                    End Select
                    BtnSave.Enabled = True
                    GrpContent.Enabled = True
                Else
                    ' With no rows, Save stays disabled, so BtnSave_Click never reads Item(0) from
                    ' an empty table.
                    BtnSave.Enabled = False
                    GrpContent.Enabled = False
                    MessageBox.Show(MYLanguage.Str_RecordNotFound, MYLanguage.Str_NoRecord, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Clears the stock, selects the first result, and disables editing and saving. It runs on load
    ''' and after every save.
    ''' </summary>
    Public Sub Initial()
        Try
            CmbStock.SetMyValue("")
            RgResult.SelectedIndex = 0
            GrpContent.Enabled = False
            BtnSave.Enabled = False
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            ' The radio group's Text becomes the stored result. Only row 0 is edited, even if the
            ' search returned more rows.
            DTSearch.Item(0).SPPITestResult = RgResult.Text
            FendarenServiceRef.FendarenServices.RadarPortFolioService.UpdateBoAAASSPIHst(DTSearch)
            MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)

            'update Data in Master
            FendarenServiceRef.FendarenServices.RadarPortFolioService.UpdateMstFromSPPIHst(DTSearchDate)

            ' The reset disables Save again, so the next save needs a fresh search.
            Call Initial()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
