' Manages the fund allocation grid of a bond order: it fills the grid with rows carrying limit
' data, loads the fund and representative lookups, recomputes values when cells change, and flags
' rows that breach a limit or fail a veto. InitGrid or LoadBndHolding builds DTView and binds it
' to gcBondPurchase. Picking a fund code runs AssignLimitandVeto, which has the bond service fill
' the veto and limit columns and copies them onto the edited row. Unit or price edits recompute
' MarketValue, WSCost and Proceed and set UpFlag and bLimitCheck. ChgRowColor then colours rows
' through VetonLimitChecking. The methods share DTView, sTrnMode, bWSFlag, iTranMethod,
' bLimitCheck, the date pickers and the stock combo.
Imports FendarenServiceRef
Imports Newtonsoft.Json
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports System.Deployment.Application
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports System.Transactions

Partial Public Class UCRBBondOrder
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Runs when typed text is not in the combo's list. The text is used to reload the items
    ''' through LoadCMB, and the popup is reopened so the matches show. Blank text skips the reload.
    ''' sender is a late-bound Object, so Text and ShowPopup are resolved at run time.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            If sender.Text <> Nothing And sender.Text <> "" Then

                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch exp As Exception
            ' The exception goes to the "PresentationPolicy" handler. It is rethrown only when the
            ' policy returns True and is otherwise swallowed. Every method here repeats this
            ' pattern.
            If (ExceptionPolicy.HandleException(exp, "PresentationPolicy")) Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Serves both the purchase and the sell views and always works on the focused row. The steps
    ''' run in a fixed order: fund assignment first, then the value recomputation, then the limit
    ''' test, then the exchange-rate adjustment.
    ''' </summary>
    Private Sub ViewCellValue(v_GridView As GridView, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gcBondPurchaseView.CellValueChanged, gcBondSellView.CellValueChanged
        Dim dUnits, delta, dPrice As Double
        Dim dForex As Double
        Dim dSum As Double = 0
        Try

            For iCount As Integer = 0 To v_GridView.RowCount - 1

                dSum += v_GridView.GetFocusedRowCellValue("AllocateUnit")

            Next
            Dim dr As DataRow = v_GridView.GetFocusedDataRow()
            Dim DTSelect As DataTable = gcBondPurchase.DataSource

            ' Choosing a non-blank fund pulls its veto, limits, rate and investment type into the
            ' row before any values are compared.
            If e.Column.FieldName = "qFundCode" And dr("qFundCode").ToString <> "" Then
                AssignLimitandVeto(DTSelect, dr)
            End If
            If (e.Column.FieldName = "AllocateUnit" Or e.Column.FieldName = "PricetoClient") And v_GridView.GetFocusedRowCellValue("AllocateUnit") IsNot Nothing Then
                dUnits = v_GridView.GetFocusedRowCellValue("AllocateUnit")
                ' Prices are quoted per 100 of units. With bWSFlag set, the row's PricetoClient is
                ' used; otherwise CalcPrice is used. For example, 50,000 units at 98.5 give a
                ' delta of 50,000 × 0.985 = 49,250.
                dPrice = IIf(bWSFlag, v_GridView.GetFocusedRowCellValue("PricetoClient"), CalcPrice.Value)
                delta = dUnits * (dPrice / 100)
                ' dPrice is reused to hold the cost at CalcPrice, which goes to WSCost. At 98, the
                ' 50,000 units above give 49,000.
                dPrice = dUnits * (CalcPrice.Value / 100)

                dr("AllocateUnit") = Math.Round(dUnits, 2, MidpointRounding.AwayFromZero)
                dr("MarketValue") = Math.Round(delta, 2, MidpointRounding.AwayFromZero)
                dr("WSCost") = Math.Round(dPrice, 2, MidpointRounding.AwayFromZero)
                ' Proceed copies the already rounded MarketValue, so the limit test below compares
                ' the rounded amount.
                dr("Proceed") = dr("MarketValue")
            End If

            If Not IsDBNull(dr("MaxLimit")) Then
                ' In sell mode a zero MaxLimit sets MaxLimitAdj to Proceed, so the row passes the
                ' test that follows.
                If dr("MaxLimit") = 0 And sTrnMode = "S" Then dr("MaxLimitAdj") = dr("Proceed")
            End If
            If Not IsDBNull(dr("MaxLimitAdj")) Then
                ' If Proceed is 49,250 and MaxLimitAdj is 40,000, the row is marked "OB" and
                ' bLimitCheck is cleared. bLimitCheck reflects only the row edited last.
                If dr("Proceed") > CDec(dr("MaxLimitAdj")) Then
                    dr("UpFlag") = "OB"
                    bLimitCheck = False
                Else
                    dr("UpFlag") = "OK"
                    bLimitCheck = True
                End If
            End If

            ' Editing the rate converts MaxLimit into MaxLimitAdj by dividing by the rate:
            ' 1,000,000 at a rate of 4 gives 250,000. The step runs after the test above, so
            ' UpFlag compares against the new value only on the next edit.
            If e.Column.FieldName = "ExchangeRate" Then
                dForex = v_GridView.GetFocusedRowCellValue("ExchangeRate")
                dr("MaxLimitAdj") = (dr("MaxLimit") / dForex)
            End If

            v_GridView.BestFitColumns()
        Catch exp As Exception
            If (ExceptionPolicy.HandleException(exp, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The service fills the veto and limit columns for the whole table. The edited row's fund is
    ''' then located in the table's default view, and the results, plus the investment type, are
    ''' copied to the row.
    ''' </summary>
    Private Sub AssignLimitandVeto(v_DTSelect As DataTable, v_DR As DataRow)
        Try
            Dim iRowIndex As Integer
            Dim iDateDiff As Integer

            ' Counts the days from deal date to value date; a deal on the 1st with value on the
            ' 4th gives 3.
            iDateDiff = DateDiff(DateInterval.Day, dtpDealDate.DateTime, dtpValueDate.DateTime)
            FendarenServices.RadarBondService.AssignVetoandLimitTable(v_DTSelect, cmbBndStock.Text.ToString, sTrnMode, iDateDiff, dtpDealDate.DateTime, "O", False, True)
            ' DataView.Find searches only the sort column, so the sort must be set first. If the
            ' fund is absent, Find returns -1 and the indexing below throws into the policy
            ' handler.
            v_DTSelect.DefaultView.Sort = "qFundCode"
            iRowIndex = v_DTSelect.DefaultView.Find(v_DR("qFundCode"))
            With v_DTSelect.DefaultView
                With .Item(iRowIndex)
                    ' A failed veto is stored as "False-" followed by the error text. ChgRowColor
                    ' tests for this leading "F".
                    If .Item("Veto") = "False" Then
                        v_DR("Veto") = String.Format("{0}-{1}", .Item("Veto"), .Item("VetoErr"))
                    Else
                        v_DR("Veto") = .Item("Veto")
                    End If
                    ' This test reads the transaction combo's text rather than sTrnMode. The
                    ' adjustment is written to the view row before it is copied across.
                    If CmbBndTranMode.Text.StartsWith("S") And .Item("MaxLimitAdj") = 0 Then
                        .Item("MaxLimitAdj") = .Item("Proceed")
                    End If
                    v_DR("MaxLimitAdj") = .Item("MaxLimitAdj")
                    v_DR("MaxLimit") = .Item("MaxLimit")
                    v_DR("ExchangeRate") = .Item("ExchangeRate")
                    v_DR("Threshold") = .Item("Threshold")
                    v_DR("LimitFlag") = .Item("LimitFlag")
                    v_DR("qInvType") = FendarenServices.UtilityService.GetTranInvType(v_DR("qFundCode").ToString, CStr(cmbBndStock.EditValue), "BND", dtpDealDate.DateTime, "", True).ToString
                End With
            End With
        Catch exp As Exception
            If (ExceptionPolicy.HandleException(exp, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds DTView in purchase mode "B" with limits, binds it, and appends three blank rows for
    ''' entry. The lookups are refreshed after the rows are added because LoadcmbFundCode builds its
    ''' filter from DTView.
    ''' </summary>
    Private Sub InitGrid(Optional v_sKey As String = "")
        Dim iDateDiff As Integer
        Dim dr As DataRow

        Try
            iDateDiff = DateDiff(DateInterval.Day, dtpDealDate.DateTime, dtpValueDate.DateTime)

            DTView = New DataTable
            DTView.TableName = "BondPurchaseTrn"
            FendarenServices.RadarBondService.BndDTwithLimit(DTView, cmbBndStock.Text.ToString, "B", iDateDiff, dtpDealDate.DateTime, "O", True, False)
            gcBondPurchase.DataSource = DTView
            For iCount As Integer = 0 To 2
                dr = DTView.NewRow
                DTView.Rows.Add(dr)
            Next
            LoadcmbFundCode(v_sKey)
            LoadcmbRepID(gccCmbRepID)
        Catch exp As Exception
            If (ExceptionPolicy.HandleException(exp, "PresentationPolicy")) Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Merges the active, non-shadow funds matching v_sKey with the funds already in the grid, so
    ''' existing rows still show their fund.
    ''' </summary>
    Private Sub LoadcmbFundCode(Optional v_sKey As String = Nothing)
        Dim DT, DTSelect As New FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
        Dim _tmpEdit As New DevExpress.XtraEditors.LookUpEdit
        Dim sFilter As String = ""
        Try
            _tmpEdit = CType(gcBondPurchaseView.ActiveEditor, LookUpEdit)
            If DTView.Rows.Count > 0 Then

                For iCount As Integer = 0 To DTView.Rows.Count - 1
                    If sFilter <> "" Then sFilter &= " or "

                    ' Builds one OR'd equality clause per row and doubles any quotes. Rows "F1"
                    ' and "O'X" give " qFundCode ='F1' or  qFundCode ='O''X'". Blank rows add
                    ' qFundCode ='' clauses.
                    sFilter = sFilter & " qFundCode ='" & DTView(iCount).Item("qFundCode").ToString.Replace("'", "''") & "'"

                Next
            End If

            DT = FendarenServices.UtilityService.GetLookUpData("qFundCode|FundName", "aaAAAFundSdf", v_sKey, "Inactive =0 and ShadowFlag =0", Nothing, Nothing)
            DTSelect = FendarenServices.UtilityService.GetLookUpData("qFundCode|FundName", "aaAAAFundSdf", "", sFilter, Nothing, Nothing)
            DT.Merge(DTSelect)
            ' The data source is cleared before rebinding. Columns are added only while none are
            ' visible, so repeated calls do not duplicate them. An empty result leaves the editor
            ' unbound.
            gccCmbFundCode.DataSource = Nothing
            If DT.Rows.Count > 0 Then
                If gccCmbFundCode.Columns.VisibleCount < 1 Then
                    gccCmbFundCode.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("qFundCode", 100, "Fund Code"))
                    gccCmbFundCode.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("FundName", 250, "Fund Name"))
                    gccCmbFundCode.DisplayMember = "qFundCode"
                    gccCmbFundCode.ValueMember = "qFundCode"
                End If
                gccCmbFundCode.DataSource = DT

            End If
        Catch exp As Exception
            If (ExceptionPolicy.HandleException(exp, "PresentationPolicy")) Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Follows the same pattern as the fund lookup, loading all representatives into the given
    ''' repository editor.
    ''' </summary>
    Private Sub LoadcmbRepID(ctrl As RepositoryItemLookUpEdit, Optional v_sKey As String = "")
        Dim DT As New FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
        Try

            DT = FendarenServices.UtilityService.GetLookUpData("qRepresentativeID|RepresentativeName", "aaAAARepresentativeSdf", "", Nothing, Nothing, Nothing)
            ctrl.DataSource = Nothing
            If DT.Rows.Count > 0 Then
                If ctrl.Columns.VisibleCount < 1 Then
                    ctrl.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("qRepresentativeID", 100, "PCM ID"))
                    ctrl.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("RepresentativeName", 250, "PCM Name"))
                    ctrl.DisplayMember = "qRepresentativeID"
                    ctrl.ValueMember = "qRepresentativeID"
                End If
                ctrl.DataSource = DT
            End If
        Catch exp As Exception
            If (ExceptionPolicy.HandleException(exp, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Opens the holding picker modally, and its returned table replaces DTView. This method has no
    ''' handler, so exceptions reach the caller.
    ''' </summary>
    Private Sub LoadBndHolding()
        Dim sMasterID As String = ""
        Dim sParcel As String = ""
        Dim dPurDate As Date

        Dim iMethod As Integer

        Dim frm As New FormRBBndHolding(cmbBndStock.Text.ToString, dtpDealDate.DateTime, dtpValueDate.DateTime, "O", 0)

        Me.Cursor = Cursors.WaitCursor
        frm.ShowDialog()
        DTView = New DataTable
        DTView = frm.ReturnSelectedMethod(sParcel, dPurDate, sMasterID, iMethod)
        Me.Cursor = Cursors.Default
        ' Each returned row starts with MarketValue 0 and UpFlag "OK" until it is edited.
        For iCount As Integer = 0 To DTView.Rows.Count - 1
            DTView(iCount).Item("MarketValue") = 0
            DTView(iCount).Item("UpFlag") = "OK"
        Next

        ' iMethod chooses the view filter and iTranMethod. Method 0 filters by parcel, sorts by
        ' purchase date and master ID, and sets 2. Methods 1 and 2 filter by master ID and by
        ' parcel respectively. Any other value leaves the view unfiltered; every case except 0
        ' sets 1.
        Select Case iMethod
            Case 0
                DTView.DefaultView.RowFilter = String.Format("ParcelID ='{0}'", sParcel)
                DTView.DefaultView.Sort = "PurchaseDate,qMasterID"
                iTranMethod = 2
            Case 1
                DTView.DefaultView.RowFilter = String.Format("qMasterID ='{0}'", sMasterID)
                iTranMethod = 1
            Case 2
                DTView.DefaultView.RowFilter = String.Format("ParcelID ='{0}'", sParcel)
                iTranMethod = 1
            Case Else
                iTranMethod = 1
        End Select

        gcBondPurchase.DataSource = DTView
        CType(gcBondPurchase.MainView, GridView).BestFitColumns()
    End Sub

    ''' <summary>
    ''' Row style handler: a row turns orange-red with white text when its veto starts with "F" or
    ''' its MarketValue exceeds MaxLimitAdj. For example, 49,250 against 40,000 turns the row red.
    ''' Rows without a veto keep the default style.
    ''' </summary>
    Private Sub ChgRowColor(sender As Object, e As RowStyleEventArgs)
        Dim sVeto As String
        Dim dProceed, dMaxLimit As Double
        Try
            sVeto = ""
            VetonLimitChecking(e.RowHandle, sVeto, dProceed, dMaxLimit)
            If sVeto = "" Then Exit Sub
            If sVeto.ElementAt(0) = "F" Or dProceed > dMaxLimit Then
                e.Appearance.BackColor = Color.OrangeRed
                e.Appearance.ForeColor = Color.White
            End If

        Catch exp As Exception
            If (ExceptionPolicy.HandleException(exp, "PresentationPolicy")) Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Returns its values through ByRef and always reads from gcBondPurchase's main view. The
    ''' outputs are left untouched when the handle has no data row or the veto is null, so the
    ''' caller's empty sVeto signals that case.
    ''' </summary>
    Private Sub VetonLimitChecking(iRow As Integer, ByRef sVeto As String, ByRef dProceed As Double, ByRef dMaxLimit As Double)
        Dim dr As DataRow
        Dim vGrid As GridView

        Try
            vGrid = gcBondPurchase.MainView
            dr = vGrid.GetDataRow(iRow)
            If dr Is Nothing Then Exit Sub
            If dr("Veto") Is Nothing Then Exit Sub
            If IsDBNull(dr("Veto")) Then Exit Sub
            sVeto = vGrid.GetRowCellValue(iRow, "Veto").ToString
            dProceed = vGrid.GetRowCellValue(iRow, "MarketValue")
            dMaxLimit = vGrid.GetRowCellValue(iRow, "MaxLimitAdj")
        Catch exp As Exception
            If (ExceptionPolicy.HandleException(exp, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub


End Class
