' Loads the bond analytics control's combo boxes on demand and handles its refresh button, bond
' simulation grid, two FA grids and order navigation. Combo lists are filled through LoadCMB,
' which picks a data source and filter from the control's upper-cased name. It runs when a
' close-kind button is pressed, when the user types a value that is not in the list, and before
' grid editors open. Edits in the bond grid write into the bound DTBA table: a change of stock,
' price, yield or T1 pulls a fresh single-bond row from the service into the focused row, and a
' yield-spread change reprices the bond. A cell edit that completes without error then commits the
' table and rebuilds the weighted averages and the other FA data. Right clicks focus the row under
' the cursor and open flyout panels with stock details or rank descriptions.
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.Base
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_RadarDerivative
Imports FendarenCommonLib
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports System.ComponentModel

Partial Public Class UcRPBondAnalytics
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region " Combo box "

    ''' <summary>
    ''' Fills the given combo through QuickCMBLoad, passing v_sKey through as the lookup key. The
    ''' control is late-bound, so any editor exposing a name works. A name that matches none of the
    ''' cases leaves the combo untouched.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing)
        Try
            Dim sCMBName As String = v_ObjCmb.name
            ' Grid repository editors may have no control name, so the name is taken from their
            ' Properties instead.
            If Len(sCMBName) = 0 Then
                sCMBName = v_ObjCmb.properties.name
            End If
            Select Case UCase(sCMBName)
                Case "CMBFUNDCODE"
                    ' Restricts funds to those the database function returns for the current user.
                    ' Single quotes in the user ID are doubled so it stays one SQL string literal.
                    ModClientUtility.QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, " qFundCode IN (SELECT qFundCode " &
                                                                               " FROM dbo.fn_GetFundListByUser('" & Replace(SecurityManager.CurrentUser.U_ID, "'", "''") & "') AS Fund)", Nothing, Nothing, Nothing, 0, 0)
                Case "CMBSTOCKCODE"
                    ' Only active securities of product type BND are offered as stock codes.
                    ModClientUtility.QuickCMBLoad("STOCKSDF", v_ObjCmb, v_sKey, "Inactive = 0 And qProductType = 'BND'", Nothing, Nothing, Nothing, 0, 0)
                Case "CMBBENCHMARKCODE"
                    ModClientUtility.QuickCMBLoad("BENCHMARKSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBANALYTICID"
                    ModClientUtility.QuickCMBLoad("ANALYTICDATASDF", v_ObjCmb, v_sKey, "AnalyticType = 'BA'", Nothing, Nothing, Nothing, 0, 0)
            End Select

        Catch ex As Exception
            ' Every handler in this file hands exceptions to the PresentationPolicy and rethrows
            ' only when the policy says so. Otherwise the error is absorbed and the handler simply
            ' returns.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' A close-kind button reloads the full list with no key and opens the popup. An up-kind button
    ''' on the analytic ID combo opens the new-record wizard for analytic data instead.
    ''' </summary>
    Private Sub cmbControl_ButtonPressed(ByVal sender As Object, ByVal e As ButtonPressedEventArgs)
        Try
            If e.Button.Kind = ButtonPredefines.Close Then
                LoadCMB(sender)
                sender.ShowPopup()
            ElseIf e.Button.Kind = ButtonPredefines.Up Then
                Select Case UCase(sender.name)
                    Case "CMBANALYTICID"
                        AutoWizard.ShowNewRecord("IaaAAAAnalyticDataSdf")
                End Select
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' When typed text is not in the list, the combo is reloaded using that text as the key and the
    ''' popup is reopened so matching entries show. Nothing happens when there is no text.
    ''' </summary>
    Private Sub cmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As ProcessNewValueEventArgs)
        Try
            If sender.text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

#Region " Button "

    ''' <summary>
    ''' Reloads the whole bond analytics data set. Any uncommitted grid state is replaced by
    ''' whatever LoadBAData fetches.
    ''' </summary>
    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        Try
            LoadBAData()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

