' A user control for maintaining quotation transactions, filtered by product type, stock code and
' counterparty code and shown in an editable grid. Choosing a product type runs LoadData, which
' queries the general service and binds the result; that call is also what first enables the stock
' and counterparty filters. LoadCmbCtrl fills the lookup combos on demand, either from the
' ellipsis button or from typed text that is not in the list, and the close button clears a filter
' and reloads. Before a grid edit is written back it is checked for a duplicate stock, product and
' counterparty combination; deletes need confirmation, and both reload the grid afterwards. A
' product type passed to Set_ProductType before Load is applied on load and locks the product
' combo when it is non-empty.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenServiceRef.RS_SDFGeneral
Imports FendarenServiceRef.RS_UtilityService
Imports FendarenServiceRef.RS_UtilityService.dsSDFGeneral
Imports FendarenServiceRef

Public Class UcRPQuotationEntryScreen
    ''' <summary>
    ''' Written by Set_ProductType and read only in the Load handler, so it has no effect unless it
    ''' is set before the control loads; an empty value leaves the product combo editable.
    ''' </summary>
    Private m_ProductType As String

    ''' <summary>
    ''' One lookup editor shared by every row's qCPCode cell; InitializeGridCmb fills it once and
    ''' CustomRowCellEdit hands it to the grid per cell.
    ''' </summary>
    Private cmbgridCPCode As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Public Sub New()

        ' This call is required by the designer.

        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        ApplyUIText()
        ' All three combos share the same two handlers, which tell the combos apart only inside
        ' LoadCmbCtrl by the control's name.
        AddHandler Me.CmbProductType.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler Me.CmbStockCode.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler Me.CmbCPCode.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler Me.CmbProductType.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
        AddHandler Me.CmbStockCode.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
        AddHandler Me.CmbCPCode.ProcessNewValue, AddressOf ComboControl_ProcessNewValue


    End Sub
    Public Sub Set_ProductType(ByVal v_sProductType As String)
        m_ProductType = v_sProductType
    End Sub
    Private Sub UcRPQuotationEntryScreen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            Initialize()
            InitializeGridCmb()

            ' Initialize has just blanked the combos, so the preset product type is applied
            ' afterwards; a non-empty preset disables the combo so the user cannot switch away
            ' from it.
            CmbProductType.SetMyValue(m_ProductType) 'control PF will overwrite CmbProductType with user product type
            If m_ProductType = "" Then
                CmbProductType.Enabled = True
            Else
                CmbProductType.Enabled = False
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Returns the screen to its no-product-type state: blank filters, stock and counterparty
    ''' combos disabled with a white background (LoadData turns them yellow), export disabled, and
    ''' the grid unbound and disabled.
    ''' </summary>
    Private Sub Initialize()
        Try
            CmbProductType.EditValue = ""
            CmbCPCode.EditValue = ""
            CmbStockCode.EditValue = ""

            CmbProductType.Enabled = True

            CmbCPCode.Enabled = False
            CmbStockCode.Enabled = False

            CmbCPCode.BackColor = Color.White
            CmbStockCode.BackColor = Color.White

            BtnNew.Enabled = True
            BtnPrintToExcel.Enabled = False
            GridQuotation.Enabled = False

            GridQuotation.DataSource = Nothing
            GridViewData.RefreshData()


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub InitializeGridCmb()
        Try
            ' All counterparty codes are loaded once, at load time; codes added later do not
            ' appear in the grid lookup until the control is recreated.
            cmbgridCPCode.DataSource = FendarenServices.UtilityService.GetDynamicData("SELECT qCPCode FROM aaAAACounterPartySdf")

            ' Display and value members are the same column, so the value stored in the cell is
            ' exactly the code the user sees.
            cmbgridCPCode.DisplayMember = "qCPCode"
            cmbgridCPCode.ValueMember = "qCPCode"

            GridQuotation.RepositoryItems.Add(cmbgridCPCode)

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub ApplyUIText()
        LblTitle.Text = MYLanguage.Str_OrderQuotation
        LblCPCode.Text = MYLanguage.Lbl_CounterPartyCode
        LblProductType.Text = MYLanguage.Lbl_ProductType
        LblStockCode.Text = MYLanguage.Lbl_StockCode

        BtnNew.Text = MYLanguage.Btn_New
        BtnPrintToExcel.Text = MYLanguage.Btn_ExportToExcel

        BtnPrintToExcel.SuperTip = GetSuperTips(MYLanguage.Str_ExportExcel, MYLanguage.Stc_ExportToExcel)
        BtnNew.SuperTip = GetSuperTips(MYLanguage.Stt_NewQuotation, MYLanguage.Stc_NewQuotation)

        CmbProductType.SuperTip = GetSuperTips(MYLanguage.Stt_ProductType, MYLanguage.Stc_ProductType)
        CmbCPCode.SuperTip = GetSuperTips(MYLanguage.Stt_CounterPartyCode, MYLanguage.Stc_CounterPartyCode)
        CmbStockCode.SuperTip = GetSuperTips(MYLanguage.Stt_StockCode, MYLanguage.Stc_StockCode)


    End Sub

    ''' <summary>
    ''' Raised when typed text matches no list item; the text becomes the lookup key, so the list is
    ''' reloaded filtered by it and then opened. The calls on sender are late-bound, so they are
    ''' resolved at run time.
    ''' </summary>
    Private Sub ComboControl_ProcessNewValue(sender As Object, e As ProcessNewValueEventArgs)
        Try
            If sender.text <> Nothing Then
                LoadCmbCtrl(sender, sender.text)
                sender.showpopup()

            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' The ellipsis loads the unfiltered list, with no key. The close button clears that combo and
    ''' reloads the grid with the remaining filters.
    ''' </summary>
    Private Sub ComboControl_ButtonPressed(ByVal sender As Object, ByVal e As ButtonPressedEventArgs)
        Try
            If e.Button.Kind = ButtonPredefines.Ellipsis Then
                LoadCmbCtrl(sender)
                sender.showpopup()
            End If
            If e.Button.Kind = ButtonPredefines.Close Then
                sender.SetMyValue("")
                LoadData()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Dispatch is by the control's upper-cased Name, so renaming a combo drops it out of every
    ''' case. The optional key and criteria are passed through to the loaders unchanged.
    ''' </summary>
    Private Sub LoadCmbCtrl(ByVal v_ObjCtrl As DevExpress.XtraEditors.LookUpEdit, Optional v_skey As String = Nothing, Optional v_sCriteria As String = Nothing)
        Dim m_ObjLookUp_Properties As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = v_ObjCtrl.Properties
        Dim m_soutputfieldlist As String
        Dim m_sdisplaycollist As String
        Dim m_sdisplaywidthlist As String
        Dim m_stablename As String
        Dim m_dt As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable

        Try

            Select Case v_ObjCtrl.Name.ToUpper

                Case "CMBCPCODE"
                    ModClientUtility.QuickCMBLoad("COUNTERPARTYSDF_FULL", v_ObjCtrl, v_skey, v_sCriteria, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBSTOCKCODE"
                    ' The stock list is limited to the selected product type unless ALL is chosen;
                    ' quotes are doubled, so a type O'X becomes the criterion qProductType =
                    ' 'O''X'.
                    If CmbProductType.EditValue = "ALL" Then
                        ModClientUtility.QuickCMBLoad("STOCKSDF", v_ObjCtrl, v_skey, v_sCriteria, Nothing, Nothing, Nothing, 0, 0)
                    Else
                        ModClientUtility.QuickCMBLoad("STOCKSDF", v_ObjCtrl, v_skey, "qProductType = '" & CmbProductType.EditValue.ToString.Replace("'", "''") & "'", Nothing, Nothing, Nothing, 0, 0)
                    End If
                Case "CMBPRODUCTTYPE"

                    ' The three pipe-separated lists are positional: field i is shown with caption
                    ' i at width i, so all three must keep the same number of entries.
                    m_soutputfieldlist = "qProductType|ProductTypeDesc" 'original outputfieldlist from querystring(sOutputField_qs)
                    m_sdisplaycollist = "Product Type|Product Type Desc" 'original displaycollist from querysting(sDisplayCol_qs)
                    m_sdisplaywidthlist = "100|250"
                    m_stablename = "aaAAAProductTypeSdf"

                    m_dt = FendarenServices.UtilityService.GetLookUpData(m_soutputfieldlist, m_stablename, v_skey, "", Nothing, Nothing)

                    ' The synthetic ALL row is added, at the top, only to the unfiltered list, so
                    ' a typed search never offers it. Its value "ALL" is the marker that LoadData,
                    ' BtnNew and the cell-edit handler treat as no product filter.
                    If v_skey = Nothing Then
                        Dim divRow As GeneralLookUpRow = m_dt.NewGeneralLookUpRow
                        divRow("qProductType") = "ALL"
                        divRow("ProductTypeDesc") = "ALL Products"
                        m_dt.Rows.InsertAt(divRow, 0)
                    End If

                    ModClientUtility.SetCMB(v_ObjCtrl, m_dt, m_soutputfieldlist, m_sdisplaycollist, m_sdisplaywidthlist, 0, 0)

            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub CmbProductType_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbProductType.EditValueChanged
        Try
            ' Any non-empty value, ALL included, loads data; clearing the product type resets the
            ' whole screen instead.
            If CmbProductType.EditValue <> "" Then
                LoadData()
            Else
                Initialize()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub CmbStockCode_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbStockCode.EditValueChanged
        Try
            ' This reloads only when both the product type and the stock code are non-empty;
            ' clearing the stock code through the close button reloads from ButtonPressed instead.
            If CmbProductType.EditValue <> "" And CmbStockCode.EditValue <> "" Then
                LoadData()
            End If


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub CmbCPCode_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbCPCode.EditValueChanged
        Try
            If CmbProductType.EditValue <> "" And CmbCPCode.EditValue <> "" Then
                LoadData()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Opens the entry dialog modally, with the selected product type, or an empty type when ALL is
    ''' selected; the grid is reloaded only if the dialog returns a running number.
    ''' </summary>
    Private Sub BtnNew_Click(sender As Object, e As EventArgs) Handles BtnNew.Click
        Try
            Dim control As New FormQuotationEntryScreen
            If CmbProductType.EditValue = "ALL" Then
                control.Set_ProductType("")
            Else
                control.Set_ProductType(CmbProductType.EditValue.ToString)

            End If
            control.ShowDialog()
            control.ReturnProductType()


            If control.ReturnRunningNo = "" Then 'form closed but no value inserted
            Else
                LoadData()
            End If
            control.Dispose()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Only qCPCode cells get the lookup editor, so a counterparty is picked from the loaded code
    ''' list rather than typed freely.
    ''' </summary>
    Private Sub GridView1_CustomRowCellEdit(sender As Object, e As CustomRowCellEditEventArgs) Handles GridViewData.CustomRowCellEdit
        Try
            If e.Column.FieldName = "qCPCode" Then
                e.RepositoryItem = cmbgridCPCode
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' The quotation ID is read from the focused row, the stored row is fetched fresh by that ID,
    ''' marked Deleted and sent back through the update service, and the grid is then reloaded.
    ''' </summary>
    Private Sub RepoBtnDelete_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RepoBtnDelete.ButtonClick
        Try
            Dim m_currentRowHandle As Integer = GridViewData.FocusedRowHandle 'Gets the row handle First

            Dim myMessageBox As MessageBoxButtons = MessageBoxButtons.OKCancel
            If MessageBox.Show(MYLanguage.Str_DeleteRequest & GridViewData.GetRowCellValue(m_currentRowHandle, "qQuotationID").ToString & " ?", MYLanguage.Hdr_SaveConfirmation, myMessageBox, MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK Then
                Dim m_dtQuotation As New RS_SDFGeneral.dsSDFGeneral.FoAAAQuotationTrnDataTable

                m_dtQuotation = FendarenServices.SDFGeneralService.GetDataByqQuotationID(GridViewData.GetRowCellValue(m_currentRowHandle, "qQuotationID").ToString)

                If m_dtQuotation.Rows.Count > 0 Then
                    m_dtQuotation(0).Delete()
                    FendarenServices.SDFGeneralService.UpdateFoAAAQuotationTrn(m_dtQuotation)
                End If

                MessageBox.Show(MYLanguage.Str_SuccessfullyDeleted, MYLanguage.Str_Delete, MessageBoxButtons.OK, MessageBoxIcon.Information)
                LoadData()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Any edited cell causes the whole focused row (stock, counterparty, product type, price) to
    ''' be written back.
    ''' </summary>
    Private Sub GridView1_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridViewData.CellValueChanged
        Try
            Dim m_currentRowHandle As Integer = GridViewData.FocusedRowHandle 'Gets the row handle First
            Dim m_dtQuotation_Check As New RS_SDFGeneral.dsSDFGeneral.FoAAAQuotationTrnDataTable
            ' The duplicate check uses the row's own product type when the filter is ALL, and
            ' otherwise the combo text. Example: row ID 5 is changed to stock S1 and counterparty
            ' C1 while ID 7 already holds S1/C1; the first match is ID 7, which is not 5, so the
            ' edit is rejected.
            m_dtQuotation_Check = FendarenServices.SDFGeneralService.GetDataByStockcodeProductTypeCPcode(GridViewData.GetRowCellValue(m_currentRowHandle, "qStockCode").ToString, If(CmbProductType.EditValue = "ALL", GridViewData.GetRowCellValue(m_currentRowHandle, "qProductType").ToString, CmbProductType.Text), GridViewData.GetRowCellValue(m_currentRowHandle, "qCPCode").ToString)

            If m_dtQuotation_Check.Rows.Count > 0 Then
                If m_dtQuotation_Check(0).Item("qQuotationID") <> GridViewData.GetRowCellValue(m_currentRowHandle, "qQuotationID").ToString Then

                    MsgBox("Data repeat! Please select different Code.")
                    ' Reloading discards the rejected edit from the grid, so nothing is saved.
                    LoadData()
                    Exit Sub
                End If
            End If

            Dim m_dtQuotation As New RS_SDFGeneral.dsSDFGeneral.FoAAAQuotationTrnDataTable
            m_dtQuotation = FendarenServices.SDFGeneralService.GetDataByqQuotationID(GridViewData.GetRowCellValue(m_currentRowHandle, "qQuotationID").ToString)

            If m_dtQuotation.Rows.Count > 0 Then
                m_dtQuotation(0).Item("qStockcode") = GridViewData.GetRowCellValue(m_currentRowHandle, "qStockCode").ToString
                m_dtQuotation(0).Item("qCPCode") = GridViewData.GetRowCellValue(m_currentRowHandle, "qCPCode").ToString
                ' Under ALL the stored product type is kept; otherwise it is overwritten with the
                ' selected filter value.
                If CmbProductType.EditValue <> "ALL" Then
                    m_dtQuotation(0).Item("qProductType") = CmbProductType.EditValue.ToString
                End If
                m_dtQuotation(0).Item("Price") = GridViewData.GetRowCellValue(m_currentRowHandle, "Price")
                FendarenServices.SDFGeneralService.UpdateFoAAAQuotationTrn(m_dtQuotation)
            End If


            ' The grid is rebound from the server after each save, so it shows what was stored
            ' rather than the edited cells.
            LoadData()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub BtnPrintToExcel_Click(sender As Object, e As EventArgs) Handles BtnPrintToExcel.Click
        Try
            Dim excel_file As String
            Dim dlg As New SaveFileDialog
            ' If the dialog is cancelled, FileName is empty and nothing is exported; ExportToXls
            ' writes the grid view as it is currently laid out.
            dlg.Filter = "Excel file|*.xls"
            dlg.ShowDialog()
            excel_file = dlg.FileName

            If excel_file <> "" Then
                Me.GridViewData.ExportToXls(excel_file)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Does nothing while the product type is empty. ALL is sent as an empty product type, and the
    ''' stock and counterparty filters come from the combos' Text. The grid is unbound before the
    ''' fresh table is bound, and a successful load enables the dependent filters and the export.
    ''' </summary>
    Private Sub LoadData()
        Try
            If CmbProductType.EditValue <> "" Then

                Dim m_sProductType As String = ""

                If CmbProductType.EditValue = "ALL" Then
                    m_sProductType = ""
                Else
                    m_sProductType = CmbProductType.EditValue
                End If

                GridQuotation.DataSource = Nothing
                GridViewData.RefreshData()
                Dim m_dtQuotation As New RS_SDFGeneral.dsSDFGeneral.FoAAAQuotationTrnDataTable
                m_dtQuotation = FendarenServices.SDFGeneralService.GetDataByStockcodeProductTypeCPcode(CmbStockCode.Text, m_sProductType, CmbCPCode.Text)

                GridQuotation.Enabled = True
                GridQuotation.DataSource = m_dtQuotation

                CmbStockCode.Enabled = True
                CmbCPCode.Enabled = True

                CmbCPCode.BackColor = Color.LightGoldenrodYellow
                CmbStockCode.BackColor = Color.LightGoldenrodYellow

                BtnNew.Enabled = True
                BtnPrintToExcel.Enabled = True

            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

End Class
