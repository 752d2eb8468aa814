' Lets the user pick a fund and a stock from lookup combos, list the matching GEN holdings in a
' grid, and choose one row. The fund and stock lookups are fetched only when a combo button is
' pressed or new text is typed, through LoadCMB. The List button fills DTUPT and binds it to the
' grid. Select copies the chosen row's keys into fields and closes the form. The owner then reads
' those fields back through ReturnSelectedMethod.
Imports DevExpress.XtraEditors
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_UtilityService
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

Public Class FormGENHolding
    ''' <summary>
    ''' Set to Nothing in the constructor, so ReturnSelectedMethod returns Nothing if List was never
    ''' pressed.
    ''' </summary>
    Private DTUPT As New DataTable

    ''' <summary>
    ''' These three are written only by btnSelect_Click and keep their defaults if the form closes
    ''' without a selection.
    ''' </summary>
    Private sParcelID As String
    Private sMasterID As String
    Private dtPurchaseDate As Date

#Region " Language Translation"

    Private Sub ApplyUIText()

    End Sub
#End Region

    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        AddHandler cmbFundCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler cmbFundCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbStockCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler cmbStockCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()
        ' "%%" matches the ALL FUNDS row that LoadCMB inserts, so all funds are the default.
        cmbFundCode.SetMyValue("%%")
        cmbStockCode.SetMyValue("")
        DTUPT = Nothing
    End Sub

    Private Sub LoadGENHolding()
        ' Both combo EditValues are passed through unchanged, including "%%" and the empty stock
        ' default.
        DTUPT = FendarenServiceRef.FendarenServices.RadarDerivativeService.LoadGENHoldingbyFundNStock(cmbFundCode.EditValue, cmbStockCode.EditValue)
        Me.gcUPT.DataSource = Me.DTUPT

        Me.gvUPT.BestFitColumns()
        Me.gvUPT.ExpandAllGroups()


    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click

        Try
            ' Only the first selected row, row(0), is read, even if several rows are selected.
            If Me.gvUPT.SelectedRowsCount = 0 Then
                MsgBox(MYLanguage.Str_BndHoldingNil, MsgBoxStyle.Critical, MYLanguage.Str_BndHoldingNilTitle)
                Exit Sub
            Else
                Dim row As Integer() = Me.gvUPT.GetSelectedRows()
                sParcelID = Me.gvUPT.GetRowCellValue(row(0), "ParcelID")
                dtPurchaseDate = Me.gvUPT.GetRowCellValue(row(0), "PurchaseDate")
                sMasterID = Me.gvUPT.GetRowCellValue(row(0), "qMasterID")
            End If
            Me.Close()
        Catch ex As Exception
            ' The exception is rethrown only when the policy's handler returns True; otherwise it
            ' is swallowed after handling.
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Meant to be called after the form closes; r_iType carries the radio group's SelectedIndex,
    ''' and r_sStockCode the stock combo's current value.
    ''' </summary>
    Public Function ReturnSelectedMethod(ByRef r_sParcelID As String, ByRef r_dtPurchaseDate As Date, ByRef r_sMasterID As String, ByRef r_iType As Integer,
                                         ByRef r_sStockCode As String) As DataTable

        r_sMasterID = sMasterID
        r_sParcelID = sParcelID
        r_dtPurchaseDate = dtPurchaseDate
        r_iType = rdgGENHolding.SelectedIndex
        r_sStockCode = cmbStockCode.EditValue
        Return DTUPT

    End Function

    Private Sub btnList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnList.Click
        Try
            ' Holdings reload only when the validation provider passes.
            If Me.dvpUPT.Validate Then LoadGENHolding()
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
#Region " ComboboxControl "

    Private Sub LoadCMB(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = Nothing)

        ' Comparing upper-cased names makes the match independent of the control name's case.
        Select Case UCase(v_ObjCmb.Name)
            Case "CMBFUNDCODE"
                ' Quotes in the company ID are doubled before it is embedded in the function call
                ' text, so O'Neil becomes O''Neil.
                Dim objTable As dsSDFGeneral.GeneralLookUpDataTable = FendarenServices.UtilityService.GetLookUpData("qFundCode|FundName", String.Format("dbo.fn_GetFundListByCompany('{0}')", Replace(CStr(g_CurrentCompanyID), "'", "''")), v_sKey, "ShadowFlag = 0", Nothing, Nothing)
                ' The ALL FUNDS row is added only for an unfiltered load, at index 0 so it lists
                ' first; typed searches omit it.
                If v_sKey = Nothing Then
                    Dim newTotalRow As dsSDFGeneral.GeneralLookUpRow = objTable.NewGeneralLookUpRow
                    newTotalRow("qFundCode") = "%%"
                    newTotalRow("FundName") = "ALL FUNDS"

                    objTable.Rows.InsertAt(newTotalRow, 0)
                End If
                SetCMB(v_ObjCmb, objTable, "qFundCode|FundName", "Fund Code|Fund Name", "100|250", 0, 0)
            Case "CMBSTOCKCODE"
                ' Stocks are limited to product type GEN, and no all-stocks row is added.
                Dim objTable As dsSDFGeneral.GeneralLookUpDataTable = FendarenServices.UtilityService.GetLookUpData("qStockCode|StockName", "aaAAASecuritySDF", v_sKey, "qProductType = 'GEN'", Nothing, Nothing)
                SetCMB(v_ObjCmb, objTable, "qStockCode|StockName", MYLanguage.Str_StockCode & "|" & MYLanguage.Str_StockName, "100|250", 0, 0)
        End Select

    End Sub

    Private Sub cmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            LoadCMB(sender)
            sender.ShowPopup()
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)

        Try
            ' In VB an empty string equals Nothing, so blank text is skipped and nothing is
            ' reloaded.
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try

    End Sub
#End Region


End Class
