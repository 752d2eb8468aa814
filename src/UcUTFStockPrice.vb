' Lets a user key in, bulk-upload and look up daily unit prices for securities in a DevExpress
' grid, switching between an input mode and an enquiry mode with the RGMode radio group. In input
' mode, Search fills the grid with prices for a value date next to a previous working day. New
' seeds zero-priced rows for the securities of a fund house, and Save writes each grid row to the
' service layer, updating the price records stored for that code and date or inserting one.
' Enquiry mode shows stored price records over a date range, read-only. Upload reads a worksheet
' through Excel automation, validates every row before building a table, and hands the whole table
' to the service in one call; every mode switch calls Initialise, which resets filters and dates
' and empties the grid.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports System.ComponentModel
Imports System.IO.Path
Imports Microsoft.Office.Interop

Imports DevExpress.XtraEditors.TextEdit
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors

Imports FendarenServiceRef

Public Class UcUTFStockPrice
    ''' <summary>
    ''' Value date of the latest input-mode load, set by Initialise and LoadFundPrice and used for
    ''' the grid caption.
    ''' </summary>
    Dim dtValueDate As Date
    ''' <summary>
    ''' One working day before dtValueDate, computed in LoadFundPrice and passed with it to
    ''' GetStockPriceView.
    ''' </summary>
    Dim dtLastValueDate As Date
    ''' <summary>
    ''' Read once when the control is built. CustomGridColumn compares it only with the strings
    ''' "False" and "0", so any other value, Nothing included, keeps the extra price columns
    ''' visible.
    ''' </summary>
    Dim sShowExFields As String = FendarenServices.UtilityService.GetCompanySetting("ShowExtraFundPriceFields")

    ''' <summary>
    ''' Table behind the grid in input mode. btnNew and LoadFundPrice replace it with a new instance
    ''' rather than clearing it, so the grid is rebound each time.
    ''' </summary>
    Dim DTFundPrice As New RS_RadarUTF.DsProUTFFo.sp_UTFGetStockPriceDataTable
    Dim cmbStock As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Dim dtbobizdate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)

    ''' <summary>
    ''' Win32 call that writes the id of the process owning a window into lpdwProcessId; the upload
    ''' uses it to find the Excel process from its window handle.
    ''' </summary>
    Public Declare Function GetWindowThreadProcessId Lib "user32.dll" (ByVal hWnd As IntPtr, ByRef lpdwProcessId As Integer) As Integer

    Public Sub New()

        InitializeComponent()

        'CmbStockCode
        AddHandler cmbStockCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        ' The same three handlers serve all four lookup editors, and each works on whichever
        ' editor raised the event through sender.
        AddHandler cmbStockCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbStockCode.Spin, AddressOf CmbControl_Spin

        AddHandler cmbIStockCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbIStockCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbIStockCode.Spin, AddressOf CmbControl_Spin

        AddHandler cmbFundHouse.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbFundHouse.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbFundHouse.Spin, AddressOf CmbControl_Spin

        AddHandler cmbIFundHouse.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbIFundHouse.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbIFundHouse.Spin, AddressOf CmbControl_Spin

        ' Dates and filters are reset before the mode is chosen; index 0 starts the control in
        ' input mode.
        Initialise()
        RGMode.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Puts the control back to its starting state: business date in all three pickers (so the
    ''' enquiry range starts as a single day), every lookup on ALL, and an empty grid.
    ''' </summary>
    Private Sub Initialise()
        Try
            dtValueDate = FendarenServices.UtilityService.GetBoBizDate(0, 0)
            dtpValueDate.EditValue = dtValueDate
            dtpStartDate.EditValue = dtValueDate
            dtpEndDate.EditValue = dtValueDate

            cmbStockCode.SetMyValue("ALL")
            cmbIStockCode.SetMyValue("ALL")
            cmbFundHouse.SetMyValue("ALL")
            cmbIFundHouse.SetMyValue("ALL")

            ' Dropping the data source discards any unsaved edits in the grid.
            gcFundPrice.DataSource = Nothing
            gvFundPrice.BestFitColumns()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        ' Only the fund house text is required; a blank stock code is allowed and widened to %%
        ' below.
        If cmbIFundHouse.Text <> "" Then
            Dim sStockCodeI As String = cmbIStockCode.EditValue
            If sStockCodeI = "" OrElse sStockCodeI = "ALL" Then
                sStockCodeI = "%%"
            End If

            Dim sFundHouse As String = cmbIFundHouse.EditValue
            If sFundHouse = "ALL" Then
                sFundHouse = "%%"
            End If

            Dim DTUTFUnitInfo As New RS_RadarUTF.DsProUTFFo.aaUTFSecurityPdfDataTable
            DTUTFUnitInfo = FendarenServices.RadarUTFService.getUTFSecurityByStockCodeFundHouse(sStockCodeI, sFundHouse)
            ' A fresh table replaces whatever the grid held, unsaved edits included.
            DTFundPrice = New RS_RadarUTF.DsProUTFFo.sp_UTFGetStockPriceDataTable
            If DTUTFUnitInfo.Rows.Count > 0 Then

                For j As Integer = 0 To DTUTFUnitInfo.Rows.Count - 1
                    Dim DR As RS_RadarUTF.DsProUTFFo.sp_UTFGetStockPriceRow = DTFundPrice.Newsp_UTFGetStockPriceRow
                    ' The code shown in the row comes from the security's qUTFLink field.
                    DR.qStockCode = DTUTFUnitInfo(j).qUTFLink
                    ' Seeded rows take the date from the picker at the moment New is pressed, not
                    ' from the last loaded date.
                    DR.ValueDate = dtpValueDate.EditValue
                    ' All prices start at zero; for example, a fund house with three securities
                    ' gives three zero rows, and Save writes zeros for any row left untouched.
                    DR.BuyPrice = 0
                    DR.RedeemPrice = 0
                    DR.ValuePrice = 0
                    DR.ValuePrice12D = 0
                    DR.HWM = 0
                    DR.GrossPerfFeePrice = 0

                    DR.LastBuyPrice = 0
                    DR.LastRedeemPrice = 0
                    DR.LastValuePrice = 0
                    DR.LastValuePrice12D = 0
                    DR.LastHWM = 0
                    DR.LastGrossPerfFeePrice = 0

                    DTFundPrice.Addsp_UTFGetStockPriceRow(DR)
                Next

                gcFundPrice.DataSource = DTFundPrice
                gvFundPrice.BestFitColumns()
                ' Data-level locks are set after binding: the six current-day price columns stay
                ' writable while the six Last* columns are locked on seeded rows.
                DTFundPrice.Columns("ValueDate").ReadOnly = False
                DTFundPrice.Columns("BuyPrice").ReadOnly = False
                DTFundPrice.Columns("RedeemPrice").ReadOnly = False
                DTFundPrice.Columns("ValuePrice").ReadOnly = False
                DTFundPrice.Columns("ValuePrice12D").ReadOnly = False
                DTFundPrice.Columns("HWM").ReadOnly = False
                DTFundPrice.Columns("GrossPerfFeePrice").ReadOnly = False

                DTFundPrice.Columns("LastBuyPrice").ReadOnly = True
                DTFundPrice.Columns("LastRedeemPrice").ReadOnly = True
                DTFundPrice.Columns("LastValuePrice").ReadOnly = True
                DTFundPrice.Columns("LastValuePrice12D").ReadOnly = True
                DTFundPrice.Columns("LastHWM").ReadOnly = True
                DTFundPrice.Columns("LastGrossPerfFeePrice").ReadOnly = True
            Else
                MessageBox.Show("No Stock Code can be found.", "Alert", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        Else
            MessageBox.Show("Please select Fund House before add new row.", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub
    ''' <summary>
    ''' Loads the input grid for the picked value date and filters, replacing any rows shown before.
    ''' </summary>
    Private Sub LoadFundPrice()
        Try
            gcFundPrice.DataSource = Nothing
            DTFundPrice = New RS_RadarUTF.DsProUTFFo.sp_UTFGetStockPriceDataTable

            dtValueDate = dtpValueDate.DateTime
            ' GetWorkDay is asked for one working day back from the picked date; the result goes
            ' to the service together with the value date.
            dtLastValueDate = FendarenServices.UtilityService.GetWorkDay(dtpValueDate.DateTime, -1, "MY")

            Dim sStockCodeI As String
            ' This check reads Text, while btnNew reads EditValue; here both ALL and blank send
            ' %%, so the service never receives the literal ALL.
            If cmbIStockCode.Text = "ALL" OrElse cmbIStockCode.Text = "" Then
                sStockCodeI = "%%"
            Else
                sStockCodeI = cmbIStockCode.EditValue
            End If

            Dim sFundHouse As String
            If cmbIFundHouse.Text = "ALL" OrElse cmbIFundHouse.Text = "" Then
                sFundHouse = "%%"
            Else
                sFundHouse = cmbIFundHouse.EditValue
            End If

            DTFundPrice = FendarenServices.RadarUTFService.GetStockPriceView(dtValueDate, dtLastValueDate, sStockCodeI, sFundHouse)
            ' Data-level locks are lifted on all twelve price columns; which current-price columns
            ' the user may edit is governed by the grid column options set in CustomGridColumn.
            DTFundPrice.Columns("BuyPrice").ReadOnly = False
            DTFundPrice.Columns("RedeemPrice").ReadOnly = False
            DTFundPrice.Columns("ValuePrice").ReadOnly = False
            DTFundPrice.Columns("ValuePrice12D").ReadOnly = False
            DTFundPrice.Columns("HWM").ReadOnly = False
            DTFundPrice.Columns("GrossPerfFeePrice").ReadOnly = False

            DTFundPrice.Columns("LastBuyPrice").ReadOnly = False
            DTFundPrice.Columns("LastRedeemPrice").ReadOnly = False
            DTFundPrice.Columns("LastValuePrice").ReadOnly = False
            DTFundPrice.Columns("LastValuePrice12D").ReadOnly = False
            DTFundPrice.Columns("LastHWM").ReadOnly = False
            DTFundPrice.Columns("LastGrossPerfFeePrice").ReadOnly = False

            gcFundPrice.DataSource = DTFundPrice
            gvFundPrice.BestFitColumns()

            grpFundPrice.Text = "Stock Price as at " & Format(dtValueDate, "dd-MMM-yyyy")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Saves every grid row one by one and returns True once all rows are processed, or False when
    ''' there is nothing bound or a handled exception stops the loop.
    ''' </summary>
    Private Function SaveStockPrice() As Boolean
        Try
            Dim sStockCode As String
            ' This local hides the class field of the same name, so saving never changes the
            ' field.
            Dim dtValueDate As Date
            Dim dBuyPrice As Double
            Dim dRedeemPrice As Double
            Dim dValuePrice As Double
            Dim dValuePrice12D As Double
            Dim dHWM As Double
            Dim dGrossPerfFeePrice As Double
            Dim DTBOUnitPricesTrn As New RS_RadarUTF.DsProUTFFo.BoUTFUnitPricesTrnDataTable
            SaveStockPrice = False
            Dim dtTable As New DataTable
            ' With no data source the function returns False silently, so btnSave shows no message
            ' and does not reload.
            If IsNothing(gcFundPrice.DataSource) = False Then

                ' The grid source is used as a DataTable; in input mode it is DTFundPrice, and
                ' Save is disabled in enquiry mode.
                dtTable = gcFundPrice.DataSource

                ' Every row is sent whether it changed or not, with one lookup and one update call
                ' per row; 40 rows mean 80 service calls.
                For i As Integer = 0 To dtTable.Rows.Count - 1
                    ' Each cell is converted to String, Date or Double; a DBNull cell throws here
                    ' and lands in the exception handler.
                    sStockCode = dtTable.Rows(i)("qStockCode")
                    dtValueDate = dtTable.Rows(i)("ValueDate")
                    dBuyPrice = dtTable.Rows(i)("BuyPrice")
                    dRedeemPrice = dtTable.Rows(i)("RedeemPrice")
                    dValuePrice = dtTable.Rows(i)("ValuePrice")
                    dValuePrice12D = dtTable.Rows(i)("ValuePrice12D")
                    dHWM = dtTable.Rows(i)("HWM")
                    dGrossPerfFeePrice = dtTable.Rows(i)("GrossPerfFeePrice")

                    ' Looks up the stored records for this stock code and value date to choose
                    ' between update and insert.
                    DTBOUnitPricesTrn = FendarenServices.RadarUTFService.GetUnitPricesTrnbyStockValuedate(sStockCode, dtValueDate)
                    If DTBOUnitPricesTrn.Rows.Count > 0 Then

                        ' Every matching record is overwritten with the same grid values and
                        ' stamped with the current user and time.
                        For Each dr In DTBOUnitPricesTrn
                            dr.BuyPrice = dBuyPrice
                            dr.RedeemPrice = dRedeemPrice
                            dr.ValuePrice = dValuePrice
                            dr.ValuePrice12D = dValuePrice12D
                            dr.HWM = dHWM
                            dr.GrossPerfFeePrice = dGrossPerfFeePrice
                            dr.KeyInBy = SecurityManager.CurrentUser.U_ID
                            dr.KeyInDate = DateTime.Now
                        Next

                        FendarenServices.RadarUTFService.UpdateBoUTFUnitPrices(DTBOUnitPricesTrn)

                    Else
                        ' No stored record: a single new row is built in its own table and sent
                        ' through the same update call.
                        Dim DTTemp As New RS_RadarUTF.DsProUTFFo.BoUTFUnitPricesTrnDataTable
                        Dim DR As RS_RadarUTF.DsProUTFFo.BoUTFUnitPricesTrnRow = DTTemp.NewBoUTFUnitPricesTrnRow
                        DR.qStockCode = sStockCode
                        DR.ValueDate = dtValueDate
                        DR.BuyPrice = dBuyPrice
                        DR.RedeemPrice = dRedeemPrice
                        DR.ValuePrice = dValuePrice
                        DR.ValuePrice12D = dValuePrice12D
                        DR.HWM = dHWM
                        DR.GrossPerfFeePrice = dGrossPerfFeePrice
                        DR.KeyInBy = SecurityManager.CurrentUser.U_ID
                        DR.KeyInDate = DateTime.Now
                        DTTemp.Rows.Add(DR)

                        FendarenServices.RadarUTFService.UpdateBoUTFUnitPrices(DTTemp)
                    End If
                Next
                ' Reached only after every row; rows saved before an exception stay saved, but the
                ' result stays False and the grid is not reloaded.
                SaveStockPrice = True
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Function
    ''' <summary>
    ''' Fills the grid with stored price records for a date range and filters, and returns True when
    ''' the load finishes.
    ''' </summary>
    Private Function LoadEnquiryMode() As Boolean
        Try
            LoadEnquiryMode = False
            gcFundPrice.DataSource = Nothing

            Dim dtStartDate As Date
            Dim dtEndDate As Date
            Dim sStockCode As String
            Dim sFundHouse As String
            Dim DTTrnInfo As New RS_RadarUTF.DsProUTFFo.BoUTFUnitPricesTrnDataTable

            dtStartDate = dtpStartDate.EditValue
            dtEndDate = dtpEndDate.EditValue

            ' Only ALL is widened to %% here; a blank value is sent as it is.
            sStockCode = cmbStockCode.EditValue
            If sStockCode = "ALL" Then
                sStockCode = "%%"
            End If

            sFundHouse = cmbFundHouse.EditValue
            If sFundHouse = "ALL" Then
                sFundHouse = "%%"
            End If

            DTTrnInfo = FendarenServices.RadarUTFService.GetUnitPricesTrnbyStockValuedateRange(sStockCode, dtStartDate, dtEndDate, sFundHouse)

            ' The grid is bound straight to the stored records, and this mode leaves Save
            ' disabled.
            gcFundPrice.DataSource = DTTrnInfo
            gvFundPrice.BestFitColumns()

            grpFundPrice.Text = "Stock Price from " & Format(dtStartDate, "dd-MMM-yyyy") & " to " & Format(dtEndDate, "dd-MMM-yyyy")
            LoadEnquiryMode = True

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Function
    ''' <summary>
    ''' Lays out the grid for a mode: v_bVisible shows the previous-date columns, v_bEdit highlights
    ''' the current-price cells, and v_bReadOnly locks them.
    ''' </summary>
    Private Sub CustomGridColumn(v_bVisible As Boolean, v_bEdit As Boolean, v_bReadOnly As Boolean)
        Try
            ' The band holding the previous-date data is shown or hidden together with its date
            ' column.
            gccLastValueDate.Visible = v_bVisible
            gbLastValDateData.Visible = v_bVisible

            If v_bVisible Then
                ' With previous-date data shown, those columns sit between the value date and the
                ' current prices, so buy price moves to position 9.
                gccFundCode.VisibleIndex = 0
                gccValueDate.VisibleIndex = 1
                gccLastValueDate.VisibleIndex = 2
                gccLastBuyPrice.VisibleIndex = 3
                gccLastRedeemPrice.VisibleIndex = 4
                gccLastValPrice.VisibleIndex = 5
                gccLastValuePrice12D.VisibleIndex = 6
                gccLastHWM.VisibleIndex = 7
                gccLastGrossPerfFeePrice.VisibleIndex = 8
                gccBuyPrice.VisibleIndex = 9
                gccRedeemPrice.VisibleIndex = 10
                gccValuePrice.VisibleIndex = 11
                gccValuePrice12D.VisibleIndex = 12
                gccHWM.VisibleIndex = 13
                gccGrossPerfFeePrice.VisibleIndex = 14
            Else
                gccFundCode.VisibleIndex = 0
                gccValueDate.VisibleIndex = 1
                ' VisibleIndex -1 hides these columns, and the current prices close up to
                ' positions 2 to 7.
                gccLastValueDate.VisibleIndex = -1
                gccLastBuyPrice.VisibleIndex = -1
                gccLastRedeemPrice.VisibleIndex = -1
                gccLastValPrice.VisibleIndex = -1
                gccLastValuePrice12D.VisibleIndex = -1
                gccLastHWM.VisibleIndex = -1
                gccLastGrossPerfFeePrice.VisibleIndex = -1
                gccBuyPrice.VisibleIndex = 2
                gccRedeemPrice.VisibleIndex = 3
                gccValuePrice.VisibleIndex = 4
                gccValuePrice12D.VisibleIndex = 5
                gccHWM.VisibleIndex = 6
                gccGrossPerfFeePrice.VisibleIndex = 7
            End If

            ' Only the six current-price columns are locked or unlocked here.
            gccBuyPrice.OptionsColumn.ReadOnly = v_bReadOnly
            gccRedeemPrice.OptionsColumn.ReadOnly = v_bReadOnly
            gccValuePrice.OptionsColumn.ReadOnly = v_bReadOnly
            gccValuePrice12D.OptionsColumn.ReadOnly = v_bReadOnly
            gccHWM.OptionsColumn.ReadOnly = v_bReadOnly
            gccGrossPerfFeePrice.OptionsColumn.ReadOnly = v_bReadOnly

            ' Highlighted cells mark the columns the user is meant to type into.
            If v_bEdit Then
                gccBuyPrice.AppearanceCell.BackColor = Color.LightGoldenrodYellow
                gccRedeemPrice.AppearanceCell.BackColor = Color.LightGoldenrodYellow
                gccValuePrice.AppearanceCell.BackColor = Color.LightGoldenrodYellow
                gccValuePrice12D.AppearanceCell.BackColor = Color.LightGoldenrodYellow
                gccHWM.AppearanceCell.BackColor = Color.LightGoldenrodYellow
                gccGrossPerfFeePrice.AppearanceCell.BackColor = Color.LightGoldenrodYellow
            Else
                gccBuyPrice.AppearanceCell.BackColor = Color.Transparent
                gccRedeemPrice.AppearanceCell.BackColor = Color.Transparent
                gccValuePrice.AppearanceCell.BackColor = Color.Transparent
                gccValuePrice12D.AppearanceCell.BackColor = Color.Transparent
                gccHWM.AppearanceCell.BackColor = Color.Transparent
                gccGrossPerfFeePrice.AppearanceCell.BackColor = Color.Transparent
            End If

            ' This must stay after the VisibleIndex assignments, because giving a column a
            ' non-negative VisibleIndex shows it again, and the extra columns would reappear on
            ' every mode switch.
            If sShowExFields = "False" Or sShowExFields = "0" Then
                gccHWM.Visible = False
                gccGrossPerfFeePrice.Visible = False
                gccValuePrice12D.Visible = False
                gccLastHWM.Visible = False
                gccLastGrossPerfFeePrice.Visible = False
                gccLastValuePrice12D.Visible = False
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the item list of one lookup editor, passing v_sKey through to QuickCMBLoad.
    ''' </summary>
    Public Sub LoadCmb(v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional v_sKey As String = "")
        Try
            ' Dispatch is by control Name, so renaming an editor stops its list from loading;
            ' other names are ignored.
            Select Case v_ObjCmb.Name
                Case "cmbStockCode", "cmbIStockCode"
                    ' Both stock-code editors share one list source and both fund-house editors
                    ' share another.
                    QuickCMBLoad("UTFSECURITYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 1)
                Case "cmbFundHouse", "cmbIFundHouse"
                    QuickCMBLoad("CP_FUNDHOUSE", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 1)
            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Loading when clicking the combobox icon
    ''' </summary>
    ''' <param name="sender">Controls declared in handles</param>
    ''' <param name="e">Event argument declared by sender</param>
    ''' <remarks></remarks>
    Private Sub CmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Only the ellipsis button triggers a reload; other buttons keep their usual
            ' behaviour.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                ' The list is fetched again on every press, so it reflects current data before the
                ' popup opens.
                LoadCmb(sender)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Loading when new value is entered
    ''' </summary>
    ''' <param name="sender">Controls declared in handles</param>
    ''' <param name="e">Event argument declared by sender</param>
    ''' <remarks></remarks>
    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' The typed text is passed as the key for the reload, then the list is opened.
            If sender.Text IsNot Nothing Then
                LoadCmb(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Handle mouse wheel event to avoid scrolling on all comboboxes
    ''' </summary>
    ''' <param name="sender">Controls declared in handles</param>
    ''' <param name="e">Event argument declared by sender</param>
    ''' <remarks></remarks>
    Private Sub CmbControl_Spin(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.SpinEventArgs)
        Try
            e.Handled = True
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


    ''' <summary>
    ''' Runs the load that matches the selected mode.
    ''' </summary>
    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        Try

            Select Case RGMode.EditValue
                Case "I"
                    LoadFundPrice()
                Case "E"
                    LoadEnquiryMode()

            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Saves, confirms, then reloads from the service using the current filters and value date, so
    ''' the grid shows stored values.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            If SaveStockPrice Then
                MessageBox.Show("Saved!", "Save Stock Price", MessageBoxButtons.OK, MessageBoxIcon.Information)
                LoadFundPrice()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Exports the grid as it is currently shown to an .xls file the user chooses.
    ''' </summary>
    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
        Try
            Dim sfdSave As New SaveFileDialog
            sfdSave.Filter = "Excel SpreadSheet (*.xls)|*.xls"
            ' The dialog result is not checked; Cancel leaves FileName empty, which the next test
            ' catches.
            sfdSave.ShowDialog()

            If Not sfdSave.FileName = "" Then
                gcFundPrice.ExportToXls(sfdSave.FileName)
                MessageBox.Show("Done!", "Export", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    ''' <summary>
    ''' Index 0 is input mode and index 1 is enquiry mode; each sets the grid layout, the visible
    ''' panel and the buttons, then resets the control.
    ''' </summary>
    Private Sub RGMode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles RGMode.SelectedIndexChanged
        Try
            Dim iMode As Object
            iMode = sender.SelectedIndex

            Select Case iMode
                Case 0
                    'Perform code when first radio button is selected

                    CustomGridColumn(True, True, False)
                    PanelEnquiry.Visible = False
                    PanelInput.Visible = True
                    btnSave.Enabled = True
                    grpFundPrice.Text = "Stock Price"
                    lblRemarks.Visible = True
                    btnNew.Visible = True
                Case 1
                    'Perform code when second radio button is selected
                    CustomGridColumn(False, False, True)
                    PanelEnquiry.Visible = True
                    PanelInput.Visible = False
                    btnSave.Enabled = False
                    grpFundPrice.Text = "Stock Price"
                    lblRemarks.Visible = False
                    btnNew.Visible = False
            End Select
            ' Every switch resets dates and filters and empties the grid, so anything loaded in
            ' the other mode is dropped.
            Initialise()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


    ''' <summary>
    ''' Reads prices from the active sheet of a chosen workbook, checks every row, and sends the
    ''' rows to the service only when all of them pass.
    ''' </summary>
    Private Sub BtnUpload_Click(sender As Object, e As EventArgs) Handles BtnUpload.Click
        ' Declared outside Try so the handler can close Excel; it stays Nothing when the dialog is
        ' cancelled, leaving nothing to clean up.
        Dim xlApp As Microsoft.Office.Interop.Excel.Application

        Try
            Dim sFile As String
            Dim dtPrice As New DataTable
            Dim bValid As Boolean = True
            Dim drData As DataRow
            Dim ofdGFI As New OpenFileDialog

            ' CSV files are opened through Excel as well.
            ofdGFI.Filter = "Excel Files|*.xls;*.xlsx;*.xlsm;*.csv"
            ofdGFI.Multiselect = False
            ofdGFI.ShowDialog()
            If Not ofdGFI.FileName = "" Then
                sFile = ofdGFI.FileName

                xlApp = New Microsoft.Office.Interop.Excel.Application
                Dim mExcelAppHnd As New System.IntPtr(0)
                ' The window handle is taken right after start-up and is used later to find the
                ' Excel process id.
                mExcelAppHnd = New System.IntPtr(xlApp.Parent.Hwnd)

                ' Range calls below, with no sheet named, read the active sheet of this workbook.
                xlApp.Workbooks.Open(sFile)
                dtPrice.TableName = "dtPrice"

                ' The column names match those of the grid table and the stored records.
                dtPrice.Columns.Add("qStockCode")
                dtPrice.Columns.Add("ValueDate", GetType(DateTime))
                dtPrice.Columns.Add("BuyPrice", GetType(Decimal))
                dtPrice.Columns.Add("RedeemPrice", GetType(Decimal))
                dtPrice.Columns.Add("ValuePrice", GetType(Decimal))
                dtPrice.Columns.Add("ValuePrice12D", GetType(Decimal))
                dtPrice.Columns.Add("HWM", GetType(Decimal))
                dtPrice.Columns.Add("GrossPerfFeePrice", GetType(Decimal))

                ' CountA counts non-blank cells in column A, header included. A header plus five
                ' codes gives 6, so rows 2 to 6 are read; with codes in rows 2 to 4 and 6 to 7, it
                ' also gives 6, the loop stops at blank row 5, and rows 6 and 7 are never read.
                Dim liLastRow As Integer = CInt(xlApp.WorksheetFunction.CountA(xlApp.Range("A:A")))

                'Validation 
                For iRec As Integer = 2 To liLastRow
                    ' A blank code in row 2 means no data and fails the upload; a blank code
                    ' further down ends the data.
                    If xlApp.Range("A" & iRec).Value = Nothing Then
                        If iRec <> 2 Then
                            Exit For
                        Else
                            MessageBox.Show("Stock Code Not Found", "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            bValid = False
                            Exit For
                        End If
                    End If

                    '
                    If FendarenServices.UtilityService.GetDesc("qStockCode", "aaAAASecuritySdf", "qStockCode", Trim(xlApp.Range("A" & iRec).Value), "") = "0" Then
                        MessageBox.Show("Invalid Stock Code at Row " & iRec.ToString & " - " & xlApp.Range("A" & iRec).Value.ToString, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        bValid = False
                        Exit For
                    End If
                    '
                    If Not IsDate(xlApp.Range("B" & iRec).Value) Then
                        MessageBox.Show("Invalid Date at Row " & iRec.ToString & " - " & xlApp.Range("B" & iRec).Value, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        bValid = False
                        Exit For
                    End If
                    '
                    If Not IsNumeric(xlApp.Range("C" & iRec).Value) Then
                        MessageBox.Show("Invalid Buy Price at Row " & iRec.ToString & " - " & xlApp.Range("C" & iRec).Value, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        bValid = False
                        Exit For
                    End If

                    '
                    If Not IsNumeric(xlApp.Range("D" & iRec).Value) Then
                        MessageBox.Show("Invalid Redeem Price at Row " & iRec.ToString & " - " & xlApp.Range("D" & iRec).Value, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        bValid = False
                        Exit For
                    End If

                    '
                    If xlApp.Range("E" & iRec).Value IsNot Nothing Then
                        If Not IsNumeric(xlApp.Range("E" & iRec).Value) Then
                            MessageBox.Show("Invalid Value Price at Row " & iRec.ToString & " - " & xlApp.Range("E" & iRec).Value, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            bValid = False
                            Exit For
                        End If
                    End If

                    '
                    If xlApp.Range("F" & iRec).Value IsNot Nothing Then
                        If Not IsNumeric(xlApp.Range("F" & iRec).Value) Then
                            MessageBox.Show("Invalid Value Price (12 Decimals) at Row " & iRec.ToString & " - " & xlApp.Range("F" & iRec).Value, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            bValid = False
                            Exit For
                        End If
                    End If

                    '
                    If xlApp.Range("G" & iRec).Value IsNot Nothing Then
                        If Not IsNumeric(xlApp.Range("G" & iRec).Value) Then
                            MessageBox.Show("Invalid HWM Price at Row " & iRec.ToString & " - " & xlApp.Range("G" & iRec).Value, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            bValid = False
                            Exit For
                        End If
                    End If

                    '
                    If xlApp.Range("H" & iRec).Value IsNot Nothing Then
                        If Not IsNumeric(xlApp.Range("H" & iRec).Value) Then
                            MessageBox.Show("Invalid Gross Perf. Fee Price at Row " & iRec.ToString & " - " & xlApp.Range("H" & iRec).Value, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            bValid = False
                            Exit For
                        End If
                    End If

                Next

                'Loading 

                If bValid = True Then

                    For iRec As Integer = 2 To liLastRow
                        ' Uses the same end-of-data rule as the check loop.
                        If xlApp.Range("A" & iRec).Value = Nothing Then
                            Exit For
                        Else
                            drData = dtPrice.NewRow
                            drData(dtPrice.Columns("qStockCode")) = xlApp.Range("A" & iRec).Value.ToString
                            ' Values are converted through their text form with the current
                            ' culture's date and number rules.
                            drData(dtPrice.Columns("ValueDate")) = CDate(xlApp.Range("B" & iRec).Value.ToString)
                            drData(dtPrice.Columns("BuyPrice")) = CDbl(xlApp.Range("C" & iRec).Value.ToString)
                            drData(dtPrice.Columns("RedeemPrice")) = CDbl(xlApp.Range("D" & iRec).Value.ToString)
                            If xlApp.Range("E" & iRec).Value IsNot Nothing Then
                                drData(dtPrice.Columns("ValuePrice")) = CDbl(xlApp.Range("E" & iRec).Value.ToString)
                            Else
                                ' A blank value price falls back to the buy price, just as editing
                                ' BuyPrice in the grid does; C = 1.05 with E blank gives
                                ' ValuePrice 1.05.
                                drData(dtPrice.Columns("ValuePrice")) = CDbl(xlApp.Range("C" & iRec).Value.ToString)
                            End If
                            If xlApp.Range("F" & iRec).Value IsNot Nothing Then
                                drData(dtPrice.Columns("ValuePrice12D")) = CDbl(xlApp.Range("F" & iRec).Value.ToString)
                            Else
                                ' Blank columns F, G and H load as zero.
                                drData(dtPrice.Columns("ValuePrice12D")) = 0
                            End If
                            If xlApp.Range("G" & iRec).Value IsNot Nothing Then
                                drData(dtPrice.Columns("HWM")) = CDbl(xlApp.Range("G" & iRec).Value.ToString)
                            Else
                                drData(dtPrice.Columns("HWM")) = 0
                            End If
                            If xlApp.Range("H" & iRec).Value IsNot Nothing Then
                                drData(dtPrice.Columns("GrossPerfFeePrice")) = CDbl(xlApp.Range("H" & iRec).Value.ToString)
                            Else
                                drData(dtPrice.Columns("GrossPerfFeePrice")) = 0
                            End If
                            dtPrice.Rows.Add(drData)
                        End If
                    Next
                    '
                    MessageBox.Show(FendarenServices.RadarUTFService.PriceUpload("", "Upload", dtPrice), "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

                ' The workbook is closed before Excel quits.
                xlApp.Workbooks.Close()
                xlApp.Quit()
                ' Cleared, so the handler below does not repeat a cleanup already done.
                xlApp = Nothing

                ' Collecting garbage releases the automation wrappers that can keep Excel running
                ' after Quit.
                System.GC.Collect()
                System.GC.WaitForPendingFinalizers()

                Dim num As Integer

                ' The process id is found from the window handle taken at start-up, and that
                ' process is ended in case Excel is still running.
                GetWindowThreadProcessId(mExcelAppHnd, num)

                Process.GetProcessById(num).Kill()
            End If

        Catch ex As Exception
            ' The cleanup here repeats the normal path, and runs whether or not the policy asks
            ' for a rethrow.
            Dim bRethrow As Boolean = ExceptionPolicy.HandleException(ex, "PresentationPolicy")
            ' A non-Nothing xlApp means the failure came after Excel started and before the normal
            ' cleanup cleared it.
            If xlApp IsNot Nothing Then
                Dim mExcelAppHnd As New System.IntPtr(0)
                mExcelAppHnd = New System.IntPtr(xlApp.Parent.Hwnd)

                xlApp.Workbooks.Close()

                xlApp.Quit()

                System.GC.Collect()
                System.GC.WaitForPendingFinalizers()

                Dim num As Integer

                GetWindowThreadProcessId(mExcelAppHnd, num)

                Process.GetProcessById(num).Kill()

            End If
            If bRethrow Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' In input mode, a change to a row's buy price is copied into its value price.
    ''' </summary>
    Private Sub gvFundPrice_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gvFundPrice.CellValueChanged
        Try
            ' Only index 0, input mode, copies the value.
            If e.Column.FieldName = "BuyPrice" And RGMode.SelectedIndex = 0 Then
                ' The new buy price goes into ValuePrice of the focused row, so 2.5 typed as buy
                ' price gives value price 2.5. ValuePrice can still be edited afterwards, and the
                ' change event this raises is for ValuePrice, so it does not copy again.
                gvFundPrice.SetFocusedRowCellValue(gccValuePrice, gvFundPrice.GetFocusedRowCellValue(gccBuyPrice))
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
