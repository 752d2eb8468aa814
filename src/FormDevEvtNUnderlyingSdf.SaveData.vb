' Gathers a structured derivative's edits from the form and sends them to the SDF derivative
' service in one save. Header fields go into the first row of DTDev. Each underlying tab after the
' first is walked by control name to fill one underlying row, and its observation grid fills event
' rows. The coupon grid fills coupon rows, and underlyings no longer chosen on any tab are marked
' deleted. The form-level fields sEvtID, m_sStockCode and the DT tables are shared with the rest
' of the form, and the save ends by clearing the stock code and calling Initialise.
Imports FendarenEntities.CommonEnums
Imports FendarenLinq
Imports OfficeOpenXml
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Spreadsheet
Imports FendarenCommonLib
Imports FendarenEntities
Imports System.Linq

Partial Public Class FormDevEvtNUnderlyingSdf
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Runs validation, then builds the four tables in order: header, underlyings with their
    ''' events, coupons. It calls the four service updates only after every table is built, so an
    ''' exception thrown while reading controls stops the save before any service update.
    ''' </summary>
    Private Sub SaveData()
        Try
            Dim bHasCouponRate As Boolean = HasNonZeroCouponRate()
            ' A failed date check returns before an event ID is drawn or any table is touched.
            If Not ValidateScheduleDatesBeforeSave(bHasCouponRate) Then Exit Sub
            ' A new run number with prefix "DVT" is drawn only when no event ID exists yet. Every
            ' event row built below shares this single ID.
            If sEvtID = "" Then
                sEvtID = FendarenServiceRef.FendarenServices.UtilityService.GetFendarenRunNo("DVT")
            End If
            Dim arrUL As ArrayList
            arrUL = New ArrayList
            ' The event and coupon tables start empty on every save, so they hold only rows
            ' rebuilt from the grids below.
            DTEvt = New FendarenServiceRef.RS_SDFDer.dsSDFDer.aaDerEventMngtSdfDataTable
            DTUL = New FendarenServiceRef.RS_SDFDer.dsSDFDer.aaDerUnderlyingSdfDataTable
            DTCpn = New FendarenServiceRef.RS_SDFDer.dsSDFDer.aaDerCouponEventMngtSdfDataTable
            DTDev(0).GuaranteedEndDate = dtpGuaranteedDate.EditValue
            DTDev(0).MaturityDate = dtpMaturityDate.EditValue
            DTDev(0).IssueDate = dtpIssueDate.EditValue
            DTDev(0).fPriceMultiple = txtMultiplier.EditValue
            DTDev(0).fIntRate = txtCouponRate.EditValue
            DTDev(0).iTotalObsPeriod = txtNoObsPeriod.EditValue
            DTDev(0).DerDescription = meDerDescription.Text
            DTDev(0).iFrecuency = txtDerSPFrequency.Text
            ' Stores the position of the selected basis in the combo, not its text.
            DTDev(0).Basis = cmbDerSPExcelBasis.SelectedIndex
            ' Loads the stored underlyings for this stock code so existing rows are edited in
            ' place and new ones appended.
            DTUL = FendarenServiceRef.FendarenServices.SDFDerService.GetDerUnderlyingByStockCode(m_sStockCode)
 
            ' Tab 0 is skipped. Tab i must hold a lookup named "CMBULCODE" followed by i, whose
            ' value goes to arrUL at index i - 1; for example, tab 2 fills arrUL(1).
            For i As Integer = 1 To xtcUL.TabPages.Count - 1
                arrUL.Add(CType(CType(xtcUL.TabPages(i).Controls.Find("CMBULCODE" & i, True).FirstOrDefault, FendarenControls.FendarenLookUpEdit).EditValue, String))
                Dim dr As FendarenServiceRef.RS_SDFDer.dsSDFDer.aaDerUnderlyingSdfRow
                ' The key is the stock code plus the chosen underlying code. A match is updated in
                ' place, and otherwise a new row is created that is added to DTUL only after all
                ' its fields are filled.
                If Not DTUL.FindByqStockCodeqUnderlyingCode(m_sStockCode, arrUL.Item(i - 1)) Is Nothing Then
                    dr = DTUL.FindByqStockCodeqUnderlyingCode(m_sStockCode, arrUL.Item(i - 1))
                Else
                    dr = DTUL.NewaaDerUnderlyingSdfRow
                    dr.qStockCode = m_sStockCode
                End If
                For Each ctl As System.Windows.Forms.Control In xtcUL.TabPages(i).Controls
                    ' Dropping the last character removes the tab suffix, so "TXTKOPRICE2" and
                    ' "TXTKOPRICE3" both match "TXTKOPRICE".
                    Dim sSubName As String = UCase(Strings.Left(ctl.Name, Len(ctl.Name) - 1))
                    Select Case sSubName
                        Case "GCULDETAILS"
                            ' Children are typed as Object, so .Text, .EditValue, .SelectedIndex
                            ' and .Checked below are resolved by late binding at run time.
                            For Each ch As Object In ctl.Controls
                                If TypeOf ch Is FendarenControls.FendarenLookUpEdit Then
                                    With CType(ch, FendarenControls.FendarenLookUpEdit)
                                        Select Case UCase(Strings.Left(.Name, Len(.Name) - 1))
                                            Case "CMBULCODE"
                                                dr.qUnderlyingCode = .EditValue
                                            Case "CMBULCURRENCY"
                                                dr.UnderlyingCurrency = .EditValue
                                            Case "CMBKIOBSERVATION"
                                                dr.KIObservation = .EditValue
                                            Case "CMBKOOBSERVATION"
                                                dr.KOObservation = .EditValue
                                        End Select
                                    End With
                                Else
                                    Select Case UCase(Strings.Left(ch.Name, Len(ch.Name) - 1))
                                        Case "MEULNAME"
                                            dr.UnderlyingName = ch.Text
                                        Case "TXTULOTHCODE"
                                            dr.UnderlyingOthCode = ch.Text
                                        Case "TXTCONTRACTMULTIPLE"
                                            dr.iContractMultiple = ch.Text
                                        Case "TXTCONTRACTRNDDEC"
                                            dr.iContractRndDecimal = ch.Text
                                        Case "TXTGEARINGRATIO"
                                            dr.GearingRatio = ch.Text
                                        Case "TXTKOSETTLAG"
                                            dr.KOSettLag = ch.EditValue
                                        Case "TXTKOREBATEPERC"
                                            dr.KORebatePerc = ch.EditValue
                                        Case "TXTKOSTEPDOWNPERC"
                                            dr.KOStepDownPerc = ch.EditValue
                                        Case "TXTULSPOTPRICE"
                                            dr.SpotPrice = ch.EditValue
                                        Case "TXTSTRIKEPRICE"
                                            dr.FStrikePrice = ch.EditValue
                                        Case "TXTSTRIKEPERC"
                                            dr.FStrikePricePerc = ch.EditValue
                                        Case "TXTKOPRICE"
                                            dr.FKOPrice = ch.EditValue
                                        Case "TXTKOPERC"
                                            dr.FKOPricePerc = ch.EditValue
                                        Case "TXTKIPRICE"
                                            dr.FKIPrice = ch.EditValue
                                        Case "TXTKIPERC"
                                            dr.FKIPricePerc = ch.EditValue
                                        Case "TXTCALLSTRIKEPRICE"
                                            dr.FCallStrikePrice = ch.EditValue
                                        Case "TXTCALLSTRIKEPRICEPERC"
                                            dr.FCallStrikePricePerc = ch.EditValue
                                        ' Both option combos store the selected position, not the
                                        ' displayed text.
                                        Case "CMBCONTRACTROUNDOPT"
                                            dr.iContractRndOption = ch.SelectedIndex
                                        Case "CMBCALLABLEFLAG"
                                            dr.CallableFlag = ch.SelectedIndex
                                        ' The fixed-price check boxes sit one level deeper, inside
                                        ' a group control within the details panel.
                                        Case "GROUPCONTROL"
                                            For Each nextone As Object In ch.Controls
                                                Select Case UCase(Strings.Left(nextone.Name, Len(nextone.Name) - 1))
                                                    Case "CHKFIXSTRIKEPRICE"
                                                        dr.FixedStrikePrice = nextone.Checked
                                                    Case "CHKFIXCALLSTRIKEPRICE"
                                                        dr.FixedCallStrikePrice = nextone.Checked
                                                    Case "CHKFIXKOPRICE"
                                                        dr.FixedKOPrice = nextone.Checked
                                                    Case "CHKFIXKIPRICE"
                                                        dr.FixedKIPrice = nextone.Checked
                                                End Select
                                            Next
                                    End Select
                                End If
                            Next
                        Case "GCOBSERVATIONPERIOD"
                            For Each ch As Object In ctl.Controls
                                Select Case UCase(Strings.Left(ch.Name, Len(ch.Name) - 1))
                                    Case "GCDEVEVTMNGT"
                                        ' The grid rows are first copied into a plain DataTable
                                        ' whose columns are the grid's field names. The key and
                                        ' audit columns are added only when the grid lacks them,
                                        ' and each copied row is then mapped onto a typed event
                                        ' row.
                                        Dim gv As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(ch.MainView, DevExpress.XtraGrid.Views.Grid.GridView)

                                        Dim dt As New DataTable
                                        For Each col As DevExpress.XtraGrid.Columns.GridColumn In gv.Columns
                                            dt.Columns.Add(col.FieldName)
                                        Next

                                        If Not dt.Columns.Contains("qStockCode") Then dt.Columns.Add("qStockCode", GetType(String))
                                        If Not dt.Columns.Contains("qUnderlyingCode") Then dt.Columns.Add("qUnderlyingCode", GetType(String))
                                        If Not dt.Columns.Contains("qEventID") Then dt.Columns.Add("qEventID", GetType(String))
                                        If Not dt.Columns.Contains("KeyInBy") Then dt.Columns.Add("KeyInBy", GetType(String))
                                        If Not dt.Columns.Contains("KeyInDate") Then dt.Columns.Add("KeyInDate", GetType(Date))

                                        ' Enumerating the data source as DataRowView requires the
                                        ' grid to be bound to a DataView or DataTable.
                                        For Each dv As DataRowView In gv.DataSource
                                            Dim dr_New As DataRow = dt.NewRow()
                                            For Each col As DevExpress.XtraGrid.Columns.GridColumn In gv.Columns
                                                dr_New(col.FieldName) = dv(col.FieldName)
                                            Next
                                            dr_New("qStockCode") = m_sStockCode

                                            ' The underlying code is looked up again across the
                                            ' whole form by the same tab-suffixed name used for
                                            ' arrUL.
                                            Dim cmb As FendarenControls.FendarenLookUpEdit = DirectCast(Me.Controls.Find("CMBULCODE" & i, True).FirstOrDefault, FendarenControls.FendarenLookUpEdit)
                                            If Not cmb Is Nothing Then dr_New("qUnderlyingCode") = cmb.EditValue
                                            dr_New("qEventID") = sEvtID
                                            dr_New("KeyInBy") = FendarenServiceRef.SecurityManager.CurrentUser.U_ID
                                            dr_New("KeyInDate") = FendarenServiceRef.FendarenServices.UtilityService.g_dtSysNow

                                            dt.Rows.Add(dr_New)
                                        Next

                                        For Each dr_Row As DataRow In dt.Rows
                                            Dim dr_EvtMngt As FendarenServiceRef.RS_SDFDer.dsSDFDer.aaDerEventMngtSdfRow
                                            dr_EvtMngt = DTEvt.NewaaDerEventMngtSdfRow

                                            For Each col As DataColumn In dt.Columns
                                                Select Case col.ColumnName.ToUpper
                                                    Case "QSTOCKCODE"
                                                        dr_EvtMngt.qStockCode = dr_Row(col).ToString
                                                    Case "QUNDERLYINGCODE"
                                                        dr_EvtMngt.qUnderlyingCode = dr_Row(col).ToString
                                                    Case "QEVENTID"
                                                        dr_EvtMngt.qEventID = dr_Row(col).ToString
                                                    Case "KEYINBY"
                                                        ' Audit fields take the current user and server time
                                                        ' directly instead of the copied values.
                                                        dr_EvtMngt.KeyInBy = FendarenServiceRef.SecurityManager.CurrentUser.U_ID
                                                    Case "KEYINDATE"
                                                        dr_EvtMngt.KeyInDate = FendarenServiceRef.FendarenServices.UtilityService.g_dtSysNow
                                                    Case Else
                                                        ' Grid fields with no matching column in the event
                                                        ' table are dropped silently.
                                                        If DTEvt.Columns.Contains(col.ColumnName) Then dr_EvtMngt(col.ColumnName) = dr_Row(col)
                                                End Select
                                            Next
                                            ' A row is kept only when its end date differs from
                                            ' the default Date value, so blank grid lines never
                                            ' reach the event table.
                                            If dr_EvtMngt.EndDate <> #12:00:00 AM# Then DTEvt.Rows.Add(dr_EvtMngt)
                                        Next
                                End Select
                            Next
                    End Select
                Next
                dr.KeyInBy = FendarenServiceRef.SecurityManager.CurrentUser.U_ID
                dr.KeyInDate = FendarenServiceRef.FendarenServices.UtilityService.g_dtSysNow
                ' Repeats the key lookup so only rows that were new are appended; rows found
                ' earlier are already part of DTUL.
                If DTUL.FindByqStockCodeqUnderlyingCode(m_sStockCode, arrUL.Item(i - 1)) Is Nothing Then DTUL.AddaaDerUnderlyingSdfRow(dr)
            Next

            ' The coupon grid goes through the same two-step copy as the event grids, but the key
            ' and audit columns are added here without checking whether the grid already has them.
            Dim dtCpnData As New DataTable
            For Each col As DevExpress.XtraGrid.Columns.GridColumn In gvCpnEvtMngt.Columns
                dtCpnData.Columns.Add(col.FieldName)
            Next
            dtCpnData.Columns.Add("qStockCode", GetType(String))
            dtCpnData.Columns.Add("KeyInBy", GetType(String))
            dtCpnData.Columns.Add("KeyInDate", GetType(Date))

            For Each dv As DataRowView In gvCpnEvtMngt.DataSource
                Dim dr_NewCpn As DataRow = dtCpnData.NewRow()
                For Each col As DevExpress.XtraGrid.Columns.GridColumn In gvCpnEvtMngt.Columns
                    dr_NewCpn(col.FieldName) = dv(col.FieldName)
                Next
                dr_NewCpn("qStockCode") = m_sStockCode
                dr_NewCpn("KeyInBy") = FendarenServiceRef.SecurityManager.CurrentUser.U_ID
                dr_NewCpn("KeyInDate") = FendarenServiceRef.FendarenServices.UtilityService.g_dtSysNow
                dtCpnData.Rows.Add(dr_NewCpn)
            Next

            For Each dr As DataRow In dtCpnData.Rows
                Dim dr_CpnMngt As FendarenServiceRef.RS_SDFDer.dsSDFDer.aaDerCouponEventMngtSdfRow
                dr_CpnMngt = DTCpn.NewaaDerCouponEventMngtSdfRow

                For Each col As DataColumn In dtCpnData.Columns
                    Select Case col.ColumnName.ToUpper
                        Case "QSTOCKCODE"
                            dr_CpnMngt.qStockCode = dr(col).ToString
                        Case "COUPONRATE"
                            ' With the fixed-rate box checked, every coupon row takes the header
                            ' coupon rate; for example, a header rate of 5 overrides grid rates of
                            ' 4 and 6. Otherwise each row keeps its own grid value.
                            dr_CpnMngt.CouponRate = IIf(chkFixCouponRate1.Checked, txtCouponRate.EditValue, dr(col))
                        Case "KEYINBY"
                            dr_CpnMngt.KeyInBy = FendarenServiceRef.SecurityManager.CurrentUser.U_ID
                        Case "KEYINDATE"
                            dr_CpnMngt.KeyInDate = FendarenServiceRef.FendarenServices.UtilityService.g_dtSysNow
                        Case Else
                            If DTCpn.Columns.Contains(col.ColumnName) Then dr_CpnMngt(col.ColumnName) = dr(col)
                    End Select
                Next
                ' Coupon rows without a start date, which keep the default Date value, are left
                ' out.
                If dr_CpnMngt.StartDate <> #12:00:00 AM# Then DTCpn.Rows.Add(dr_CpnMngt)
            Next
            ' Underlyings loaded from the service that no tab selects any more are marked Deleted.
            ' Such rows stay in the table until changes are accepted, so the index loop stays
            ' valid and the update call can see them.
            For i As Integer = 0 To DTUL.Rows.Count - 1
                If Not arrUL.Contains(DTUL(i).qUnderlyingCode) Then DTUL(i).Delete()
            Next

            ' The header is saved first, then underlyings, then event and coupon schedules for the
            ' same stock code.
            FendarenServiceRef.FendarenServices.SDFDerService.AddDerSecurity(DTDev)
            FendarenServiceRef.FendarenServices.SDFDerService.UpdateDerUnderlyingSdf(DTUL)
            FendarenServiceRef.FendarenServices.SDFDerService.UpdateDerEventMngtSdf(m_sStockCode, DTEvt)
            FendarenServiceRef.FendarenServices.SDFDerService.UpdateDerCpnEventMngtSdf(m_sStockCode, DTCpn)

            MessageBox.Show("Done", "Save Derivative Event", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Clearing the stock code before Initialise leaves the form with no derivative
            ' selected after a successful save.
            m_sStockCode = ""

            Initialise()

        Catch ex As Exception
            ' The exception-handling policy decides what happens to the error, and it is rethrown
            ' only when the policy asks for that.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


End Class
