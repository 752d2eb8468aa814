' Keeps a derivative product entry's per-fund allocation grid consistent. The members add the
' grid's working columns, recompute gross, expense and net proceeds per row, fetch limit figures
' from a remote service, and judge each row against veto, limit and threshold rules. DTUPT is
' shared state: it is re-read from gcUPT.DataSource before each pass and assigned back afterwards,
' and bCalc gates both recalculation passes. VetoandLimitChecking reports through the fields
' bVeto, bLimitCheck and bThreshold, which AssignLimit and ChgRowColor set and read. ValidateEntry
' gates saving on fund codes, veto results and, for new entries, a unit total matching txtUnit.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views
Imports FendarenCommonLib
Imports FendarenControls
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices

Partial Public Class UcRPUniversalProductTran
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' The stock code is looked up first, and automatic security creation runs only when it is
    ''' missing. SellBuy is 0 when the chosen currency equals sGlobalCurr and 1 otherwise, and an
    ''' empty payment formula is sent as -1. A failed creation only shows an error box, so callers
    ''' carry on either way.
    ''' </summary>
    Private Sub CheckSecCodeExist()
        Dim SellBuy As Integer = IIf(cmbCurrency.EditValue = sGlobalCurr, 0, 1)
        If FendarenServices.UtilityService.CheckRecExist("qDerLink", txtNewStockCode.Text, "aaDerSecurityPdf", "") = False Then
            If FendarenServices.UtilityService.AutoCreateSecurity(txtNewStockCode.Text, mmStockName.Text, mmStockName.Text, "GEN", "DEV", cmbRiskCP.Text, cmbCurrency.EditValue, cmbAssetAccType.EditValue, "DEV", cmbDerType.EditValue, SellBuy, True, Nothing, cmbCurrency.EditValue, IIf(cmbPmtFormula.EditValue = "", -1, cmbPmtFormula.EditValue), Nothing, txtInterestRate.Text, cmbExcelBasis.SelectedIndex) = False Then
                MessageBox.Show(MYLanguage.Str_FailToCreateStockSecurity, MYLanguage.Hdr_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Empties the shared table and starts it again with one fresh row through AddNewGridRow.
    ''' </summary>
    Private Sub InitGrid()

        DTUPT.Clear()
        Dim iDay As Integer
        GetDateDiff(iDay)
        AddNewGridRow()
    End Sub
    ''' <summary>
    ''' Returns, through the ByRef argument, the whole-day count from the accounting date to the
    ''' settlement date. For example, the 1st to the 4th of a month gives 3, and a settlement before
    ''' the accounting date gives a negative count.
    ''' </summary>
    Private Sub GetDateDiff(ByRef r_iDay As Integer)
        r_iDay = DateDiff(DateInterval.Day, CDate(dtpAccDate.EditValue), CDate(dtpSettleDate.EditValue))
    End Sub
    ''' <summary>
    ''' Runs only while bCalc is set. Works on the grid's own table, then accepts changes so the
    ''' recomputed cells carry no pending edit state, and rebinds the table.
    ''' </summary>
    Private Sub Recalc()
        Dim i As Integer
        If bCalc Then
            DTUPT = gcUPT.DataSource
            For i = 0 To DTUPT.Rows.Count - 1

                ' Rows with a fund code get proceeds only when the total unit field is not zero,
                ' because expenses divide by it. GrossProceed is the row's units times price,
                ' rounded to cents with halves away from zero, then sign-flipped by -iSign; with
                ' iSign 1, 400 units at 2.5 give -1000.00. Total expenses are shared in proportion
                ' to units, so 400 of 1000 units with expenses of 50 take 20.00. Net is gross
                ' minus that share.
                If DTUPT(i)("qFundCode") <> "" And txtUnit.Text <> 0 Then
                    DTUPT(i)("GrossProceed") = (iSign * -1) * Math.Round(DTUPT(i)("UnitFaceValue") * CDbl(txtPrice.Text), 2, MidpointRounding.AwayFromZero)

                    DTUPT(i)("Expenses") = Math.Round((DTUPT(i)("UnitFaceValue") / CDbl(txtUnit.Text)) * CDbl(txtExpenses.Text), 2, MidpointRounding.AwayFromZero)
                    DTUPT(i)("NetProceed") = DTUPT(i)("GrossProceed") - DTUPT(i)("Expenses")

                End If

                ' For an existing entry, gross and net are refreshed from the current price while
                ' the stored Expenses value is kept. When the block above also ran, this yields
                ' the same gross again.
                If DTUPT(i)("qFundCode") <> "" And bNew = False Then
                    DTUPT(i)("GrossProceed") = (iSign * -1) * Math.Round(DTUPT(i)("UnitFaceValue") * CDbl(txtPrice.Text), 2, MidpointRounding.AwayFromZero)
                    DTUPT(i)("NetProceed") = DTUPT(i)("GrossProceed") - DTUPT(i)("Expenses")
                End If
            Next
            DTUPT.AcceptChanges()
            gcUPT.DataSource = DTUPT
        End If
    End Sub
    ''' <summary>
    ''' Returns False with r_sErrMsg set at the first failing row, scanning in grid view order and
    ''' reporting 1-based row numbers. RefreshVetoCheck runs before the scan, which reads each row's
    ''' Veto cell.
    ''' </summary>
    Private Function ValidateEntry(ByRef r_sErrMsg As String) As Boolean
        Dim bRes As Boolean = False
        RefreshVetoCheck()

        For i As Integer = 0 To gvUPT.RowCount - 1
            If gvUPT.GetRowCellValue(i, gccAmount) <> 0 And gvUPT.GetRowCellValue(i, gccFundCode) = "" Then
                r_sErrMsg = MYLanguage.Str_InvalidFundCode & (i + 1)
                bRes = False
                Exit Function
            End If
            If gvUPT.GetRowCellValue(i, gccVeto) = False Then
                r_sErrMsg = "Veto Failed at row " & (i + 1)
                bRes = False
                Exit Function
            End If
        Next

        ' The unit total is checked only after every row passes. txtUnit turns white on red on a
        ' mismatch and back to its normal colours otherwise, so an early row failure leaves its
        ' colour as it was.
        If CheckTotalOrder() = False Then
            r_sErrMsg = MYLanguage.Str_DciPrincipalAmtValidate
            txtUnit.BackColor = Color.Red
            txtUnit.ForeColor = Color.White
            bRes = False
        Else
            txtUnit.BackColor = Color.LightGoldenrodYellow
            txtUnit.ForeColor = Color.Black
            bRes = True
        End If

        Return bRes
    End Function
    ''' <summary>
    ''' New entries pass only when the Units column, summed over every table row, equals txtUnit
    ''' exactly: rows of 600 and 400 against 1000 pass, while 600 and 300 fail. The sum is left in
    ''' the field dTotalUnit. Existing entries always pass.
    ''' </summary>
    Private Function CheckTotalOrder() As Boolean
        Dim bTotUnit As Boolean = False

        If bNew Then
            dTotalUnit = 0
            DTUPT = gcUPT.DataSource
            For i As Integer = 0 To DTUPT.Rows.Count - 1
                dTotalUnit += DTUPT(i)(gccUnits.FieldName)
            Next
            If dTotalUnit = CDbl(txtUnit.Text) Then
                bTotUnit = True
            End If
        Else
            bTotUnit = True
        End If
        Return bTotUnit
    End Function
    ''' <summary>
    ''' Adds each working column only when the table lacks it, so the method can run again on a
    ''' table that already has them; an existing column keeps its type and default. New rows start
    ''' with empty strings, zero amounts, Veto False and LimitFlag True, so Recalc, AssignLimit and
    ''' ChgRowColor can read these cells without meeting nulls.
    ''' </summary>
    Private Sub AddDefaultColumns(DT As DataTable)
        If Not DT.Columns.Contains("qFundCode") Then
            Dim DC As DataColumn
            DC = New DataColumn("qFundCode", GetType(String))
            DC.DefaultValue = ""
            DT.Columns.Add(DC)
        End If
        If Not DT.Columns.Contains("UnitFaceValue") Then
            Dim DC As DataColumn
            DC = New DataColumn("UnitFaceValue", GetType(Double))
            DC.DefaultValue = 0
            DT.Columns.Add(DC)
        End If
        If Not DT.Columns.Contains("GrossProceed") Then
            Dim DC As DataColumn
            DC = New DataColumn("GrossProceed", GetType(Double))
            DC.DefaultValue = 0
            DT.Columns.Add(DC)
        End If
        If Not DT.Columns.Contains("NetProceed") Then
            Dim DC As DataColumn
            DC = New DataColumn("NetProceed", GetType(Double))
            DC.DefaultValue = 0
            DT.Columns.Add(DC)
        End If
        If Not DT.Columns.Contains("Expenses") Then
            Dim DC As DataColumn
            DC = New DataColumn("Expenses", GetType(Double))
            DC.DefaultValue = 0
            DT.Columns.Add(DC)
        End If

        If Not DT.Columns.Contains("Veto") Then
            Dim DC As DataColumn
            DC = New DataColumn("Veto", GetType(Boolean))
            DC.DefaultValue = False
            DT.Columns.Add(DC)
        End If
        If Not DT.Columns.Contains("VetoErr") Then
            Dim DC As DataColumn
            DC = New DataColumn("VetoErr", GetType(String))
            DC.DefaultValue = ""
            DT.Columns.Add(DC)
        End If
        If Not DT.Columns.Contains("qEventTrxID") Then
            Dim DC As DataColumn
            DC = New DataColumn("qEventTrxID", GetType(String))
            DC.DefaultValue = ""
            DT.Columns.Add(DC)
        End If
        If Not DT.Columns.Contains("qMasterID") Then
            Dim DC As DataColumn
            DC = New DataColumn("qMasterID", GetType(String))
            DC.DefaultValue = ""
            DT.Columns.Add(DC)
        End If
        If Not DT.Columns.Contains("MaxLimit") Then
            Dim DC As DataColumn
            DC = New DataColumn("MaxLimit", GetType(Double))
            DC.DefaultValue = 0
            DT.Columns.Add(DC)
        End If
        If Not DT.Columns.Contains("MaxLimitAdj") Then
            Dim DC As DataColumn
            DC = New DataColumn("MaxLimitAdj", GetType(Double))
            DC.DefaultValue = 0
            DT.Columns.Add(DC)
        End If
        If Not DT.Columns.Contains("ExchangeRate") Then
            Dim DC As DataColumn
            DC = New DataColumn("ExchangeRate", GetType(Double))
            DC.DefaultValue = 0
            DT.Columns.Add(DC)
        End If
        If Not DT.Columns.Contains("Threshold") Then
            Dim DC As DataColumn
            DC = New DataColumn("Threshold", GetType(Double))
            DC.DefaultValue = 0
            DT.Columns.Add(DC)
        End If
        If Not DT.Columns.Contains("LimitFlag") Then
            Dim DC As DataColumn
            DC = New DataColumn("LimitFlag", GetType(Boolean))
            DC.DefaultValue = True
            DT.Columns.Add(DC)
        End If
        If Not DT.Columns.Contains("NAV") Then
            Dim DC As DataColumn
            DC = New DataColumn("NAV", GetType(Double))
            DC.DefaultValue = 0
            DT.Columns.Add(DC)
        End If
    End Sub
    ''' <summary>
    ''' Does nothing until a stock code is entered. The limit service is called over the whole of
    ''' v_DTSelect with the trade mode, day count and accounting date. NAV and the limit figures are
    ''' then read from position v_iRow of the table's DefaultView, which matches table row v_iRow
    ''' only while that view has no sort or filter. The figures are copied onto v_DR, and the row is
    ''' judged with its net proceed negated, leaving the shared flags describing this row.
    ''' </summary>
    Private Sub AssignLimit(v_DTSelect As DataTable, v_DR As DataRow, v_sTrnMode As String, v_iRow As Integer)
        Try

            If txtNewStockCode.Text = "" Then Exit Sub

            Dim iDay As Integer
            GetDateDiff(iDay)

            FendarenServices.RadarDerivativeService.AssignGENLimit(v_DTSelect, txtNewStockCode.Text, v_sTrnMode, iDay, dtpAccDate.DateTime, "A")
            Dim myDataRowView As DataRowView = v_DTSelect.DefaultView(v_iRow)

            v_DR("NAV") = myDataRowView("NAV")
            v_DR("MaxLimitAdj") = myDataRowView("MaxLimitAdj")
            v_DR("MaxLimit") = myDataRowView("MaxLimit")
            v_DR("ExchangeRate") = myDataRowView("ExchangeRate")
            v_DR("Threshold") = myDataRowView("Threshold")
            v_DR("LimitFlag") = myDataRowView("LimitFlag")
            ' The Boolean Veto cell reaches the String parameter as text such as "False", whose
            ' first letter VetoandLimitChecking tests.
            VetoandLimitChecking(v_DR("Veto"), v_DR("NetProceed") * -1, v_DR("MaxLimitAdj"), v_DR("Threshold"))
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Row-style handler that paints a row from its own cells. Rows with no data row, a missing
    ''' Veto value or an accounting date before dtBizDate keep the default look.
    ''' </summary>
    Private Sub ChgRowColor(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs)
        Try
            Dim sVeto As String
            Dim dProceed, dMaxLimit, dThreshold As Double
            Dim v As Grid.GridView = gcUPT.MainView
            Dim row As DataRow = v.GetDataRow(e.RowHandle)
            If row Is Nothing Then Exit Sub
            If row("Veto") Is Nothing Then Exit Sub
            If IsDBNull(row("Veto")) Then Exit Sub

            If dtpAccDate.DateTime < dtBizDate Then Exit Sub

            sVeto = v.GetRowCellValue(e.RowHandle, "Veto").ToString
            dProceed = v.GetRowCellValue(e.RowHandle, "NetProceed") * -1
            dMaxLimit = v.GetRowCellValue(e.RowHandle, "MaxLimitAdj")
            dThreshold = v.GetRowCellValue(e.RowHandle, "Threshold")
            If sVeto = "" Then Exit Sub
            VetoandLimitChecking(sVeto, dProceed, dMaxLimit, dThreshold)
            If bLimitCheck = False Or bVeto = False Then
                e.Appearance.BackColor = Color.OrangeRed
                e.Appearance.ForeColor = Color.Black
            End If
            ' The threshold colours are applied after the red ones and win when both apply. A
            ' threshold warning needs the proceed below the maximum, so this overlap only happens
            ' together with a veto failure.
            If bThreshold = False Then
                e.Appearance.BackColor = Color.Yellow
                e.Appearance.ForeColor = Color.OrangeRed
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Sets the shared fields bVeto, bLimitCheck and bThreshold for one row, and callers read them
    ''' right after. A veto text starting with F fails, except in sell mode S. A proceed above the
    ''' maximum fails the limit, while an equal one passes. A proceed strictly between threshold and
    ''' maximum clears bThreshold: with threshold 800000 and maximum 1000000, 900000 warns, while
    ''' 1200000 fails the limit and leaves bThreshold True. An empty veto text throws on the
    ''' first-character read and goes to the exception policy.
    ''' </summary>
    Private Sub VetoandLimitChecking(ByVal v_sVeto As String, v_dProceed As Double, v_dMaxLimit As Double, v_dThreshold As Double)

        Try

            If v_sVeto(0) = "F" And sTrnMode <> "S" Then
                bVeto = False
            Else
                bVeto = True
            End If
            If v_dProceed > v_dMaxLimit Then
                bLimitCheck = False
            Else
                bLimitCheck = True
            End If
            If v_dProceed > v_dThreshold And v_dProceed < v_dMaxLimit Then
                bThreshold = False
            Else
                bThreshold = True
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Sets Enabled and BackColor through late binding, so every item must expose both members.
    ''' Disabled controls turn WhiteSmoke. Re-enabled ones turn White when listed in objOptionalCtrl
    ''' and LightGoldenrodYellow otherwise, the same colour ValidateEntry restores on txtUnit.
    ''' </summary>
    Private Sub ControlEnable(v_obj() As Object, v_bEnable As Boolean)
        For Each dalderex As Object In v_obj
            dalderex.enabled = v_bEnable
            If v_bEnable = False Then
                dalderex.backcolor = Color.WhiteSmoke
            Else
                If objOptionalCtrl.ToList.IndexOf(dalderex) > -1 Then
                    dalderex.backcolor = Color.White
                Else
                    dalderex.backcolor = Color.LightGoldenrodYellow
                End If
            End If
        Next
    End Sub


    ''' <summary>
    ''' Derives the trade mode from the unit sign and transaction code. GO maps non-negative units,
    ''' zero included, to B and negative units to S, and GC reverses this, so GC with -500 gives B.
    ''' Any other code leaves sTrnMode unchanged.
    ''' </summary>
    Private Sub SetTrnMode(v_dUnit As Double)
        If v_dUnit >= 0 And sTrnCode = "GO" Then
            sTrnMode = "B"
        End If

        If v_dUnit < 0 And sTrnCode = "GO" Then
            sTrnMode = "S"
        End If

        If v_dUnit >= 0 And sTrnCode = "GC" Then
            sTrnMode = "S"
        End If
        If v_dUnit < 0 And sTrnCode = "GC" Then
            sTrnMode = "B"
        End If
    End Sub

    ''' <summary>
    ''' When bCalc is set, re-fetches limits for every row with the current sTrnMode, so each row's
    ''' figures follow the mode SetTrnMode last set. The service is called once per row, each time
    ''' over the whole table. Changes are then accepted and the table rebound, as in Recalc.
    ''' </summary>
    Private Sub RefreshLimit()

        If bCalc Then

            DTUPT = gcUPT.DataSource

            For i As Integer = 0 To DTUPT.Rows.Count - 1

                AssignLimit(DTUPT, DTUPT(i), sTrnMode, i)

            Next

            DTUPT.AcceptChanges()
            gcUPT.DataSource = DTUPT
        End If


    End Sub
End Class
