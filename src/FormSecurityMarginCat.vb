' Edits or creates one margin-category limit (date, stock code, category, currency, limit) and
' sends it to the RadarStock service. The constructor chooses edit or new mode from its four key
' arguments and fills the editors from the fetched row or from defaults. Category, stock-code and
' currency combo lists are loaded only when the user presses an ellipsis button or types text,
' both routed through LoadCMB. On save, the editor values go into the shared table DT, which is
' then sent to the service. DT and M_bNewRecord carry state from the constructor to BtnSave_Click.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.DXErrorProvider
Imports FendarenServiceRef

Public Class FormSecurityMarginCat
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' BtnSave_Click reads this flag to choose between updating DT(0) and adding a new row. It
    ''' becomes False only when all key arguments are given, and goes back to True if no stored row
    ''' is found.
    ''' </summary>
    Private M_bNewRecord As Boolean = True
    ''' <summary>
    ''' In edit mode this is replaced by the service result, so DT(0) at save time is the fetched
    ''' row.
    ''' </summary>
    Private DT As New RS_RadarStock.dsSDFEquity.aaAAASecurityMarginCatSdfDataTable
    ''' <summary>
    ''' Runs after InitializeComponent, once the labels exist. It sets their captions from
    ''' MYLanguage.
    ''' </summary>
    Private Sub ApplyUIText()
        LblDate.Text = MYLanguage.Lbl_Date
        LblStockCode.Text = MYLanguage.Lbl_StockCode
        LblCategory.Text = MYLanguage.Lbl_Category
        LblCurrency.Text = MYLanguage.Lbl_Currency
        LblLimit.Text = MYLanguage.Lbl_MaxLimit
        Me.Text = MYLanguage.Hdr_MarginCat
        BtnSave.Text = MYLanguage.Btn_Save
    End Sub

    Public Sub New(ByVal v_dtDate As Date, ByVal v_sStockCode As String, ByVal v_sCategory As String, ByVal v_sCurrency As String)
        Try
            InitializeComponent()
            ApplyUIText()
            ' All three combos share the same two handlers, which use the sender to tell which
            ' combo raised the event.
            AddHandler CmbCategory.ProcessNewValue, AddressOf comboControl_ProcessNewValue
            AddHandler CmbCategory.ButtonPressed, AddressOf comboControl_ButtonPressed
            AddHandler CmbStockCode.ProcessNewValue, AddressOf comboControl_ProcessNewValue
            AddHandler CmbStockCode.ButtonPressed, AddressOf comboControl_ButtonPressed
            AddHandler CmbCurrency.ProcessNewValue, AddressOf comboControl_ProcessNewValue
            AddHandler CmbCurrency.ButtonPressed, AddressOf comboControl_ButtonPressed
            calcLimit.Enabled = True
            ' For example, a stock code, category and currency that are all non-empty give edit
            ' mode. If any one is "", the form opens blank for a new entry.
            If v_sStockCode <> "" And v_sCategory <> "" And Not IsDBNull(v_dtDate) And v_sCurrency <> "" Then
                M_bNewRecord = False
            End If
            ' Locks stock code and date while editing. Category and currency stay editable.
            If v_sStockCode <> "" And v_sCategory <> "" And Not IsDBNull(v_dtDate) And v_sCurrency <> "" Then
                CmbStockCode.Enabled = False
                dtpDate.Enabled = False
            End If
            If M_bNewRecord = False Then
                DT = FendarenServices.RadarStockService.GetMarginByDateStockNCat(v_dtDate, v_sStockCode, v_sCategory, v_sCurrency)
                If DT.Rows.Count > 0 Then
                    dtpDate.EditValue = DT(0).HistoryDate
                    CmbStockCode.SetMyValue(DT(0).qStockCode.ToString)
                    CmbCategory.SetMyValue(DT(0).StockCategory.ToString)
                    CmbCurrency.SetMyValue(DT(0).Currency.ToString)
                    calcLimit.Text = DT(0).Limit
                Else
                    ' No stored row matches the keys. The form falls back to new mode, unlocks the
                    ' key controls and defaults the date to the business date.
                    M_bNewRecord = True
                    CmbStockCode.Enabled = True
                    dtpDate.Enabled = True
                    dtpDate.EditValue = FendarenServices.UtilityService.GetBoBizDate(0, 0)
                    CmbStockCode.EditValue = ""
                    CmbCategory.EditValue = ""
                    CmbCurrency.EditValue = ""
                    calcLimit.EditValue = 0
                End If
            Else
                dtpDate.EditValue = FendarenServices.UtilityService.GetBoBizDate(0, 0)
                CmbStockCode.EditValue = ""
                CmbCategory.EditValue = ""
                CmbCurrency.EditValue = ""
                calcLimit.EditValue = 0
            End If
        Catch ex As Exception
            ' The policy decides the outcome: the exception is rethrown only when HandleException
            ' returns True, and is otherwise absorbed.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub comboControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Only the ellipsis button reloads the list. Other button kinds do nothing here.
            If e.Button.Kind = ButtonPredefines.Ellipsis Then
                LoadCMB(sender)
                sender.ShowPopup()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub comboControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' The typed text is passed as the lookup key, so the reloaded list is filtered by what
            ' the user entered.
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
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing)
        Try
            Dim dtTemp As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
            Dim dtObjType As New DataTable
            Dim sCode As String, sDisplay As String, sDisplaySize As String
            ' Dispatch depends on the control's Name in upper case, so renaming a combo stops its
            ' list from loading.
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBSTOCKCODE"
                    QuickCMBLoad("STOCKSDF", v_ObjCmb, v_sKey, "Inactive = 0", Nothing, Nothing, Nothing, 0, 0)
                Case "CMBCATEGORY"
                    ' sCode, sDisplay and sDisplaySize are fresh locals and always empty here, so
                    ' these pipe-separated defaults always apply. They give the source columns,
                    ' the column headers and the widths.
                    If Len(sCode) = 0 Then sCode = "StockCategory|Description"
                    If Len(sDisplay) = 0 Then sDisplay = "Category|Description"
                    If Len(sDisplaySize) = 0 Then sDisplaySize = "100|250"
                    dtTemp = FendarenServices.UtilityService.GetLookUpData(sCode, "aaAAAMarginCatSdf", v_sKey, Nothing, Nothing, Nothing)
                    SetCMB(v_ObjCmb, dtTemp, sCode, sDisplay, sDisplaySize, 0, 0)
                Case "CMBCURRENCY"
                    QuickCMBLoad("CURRENCYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            ' If validation fails, nothing is written and the form stays open.
            If DxValidationProvider1.Validate Then
                If M_bNewRecord = False Then
                    ' A missing editor value becomes Nothing for the date and "" for the text
                    ' fields, instead of raising an error.
                    DT(0).HistoryDate = If(dtpDate.EditValue IsNot Nothing, CDate(dtpDate.EditValue), Nothing)
                    DT(0).qStockCode = If(CmbStockCode.EditValue IsNot Nothing, CmbStockCode.EditValue.ToString, "")
                    DT(0).StockCategory = If(CmbCategory.EditValue IsNot Nothing, CmbCategory.EditValue.ToString, "")
                    DT(0).Currency = If(CmbCurrency.EditValue IsNot Nothing, CmbCurrency.EditValue.ToString, "")
                    ' A non-numeric limit raises here. The catch block then handles it and the
                    ' form stays open.
                    DT(0).Limit = CDec(calcLimit.EditValue)
                    DT(0).KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                    DT(0).KeyInBy = SecurityManager.CurrentUser.U_ID
                Else
                    ' Clearing leaves the new row as the only row sent to the service.
                    DT.Clear()
                    Dim v_drRow = DT.NewaaAAASecurityMarginCatSdfRow
                    v_drRow.HistoryDate = If(dtpDate.EditValue IsNot Nothing, CDate(dtpDate.EditValue), Nothing)
                    v_drRow.qStockCode = If(CmbStockCode.EditValue IsNot Nothing, CmbStockCode.EditValue.ToString, "")
                    v_drRow.StockCategory = If(CmbCategory.EditValue IsNot Nothing, CmbCategory.EditValue.ToString, "")
                    v_drRow.Currency = If(CmbCurrency.EditValue IsNot Nothing, CmbCurrency.EditValue.ToString, "")
                    v_drRow.Limit = CDec(calcLimit.EditValue)
                    v_drRow.KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                    v_drRow.KeyInBy = SecurityManager.CurrentUser.U_ID
                    DT.Rows.Add(v_drRow)
                End If

                ' The whole table is sent. In edit mode the row is changed in place; in new mode
                ' it was added by Rows.Add.
                FendarenServices.RadarStockService.UpdateSecurityMarginCat(DT)

                MessageBox.Show(MYLanguage.Stt_Save, MYLanguage.Stt_Save, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' The form closes only after the service call and the confirmation message
                ' succeed.
                Me.Close()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