#Region " Grid "

    ''' <summary>
    ''' DTBA is addressed by the focused row's data-source index, so every write below lands on the
    ''' row the user is editing, whatever the grid's sort order.
    ''' </summary>
    Private Sub gvBondSim_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles gvBondSim.CellValueChanged
        Try
            Dim index As Integer = gvBondSim.GetFocusedDataSourceRowIndex

            ' recalculate Price Change in Many Format ( Unit Value based on Price Curr and Yield Change)
            If e.Column.FieldName = "T1" Then
                ' A T1 edit first derives the unit value change from T1. Because T1 is also in the
                ' trigger list below, the service call that follows already sees the new unit
                ' change.
                DTBA(index).Item("T1UFVChg") = RecalcUnit(DTBA(index), "T1")
            End If

            ' Any change to the security or its pricing inputs re-fetches the bond's full
            ' analytics and overwrites the focused row with them.
            If e.Column.FieldName = "qStockCode" Or
               e.Column.FieldName = "PurchaseYTM" Or
               e.Column.FieldName = "PriceCurr" Or
               e.Column.FieldName = "T1UFVChg" Or
               e.Column.FieldName = "T1" Then

                With gvBondSim
                    ' These values are read after the T1 recalculation above, so dT1UFVChg
                    ' reflects a just-edited T1.
                    Dim sBondCode As String = .GetFocusedRowCellValue(gccStockCode)
                    Dim dT1UFVChg As Double = .GetFocusedRowCellValue(gccT1UFVChg)
                    Dim dPurchaseYTM As Double = .GetFocusedRowCellValue(gccPurchaseYTM)
                    Dim dPriceCurr As Double = .GetFocusedRowCellValue(gccPriceCurr)

                    If sBondCode <> "" Then
                        ' The service is given the fund, the date range from the two pickers, the
                        ' benchmark and the row's current unit change, price and purchase yield.
                        ' Only the first returned row is used.
                        Dim dtb As dsProRskPa.spBondAnalyticsSingleBondDataTable = FendarenServices.RadarDerivativeService.GetBondAnalyticsSingleBond(sFundCode, sBondCode, CDate(dtpStartDate.EditValue), CDate(dtpEndDate.EditValue), cmbBenchmarkCode.EditValue, dT1UFVChg, dPriceCurr, dPurchaseYTM)

                        ' With no rows returned, the focused row keeps its old analytics, but the
                        ' commit and recalculation at the end still run.
                        If dtb.Rows.Count > 0 Then
                            DTBA(index).StockName = dtb(0).StockName
                            DTBA(index).StockDesc = dtb(0).StockDesc
                            DTBA(index).qAssetClass = dtb(0).qAssetClass                                 'Asset Class
                            DTBA(index).StockCurrency = dtb(0).StockCurrency
                            DTBA(index).KLSESectorName = dtb(0).KLSESectorName

                            DTBA(index).CountryName = dtb(0).CountryName                                'Country 
                            DTBA(index).IssuerGrpName = dtb(0).IssuerGrpName                            'Issuer group name
                            DTBA(index).IssuerName = dtb(0).IssuerName                                  'Issuer name 
                            DTBA(index).Rating = dtb(0).Rating                                          'Rating   
                            DTBA(index).RatingAgency = dtb(0).RatingAgency                              'Rating agency
                            DTBA(index).qProductType = dtb(0).qProductType

                            DTBA(index).ExchgRate = dtb(0).ExchgRate
                            DTBA(index).MarketValueFC = dtb(0).MarketValueFC
                            DTBA(index).AccruedInterest = dtb(0).AccruedInterest
                            DTBA(index).CleanMVFC = dtb(0).CleanMVFC
                            DTBA(index).NAV = dtb(0).NAV
                            DTBA(index).PurchaseYTM = dtb(0).PurchaseYTM
                            ' ValueYTM is reset to the returned purchase yield, so a later
                            ' yield-spread edit reprices from this base.
                            DTBA(index).ValueYTM = dtb(0).PurchaseYTM
                            DTBA(index).MaturityDate = dtb(0).MaturityDate
                            DTBA(index).Coupon = dtb(0).Coupon
                            DTBA(index).ExcelBasis = dtb(0).ExcelBasis
                            DTBA(index).Frequency = dtb(0).Frequency
                            DTBA(index).LCD = dtb(0).LCD                                                'LCD
                            DTBA(index).NCD = dtb(0).NCD                                                'NCD
                            DTBA(index).Tenor = dtb(0).Tenor
                            DTBA(index).MDuration = dtb(0).MDuration
                            DTBA(index).PVBP = dtb(0).PVBP
                            DTBA(index).Convexity = dtb(0).Convexity
                            DTBA(index).YieldSpread = dtb(0).YieldSpread
                            DTBA(index).YieldSpreadM3 = dtb(0).YieldSpreadM3
                            DTBA(index).YieldSpreadM6 = dtb(0).YieldSpreadM6
                            DTBA(index).YieldSpreadM9 = dtb(0).YieldSpreadM9
                            DTBA(index).YieldSpreadM12 = dtb(0).YieldSpreadM12
                            DTBA(index).YieldSpreadM24 = dtb(0).YieldSpreadM24
                            DTBA(index).YieldSpreadM36 = dtb(0).YieldSpreadM36
                            DTBA(index).ProjPrice = dtb(0).ProjPrice                                    'Projected price
                            DTBA(index).ProjPriceM3 = dtb(0).ProjPriceM3
                            DTBA(index).ProjPriceM6 = dtb(0).ProjPriceM6
                            DTBA(index).ProjPriceM9 = dtb(0).ProjPriceM9
                            DTBA(index).ProjPriceM12 = dtb(0).ProjPriceM12
                            DTBA(index).ProjPriceM24 = dtb(0).ProjPriceM24
                            DTBA(index).ProjPriceM36 = dtb(0).ProjPriceM36
                            DTBA(index).MTenorM3 = dtb(0).MTenorM3
                            DTBA(index).MTenorM6 = dtb(0).MTenorM6
                            DTBA(index).MTenorM9 = dtb(0).MTenorM9
                            DTBA(index).MTenorM12 = dtb(0).MTenorM12
                            DTBA(index).MTenorM24 = dtb(0).MTenorM24
                            DTBA(index).MTenorM36 = dtb(0).MTenorM36
                            DTBA(index).PriceCurr = dtb(0).PriceCurr

                            DTBA(index).ExchgRate = dtb(0).ExchgRate
                            DTBA(index).qRank = dtb(0).qRank

                            RecalcTPerc(DTBA(index), "T1")

                        End If
                    End If
                End With
            End If

            'Projected Price change 
            If e.Column.FieldName = "T1UFVChg" Then
                ' A direct edit of the unit value change runs the service fetch above first, then
                ' derives the T1 percentage from the refreshed row.
                DTBA(index).Item("T1") = RecalcTPerc(DTBA(index), "T1")
            End If

            If e.Column.FieldName = "YieldSpread" Then
                ' A zero spread means no repricing, so the projected price equals the current
                ' price. Otherwise the bond is priced at ValueYTM plus the spread, for example
                ' 0.04 + 0.005 gives a 0.045 yield, using dtLstBizDate for both dates passed.
                If DTBA(index).YieldSpread = 0 Then
                    DTBA(index).ProjPrice = DTBA(index).PriceCurr
                Else
                    DTBA(index).Item("ProjPrice") = FendarenServices.RadarBondService.GetBondPrice(dtLstBizDate,
                                                                     DTBA(index).MaturityDate,
                                                                     DTBA(index).Frequency,
                                                                     DTBA(index).ExcelBasis,
                                                                     DTBA(index).Coupon,
                                                                     DTBA(index).ValueYTM + DTBA(index).YieldSpread,
                                                                     False,
                                                                     dtLstBizDate
                                                                    )

                End If
            End If
            ' Marks all DTBA edits as committed, so the rows no longer report themselves as
            ' modified. The weighted averages and the other FA grids are then rebuilt from the
            ' updated table.
            DTBA.AcceptChanges()
            GetWAvgBAMeasure()

            LoadOthFAData()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub gvBondSim_ShowingEditor(sender As Object, e As CancelEventArgs) Handles gvBondSim.ShowingEditor
        Try
            Dim gvAny As GridView = sender
            ' Stock code, current price and purchase YTM are editable only on rows whose flag cell
            ' is non-zero. For example, a flag of 0 cancels all three editors. The stock code list
            ' is reloaded before every other editor opens.
            If gvAny.FocusedColumn.FieldName = "qStockCode" And gvAny.GetRowCellValue(gvAny.FocusedRowHandle, gccFlag) = 0 Then
                e.Cancel = True
            Else
                LoadCMB(cmbStockCode)
            End If

            If gvAny.FocusedColumn.FieldName = "PriceCurr" And gvAny.GetRowCellValue(gvAny.FocusedRowHandle, gccFlag) = 0 Then
                e.Cancel = True
            End If
            If gvAny.FocusedColumn.FieldName = "PurchaseYTM" And gvAny.GetRowCellValue(gvAny.FocusedRowHandle, gccFlag) = 0 Then
                e.Cancel = True
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub gvBondSim_KeyUp(sender As Object, e As KeyEventArgs) Handles gvBondSim.KeyUp
        Try
            'Quick Add Row for Grid View
            If e.KeyCode = Keys.Insert Then ' VKEY_INSERT
                With gvBondSim
                    ' The last row's position is used as the row handle to read its stock code.
                    Dim lngRowIndex As Integer = .RowCount - 1
                    Dim strStockCode As String
                    If .RowCount = 0 Then
                        AddNewDataRow()
                        e.Handled = True
                    Else
                        strStockCode = .GetRowCellValue(lngRowIndex, gccStockCode)
                        If .GetRowCellValue(lngRowIndex, gccStockCode) <> "" Then
                            AddNewDataRow()
                            e.Handled = True
                        End If
                    End If
                End With
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Shared by both FA grids. A left click on a data row focuses it and filters the data through
    ''' FilterData. Clicks on group rows or outside rows are ignored.
    ''' </summary>
    Private Sub gv_MouseDown(sender As Object, e As MouseEventArgs) Handles gvFA1.MouseDown, gvFA2.MouseDown
        Try
            If e.Button = MouseButtons.Left Then
                Dim view As GridView = CType(sender, GridView)
                Dim info As GridHitInfo = view.CalcHitInfo(New Point(e.X, e.Y))
                If CDbl(CStr(e.Button) & CStr(MouseButtons.Left)) <> 0 And
                   info.InRow And Not view.IsGroupRow(info.RowHandle) Then
                    view.FocusedRowHandle = info.RowHandle
                    FilterData(sender)
                End If
            End If

            ' The rank flyout is offered only when the grid's first column setting, arFACol(0) for
            ' gvFA1 and arFACol(1) for gvFA2, is qRank. The flyout is attached to the matching
            ' grid control, hidden and cleared first, so stale text never shows.
            If e.Button = MouseButtons.Right AndAlso
              CStr(IIf(sender.name = "gvFA1", arFACol(0), arFACol(1))) = "qRank" Then
                fpRankDesc.OwnerControl = IIf(sender.name = "gvFA1", gcFA1, gcFA2)
                fpRankDesc.HidePopup(True)
                lblRankDesc.Text = ""
                Dim view As GridView = CType(sender, GridView)
                Dim info As GridHitInfo = view.CalcHitInfo(New Point(e.X, e.Y))

                ' If mouse is clicked in a row but is not selected then select appropriately
                If CDbl(CStr(e.Button) & CStr(MouseButtons.Right)) <> 0 And
                   info.InRow And Not view.IsGroupRow(info.RowHandle) Then
                    view.FocusedRowHandle = info.RowHandle
                End If

                ' The rank comes from the focused row's items column. A click outside a data row,
                ' or on a group row, yields an empty string and no popup.
                Dim sRankValue As String = If(info.InRow And Not view.IsGroupRow(info.RowHandle), view.GetFocusedRowCellValue(IIf(sender.name = "gvFA1", gccFA1Items, gccFA2Items)), "")

                If sRankValue <> "" Then
                    ' The rank text is implicitly converted to Double. Non-numeric text throws and
                    ' falls to the policy handler without showing the flyout.
                    Dim dRank As Double = sRankValue
                    lblRankDesc.Text = GetRankDetails(dRank)
                    ' The flyout opens at the click point, in the grid's own coordinates.
                    fpRankDesc.Options.Location = New System.Drawing.Point(e.X, e.Y)
                    fpRankDesc.ShowPopup(True)
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

