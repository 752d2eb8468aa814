' Collects a fund, stock and product type choice and runs a target end-of-day correction for the
' cycle passed to the constructor. Each of the three lookup combos is filled on demand. Pressing
' its ellipsis button or typing a new value calls LoadCmbCtrl, which fetches lookup rows from the
' utility service and binds them, and then the popup opens. Stock codes are filtered by the
' product type text, so product type must be chosen first. On Run, an "ALL" fund or stock choice
' becomes the "%%" wildcard before the processing service is called.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports FendarenServiceRef.RS_UtilityService.dsSDFGeneral
Imports FendarenServiceRef

Public Class FormTargetEOD
    Dim iCycle As Integer
    Dim dtStartDate As Date
    Dim dtDefDate As Date = "1-Jan-3000"

    Public Sub New(v_iCycle As Integer)

        InitializeComponent()
        ' Kept for the Run button, which sends it to the service as the cycle.
        iCycle = v_iCycle

        ' All three combos share the same two handlers, which tell the controls apart through
        ' sender.
        AddHandler CmbFundCode.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler CmbStockCode.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler CmbFundCode.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler CmbStockCode.ButtonPressed, AddressOf comboControl_ButtonPressed

        AddHandler CmbProductType.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler CmbProductType.ButtonPressed, AddressOf comboControl_ButtonPressed
    End Sub

    Private Sub comboControl_ButtonPressed(ByVal sender As Object, _
                   ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles CmbFundCode.ButtonPressed
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then

                LoadCmbCtrl(sender)
                ' The popup stays closed only for the stock combo with no product type, because
                ' LoadCmbCtrl then shows a message and leaves that list unloaded.
                If Not (sender Is CmbStockCode AndAlso CmbProductType.Text = "") Then sender.showpopup()

            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub comboControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try

            ' The typed text becomes the lookup key, so the list reloads narrowed to matches for
            ' that text.
            If sender.text <> Nothing Then

                LoadCmbCtrl(sender, sender.text)
                sender.showpopup()

            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


    ''' <summary>
    ''' Rows depend on which control is passed. v_skey Nothing means an unfiltered list, and only
    ''' that list gets an "ALL" row.
    ''' </summary>
    Private Sub LoadCmbCtrl(ByVal v_ObjCtrl As LookUpEdit, Optional ByVal v_skey As String = Nothing)
        Dim v_sFieldlist As String
        Dim v_sCaptionlist As String
        Dim v_swidthlist As String
        Dim v_dsReturn As GeneralLookUpDataTable
        Dim v_drnew As GeneralLookUpRow
        Try
            ' The choice rests on the control's Name string, so renaming a combo in the designer
            ' stops its list from loading.
            Select Case v_ObjCtrl.Name
                Case "CmbFundCode"
                    v_sFieldlist = "qFundCode|FundName"
                    v_sCaptionlist = "Fund Code|Fund Name"
                    v_swidthlist = "100|250"
                    v_dsReturn = FendarenServices.UtilityService.GetLookUpData(v_sFieldlist, String.Format("dbo.fn_GetFundListByCompany('{0}')", MdlGlobalVariable.g_CurrentCompanyID), v_skey, Nothing, Nothing, Nothing)
                    ' The "ALL" row is inserted at index 0 so it shows first. A keyed search
                    ' leaves it out.
                    If v_skey = Nothing Then
                        v_drnew = v_dsReturn.NewGeneralLookUpRow
                        v_drnew("qFundCode") = "ALL"
                        v_drnew("FundName") = "ALL Fund"
                        v_dsReturn.Rows.InsertAt(v_drnew, 0)
                    End If
                    ModClientUtility.SetCMB(v_ObjCtrl, v_dsReturn,
                                        v_sFieldlist, v_sCaptionlist, v_swidthlist, 0, 0)
                Case "CmbStockCode"
                    v_sFieldlist = "qStockCode|StockName"
                    v_sCaptionlist = "Stock Code|Stock Name"
                    v_swidthlist = "100|250"
                    If CmbProductType.Text = "" Then
                        MsgBox("Please Select Product Type before selecting Stock Code.",
                               MsgBoxStyle.Exclamation, "Error in Getting Stock Code")
                        Exit Sub
                    End If
                    Dim v_sProductType As String =
                        CmbProductType.Text
                    ' Single quotes in the product type are doubled so the value stays inside the
                    ' filter's quoted literal. For example, A'B is sent as A''B.
                    v_dsReturn = FendarenServices.UtilityService.GetLookUpData(v_sFieldlist, "aaAAASecuritySdf", v_skey,
                                                                            String.Format(" qProductType = '{0}'", Replace(v_sProductType, "'", "''")), Nothing, Nothing)

                    If v_skey = Nothing Then
                        v_drnew = v_dsReturn.NewGeneralLookUpRow
                        v_drnew("qStockCode") = "ALL"
                        v_drnew("StockName") = "ALL Stock"
                        v_dsReturn.Rows.InsertAt(v_drnew, 0)
                    End If
                    ModClientUtility.SetCMB(v_ObjCtrl, v_dsReturn,
                                            v_sFieldlist, v_sCaptionlist, v_swidthlist, 0, 0)

                ' This list gets no "ALL" row, so a real product type is always picked before
                ' stocks can load.
                Case "CmbProductType"
                    v_sFieldlist = "qProductType|ProductTypeDesc"
                    v_sCaptionlist = "Product Type|Description"
                    v_swidthlist = "100|250"
                    v_dsReturn = FendarenServices.UtilityService.GetLookUpData(v_sFieldlist, "aaAAAProductTypeSdf", v_skey, Nothing, Nothing, Nothing)
                    ModClientUtility.SetCMB(v_ObjCtrl, v_dsReturn,
                                            v_sFieldlist, v_sCaptionlist, v_swidthlist, 0, 0)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles BtnRun.Click
        Dim sStockCode = CmbStockCode.Text
        ' Product type goes to the service as typed text, while fund and stock go through
        ' CheckAll.
        FendarenServices.ProcessingService.TargetEODCorrection(iCycle,
                                                                                                             CheckAll(CmbFundCode, "%%"),
                                                                                                             CheckAll(CmbStockCode, "%%"), CmbProductType.Text, "", "")
        XtraMessageBox.Show("Target EOD Correction Done.", MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    ''' <summary>
    ''' Returns the combo's EditValue, or v_sDefaultValue when that value is "ALL" or when reading
    ''' or converting it throws. For example, "ALL" gives "%%" and "F01" gives "F01".
    ''' </summary>
    Private Shared Function CheckAll(ByVal v_cmb As Object, ByVal v_sDefaultValue As String) As String
        Try
            If v_cmb.EditValue = "ALL" Then Throw New Exception("")
            CheckAll = v_cmb.EditValue
        Catch ex As Exception
            CheckAll = v_sDefaultValue
        End Try
    End Function

End Class
