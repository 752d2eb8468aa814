' Shows and edits forward curve history rows for one value date, currency pair and numeric source,
' either fetched from the SDFDer service or imported from an Excel workbook's "Events" sheet. A
' search fetches the table, adds a text GC column holding each Day, and binds it. Edits to Bid,
' Offer, Day or GC recompute the per-row CP and SL deltas from each row and the next. An import
' checks every sheet row through Excel interop, copies the rows into a separate table, and sets
' bExcel so that later edits and Save work on that table. Save sends the table through
' UpdateaaAAAFwdCurveHst and resets the screen, and changing any input disables Save until the
' next search or import.
Imports FendarenServiceRef.RS_SDFDer.dsSDFDer
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenControls.FendarenLookUpEdit
Imports DevExpress.XtraBars
Imports DevExpress.XtraReports
Imports System.IO
Imports System.IO.Compression
Imports System.Data.OleDb
Imports System.Runtime.InteropServices
Imports System.Diagnostics
Imports System.Windows
Imports FendarenServiceRef

Public Class UcRDFwdCurveHst
    ''' <summary>
    ''' True while the grid shows rows imported from a workbook. While it is set, CellValueChanged
    ''' reads the bound table instead of DTFwdCurveHst and BtnSave_Click routes to SaveExcel;
    ''' Initialize sets it back to False.
    ''' </summary>
    Private bExcel As Boolean = False
    ''' <summary>
    ''' Excel instance created by RunProcess and left open for btnImport_Click, which closes it and
    ''' kills its process. The Catch blocks of RunProcess and ImportProcess use it for the same
    ''' cleanup.
    ''' </summary>
    Private xlApp As Microsoft.Office.Interop.Excel.Application
    ''' <summary>
    ''' Win32 call that returns the id of the process owning a window. It is used with the Excel
    ''' window handle to find and kill the Excel process after Quit.
    ''' </summary>
    Declare Function GetWindowThreadProcessId Lib "user32.dll" (ByVal hWnd As IntPtr, ByRef lpdwProcessId As Integer) As Integer
    ''' <summary>
    ''' Back-office business date, read once when the control is built. Initialize, Load and a
    ''' non-import save reset the value date to it.
    ''' </summary>
    Private dtBoBizDate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
    ''' <summary>
    ''' Lookup editor for the CurrencyPair column. CustomRowCellEdit assigns it to those cells, and
    ''' GridBinding gives it its data source during an import.
    ''' </summary>
    Private Currency1 As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' Table bound to the grid after a search. It gains the GC column only in
    ''' LoadUnsettleTrnIntoGrid, and AddNewGridRow, SaveExcel and the non-import delta math all work
    ''' on it.
    ''' </summary>
    Private DTFwdCurveHst As New RS_SDFDer.dsSDFDer.aaAAAFwdCurveHstDataTable


    ''' <summary>
    ''' The two combo handlers are attached here rather than through Handles. Initialize runs last,
    ''' after InitializeComponent, so the controls and grid columns it touches already exist.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ApplyUIText()
        AddHandler CmbCurrencyPair.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler CmbCurrencyPair.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        Initialize()
    End Sub

    ''' <summary>
    ''' Resets the screen. With bReInit False (the default, and the value every shown call uses),
    ''' the inputs are emptied, the value date goes back to the business date, the inputs are
    ''' unlocked and Save is disabled. In every case the grid is unbound, import mode ends and the
    ''' search layout is restored.
    ''' </summary>
    Public Sub Initialize(Optional bReInit As Boolean = False)

        If bReInit = False Then
            CmbCurrencyPair.SetMyValue("")
            CMBSource.EditValue = ""
            dtValueDate.DateTime = dtBoBizDate
            dtValueDate.Enabled = True
            CmbCurrencyPair.Enabled = True
            CMBSource.Enabled = True
            BtnSave.Enabled = False
        End If

        ' Unbinding drops any unsaved edits still in the grid.
        gvFwdCurveHst.DataSource = Nothing

        ' Ending import mode here matters because CellValueChanged and BtnSave_Click both branch
        ' on bExcel.
        bExcel = False
        ClearExcelImportScreen()

        ArrangeColumnOrder()
        GridView1.BestFitColumns()

    End Sub

    ''' <summary>
    ''' Sets captions and tooltips. Most come from MYLanguage, while the source label, grid title,
    ''' column captions and source tooltip are fixed English text.
    ''' </summary>
    Private Sub ApplyUIText()
        lblValueDate.Text = MYLanguage.Lbl_ValueDate
        lblCurrencyPair.Text = MYLanguage.Lbl_CurrencyPair
        lblSource.Text = "Source:"

        BtnSearch.Text = MYLanguage.Btn_Search
        BtnSave.Text = MYLanguage.Btn_Save
        gcFwdCurveHst.Text = "Forward Curve History Details"

        Day.Caption = "Day"
        Bid.Caption = "Bid"
        Offer.Caption = "Offer"
        BidCPDelta.Caption = "Bid CP Delta"
        BidSLDelta.Caption = "Bid SL Delta"
        OfferCPDelta.Caption = "Offer CP Delta"
        OfferSLDelta.Caption = "Offer SL Delta"


        CmbCurrencyPair.SuperTip = GetSuperTips(MYLanguage.Stt_CurrencyPair, MYLanguage.Stc_CurrencyPair)
        dtValueDate.SuperTip = GetSuperTips(MYLanguage.Stt_ValueDate, MYLanguage.Stc_ValueDate)
        BtnSearch.SuperTip = GetSuperTips(MYLanguage.Stt_Search, MYLanguage.Stc_Search)
        BtnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
        CMBSource.SuperTip = GetSuperTips("Source", "Please select source number")
        btnClear.SuperTip = GetSuperTips(MYLanguage.Stt_Clear, MYLanguage.Stc_Clear)


    End Sub
    ''' <summary>
    ''' Handles the edit buttons of CmbCurrencyPair. The combo button fills the list on demand
    ''' before opening it, the OK button opens the currency pair form for that combo only, and Clear
    ''' only disables Save. Save is disabled after the combo and Clear buttons because the grid may
    ''' no longer match the selected pair.
    ''' </summary>
    Private Sub comboControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = ButtonPredefines.Combo Then
                LoadCMB(sender)
                sender.ShowPopup()  'Open DropDown
                BtnSave.Enabled = False

            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.OK Then
                ' The name is compared in upper case, so the casing of the designer name does not
                ' matter.
                Select Case UCase(sender.Name)
                    Case "CMBCURRENCYPAIR"
                        Dim frm As New FormCurrencyPairSdf
                        frm.ShowDialog()
                End Select
            ElseIf e.Button.Kind = ButtonPredefines.Clear Then
                BtnSave.Enabled = False
            End If


        Catch ex As Exception
            ' HandleException decides whether the exception is rethrown. When it returns False the
            ' handler swallows the exception and the screen stays as it was.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Runs when the user types a value that is not in the list. The typed text becomes the filter
    ''' key for LoadCMB and the list reopens. Comparing with Nothing treats an empty string as
    ''' Nothing, so clearing the text does not reload the list.
    ''' </summary>
    Private Sub comboControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()  'Open DropDown
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Any change to the date, pair or source disables Save, so rows fetched for one selection
    ''' cannot be saved after the selection changed. A new search or import enables Save again.
    ''' </summary>
    Private Sub comboControl_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbCurrencyPair.EditValueChanged, CMBSource.EditValueChanged, dtValueDate.EditValueChanged
        Try

            BtnSave.Enabled = False

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Sets the value date again on Load, after designer setup, to the business date read at
    ''' construction.
    ''' </summary>
    Private Sub UcRDFwdCurveHst_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            dtValueDate.DateTime = dtBoBizDate
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub
    ''' <summary>
    ''' Only the currency pair combo is loaded; any other control name falls through with no change.
    ''' When v_sKey is given, it is the typed text passed on to QuickCMBLoad.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional v_sKey As String = Nothing)
        Try

            Select Case UCase(v_ObjCmb.Name)
                Case "CMBCURRENCYPAIR"
                    QuickCMBLoad("CURRENCYPAIRSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Insert appends a row through AddNewGridRow on key release. That call writes the GC column,
    ''' which only LoadUnsettleTrnIntoGrid adds to DTFwdCurveHst, so it works after a search.
    ''' </summary>
    Private Sub GridView1_Keyup(sender As Object, e As KeyEventArgs) Handles GridView1.KeyUp
        Try

            If e.KeyCode = Keys.Insert Then
                'Insert Key allowed to disable, coz user need this shotcut in Edit
                AddNewGridRow()
                e.Handled = True
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Delete removes the focused row from whichever table is bound, the searched one or the
    ''' imported one. The delta columns of the neighbouring rows are not recomputed here.
    ''' </summary>
    Private Sub GridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridView1.KeyDown
        Try

            If e.KeyCode = Keys.Delete Then
                'Delete Key allowed to disable, coz user need this shotcut in Edit
                Dim rowHandle As Integer = GridView1.FocusedRowHandle
                'below line to set current row to invisible as well as set the deleted property in the dataset
                GridView1.DeleteRow(rowHandle)
                e.Handled = True
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Gives CurrencyPair cells the lookup editor Currency1. Its list is filled only by GridBinding
    ''' during an import, which is also the only mode in which that column is shown.
    ''' </summary>
    Private Sub Gridview1_CustomRowCellEdit(sender As Object, e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles GridView1.CustomRowCellEdit

        Try

            If e.Column.FieldName = "CurrencyPair" Then
                e.RepositoryItem = Currency1
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub
    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        Try
            Initialize(False)

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Searches only when the inputs validate. If the grid already has rows, the user must confirm,
    ''' because the refresh replaces them and loses unsaved edits.
    ''' </summary>
    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click

        Try
            If Not Me.dvpFwdCurveHst.Validate Then Exit Sub

            If GridView1.RowCount() <> 0 Then
                If MessageBox.Show(MYLanguage.Str_RefreshGridConfirmation,
                    MYLanguage.Str_RefreshConfirmation, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then
                    Exit Sub
                End If
            End If
            SearchandDisplay()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub
    ''' <summary>
    ''' Fetches rows for the selected date, pair and source, and enables Save.
    ''' CmbCurrencyPair.EditValue and CMBSource.EditValue must be set, and the source text must
    ''' convert to a Short, or the call throws to the caller's Catch. The fetched table only decides
    ''' the branch, because LoadUnsettleTrnIntoGrid fetches again and binds its own copy with the GC
    ''' column.
    ''' </summary>
    Private Sub SearchandDisplay()

        DTFwdCurveHst = FendarenServiceRef.FendarenServices.SDFDerService.GetDataByValDateAndCurrencyPairAndSource(dtValueDate.DateTime.Date, CmbCurrencyPair.EditValue.ToString(), CShort(CMBSource.EditValue.ToString()))
        BtnSave.Enabled = True

        If DTFwdCurveHst.Rows.Count > 0 Then
            gvFwdCurveHst.DataSource = DTFwdCurveHst
            LoadUnsettleTrnIntoGrid()
            gvFwdCurveHst.Focus()
        Else
            ' With no rows found, the grid is bound to the empty refetched table and one starter
            ' row is added so the user can type the first point.
            MessageBox.Show(MYLanguage.Str_NoDataFound & " " & MYLanguage.Str_NewRowProduced, MYLanguage.Str_NoRecord, MessageBoxButtons.OK, MessageBoxIcon.Information)
            gvFwdCurveHst.DataSource = DTFwdCurveHst
            LoadUnsettleTrnIntoGrid()
            AddNewGridRow()
        End If

    End Sub
    ''' <summary>
    ''' Appends a row one day past the largest Day in the grid, with zero prices and deltas and the
    ''' current search keys. Example: Days 1, 7 and 30 give a new Day and GC of 31, and an empty
    ''' grid gives 1.
    ''' </summary>
    Private Sub AddNewGridRow()
        Dim iMaxDate As Integer = 0
        Dim iRec As Integer = GridView1.RowCount
        ' Row handles 0 to RowCount-1 are read, and the comparison is late bound on the cell
        ' values.
        For i = 1 To iRec
            If GridView1.GetRowCellValue(i - 1, "Day") > iMaxDate Then
                iMaxDate = GridView1.GetRowCellValue(i - 1, "Day")
            End If
        Next

        Dim WrkRow = CType(DTFwdCurveHst.NewRow, RS_SDFDer.dsSDFDer.aaAAAFwdCurveHstRow)

        WrkRow.Item("ValueDate") = dtValueDate.DateTime.Date
        WrkRow.Item("qCurrencyPair") = CmbCurrencyPair.EditValue.ToString()
        WrkRow.Item("Day") = iMaxDate + 1
        WrkRow.Item("Bid") = 0
        WrkRow.Item("Offer") = 0
        WrkRow.Item("BidCPDelta") = 0
        WrkRow.Item("BidSLDelta") = 0
        WrkRow.Item("OfferCPDelta") = 0
        WrkRow.Item("OfferSLDelta") = 0
        WrkRow.Item("Source") = CShort(CMBSource.EditValue.ToString())
        ' GC starts as the same number as Day, matching what LoadUnsettleTrnIntoGrid copies for
        ' fetched rows.
        WrkRow.Item("GC") = iMaxDate + 1

        DTFwdCurveHst.Rows.Add(WrkRow)

    End Sub
    ''' <summary>
    ''' In import mode Save goes straight to SaveExcel, without the confirm prompt or validation.
    ''' Otherwise the user confirms, the inputs validate, the whole table goes to the service, and
    ''' the inputs are cleared. In that path bExcel and the grid layout are left as they are.
    ''' </summary>
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            If bExcel = True Then
                SaveExcel()
                Exit Sub
            End If

            If MessageBox.Show(MYLanguage.Str_ConfirmToSave, MYLanguage.Btn_Save, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then Exit Sub
            If Not dvpFwdCurveHst.Validate Then Exit Sub
            FendarenServices.SDFDerService.UpdateaaAAAFwdCurveHst(DTFwdCurveHst)
            MessageBox.Show(MYLanguage.Str_ScriptListSaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
            gvFwdCurveHst.DataSource = Nothing
            CmbCurrencyPair.EditValue = Nothing
            dtValueDate.DateTime = dtBoBizDate
            CMBSource.EditValue = Nothing

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Copies every grid row, read as display text, into new rows of DTFwdCurveHst and sends them
    ''' to the service. DTFwdCurveHst is emptied first, because Initialize does not replace that
    ''' table.
    ''' </summary>
    Private Sub SaveExcel()
        Dim dtBlankExcel As New DataTable
        DTFwdCurveHst.Clear()
        ' Rows are read by handle, so they are saved in the grid's display order. Each display
        ' text is converted by the DataTable into the column's type when it is assigned.
        For i As Integer = 0 To GridView1.RowCount - 1
            Dim WrkRow = CType(DTFwdCurveHst.NewRow, RS_SDFDer.dsSDFDer.aaAAAFwdCurveHstRow)

            WrkRow.Item("ValueDate") = GridView1.GetRowCellDisplayText(i, ValueDate)
            WrkRow.Item("qCurrencyPair") = GridView1.GetRowCellDisplayText(i, CurrencyPair)
            WrkRow.Item("Day") = GridView1.GetRowCellDisplayText(i, Day)
            WrkRow.Item("Source") = GridView1.GetRowCellDisplayText(i, Source)
            WrkRow.Item("Bid") = GridView1.GetRowCellDisplayText(i, Bid)
            WrkRow.Item("Offer") = GridView1.GetRowCellDisplayText(i, Offer)
            WrkRow.Item("BidCPDelta") = GridView1.GetRowCellDisplayText(i, BidCPDelta)
            WrkRow.Item("BidSLDelta") = GridView1.GetRowCellDisplayText(i, BidSLDelta)
            WrkRow.Item("OfferCPDelta") = GridView1.GetRowCellDisplayText(i, OfferCPDelta)
            WrkRow.Item("OfferSLDelta") = GridView1.GetRowCellDisplayText(i, OfferSLDelta)

            DTFwdCurveHst.Rows.Add(WrkRow)
        Next

        ' Because the table was cleared first, every row is sent in the Added state.
        FendarenServices.SDFDerService.UpdateaaAAAFwdCurveHst(DTFwdCurveHst)

        MessageBox.Show(MYLanguage.Str_ScriptListSaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)

        gvFwdCurveHst.DataSource = Nothing

        ' Initialize also ends import mode, so the next Save goes through the normal path.
        Initialize(False)


    End Sub
    ''' <summary>
    ''' Recomputes the delta columns when Bid, Offer, Day or GC changes. For each row i except the
    ''' last, with n = Day(i+1) - Day(i) + 1, the CP delta is (value(i+1)/value(i))^(1/n) and the SL
    ''' delta is (value(i+1) - value(i))/n. Example: Bid 1.00 at Day 1 and 1.21 at Day 2 give n = 2,
    ''' so row 1 gets BidCPDelta 1.1 and BidSLDelta 0.105. The last row keeps its values.
    ''' </summary>
    Private Sub GridView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView1.CellValueChanged
        Try
            Dim rowHandle As Integer = e.RowHandle
            ' In import mode the bound table is the one ImportProcess built, not DTFwdCurveHst, so
            ' the import branches read from dt.
            Dim dt As DataTable = gvFwdCurveHst.DataSource
            Select Case e.Column.FieldName
                Case "Bid" 'BidCP & SL
                    If bExcel = True Then

                        ' Row index i is used as the grid row handle, so results land on the
                        ' matching table row only while the grid is unsorted and unfiltered.
                        For i As Integer = 0 To dt.Rows.Count - 1
                            If i < dt.Rows.Count - 1 Then

                                Dim exponentCP As Double = (dt(i + 1).Item("Bid") / dt(i).Item("Bid"))
                                Dim exponentCP1 As Double = 1 / ((dt(i + 1).Item("Day") - dt(i).Item("Day")) + 1)
                                Dim dblBidCP As Double = Math.Pow(exponentCP, exponentCP1)
                                GridView1.SetRowCellValue(i, "BidCPDelta", dblBidCP)

                                ' CDbl is applied before subtracting because the table cells are
                                ' Object. The divisor n is the same one used for the CP exponent.
                                Dim dblBidSL As Double = (CDbl(dt(i + 1).Item("Bid")) - CDbl(dt(i).Item("Bid"))) / ((dt(i + 1).Item("Day") - dt(i).Item("Day")) + 1)
                                GridView1.SetRowCellValue(i, "BidSLDelta", dblBidSL)
                            End If

                        Next i

                    Else
                        For i As Integer = 0 To DTFwdCurveHst.Rows.Count - 1
                            If i < DTFwdCurveHst.Rows.Count - 1 Then

                                Dim exponentCP As Double = (DTFwdCurveHst(i + 1).Item("Bid") / DTFwdCurveHst(i).Item("Bid"))
                                Dim exponentCP1 As Double = 1 / ((DTFwdCurveHst(i + 1).Item("Day") - DTFwdCurveHst(i).Item("Day")) + 1)
                                Dim dblBidCP As Double = Math.Pow(exponentCP, exponentCP1)
                                GridView1.SetRowCellValue(i, "BidCPDelta", dblBidCP)

                                Dim dblBidSL As Double = (CDbl(DTFwdCurveHst(i + 1).Item("Bid")) - CDbl(DTFwdCurveHst(i).Item("Bid"))) / ((DTFwdCurveHst(i + 1).Item("Day") - DTFwdCurveHst(i).Item("Day")) + 1)
                                GridView1.SetRowCellValue(i, "BidSLDelta", dblBidSL)
                            End If

                        Next i
                    End If

                ' Same scheme as Bid, applied to Offer, writing the two Offer delta columns.
                Case "Offer" 'OfferCP&SL
                    If bExcel = True Then

                        For i As Integer = 0 To dt.Rows.Count - 1
                            If i < dt.Rows.Count - 1 Then

                                Dim exponentCP As Double = (dt(i + 1).Item("Offer") / dt(i).Item("Offer"))
                                Dim exponentCP1 As Double = 1 / ((dt(i + 1).Item("Day") - dt(i).Item("Day")) + 1)
                                Dim dblOfferCP As Double = Math.Pow(exponentCP, exponentCP1)
                                GridView1.SetRowCellValue(i, "OfferCPDelta", dblOfferCP)

                                Dim dblOfferSL As Double = (CDbl(dt(i + 1).Item("Offer")) - CDbl(dt(i).Item("Offer"))) / ((dt(i + 1).Item("Day") - dt(i).Item("Day")) + 1)
                                GridView1.SetRowCellValue(i, "OfferSLDelta", dblOfferSL)
                            End If

                        Next i

                    Else
                        For i As Integer = 0 To DTFwdCurveHst.Rows.Count - 1
                            If i < DTFwdCurveHst.Rows.Count - 1 Then

                                Dim exponentCP As Double = (DTFwdCurveHst(i + 1).Item("Offer") / DTFwdCurveHst(i).Item("Offer"))
                                Dim exponentCP1 As Double = 1 / ((DTFwdCurveHst(i + 1).Item("Day") - DTFwdCurveHst(i).Item("Day")) + 1)
                                Dim dblOfferCP As Double = Math.Pow(exponentCP, exponentCP1)
                                GridView1.SetRowCellValue(i, "OfferCPDelta", dblOfferCP)

                                Dim dblOfferSL As Double = (CDbl(DTFwdCurveHst(i + 1).Item("Offer")) - CDbl(DTFwdCurveHst(i).Item("Offer"))) / ((DTFwdCurveHst(i + 1).Item("Day") - DTFwdCurveHst(i).Item("Day")) + 1)
                                GridView1.SetRowCellValue(i, "OfferSLDelta", dblOfferSL)
                            End If

                        Next i
                    End If
                ' A Day change alters n for the rows on both sides of it, so all four deltas are
                ' recomputed.
                Case "Day" 'BidOffer CP&SL
                    If bExcel = True Then

                        For i As Integer = 0 To dt.Rows.Count - 1
                            If i < dt.Rows.Count - 1 Then

                                Dim exponentCP As Double = (dt(i + 1).Item("Bid") / dt(i).Item("Bid"))
                                Dim exponentCP1 As Double = 1 / ((dt(i + 1).Item("Day") - dt(i).Item("Day")) + 1)
                                Dim dblBidCP As Double = Math.Pow(exponentCP, exponentCP1)
                                GridView1.SetRowCellValue(i, "BidCPDelta", dblBidCP)

                                Dim exponentCP2 As Double = (dt(i + 1).Item("Offer") / dt(i).Item("Offer"))
                                Dim exponentCP3 As Double = 1 / ((dt(i + 1).Item("Day") - dt(i).Item("Day")) + 1)
                                Dim dblOfferCP As Double = Math.Pow(exponentCP2, exponentCP3)
                                GridView1.SetRowCellValue(i, "OfferCPDelta", dblOfferCP)

                                Dim dblBidSL As Double = (CDbl(dt(i + 1).Item("Bid")) - CDbl(dt(i).Item("Bid"))) / ((dt(i + 1).Item("Day") - dt(i).Item("Day")) + 1)
                                GridView1.SetRowCellValue(i, "BidSLDelta", dblBidSL)

                                Dim dblOfferSL As Double = (CDbl(dt(i + 1).Item("Offer")) - CDbl(dt(i).Item("Offer"))) / ((dt(i + 1).Item("Day") - dt(i).Item("Day")) + 1)
                                GridView1.SetRowCellValue(i, "OfferSLDelta", dblOfferSL)
                            End If

                        Next i
                    Else
                        For i As Integer = 0 To DTFwdCurveHst.Rows.Count - 1
                            If i < DTFwdCurveHst.Rows.Count - 1 Then

                                Dim exponentCP As Double = (DTFwdCurveHst(i + 1).Item("Bid") / DTFwdCurveHst(i).Item("Bid"))
                                Dim exponentCP1 As Double = 1 / ((DTFwdCurveHst(i + 1).Item("Day") - DTFwdCurveHst(i).Item("Day")) + 1)
                                Dim dblBidCP As Double = Math.Pow(exponentCP, exponentCP1)
                                GridView1.SetRowCellValue(i, "BidCPDelta", dblBidCP)

                                Dim exponentCP2 As Double = (DTFwdCurveHst(i + 1).Item("Offer") / DTFwdCurveHst(i).Item("Offer"))
                                Dim exponentCP3 As Double = 1 / ((DTFwdCurveHst(i + 1).Item("Day") - DTFwdCurveHst(i).Item("Day")) + 1)
                                Dim dblOfferCP As Double = Math.Pow(exponentCP2, exponentCP3)
                                GridView1.SetRowCellValue(i, "OfferCPDelta", dblOfferCP)

                                Dim dblBidSL As Double = (CDbl(DTFwdCurveHst(i + 1).Item("Bid")) - CDbl(DTFwdCurveHst(i).Item("Bid"))) / ((DTFwdCurveHst(i + 1).Item("Day") - DTFwdCurveHst(i).Item("Day")) + 1)
                                GridView1.SetRowCellValue(i, "BidSLDelta", dblBidSL)

                                Dim dblOfferSL As Double = (CDbl(DTFwdCurveHst(i + 1).Item("Offer")) - CDbl(DTFwdCurveHst(i).Item("Offer"))) / ((DTFwdCurveHst(i + 1).Item("Day") - DTFwdCurveHst(i).Item("Day")) + 1)
                                GridView1.SetRowCellValue(i, "OfferSLDelta", dblOfferSL)
                            End If

                        Next i
                    End If
                ' GC holds the tenor text as typed, such as 5, 2W or 3M. Each row's GC is
                ' converted to a day count and written into Day. Each SetRowCellValue raises
                ' CellValueChanged again for Day, and that pass refreshes the deltas.
                Case "GC"
                    If bExcel Then
                        For i As Integer = 0 To dt.Rows.Count - 1
                            ' The display text is read so that ConvertTXTtoDecimal sees the tenor
                            ' as shown. A row whose GC cannot be converted throws to the Catch,
                            ' and the rows after it are left unchanged.
                            Dim v_sNewTXT = GridView1.GetRowCellDisplayText(i, "GC")
                            Dim v_dValue = ConvertTXTtoDecimal(v_sNewTXT)
                            GridView1.SetRowCellValue(i, "Day", v_dValue)
                        Next i
                    Else
                        For i As Integer = 0 To DTFwdCurveHst.Rows.Count - 1
                            Dim v_sNewTXT = GridView1.GetRowCellDisplayText(i, "GC")
                            Dim v_dValue = ConvertTXTtoDecimal(v_sNewTXT)
                            GridView1.SetRowCellValue(i, "Day", v_dValue)
                        Next i
                    End If

            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub
    ''' <summary>
    ''' Checks a GC edit before it is committed. The text must convert, and its day count must be
    ''' above the previous row's GC and below the next row's GC. Example: with 1W (7 days) above and
    ''' 1M below, typing 5D gives 5, which is not above 7, so the edit is rejected with the message.
    ''' Edits to other columns pass unchecked.
    ''' </summary>
    Private Sub GridView1_ValidatingEditor(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs) Handles GridView1.ValidatingEditor
        Dim view As ColumnView = CType(sender, ColumnView)
        Dim colTenorItemID As DevExpress.XtraGrid.Columns.GridColumn = view.Columns("GC")
        Dim dt As DataTable = gvFwdCurveHst.DataSource
        Try

            Dim Actual_Day As Integer
            Dim Actual_Day1 As Integer
            ' A value that cannot be converted, such as an empty string (Substring then gets a
            ' length of -1), marks the edit invalid.
            Try
                If view.FocusedColumn Is colTenorItemID Then ConvertTXTtoDecimal(e.Value)
            Catch ex As Exception
                e.Valid = False
            End Try
            ' CInt rounds the neighbour's GC to a whole day before the compare. When the
            ' neighbour's text cannot be converted, the empty Catch leaves that bound unchecked.
            Try
                If view.FocusedColumn Is colTenorItemID Then
                    Actual_Day = CInt(ConvertTXTtoDecimal(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle - 1, "GC")))
                    If ConvertTXTtoDecimal(e.Value) <= Actual_Day Then
                        e.Valid = False
                    End If
                End If
            Catch ex As Exception

            End Try

            Try
                If view.FocusedColumn Is colTenorItemID Then
                    Actual_Day1 = CInt(ConvertTXTtoDecimal(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle + 1, "GC")))
                    If ConvertTXTtoDecimal(e.Value) >= Actual_Day1 Then
                        e.Valid = False
                    End If
                End If
            Catch ex As Exception

            End Try

            ' The message shows for any invalid GC edit, including text that did not convert at
            ' all.
            If view.FocusedColumn Is colTenorItemID Then
                If e.Valid = False Then
                    MsgBox("Value Must Be Larger Than Previous Row And Smaller Than Next Row", Microsoft.VisualBasic.MsgBoxStyle.Critical, MYLanguage.Str_MaxAdjExceed)
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Refetches the rows for the current inputs, replacing DTFwdCurveHst, adds a String GC column,
    ''' copies each Day into it, and then binds the table. GC has to exist before binding, because
    ''' the grid's GC column shows it and AddNewGridRow writes to it.
    ''' </summary>
    Private Sub LoadUnsettleTrnIntoGrid()
        Try
            DTFwdCurveHst = FendarenServiceRef.FendarenServices.SDFDerService.GetDataByValDateAndCurrencyPairAndSource(dtValueDate.DateTime.Date, CmbCurrencyPair.EditValue.ToString(), CShort(CMBSource.EditValue.ToString()))

            Dim col As New DataColumn("GC", GetType(String))
            DTFwdCurveHst.Columns.Add(col)

            For i As Integer = 0 To DTFwdCurveHst.Rows.Count - 1
                ' Example: a Day of 30 gives a GC of "30", which ConvertTXTtoDecimal reads back as
                ' 30.
                DTFwdCurveHst(i).Item("GC") = DTFwdCurveHst(i).Item("Day")
            Next i
            gvFwdCurveHst.DataSource = DTFwdCurveHst

            GridView1.BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub
    ''' <summary>
    ''' Turns a tenor text into a day count measured from the value date. A trailing D, W, M or Y
    ''' scales the leading number. W, M and Y are counted on the calendar from dtValueDate, so month
    ''' and year lengths vary. Examples with a value date of 15 Jan at midnight: 3D gives 3, 2W
    ''' gives 14, 1M gives 31 (to 15 Feb), and 1Y gives 365 or 366. Empty text throws because
    ''' Substring gets a length of -1.
    ''' </summary>
    Private Function ConvertTXTtoDecimal(ByVal v_sText As String) As Double
        '=========================================================================
        'Convert Gridcontrol.GetRowCellValue to Decimal
        '-------------------------------------------------------------------------
        'v_sText = Cell Value in Text Format, Decimal Or Percentage
        '=========================================================================
        Dim v_outValue As Double
        ' This branch is taken only for one-character text, since only then is the part before the
        ' last character empty. For example, "5" gives 5.
        If v_sText.Substring(0, v_sText.Length - 1) = "" Then  'only decimal
            v_outValue = CDbl(v_sText)
        ElseIf v_sText.Substring(v_sText.Length - 1) = "_" Then  'default value
            v_outValue = 0
        Else    'only Terms
            Select Case v_sText.Substring(v_sText.Length - 1)
                Case "D", "d"
                    v_outValue = CDbl(v_sText.Substring(0, v_sText.Length - 1)) * 1
                Case "W", "w"
                    Dim weekOfYear As Integer = CInt(v_sText.Substring(0, v_sText.Length - 1))
                    v_outValue = System.Globalization.CultureInfo.InvariantCulture.Calendar.AddWeeks(dtValueDate.DateTime, weekOfYear).ToOADate - dtValueDate.DateTime.ToOADate
                Case "M", "m"
                    v_outValue = dtValueDate.DateTime.AddMonths(CInt(v_sText.Substring(0, v_sText.Length - 1))).Date.ToOADate - dtValueDate.DateTime.ToOADate

                Case "Y", "y"
                    v_outValue = dtValueDate.DateTime.AddYears(CInt(v_sText.Substring(0, v_sText.Length - 1))).Date.ToOADate - dtValueDate.DateTime.ToOADate

                ' Any other last character, such as the digit in "30", parses the whole text as a
                ' number.
                Case Else
                    v_outValue = CDbl(v_sText) 'fraction verion
            End Select
        End If

        Return v_outValue
    End Function
    ''' <summary>
    ''' Lets the user pick a workbook, then checks and imports it through RunProcess. On success it
    ''' switches to import mode: the date, pair and source inputs are locked, the import layout is
    ''' shown, the pair lookup is loaded and Save is enabled. After an OK dialog the Excel instance
    ''' is closed and its process killed, whether or not the import passed.
    ''' </summary>
    Private Sub btnImport_Click(sender As Object, e As EventArgs) Handles btnImport.Click
        Try

            Dim openFD = New OpenFileDialog
            openFD.Title = MYLanguage.Hdr_OpenFileDialog
            openFD.InitialDirectory = "C:\"

            Dim rVal As Windows.Forms.DialogResult
            rVal = openFD.ShowDialog()
            If rVal = Windows.Forms.DialogResult.OK Then
                If openFD.FileName <> "" Then
                    Dim v_sExcelFilePath = openFD.FileName
                    Dim r_bImport = False
                    ' RunProcess shows its own validation errors and returns normally, leaving
                    ' r_bImport False when nothing was imported.
                    RunProcess(v_sExcelFilePath, r_bImport)
                    If r_bImport Then
                        ' bExcel is set once rows are imported so that later grid edits and Save
                        ' work on the imported table instead of DTFwdCurveHst.
                        bExcel = True
                        SetExcelImportScreen()
                        dtValueDate.Enabled = False
                        CmbCurrencyPair.Enabled = False
                        CMBSource.Enabled = False
                        GridBinding()
                        GridView1.BestFitColumns()
                        BtnSave.Enabled = True
                    End If

                End If
                xlApp.DisplayAlerts = False
                xlApp.Workbooks.Close()
                'close the application
                xlApp.Quit()
                ' The Excel window handle is mapped to its owning process id so that the process
                ' can be killed and no Excel process stays behind after Quit.
                Dim excelProcessId As New System.IntPtr()
                Dim processId As Integer
                excelProcessId = New IntPtr(xlApp.Parent.Hwnd)
                GetWindowThreadProcessId(excelProcessId, processId)
                '''Check to see if the process exists
                Dim excelProcess As Process = System.Diagnostics.Process.GetProcessById(processId)

                '''oops Making sure to remove Microsoft.Office.Interop.Excel.application
                excelProcess.Kill()
            End If
        Catch ex As Exception
            ' When the policy asks to rethrow, Excel is closed and its process killed before the
            ' exception propagates. Otherwise the Excel instance is left as it was.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Dim excelProcessId As New System.IntPtr()
                Dim processId As Integer
                excelProcessId = New IntPtr(xlApp.Parent.Hwnd)
                xlApp.DisplayAlerts = False
                xlApp.Workbooks.Close()
                xlApp.Quit()
                GetWindowThreadProcessId(excelProcessId, processId)
                '''Check to see if the process exists
                Dim excelProcess As Process = Process.GetProcessById(processId)

                '''oops Making sure to remove Microsoft.Office.Interop.Excel.application
                excelProcess.Kill()
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Opens the workbook in a new Excel instance, checks each data row of sheet "Events", and
    ''' imports only when no row fails. Columns A to J hold value date, pair, day, source, bid,
    ''' offer and the four deltas, and the header text in row 1 names the column in each error.
    ''' Blank cells in C to J are written as 0 in the open sheet and pass. A blank A or B, an
    ''' unknown pair, or non-numeric text in C to J is an error. All errors are shown together and
    ''' r_bImport stays False.
    ''' </summary>
    Private Sub RunProcess(ByVal v_ExcelFilePath As String, ByRef r_bImport As Boolean)
        Try

            Dim v_ObjBook As Microsoft.Office.Interop.Excel.Workbook
            Dim v_ObjSheet As Microsoft.Office.Interop.Excel.Worksheet
            Dim v_sSheetName As String = "Events"
            Dim v_iRec As Integer
            Dim v_sErrorMsg As String
            ' Stored in the field so that btnImport_Click can close it after this method returns.
            xlApp = New Microsoft.Office.Interop.Excel.Application()
            Dim excelProcessId As New System.IntPtr()
            excelProcessId = New IntPtr(xlApp.Parent.Hwnd)

            'Open the Excel File
            v_ObjBook = xlApp.Workbooks.Open(v_ExcelFilePath)

            'Active Excel Worksheet
            v_ObjSheet = v_ObjBook.Sheets(v_sSheetName)
            Dim BODate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(1, 0)
            v_sErrorMsg = ""

            ' CountA on column B counts non-empty cells, header included, so it equals the last
            ' data row only when column B has no gaps. Example: a header and five pairs give 6,
            ' and rows 2 to 6 are checked.
            v_iRec = GetMaxRecord(v_ObjBook.Sheets(v_sSheetName))

            For iCounter As Integer = 2 To v_iRec

                'Check Excel Field data has Nothing data
                If IsNothing(v_ObjSheet.Range("A" & iCounter.ToString).Value) Then
                    v_sErrorMsg += IIf(v_sErrorMsg = "", "", vbCrLf) & "Row " & iCounter.ToString & ", Column: " & v_ObjSheet.Range("A" & "1").Value.ToString & " - " & " is null value" & " : Invalid Value Date"
                End If
                'Check Excel Field data has Nothing data
                If IsNothing(v_ObjSheet.Range("B" & iCounter.ToString).Value) Then
                    v_sErrorMsg += IIf(v_sErrorMsg = "", "", vbCrLf) & "Row " & iCounter.ToString & ", Column: " & v_ObjSheet.Range("B" & "1").Value.ToString & " - " & " is null value" & " : Invalid Currency"
                    'check Currency Pair in Database
                ElseIf (FendarenServiceRef.FendarenServices.UtilityService.GetDesc("qCurrencyPair", "aaAAACurrencyPairSdf", "qCurrencyPair", v_ObjSheet.Range("B" & iCounter.ToString).Value.ToString, "") <> v_ObjSheet.Range("B" & iCounter.ToString).Value.ToString) Then
                    v_sErrorMsg += IIf(v_sErrorMsg = "", "", vbCrLf) & "Row " & iCounter.ToString & ", Column: " & v_ObjSheet.Range("B" & "1").Value.ToString & " - " & v_ObjSheet.Range("B" & iCounter.ToString).Value.ToString & " : Invalid CurrencyPair"
                End If
                'Check Excel Field data has Nothing data
                If IsNothing(v_ObjSheet.Range("C" & iCounter.ToString).Value) Then
                    ' The 0 goes into the open workbook, so ImportProcess later reads 0 for this
                    ' cell.
                    v_ObjSheet.Range("C" & iCounter.ToString).Value = 0
                Else
                    If IsNumeric(v_ObjSheet.Range("C" & iCounter.ToString).Value) = False Then
                        v_sErrorMsg += IIf(v_sErrorMsg = "", "", vbCrLf) & "Row " & iCounter.ToString & ", Column: " & v_ObjSheet.Range("C" & "1").Value.ToString & " - " & v_ObjSheet.Range("C" & iCounter.ToString).Value.ToString & " : Invalid Day"
                    End If
                End If
                'Check Excel Field data has Nothing data
                If IsNothing(v_ObjSheet.Range("D" & iCounter.ToString).Value) Then
                    v_ObjSheet.Range("D" & iCounter.ToString).Value = 0
                Else
                    If IsNumeric(v_ObjSheet.Range("D" & iCounter.ToString).Value) = False Then
                        v_sErrorMsg += IIf(v_sErrorMsg = "", "", vbCrLf) & "Row " & iCounter.ToString & ", Column: " & v_ObjSheet.Range("D" & "1").Value.ToString & " - " & v_ObjSheet.Range("D" & iCounter.ToString).Value.ToString & " : Invalid Source"
                    End If
                End If
                'Check Excel Field data has Nothing data
                If IsNothing(v_ObjSheet.Range("E" & iCounter.ToString).Value) Then
                    v_ObjSheet.Range("E" & iCounter.ToString).Value = 0
                Else
                    If IsNumeric(v_ObjSheet.Range("E" & iCounter.ToString).Value) = False Then
                        v_sErrorMsg += IIf(v_sErrorMsg = "", "", vbCrLf) & "Row " & iCounter.ToString & ", Column: " & v_ObjSheet.Range("E" & "1").Value.ToString & " - " & v_ObjSheet.Range("E" & iCounter.ToString).Value.ToString & " : Invalid Bid"
                    End If
                End If
                'Check Excel Field data has Nothing data
                If IsNothing(v_ObjSheet.Range("F" & iCounter.ToString).Value) Then
                    v_ObjSheet.Range("F" & iCounter.ToString).Value = 0
                Else
                    If IsNumeric(v_ObjSheet.Range("F" & iCounter.ToString).Value) = False Then
                        v_sErrorMsg += IIf(v_sErrorMsg = "", "", vbCrLf) & "Row " & iCounter.ToString & ", Column: " & v_ObjSheet.Range("F" & "1").Value.ToString & " - " & v_ObjSheet.Range("F" & iCounter.ToString).Value.ToString & " : Invalid Offer"
                    End If
                End If
                'Check Excel Field data has Nothing data
                If IsNothing(v_ObjSheet.Range("G" & iCounter.ToString).Value) Then
                    v_ObjSheet.Range("G" & iCounter.ToString).Value = 0
                Else
                    If IsNumeric(v_ObjSheet.Range("G" & iCounter.ToString).Value) = False Then
                        v_sErrorMsg += IIf(v_sErrorMsg = "", "", vbCrLf) & "Row " & iCounter.ToString & ", Column: " & v_ObjSheet.Range("G" & "1").Value.ToString & " - " & v_ObjSheet.Range("G" & iCounter.ToString).Value.ToString & " : Invalid BidCPDelta"
                    End If
                End If
                'Check Excel Field data has Nothing data
                If IsNothing(v_ObjSheet.Range("H" & iCounter.ToString).Value) Then
                    v_ObjSheet.Range("H" & iCounter.ToString).Value = 0
                Else
                    If IsNumeric(v_ObjSheet.Range("H" & iCounter.ToString).Value) = False Then
                        v_sErrorMsg += IIf(v_sErrorMsg = "", "", vbCrLf) & "Row " & iCounter.ToString & ", Column: " & v_ObjSheet.Range("H" & "1").Value.ToString & " - " & v_ObjSheet.Range("H" & iCounter.ToString).Value.ToString & " : Invalid BidSLDelta"
                    End If
                End If
                'Check Excel Field data has Nothing data
                If IsNothing(v_ObjSheet.Range("I" & iCounter.ToString).Value) Then
                    v_ObjSheet.Range("I" & iCounter.ToString).Value = 0
                Else
                    If IsNumeric(v_ObjSheet.Range("I" & iCounter.ToString).Value) = False Then
                        v_sErrorMsg += IIf(v_sErrorMsg = "", "", vbCrLf) & "Row " & iCounter.ToString & ", Column: " & v_ObjSheet.Range("I" & "1").Value.ToString & " - " & v_ObjSheet.Range("I" & iCounter.ToString).Value.ToString & " : Invalid OfferCPDelta"
                    End If
                End If

                'Check Excel Field data has Nothing data
                If IsNothing(v_ObjSheet.Range("J" & iCounter.ToString).Value) Then
                    v_ObjSheet.Range("J" & iCounter.ToString).Value = 0
                Else
                    If IsNumeric(v_ObjSheet.Range("J" & iCounter.ToString).Value) = False Then
                        v_sErrorMsg += IIf(v_sErrorMsg = "", "", vbCrLf) & "Row " & iCounter.ToString & ", Column: " & v_ObjSheet.Range("J" & "1").Value.ToString & " - " & v_ObjSheet.Range("J" & iCounter.ToString).Value.ToString & " : Invalid OfferSLDelta"
                    End If
                End If
            Next

            ' On any error nothing is imported, and Excel stays open for btnImport_Click to close.
            If v_sErrorMsg <> "" Then
                MessageBox.Show(v_sErrorMsg, MYLanguage.Hdr_Error, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            'Import Data
            ImportProcess("EQT", v_ObjBook.Sheets(v_sSheetName), v_iRec)
            r_bImport = True

            ' Workbooks are closed here too; btnImport_Click then closes and quits again and kills
            ' the process.
            xlApp.DisplayAlerts = False
            xlApp.Workbooks.Close()
            'close the application
            xlApp.Quit()

        Catch ex As Exception

            FormWaiting.Close()
            ' Cleanup and rethrow happen only when the policy asks to rethrow. Otherwise the
            ' method returns normally.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Dim excelProcessId As New System.IntPtr()
                Dim processId As Integer
                excelProcessId = New IntPtr(xlApp.Parent.Hwnd)
                xlApp.DisplayAlerts = False
                xlApp.Workbooks.Close()
                xlApp.Quit()
                GetWindowThreadProcessId(excelProcessId, processId)
                '''Check to see if the process exists
                Dim excelProcess As Process = System.Diagnostics.Process.GetProcessById(processId)

                '''oops Making sure to remove Microsoft.Office.Interop.Excel.application
                excelProcess.Kill()
                Throw
            End If
        End Try


    End Sub
    ''' <summary>
    ''' Returns the CountA of column B. If the count fails and the policy does not rethrow, the
    ''' function falls through and returns 0, so RunProcess checks no rows and imports none.
    ''' </summary>
    Private Function GetMaxRecord(Optional ByVal v_ObjSheet As Microsoft.Office.Interop.Excel.Worksheet = Nothing) As Integer
        Try
            Dim v_iRec As Integer
            v_iRec = xlApp.WorksheetFunction.CountA(v_ObjSheet.Range("B:B"))
            Return v_iRec
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Function
    ''' <summary>
    ''' Copies sheet rows 2 to ov_iMaxRec into a new table whose ten columns follow the spec string,
    ''' then binds that table to the grid. Each row's cells are read left to right and placed by
    ''' position, so column A fills ValueDate, column B fills CurrencyPair, and so on. v_sProdType
    ''' becomes the table name.
    ''' </summary>
    Private Sub ImportProcess(ByVal v_sProdType As String, ByVal v_ObjSheet As Microsoft.Office.Interop.Excel.Worksheet, Optional ByVal ov_iMaxRec As Integer = 0)
        Try
            Dim v_iColumn As Integer
            Dim v_objrng As Microsoft.Office.Interop.Excel.Range = Nothing
            Dim v_objtransaction As Microsoft.Office.Interop.Excel._Worksheet
            Dim v_sColPurpose As String = ""
            Dim dtFund As New DataTable
            Dim v_iMaxRow As Integer
            Dim v_iStartRow As Integer
            'set the variable for first sheet
            v_objtransaction = v_ObjSheet

            v_objrng = Nothing
            'Find Out the Final Row From the Main Sheet
            v_iMaxRow = v_objtransaction.UsedRange.Rows.Count
            v_objrng = v_objtransaction.Range("2:2")

            v_iStartRow = 2

            v_sColPurpose = "ValueDate,Date|CurrencyPair|Day|Source|Bid|Offer|BidCPDelta|BidSLDelta|OfferCPDelta|OfferSLDelta"
            ' QuickDTColumn builds the columns from the pipe-separated spec. The column order here
            ' must match the sheet's column order, since cells are placed by position.
            dtFund = ModClientUtility.QuickDTColumn(dtFund, v_sColPurpose)
            dtFund.TableName = v_sProdType

            For iRow As Integer = v_iStartRow To ov_iMaxRec
                v_iColumn = 0
                Dim dr As DataRow = dtFund.NewRow
                v_objrng = v_objtransaction.Range(iRow.ToString() & ":" & iRow.ToString())

                For Each Row In v_objrng

                    v_iColumn = v_iColumn + 1
                    ' The row range spans the whole sheet width, so the loop stops at the first
                    ' cell past the table's columns.
                    If v_iColumn > dtFund.Columns.Count Then Exit For

                    dr(v_iColumn - 1) = Row.value
                Next
                dtFund.Rows.Add(dr)
            Next

            ' Binding this table makes it the dt that CellValueChanged reads in import mode, and
            ' the rows SaveExcel copies from the grid.
            gvFwdCurveHst.DataSource = dtFund

        Catch ex As Exception
            ' Unlike the other handlers, this one closes Excel, kills its process and rethrows
            ' whatever the policy returns, so the error also reaches the Catch in RunProcess.
            ExceptionPolicy.HandleException(ex, "PresentationPolicy")

            Dim excelProcessId As New System.IntPtr()
            Dim processId As Integer
            excelProcessId = New IntPtr(xlApp.Parent.Hwnd)
            xlApp.DisplayAlerts = False
            xlApp.Workbooks.Close()
            xlApp.Quit()
            GetWindowThreadProcessId(excelProcessId, processId)
            '''Check to see if the process exists
            Dim excelProcess As Process = System.Diagnostics.Process.GetProcessById(processId)

            '''oops Making sure to remove Microsoft.Office.Interop.Excel.application
            excelProcess.Kill()
            Throw

        End Try

    End Sub

    ''' <summary>
    ''' Loads currency pairs with their names as the list for Currency1 and registers the editor
    ''' with the grid. The pair code is both the shown value and the stored value.
    ''' </summary>
    Public Sub GridBinding()
        Try

            Currency1.DataSource = FendarenServices.UtilityService.GetLookUpData("qCurrencyPair|CurrencyName", "aaAAACurrencyPairSdf", Nothing, Nothing, Nothing, Nothing)
            Currency1.DisplayMember = "qCurrencyPair"
            Currency1.ValueMember = "qCurrencyPair"

            gvFwdCurveHst.RepositoryItems.Add(Currency1)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Orders the search-mode columns: GC first, then Day, the prices and the deltas.
    ''' </summary>
    Private Sub ArrangeColumnOrder()
        Try
            With GridView1
                .Columns("GC").VisibleIndex = 1
                .Columns("Day").VisibleIndex = 2
                .Columns("Bid").VisibleIndex = 3
                .Columns("Offer").VisibleIndex = 4
                .Columns("BidCPDelta").VisibleIndex = 5
                .Columns("BidSLDelta").VisibleIndex = 6
                .Columns("OfferCPDelta").VisibleIndex = 7
                .Columns("OfferSLDelta").VisibleIndex = 8
            End With
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Search-mode layout. Date, pair and source are hidden because every searched row shares the
    ''' selected values, and GC is shown for tenor entry.
    ''' </summary>
    Private Sub ClearExcelImportScreen()
        Try

            With GridView1
                .Columns("GC").Visible = True
                .Columns("ValueDate").Visible = False
                .Columns("CurrencyPair").Visible = False
                .Columns("Day").Visible = True
                .Columns("Source").Visible = False
                .Columns("Bid").Visible = True
                .Columns("Offer").Visible = True
                .Columns("BidCPDelta").Visible = True
                .Columns("BidSLDelta").Visible = True
                .Columns("OfferCPDelta").Visible = True
                .Columns("OfferSLDelta").Visible = True
            End With

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Import-mode layout. Imported rows may each carry their own date, pair and source, so those
    ''' columns are shown and placed ahead of the prices. GC is hidden because the imported table
    ''' has no GC column.
    ''' </summary>
    Private Sub SetExcelImportScreen()
        Try

            With GridView1
                .Columns("GC").Visible = False
                .Columns("ValueDate").Visible = True
                .Columns("CurrencyPair").Visible = True
                .Columns("Day").Visible = True
                .Columns("Source").Visible = True
                .Columns("Bid").Visible = True
                .Columns("Offer").Visible = True
                .Columns("BidCPDelta").Visible = True
                .Columns("BidSLDelta").Visible = True
                .Columns("OfferCPDelta").Visible = True
                .Columns("OfferSLDelta").Visible = True

                .Columns("ValueDate").VisibleIndex = 1
                .Columns("CurrencyPair").VisibleIndex = 2
                .Columns("Day").VisibleIndex = 3
                .Columns("Source").VisibleIndex = 4
                .Columns("Bid").VisibleIndex = 5
                .Columns("Offer").VisibleIndex = 6
                .Columns("BidCPDelta").VisibleIndex = 7
                .Columns("BidSLDelta").VisibleIndex = 8
                .Columns("OfferCPDelta").VisibleIndex = 9
                .Columns("OfferSLDelta").VisibleIndex = 10
            End With

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

End Class