#Region " Navigation "

    ''' <summary>
    ''' Clicking the bond order list element opens a new instruction list form limited to BND
    ''' products. Each click creates another form.
    ''' </summary>
    Private Sub nbListOrder_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs)
        Try
            Select Case UCase(sender.name)
                Case "NBLISTBNDORDER"
                    Dim frm As FormInstructionList = New FormInstructionList
                    frm.setProductType("BND")
                    frm.Show()
            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region


    ''' <summary>
    ''' A right click on the bond grid focuses the clicked row and shows a flyout with that
    ''' security's static details.
    ''' </summary>
    Private Sub gvBondSim_MouseDown(sender As Object, e As MouseEventArgs) Handles gvBondSim.MouseDown
        Try
            If e.Button = MouseButtons.Right Then
                ' User right clicks mouse
                fpStockInfo.OwnerControl = gcBondSim
                fpStockInfo.HidePopup(True)
                Dim view As GridView = CType(sender, GridView)
                Dim info As GridHitInfo = view.CalcHitInfo(New Point(e.X, e.Y))

                ' If mouse is clicked in a row but is not selected then select appropriately
                If CDbl(CStr(e.Button) & CStr(MouseButtons.Right)) <> 0 And
                           info.InRow And Not view.IsGroupRow(info.RowHandle) Then
                    view.FocusedRowHandle = info.RowHandle
                End If

                Dim sStockCode As String = If(info.InRow And Not view.IsGroupRow(info.RowHandle), gvBondSim.GetFocusedRowCellValue(gccStockCode), "")
                ' The master ID is read from the focused row even when the click was outside a
                ' row. It is used only when a stock code was found.
                Dim sMasterID As String = gvBondSim.GetFocusedRowCellValue(gccMasterID)

                If sStockCode <> "" Then
                    ' The DTBA row is found by master ID and stock code, with quotes doubled for
                    ' the filter expression, and the first match is taken. If nothing matches,
                    ' indexing throws and the policy handler takes over.
                    Dim rowData As dsProRskPa.spBondAnalyticsRow = DTBA.Select("qMasterID = '" & Replace(sMasterID, "'", "''") & "' AND qStockCode = '" & Replace(sStockCode, "'", "''") & "'")(0)
                    lblSecStockCodeDesc.Text = sStockCode
                    lblSecStockNameDesc.Text = rowData.StockName
                    lblSecStockDescDesc.Text = rowData.StockDesc
                    lblSecStockCurrencyDesc.Text = rowData.StockCurrency
                    lblSecAssetClassDesc.Text = rowData.qAssetClass
                    lblSecKLSESectorDesc.Text = rowData.KLSESectorName

                    ' Coupon is held as a fraction and shown as a two-decimal percentage. For
                    ' example, 0.0425 is shown as "4.25 %".
                    lblSecCouponDesc.Text = FormatNumber(rowData.Coupon * 100, 2) & " %"
                    lblSecBasisDesc.Text = rowData.ExcelBasis
                    lblSecFreqDesc.Text = rowData.Frequency
                    lblSecMatDateDesc.Text = FormatDateTime(rowData.MaturityDate, DateFormat.ShortDate)        'Maturity Date
                    lblSecLCDDesc.Text = FormatDateTime(rowData.LCD, DateFormat.ShortDate)        'LCD
                    lblSecNCDDesc.Text = FormatDateTime(rowData.NCD, DateFormat.ShortDate)        'NCD

                    fpStockInfo.Options.Location = New System.Drawing.Point(e.X, e.Y)
                    fpStockInfo.ShowPopup(True)

                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
