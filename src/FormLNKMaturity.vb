' Lists derivative holdings due for maturity and lets the user tick rows, enter expiry rates and
' generate the maturity records. The constructor wires the combo handlers, sets captions, resets
' the filters and loads once, and setProductType then sets the product type and FO mode and
' reloads. LoadData fills the shared table DT and adds three editable columns. Editing ExpiryRate
' recomputes ConvertUnderlying. Save copies the ticked rows and either sends them in one service
' call or saves them one by one as FO transactions.
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices
Imports FendarenControls.FendarenNumEdit
Imports System.Drawing.Text
Imports DevExpress.XtraPrinting.Native
Imports System.Data
Imports System.Data.OleDb
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraTreeList
Public Class FormLNKMaturity
    Private m_sDerType As String
    ''' <summary>
    ''' Starts as the cycle-0 business date, is replaced when the cycle changes, and seeds the date
    ''' pickers in Init and every date passed on the FO save path.
    ''' </summary>
    Private dtBizDate As Date = UtilityService.GetBoBizDate(0, 0)
    ''' <summary>
    ''' Shared by LoadData, the grid edit handler and Save, and replaced by each service result.
    ''' </summary>
    Private DT As New RS_RadarDerivative.DsProGenBo.pvBoAAAPositionMstHstGetDCIHoldingForMaturityDataTable
    ''' <summary>
    ''' A string setting, so Init compares it with the text "True" to choose the default cycle.
    ''' </summary>
    Private sCycle2nd As String = UtilityService.GetCompanySetting("Cycle2nd")
    ''' <summary>
    ''' Selects the save path in btnSave_Click and hides the maturity date pickers.
    ''' </summary>
    Private m_bFo As Boolean

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        AddHandler cmbFundCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
        ' Both combos share handlers, and LoadCMB tells them apart by control name.
        AddHandler cmbFundCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbCycle.ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler CmbCycle.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        ' These run before setProductType, so m_sDerType is still Nothing here: the title uses the
        ' non-DCI wording and the query gets no type until setProductType repeats both calls.
        Call ApplyUIText()
        Init()
        LoadData()
    End Sub
    Public Sub setProductType(v_sDerType As String, v_bFO As Boolean)
        m_sDerType = v_sDerType
        m_bFo = v_bFO
        ' The FO save path uses dtBizDate, not these pickers, so they are hidden.
        If m_bFo = True Then
            dtpMatAccDate.Visible = False
            lblMatureAccDate.Visible = False
            dtpMatSettDate.Visible = False
            lblMatureSettDate.Visible = False
        End If
        Call ApplyUIText()
        LoadData()
    End Sub
    Private Sub Init()
        Call cmbFundCode.SetMyValue("")
        ' The pickers take dtBizDate as it stands before the cycle index is set below.
        dtpMatAccDate.EditValue = dtBizDate
        dtpMatSettDate.EditValue = dtBizDate
        Call QuickCMBLoad("FUNDCYCLE", CmbCycle, Nothing, Nothing, Nothing, Nothing, Nothing, 0, 1)
        If sCycle2nd = "True" Then
            CmbCycle.ItemIndex = 1
        Else
            CmbCycle.ItemIndex = 0
        End If
        gcList.DataSource = Nothing

    End Sub
    Private Sub ApplyUIText()
        ' Any type other than "DCI", including Nothing, gets the linked-note title.
        Me.Text = IIf(m_sDerType = "DCI", "Dual Currency Investment", "Linked Noted") + " Holding"
        grpSearchCriteria.Text = "Filter Information"

        gccSelect.Caption = "Select"
        gccFXConv.Caption = "Convert Underlying"
        gccExpiryRate.Caption = "Expiry Rate"
        gccParcelID.Caption = "Parcel ID"
        gccMasterID.Caption = "Master ID"
        gccFundCode.Caption = "Fund Code"
        gccStockCode.Caption = "Stock Code"
        gccUnderlyingAsset.Caption = "Underlying Asset"
        gccStockCurrency.Caption = "Stock Currency"
        gccPrincipalAmt.Caption = "Principal Amount"
        gccInvAmount.Caption = "Investment Amount"
        gccStrikePrice.Caption = "Strike Price"
        gccAltUFV.Caption = "Unit"
        gccYTClient.Caption = "Yield"
        gccMaturityProfit.Caption = "Interest Received"
        gccMaturityDate.Caption = "Maturity Date"
        gccPurchaseDate.Caption = "Purchase Date"
        gccStartDate.Caption = "Start Date"
        gccExpiryDate.Caption = "Expiry Date"
        btnSave.Text = "Save"
        btnSearch.Text = "Search"
        lblMatureAccDate.Text = "Maturity Acc. Date:"
        lblMatureSettDate.Text = "Maturity Sett. Date:"
        LblCycle.Text = "Cycle:"
        lblFundCode.Text = "Fund Code:"
    End Sub
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional v_sKey As String = Nothing)
        Select Case UCase(v_ObjCmb.Name)
            Case "CMBFUNDCODE"
                ' Limits funds to those returned by fn_GetFundListByUser for the current user, and
                ' doubles single quotes so the user ID stays inside the SQL string literal.
                Call QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, " qFundCode IN (SELECT qFundCode  FROM dbo.fn_GetFundListByUser('" + Replace(FendarenServiceRef.SecurityManager.CurrentUser.U_ID, "'", "''") + "') AS Fund)", Nothing, "Port. Fund Code|Port. Fund Name", Nothing, 0, 0)
            Case "CMBCYCLE"
                Call QuickCMBLoad("FUNDCYCLE", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 1)
        End Select
    End Sub
    Private Sub cmbControl_ButtonPressed(sender As Object, e As ButtonPressedEventArgs)
        Try

            ' DropDown reloads the full list with no key before opening, and Delete clears the
            ' value instead.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown Then
                Call LoadCMB(sender)
                sender.ShowPopup()
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete Then

                sender.setmyvalue("")
            End If
        Catch ex As Exception
            ' The exception goes to the presentation policy and is rethrown only when the policy
            ' returns True; every handler here follows this pattern.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub CmbControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' Typed text becomes the lookup key that filters the list, and empty text does
            ' nothing.
            If sender.Text <> Nothing Then
                Call LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub CmbCycle_EditValueChanged(sender As Object, e As EventArgs) Handles CmbCycle.EditValueChanged
        Try
            ' Cycle 0 and 1 map to GetBoBizDate(0,0) and (1,0), and any other value leaves
            ' dtBizDate unchanged. The pickers are not updated here.
            If CmbCycle.EditValue Is Nothing = False Then
                If CmbCycle.EditValue = 0 Then
                    dtBizDate = UtilityService.GetBoBizDate(0, 0)
                ElseIf CmbCycle.EditValue = 1 Then
                    dtBizDate = UtilityService.GetBoBizDate(1, 0)
                End If
            End If


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        Try
            Call LoadData()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub LoadData()
        gcList.DataSource = Nothing
        DT.Clear()
        ' An empty fund code becomes the "%%" wildcard, so all of the user's funds are returned.
        ' The date argument is fixed at 01-JAN-1900.
        DT = RadarDerivativeService.GetLNKHoldingForMaturity("%%", IIf(cmbFundCode.EditValue = "", "%%", cmbFundCode.EditValue), CmbCycle.EditValue, "01-JAN-1900", m_sDerType)

        ' Columns are added only when the service table lacks them, and their DefaultValue applies
        ' only to rows added later.
        If DT.Columns.Contains("Select") = False Then
            DT.Columns.Add("Select", GetType(Boolean))
            DT.Columns("Select").DefaultValue = False
        End If
        If DT.Columns.Contains("ConvertUnderlying") = False Then
            DT.Columns.Add("ConvertUnderlying", GetType(Boolean))
            DT.Columns("ConvertUnderlying").DefaultValue = False
        End If
        If DT.Columns.Contains("ExpiryRate") = False Then
            DT.Columns.Add("ExpiryRate", GetType(Double))
            DT.Columns("ExpiryRate").DefaultValue = 0
        End If

        ' Existing rows would hold DBNull in the new columns, so every row is reset here, which
        ' also clears earlier ticks and rates.
        For i = 0 To DT.Rows.Count - 1
            DT(i)("Select") = False
            DT(i)("ConvertUnderlying") = False
            DT(i)("ExpiryRate") = 0
        Next
        gcList.DataSource = DT
        gvList.BestFitColumns()
    End Sub
    Private Sub gvList_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gvList.CellValueChanged
        Try
            ' Assumes the edited cell belongs to the focused row.
            Dim dr As DataRow = gvList.GetFocusedDataRow

            If e.Column.FieldName = "ExpiryRate" Then
                If m_sDerType = "DCI" Then
                    ' The check is whether the holding currency is the first three letters of the
                    ' pair. With pair USDSGD, reference 1.35 and currency USD, an expiry of 1.36
                    ' converts and 1.30 does not. With currency SGD, 1.30 converts.
                    If dr("qCurrencyCode") = Strings.Left(dr("qCurrencyPair"), 3) Then
                        If dr("ExpiryRate") < dr("fRefPrice") Then
                            dr("ConvertUnderlying") = False
                        Else
                            dr("ConvertUnderlying") = True
                        End If
                    Else
                        If dr("ExpiryRate") < dr("fRefPrice") = True Then
                            dr("ConvertUnderlying") = True
                        Else
                            dr("ConvertUnderlying") = False
                        End If
                    End If
                Else
                    ' Non-DCI types never convert, whatever rate is entered.
                    dr("ConvertUnderlying") = False
                End If
            End If

            ' Commits the edit so the row state resets, and rebinding refreshes the grid with the
            ' recomputed flag.
            DT.AcceptChanges()
            gcList.DataSource = DT
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            ' Takes back the table the grid is bound to, including ticks and rates.
            DT = gcList.DataSource
            ' Filters to ticked rows so ToTable copies only them into dt2. The filter is then
            ' cleared so the grid shows every row again.
            DT.DefaultView.RowFilter = "Select = True"
            Dim sRefNo, sRunNo As String

            Dim dt2 As New DataTable
            dt2 = DT.DefaultView.ToTable()
            DT.DefaultView.RowFilter = ""
            ' The non-FO path asks for confirmation first, sends all ticked rows in one call with
            ' both picker dates, and runs Init only when the service returns True.
            If m_bFo = False Then
                If MessageBox.Show("Confirm Generate " + m_sDerType + " Maturity? Pleae ensure Maturity Accounting Date is SET correctly.", MYLanguage.Str_Confirmation, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    If RadarDerivativeService.GenLNKMaturity(dt2, dtpMatAccDate.EditValue, dtpMatSettDate.EditValue) = True Then
                        XtraMessageBox.Show("Done!", "Save " + m_sDerType + " Maturity", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Init()
                    End If
                End If
            Else
                ' The FO path has no confirmation. Each row gets a fresh LNK reference number and
                ' LOR run number. dtBizDate fills the date arguments, SecondPrincipal and
                ' UnitFaceValue are passed negated, and SecondPrincipal plus MaturityProfit is
                ' passed as both amount figures.
                For i = 0 To dt2.Rows.Count - 1
                    sRefNo = UtilityService.GetFendarenRunNo("LNK")
                    sRunNo = UtilityService.GetFendarenRunNo("LOR")
                    RadarDerivativeService.SaveLNKFoTrn(sRefNo, sRunNo, dt2(i)("qFundCode"), dt2(i)("qCurrencyCode"), dt2(i)("qFloatCurrency"), dt2(i)("qStockCode"), dtBizDate, dtBizDate, dt2(i)("NCD"), dt2(i)("MaturityDate"), dtBizDate, 0, -dt2(i)("SecondPrincipal"), dt2(i)("PurchaseYTM"), 0, dt2(i)("ExpiryRate"), dt2(i)("fRefPrice"), dt2(i)("SecondPrincipal") + dt2(i)("MaturityProfit"), 0, dt2(i)("SecondPrincipal") + dt2(i)("MaturityProfit"), "", dt2(i)("qCPCode"), "", "F", 0, "DF", "", "", dt2(i)("qCurrencyPair"), dt2(i)("qCurrencyCode"), 1, dt2(i)("qCurrencyPair"), dt2(i)("DayCountBasis"), dt2(i)("ValCode"), dt2(i)("qDerType"), "LM", 1, -dt2(i)("UnitFaceValue"), 0, dt2(i)("MaturityProfit"), dt2(i)("ConvertUnderlying"), 0, 0, dt2(i)("qMasterID"))
                Next
                XtraMessageBox.Show("Done!", "Save " + m_sDerType + " Maturity", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Init clears the grid, so the user must search again to see the remaining
                ' holdings.
                Init()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub FormLNKMaturity_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Checks the type when the form loads, hiding the convert column for DLN.
            If m_sDerType = "DLN" Then
                gccFXConv.Visible = False
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
