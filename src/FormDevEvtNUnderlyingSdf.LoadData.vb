' Fills the derivative security form for the stock code in m_sStockCode. Header fields come from
' the derivative and security tables, the coupon event grid from the coupon table, and one tab per
' underlying from the underlying table. Each underlying's tab gets its own event table, bound to
' that tab's observation-period grid. Controls on each tab are found by name with their last
' character removed. bLoad is True while controls are filled, and grid handlers are attached only
' after every tab is filled.
Imports FendarenServiceRef
Imports FendarenControls

Partial Class FormDevEvtNUnderlyingSdf
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Sets bLoad to True on entry and back to False on both the early exit and the normal end, so
    ''' it is False again before the method returns.
    ''' </summary>
    Private Sub LoadData()

        bLoad = True

        ' With an empty stock code nothing is read or filled; only bLoad is toggled.
        If m_sStockCode <> "" Then

            DTDev = New RS_SDFDer.dsSDFDer.aaDerSecurityPdfDataTable
            DTDev = FendarenServices.SDFDerService.GetDerSecurityByStockCode(m_sStockCode)

            ' A stock code with no derivative row shows an error and leaves the form unfilled,
            ' with bLoad already reset.
            If DTDev.Rows.Count = 0 Then

                MessageBox.Show("No Derivative Security found For Stock Code " & m_sStockCode, "Derivative Security", MessageBoxButtons.OK, MessageBoxIcon.Error)
                bLoad = False

                Exit Sub

            End If

            ' Load Security
            Dim DTSec As New RS_SDFTran.dsSDFTran.aaAAASecuritySdfDataTable
            DTSec = FendarenServices.SDFTranService.GetSecurityByStockCode(m_sStockCode)
            txtCouponRate.EditValue = DTDev(0).fIntRate
            ' The stored Basis value is used directly as the combo's item position, so it must lie
            ' within the combo's item range.
            cmbDerSPExcelBasis.SelectedIndex = DTDev(0).Basis
            txtDerSPFrequency.EditValue = (DTDev(0).iFrecuency)
            meStockName.Text = DTSec(0).StockName
            txtCurrency.EditValue = DTSec(0).StockCurrency
            meDerDescription.Text = DTDev(0).DerDescription
            dtpIssueDate.EditValue = DTDev(0).IssueDate
            dtpMaturityDate.EditValue = DTDev(0).MaturityDate
            dtpGuaranteedDate.EditValue = DTDev(0).GuaranteedEndDate
            txtDerType.Text = FendarenServices.UtilityService.GetDesc("DerTypeDesc", "aaDerTypeSdf", "qDerType", DTDev(0).qDerType, "")
            txtMultiplier.EditValue = DTDev(0).fPriceMultiple
            txtCPCode.Text = DTDev(0).qCPCode
            txtNoObsPeriod.Text = CType(DTDev(0).iTotalObsPeriod, String)
            ' Calls the box's lost-focus handler directly, so the handling that runs when a user
            ' leaves the box also runs for the loaded count.
            txtNoObsPeriod_LostFocus(txtNoObsPeriod, New System.EventArgs)

            ' DTEvt is replaced for each underlying further down; after the loop it holds the last
            ' underlying's events.
            DTUL = New RS_SDFDer.dsSDFDer.aaDerUnderlyingSdfDataTable
            DTEvt = New RS_SDFDer.dsSDFDer.aaDerEventMngtSdfDataTable
            DTCpn = New RS_SDFDer.dsSDFDer.aaDerCouponEventMngtSdfDataTable

            DTCpn = FendarenServices.SDFDerService.GetDerCpnEvtMngtByStockCode(m_sStockCode)
            DTUL = FendarenServices.SDFDerService.GetDerUnderlyingByStockCode(m_sStockCode)

            sDerType = DTDev(0).qDerType
            ' Only types DAC and DDC show the trading-days column. Nothing here hides it for other
            ' types, so it keeps whatever visibility it already had.
            If sDerType = "DAC" Or sDerType = "DDC" Then
                gccTradingDays1.Visible = True
            End If

            If DTCpn.Rows.Count = 0 Then
                ' With no stored coupon events, the empty table is passed on to build the
                ' observation periods, and the coupon grid is not bound here.
                LoadCpnObservationPeriod(DTCpn)
            Else
                ' If the highest coupon rate differs from the lowest, the rates are not
                ' all equal, so the fixed-rate box is cleared. For example, 5, 5 and 6 clear
                ' the box, and so do 5, 4 and 6.
                ' This line never sets the box to checked.
                If DTCpn.Compute("Max(CouponRate)", "") <> DTCpn.Compute("Min(CouponRate)", "") Then
                    chkFixCouponRate1.Checked = False
                End If

                gcCpnEvtMngt.DataSource = DTCpn
                gvCpnEvtMngt.BestFitColumns()

            End If

            ' Tab creation and tab filling both depend on this row count.
            iNoUL = DTUL.Rows.Count

            ' One underlying tab already exists, so only extra tabs are made. For 3 underlyings,
            ' tabs 2 and 3 are duplicated; for 0 or 1, none are.
            For i As Integer = 2 To iNoUL

                DuplicateTabPage(i)

            Next

            ' Fill Underlying tabs
            For i As Integer = 1 To iNoUL

                ' A fresh table per underlying keeps each tab's grid bound to its own rows rather
                ' than a shared one.
                DTEvt = New RS_SDFDer.dsSDFDer.aaDerEventMngtSdfDataTable
                DTEvt = FendarenServices.SDFDerService.GetDerEvtMngtByStockCodeNUnderlying(m_sStockCode, DTUL(i - 1).qUnderlyingCode)

                Dim page As DevExpress.XtraTab.XtraTabPage = xtcUL.TabPages.Item(i)

                ' chkSameObvPeriod is set again on every pass, so after the loop it reflects only
                ' the last underlying.
                If DTEvt.Rows.Count = 0 Then
                    chkSameObvPeriod.Checked = True
                    LoadEvtObservationPeriod(DTEvt)
                Else
                    chkSameObvPeriod.Checked = False
                End If
                ' sEvtID takes the first event's ID, or "" when there are none. Each pass
                ' overwrites it, so the last underlying's value remains.
                sEvtID = IIf(DTEvt.Rows.Count > 0, DTEvt(0).qEventID, "")

                Dim ctrl As Control
                For Each ctrl In page.Controls
                    ' Controls on duplicated tabs carry a one-character suffix, so dropping the
                    ' last character gives one name for all tabs. For example,
                    ' gcObservationPeriod2 becomes GCOBSERVATIONPERIOD. A suffix longer than one
                    ' character would not match.
                    Select Case UCase(Strings.Left(ctrl.Name, Len(ctrl.Name) - 1))
                        Case "GCOBSERVATIONPERIOD"
                            ' item is typed Object, so DataSource, MainView and the other members
                            ' are resolved at run time. The calls fail only if a matching control
                            ' lacks them.
                            For Each item As Object In ctrl.Controls
                                Select Case UCase(Strings.Left(item.Name, Len(item.Name) - 1))
                                    Case "GCDEVEVTMNGT"
                                        item.DataSource = DTEvt
                                        item.RefreshDataSource()

                                        Dim gv = TryCast(item.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                                        If gv IsNot Nothing Then

                                            gv.BestFitColumns()

                                        End If
                                        ' The first table recorded for a grid is kept. If LoadData
                                        ' runs again on the same form, the map is not updated to
                                        ' the new table.
                                        If Not ctrlDTEvtMap.ContainsKey(item) Then
                                            ctrlDTEvtMap.Add(item, DTEvt)
                                        End If

                                    Case "GVDEVEVTMNGT"
                                        item.BestFitColumns()

                                End Select

                            Next
                    End Select
                Next

                ' This second pass fills the underlying details. It also binds the
                ' observation-period grid again, to the same DTEvt as the first pass.
                For Each ctrl In page.Controls
                    Select Case UCase(Strings.Left(ctrl.Name, Len(ctrl.Name) - 1))
                        Case "GCULDETAILS"
                            For Each item As Object In ctrl.Controls
                                ' Lookup edits take their values through SetMyValue. Every other
                                ' control is set through late-bound Text, SelectedIndex or
                                ' Checked.
                                If TypeOf item Is FendarenLookUpEdit Then
                                    Select Case UCase(Strings.Left(item.Name, Len(item.Name) - 1))
                                        Case "CMBULCODE"
                                            CType(item, FendarenLookUpEdit).SetMyValue(DTUL(i - 1).qUnderlyingCode)
                                        Case "CMBULCURRENCY"
                                            CType(item, FendarenLookUpEdit).SetMyValue(DTUL(i - 1).UnderlyingCurrency)
                                        Case "CMBKIOBSERVATION"
                                            CType(item, FendarenLookUpEdit).SetMyValue(DTUL(i - 1).KIObservation)
                                        Case "CMBKOOBSERVATION"
                                            CType(item, FendarenLookUpEdit).SetMyValue(DTUL(i - 1).KOObservation)
                                    End Select

                                Else

                                    Select Case UCase(Strings.Left(item.Name, Len(item.Name) - 1))
                                        Case "MEULNAME"
                                            item.Text = DTUL(i - 1).UnderlyingName
                                        Case "TXTULOTHCODE"
                                            item.Text = DTUL(i - 1).UnderlyingOthCode
                                        Case "TXTCONTRACTMULTIPLE"
                                            ' Numeric fields assigned to Text go through Visual
                                            ' Basic's implicit conversion to a string.
                                            item.Text = DTUL(i - 1).iContractMultiple
                                        Case "TXTCONTRACTRNDDEC"
                                            item.Text = DTUL(i - 1).iContractRndDecimal
                                        Case "TXTGEARINGRATIO"
                                            item.Text = DTUL(i - 1).GearingRatio

                                        Case "TXTKOSETTLAG"
                                            item.Text = DTUL(i - 1).KOSettLag
                                        Case "TXTKOREBATEPERC"
                                            item.Text = DTUL(i - 1).KORebatePerc
                                        Case "TXTKOSTEPDOWNPERC"
                                            item.Text = DTUL(i - 1).KOStepDownPerc

                                        Case "TXTULSPOTPRICE"
                                            item.Text = DTUL(i - 1).SpotPrice
                                        Case "TXTSTRIKEPRICE"
                                            item.Text = DTUL(i - 1).FStrikePrice
                                        Case "TXTSTRIKEPERC"
                                            item.Text = DTUL(i - 1).FStrikePricePerc
                                        Case "TXTKOPRICE"
                                            item.Text = DTUL(i - 1).FKOPrice
                                        Case "TXTKOPERC"
                                            item.Text = DTUL(i - 1).FKOPricePerc
                                        Case "TXTKIPRICE"
                                            item.Text = DTUL(i - 1).FKIPrice
                                        Case "TXTKIPERC"
                                            item.Text = DTUL(i - 1).FKIPricePerc

                                        Case "TXTCALLSTRIKEPRICE"
                                            item.Text = DTUL(i - 1).FCallStrikePrice
                                        Case "TXTCALLSTRIKEPRICEPERC"
                                            item.Text = DTUL(i - 1).FCallStrikePricePerc

                                        Case "CMBCONTRACTROUNDOPT"
                                            ' Stored option values are used as combo item
                                            ' positions, so they must fall within each combo's
                                            ' item range.
                                            item.SelectedIndex = DTUL(i - 1).iContractRndOption
                                        Case "CMBCALLABLEFLAG"
                                            item.SelectedIndex = DTUL(i - 1).CallableFlag

                                        ' The fixed-price check boxes are matched both inside a
                                        ' nested group control and directly in the details group.
                                        ' This way they are found wherever they sit on a tab.
                                        Case "GROUPCONTROL"
                                            For Each itm As Object In item.Controls

                                                Select Case UCase(Strings.Left(itm.Name, Len(itm.Name) - 1))

                                                    Case "CHKFIXSTRIKEPRICE"
                                                        itm.Checked = DTUL(i - 1).FixedStrikePrice
                                                    Case "CHKFIXCALLSTRIKEPRICE"
                                                        itm.Checked = DTUL(i - 1).FixedCallStrikePrice
                                                    Case "CHKFIXKOPRICE"
                                                        itm.Checked = DTUL(i - 1).FixedKOPrice
                                                    Case "CHKFIXKIPRICE"
                                                        itm.Checked = DTUL(i - 1).FixedKIPrice

                                                End Select

                                            Next

                                        Case "CHKFIXSTRIKEPRICE"
                                            item.Checked = DTUL(i - 1).FixedStrikePrice
                                        Case "CHKFIXCALLSTRIKEPRICE"
                                            item.Checked = DTUL(i - 1).FixedCallStrikePrice
                                        Case "CHKFIXKOPRICE"
                                            item.Checked = DTUL(i - 1).FixedKOPrice
                                        Case "CHKFIXKIPRICE"
                                            item.Checked = DTUL(i - 1).FixedKIPrice

                                    End Select


                                End If

                            Next

                        Case "GCOBSERVATIONPERIOD"
                            For Each item As Object In ctrl.Controls
                                Select Case UCase(Strings.Left(item.Name, Len(item.Name) - 1))
                                    Case "GCDEVEVTMNGT"
                                        item.DataSource = DTEvt
                                        item.RefreshDataSource()

                                        Dim gv = TryCast(item.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                                        If gv IsNot Nothing Then
                                            gv.BestFitColumns()
                                        End If

                                    Case "GVDEVEVTMNGT"
                                        item.BestFitColumns()

                                End Select

                            Next

                    End Select

                Next

            Next

            ' Runs after both loops, so with no underlyings no tab is filled, but iNoUL still
            ' reports one.
            If iNoUL = 0 Then
                iNoUL = 1
            End If


            ' Handlers are attached only after every grid has its data source, so binding and
            ' best-fitting above happen without them.
            AttachEventHandlersToAllGridViews()

        End If

        bLoad = False

    End Sub

End Class
