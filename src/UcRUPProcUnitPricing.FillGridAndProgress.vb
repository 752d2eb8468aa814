' Loads the unit-pricing grid and reports progress for the pricing screen. FillGrid reads the
' pricing-mode combo, radio groups, fund combos and check boxes, calls one UnitPricingService
' query, adds selection and "Progress" columns, and binds the result to GridMain. For pricing mode
' 2 it also sets the View and sMCType fields. UpdatePgr later writes progress into View's rows and
' can be called from another thread because it marshals itself onto the UI thread. The wait-form
' helpers work as a pair: ShowWaitForm(True) opens the splash form that SetWaitFormText then
' labels. MyInvisibleIndexes hides chosen combo-box items by measuring them at zero size.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports DevExpress.XtraSplashScreen
Imports DevExpress.Printing
Imports System.Drawing.Printing
Imports DevExpress.Spreadsheet
Imports DevExpress.Office.Utils
Imports DevExpress.Office.Services
Imports DevExpress.XtraPrinting
Imports DevExpress.Pdf
Imports DevExpress.XtraPrinting.Control
Imports FendarenCommonLib.ClassCommonLib
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices
Imports FendarenServiceRef.RS_UnitPricing
Imports FendarenServiceRef.RS_UnitPricing.DsProGenUp
Imports FendarenServiceRef.RS_UnitPricing.DsProGenUp.pBoAAAUPricingTrnSelectFundUPListByDateDataTable
Imports FendarenControls


Partial Public Class UcRUPProcUnitPricing
    Inherits DevExpress.XtraEditors.XtraUserControl


#Region " Windows Form Designer generated code "
    ''' <summary>
    ''' MyInvisibleIndexes
    ''' </summary>
    Protected Friend Class MyInvisibleIndexes

#Region "Fields"
        ''' <summary>
        ''' Combo whose items are hidden; when Nothing, Init hooks nothing and Add always returns
        ''' -1.
        ''' </summary>
        Private comboBox As ComboBoxEdit
        ''' <summary>
        ''' Item indexes to hide, held in the order they were added and with no duplicates, because
        ''' Add rejects repeats.
        ''' </summary>
        Private contentList As List(Of Integer)
        ''' <summary>
        ''' Handler references are stored so each event is hooked at most once, even if Init runs
        ''' again.
        ''' </summary>
        Private itemsChange As CollectionChangeEventHandler = Nothing
        Private itemMeasure As MeasureItemEventHandler = Nothing
#End Region

#Region "Properties"
        ''' <summary>
        ''' Index here is a position within the hidden list, not a combo item index; for a hidden
        ''' list of {3, 7}, Item(1) returns 7.
        ''' </summary>
        Default Public Property Item(ByVal index As Integer) As Integer
            Get
                Return contentList(index)
            End Get
            Set(ByVal value As Integer)
                contentList(index) = value
            End Set
        End Property
#End Region

#Region "Methods "
        Public Sub New(ByVal comboBox As ComboBoxEdit)
            MyBase.New
            contentList = New List(Of Integer)()
            Me.comboBox = comboBox
            ' Hooks the combo events at once, so any item change after construction prunes the
            ' list.
            Me.Init
        End Sub

        Private Sub Init()
            If (Not Me.comboBox Is Nothing) Then
                If (Me.itemsChange Is Nothing) Then
                    Me.itemsChange = New CollectionChangeEventHandler(AddressOf OnItemsChanged)
                    AddHandler Me.comboBox.Properties.Items.CollectionChanged, Me.itemsChange
                End If

                If (Me.itemMeasure Is Nothing) Then
                    Me.itemMeasure = New MeasureItemEventHandler(AddressOf OnMeasureItem)
                    AddHandler Me.comboBox.Properties.MeasureItem, Me.itemMeasure
                End If
            End If
        End Sub

        ''' <summary>
        ''' Drops hidden indexes that no longer point at an existing item. Example: hidden {1, 4, 7}
        ''' with 5 items left removes 7 and leaves {1, 4}.
        ''' </summary>
        Private Sub OnItemsChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.CollectionChangeEventArgs)
            Dim selectIndex As Integer
            Dim contentIndex As Integer
            Dim box As ComboBoxEdit = Me.comboBox
            If Not box Is Nothing Then
                selectIndex = box.Properties.Items.Count
                ' With no items left, every stored index is out of range, so the list is cleared
                ' in one step.
                If selectIndex = 0 Then
                    Me.contentList.Clear()
                Else
                    contentIndex = 0
                    Do While (contentIndex < Me.contentList.Count)
                        If (Me.contentList.Item(contentIndex) >= selectIndex) Then
                            ' The counter is not advanced after RemoveAt, because the next entry
                            ' has shifted into the current slot.
                            Me.contentList.RemoveAt(contentIndex)
                        Else
                            contentIndex = (contentIndex + 1)
                        End If

                    Loop

                End If

            End If

        End Sub

        ''' <summary>
        ''' Gives a hidden item zero height and width so it takes no space in the drop-down; other
        ''' items keep their default size.
        ''' </summary>
        Private Sub OnMeasureItem(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MeasureItemEventArgs)
            If Me.contentList.Contains(e.Index) Then
                e.ItemHeight = 0
                e.ItemWidth = 0
            End If

        End Sub

        ''' <summary>
        ''' Detaches and disposes the combo's current popup window, if one exists, so the old window
        ''' is not reused after the hidden set changes.
        ''' </summary>
        Private Sub ClearPopup()
            Dim win As System.Windows.Forms.Control
            win = CType(Me.comboBox, DevExpress.Utils.Win.IPopupControl).PopupWindow
            If (Not win Is Nothing) Then
                win.Parent = Nothing
                win.Dispose()
            End If

        End Sub

        ''' <summary>
        ''' Returns the position of the new entry in the hidden list, or -1 when there is no combo,
        ''' when the value is already hidden, or when adding fails.
        ''' </summary>
        Public Function Add(ByVal value As Integer) As Integer
            Dim index As Integer
            index = -1
            If ((Me.comboBox Is Nothing) OrElse Me.contentList.Contains(value)) Then
                Return index
            End If

            ' Any exception, including one from ClearPopup before the value is stored, is
            ' swallowed and leaves index at -1.
            Try
                ClearPopup()
                Me.contentList.Add(value)
                index = (Me.contentList.Count - 1)
            Catch
            End Try
            Return index

        End Function

        ''' <summary>
        ''' Adds each index in order through Add, so duplicates are skipped; a Nothing array does
        ''' nothing.
        ''' </summary>
        Public Sub AddRange(ByVal indexes() As Integer)
            Dim index As Integer
            If (Not indexes Is Nothing) Then
                index = 0
                Do While (index < indexes.Length)
                    Me.Add(indexes(index))
                    index = (index + 1)
                Loop

            End If

        End Sub

        Public Sub Clear()
            Me.contentList.Clear()
        End Sub

        Public Function Contains(ByVal value As Integer) As Boolean
            Return Me.contentList.Contains(value)
        End Function

        Public Function IndexOf(ByVal value As Integer) As Integer
            Return Me.contentList.IndexOf(value)
        End Function

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.contentList.Count
            End Get
        End Property

        Public Sub Remove(ByVal value As Integer)
            Me.contentList.Remove(value)
        End Sub
#End Region


    End Class

#End Region

    ''' <summary>
    ''' Rebuilds GridMain for the valuation date. The first Select chooses the query from
    ''' cboPricingMode and the radio groups. The second adds the extra columns, sets Progress, sorts
    ''' and binds. Both use the same mode cases, so the table filled in the first is the one bound
    ''' in the second.
    ''' </summary>
    Public Sub FillGrid(ByVal v_dtValDate As Date)
        Try
            ' Dates earlier than 1 Jan 1900 return at once and leave the grid unchanged.
            If DateTime.Compare(v_dtValDate, CDate("1-Jan-1900")) < 0 Then
                Return
            End If

            Dim dtCompanyByState As New DsProGenUp.pBoAAAUPricingTrnSelectByCompanyByStateDataTable
            Dim dtUPListByDate As New DsProGenUp.pBoAAAUPricingTrnSelectFundUPListByDateDataTable
            Dim dtMultiClassUP As New DsProGenUp.pBoAAAUPricingTrnSelectMultiClassUPDataTable
            Dim foDataTable As New pBoAAAUPricingTrnSelectOpenStateCountDataTable
            Dim bIslastPrice As Boolean = False


            ' Checked before loading: when bIslastPrice is True after the call, a modal
            ' FormUnitPricingMultiOpenState shows the returned rows, and the grid loads only after
            ' it closes.
            foDataTable = UnitPricingService.GetMultipleOpenStateUnitPricingList(bIslastPrice)
            If bIslastPrice Then
                Dim oForm = New FormUnitPricingMultiOpenState(foDataTable)
                oForm.ShowDialog()
            End If

            Dim i As Integer = 0
            Dim iCCY As String = "0"
            Dim iForeign As String = "0"

            ' i is the fund-cycle combo's ItemIndex, and iCCY is the fund-group value. Both pass
            ' through to the service calls below.
            i = Me.CmbFundCycle.ItemIndex
            iCCY = CmbFundGrp.EditValue
            ' The foreign filter goes out as the string "1" or "0", not as a Boolean.
            If CheckForeign.Checked Then
                iForeign = "1"
            Else
                iForeign = "0"
            End If

            Select Case cboPricingMode.SelectedIndex
                Case 0 ' Existing unit pricing mode
                    Dim strUTFlag As String = ""
                    ' UT flag mapping: index 0 and any other index send "%%", 1 sends "1", 2 sends
                    ' "0".
                    Select Case RadioGrpUTFlag.SelectedIndex
                        Case 0
                            strUTFlag = "%%"
                        Case 1
                            strUTFlag = "1"
                        Case 2
                            strUTFlag = "0"
                        Case Else
                            strUTFlag = "%%"
                    End Select
                    ' Existing mode passes an empty foreign value and the state list
                    ' "0|1|2|3|4|5". Fund pricing mode passes the foreign flag and "0|3".
                    dtCompanyByState = UnitPricingService.GetUnitPricingTrnByCompanyByState("%%", "N", False, v_dtValDate, i, "", "0|1|2|3|4|5", strUTFlag)
                Case 1 'Fund pricing mode
                    Dim strUTFlag As String = ""

                    ' Unlike mode 0, this Select has no Case Else, so a radio group with no
                    ' selection sends an empty UT flag.
                    Select Case RadioGrpUTFlag.SelectedIndex
                        Case 0
                            strUTFlag = "%%"
                        Case 1
                            strUTFlag = "1"
                        Case 2
                            strUTFlag = "0"
                    End Select
                    dtCompanyByState = UnitPricingService.GetUnitPricingTrnByCompanyByState("%%", "N", "1", v_dtValDate, i, iForeign, "0|3", strUTFlag)
                Case 2 'Fund generate mode
                    Dim iCloseFlagList As String = ""
                    Dim strUTFlag As String = ""

                    ' Close-flag mapping: 0 sends "%%", 1 "N", 2 "T". With no selection an empty
                    ' string is sent.
                    Select Case RadioGrpCloseFlag.SelectedIndex
                        Case 0
                            iCloseFlagList = "%%"
                        Case 1
                            iCloseFlagList = "N"
                        Case 2
                            iCloseFlagList = "T"
                    End Select

                    Select Case RadioGrpUTFlag.SelectedIndex
                        Case 0
                            strUTFlag = "%%"
                        Case 1
                            strUTFlag = "1"
                        Case 2
                            strUTFlag = "0"
                    End Select

                    ' Either the All Funds box or the "ALLFUNDS" group value replaces the
                    ' fund-group filter with "%%".
                    If CheckAllFunds.Checked Or CmbFundGrp.EditValue = "ALLFUNDS" Then
                        iCCY = "%%"
                    End If

                    ' The UP type decides which grid view becomes View and what sMCType holds.
                    ' Later code uses View for BestFitColumns and for progress updates.
                    Select Case RadioGrpUPType.SelectedIndex
                        Case 0 'NORMAL UP
                            View = Me.BandedGridView1
                            sMCType = "(0,3)"
                            dtUPListByDate = UnitPricingService.GetUnitPricingFundByDate(v_dtValDate, iCCY, i, iCloseFlagList, 0, iForeign, strUTFlag)
                        Case 1 'Single Class UP
                            View = Me.gvMultiClass
                            sMCType = "(1)"
                            gccMCGrpValDate.Visible = False
                            dtMultiClassUP = UnitPricingService.GetMultiClassUnitPricingTrn(iCCY, iCloseFlagList, True, v_dtValDate, i, iForeign, 0, 1, 2)
                            ' Multi-class results are grouped by base fund, with one group row per
                            ' fund.
                            gvMultiClass.Columns("BaseFundCode").GroupIndex = 0
                            gccUnitRatio.Visible = False
                        Case 2 'Multi Class Normal UP
                            View = Me.gvMultiClass
                            sMCType = "(4)"
                            gccMCGrpValDate.Visible = False
                            dtMultiClassUP = UnitPricingService.GetMultiClassUnitPricingTrn(iCCY, iCloseFlagList, True, v_dtValDate, i, iForeign, 0, 4, 5)
                            gvMultiClass.Columns("BaseFundCode").GroupIndex = 0
                            gccUnitRatio.Visible = True
                    End Select

                ' FX mode only widens the fund filter when CheckAllFunds is ticked; it ignores the
                ' "ALLFUNDS" value, and it sends "%%" for both foreign and UT flags.
                Case 3 'Foreign Exchange Rates - UnGrouping
                    Dim iCloseFlagList As String = ""

                    Select Case RadioGrpCloseFlag.SelectedIndex
                        Case 0
                            iCloseFlagList = "%%"
                        Case 1
                            iCloseFlagList = "N"
                        Case 2
                            iCloseFlagList = "T"
                    End Select

                    If CheckAllFunds.Checked Then
                        iCCY = "%%"
                    End If
                    dtUPListByDate = UnitPricingService.GetUnitPricingFundByDate(v_dtValDate, iCCY, i, iCloseFlagList, 1, "%%", "%%")
                ' View modes 4 and 6 fix the close flag to "N" and group by BaseFundCode. Modes 5
                ' and 7 accept any close flag and group by the valuation-date column, which is
                ' made visible.
                Case 4
                    gccMCGrpValDate.Visible = False
                    dtMultiClassUP = UnitPricingService.GetMultiClassUnitPricingTrn("%%", "N", True, v_dtValDate, i, iForeign, 0, 1, 2)
                    gvMultiClass.Columns("BaseFundCode").GroupIndex = 0
                    gccUnitRatio.Visible = False
                Case 5
                    gccMCGrpValDate.Visible = True
                    dtMultiClassUP = UnitPricingService.GetMultiClassUnitPricingTrn(iCCY, "%%", True, v_dtValDate, i, "%%", 1, 1, 2)
                    gvMultiClass.Columns(gccMCGrpValDate.FieldName).GroupIndex = 0
                    gccUnitRatio.Visible = False
                Case 6
                    gccMCGrpValDate.Visible = False
                    dtMultiClassUP = UnitPricingService.GetMultiClassUnitPricingTrn("%%", "N", True, v_dtValDate, i, iForeign, 0, 4, 5)
                    gvMultiClass.Columns("BaseFundCode").GroupIndex = 0
                    gccUnitRatio.Visible = True
                Case 7
                    gccMCGrpValDate.Visible = True
                    dtMultiClassUP = UnitPricingService.GetMultiClassUnitPricingTrn(iCCY, "%%", True, v_dtValDate, i, "%%", 1, 4, 5)
                    gvMultiClass.Columns(gccMCGrpValDate.FieldName).GroupIndex = 0
                    gccUnitRatio.Visible = True
                ' Any other pricing mode falls back to the company-by-state query with state list
                ' "0|3" and UT flag "%%".
                Case Else
                    dtCompanyByState = UnitPricingService.GetUnitPricingTrnByCompanyByState("%%", "N", False, v_dtValDate, i, "", "0|3", "%%")
            End Select

            ' New columns are created on each call and each is added to one table only, as a
            ' DataColumn can belong to just one table. Multi-class tables get only the Progress
            ' column.
            Dim colch As DataColumn = New DataColumn("chkSelect", GetType(Boolean))
            colch.DefaultValue = False
            Dim colProgressBar As DataColumn = New DataColumn("Progress", GetType(Integer))
            colProgressBar.DefaultValue = 0
            Select Case cboPricingMode.SelectedIndex
                Case 2 'UP Generation Mode
                    Select Case RadioGrpUPType.SelectedIndex
                        Case 0 'Normal UP
                            dtUPListByDate.Columns.Add(colch)
                            dtUPListByDate.Columns.Add(colProgressBar)
                            ' A row with CloseFlag "T" starts at 100 percent. Other rows, and rows
                            ' with a null flag, keep the default of 0.
                            For i1 As Integer = 0 To dtUPListByDate.Rows.Count - 1
                                If Not IsDBNull(dtUPListByDate(i1)("CloseFlag")) Then
                                    If dtUPListByDate(i1)("CloseFlag") = "T" Then
                                        dtUPListByDate(i1)("Progress") = 100
                                    End If
                                End If
                            Next
                            GridMain.DataSource = dtUPListByDate
                        Case 1, 2 'Single Class UP / Multi Class Normal UP
                            dtMultiClassUP.Columns.Add(colProgressBar)
                            For i1 As Integer = 0 To dtMultiClassUP.Rows.Count - 1
                                If Not IsDBNull(dtMultiClassUP(i1)("CloseFlag")) Then
                                    If dtMultiClassUP(i1)("CloseFlag") = "T" Then
                                        dtMultiClassUP(i1)("Progress") = 100
                                    End If
                                End If
                            Next
                            ' The sort is set on DefaultView, which the grid shows when bound to
                            ' the table. UPMultiClassType sorts descending here and in mode 6, and
                            ' ascending in modes 4 and 5.
                            dtMultiClassUP.DefaultView.Sort = "BaseFundCode ASC, UPMultiClassType DESC"
                            GridMain.DataSource = dtMultiClassUP
                            ' Groups are expanded after binding so every class row is visible
                            ' without the user opening each fund group.
                            gvMultiClass.ExpandAllGroups()

                    End Select
                Case 3 'Foreign Exchange Rates
                    dtUPListByDate.Columns.Add(colch)
                    dtUPListByDate.Columns.Add(colProgressBar)
                    For i1 As Integer = 0 To dtUPListByDate.Rows.Count - 1
                        If Not IsDBNull(dtUPListByDate(i1)("CloseFlag")) Then
                            If dtUPListByDate(i1)("CloseFlag") = "T" Then
                                dtUPListByDate(i1)("Progress") = 100
                            End If
                        End If
                    Next
                    GridMain.DataSource = dtUPListByDate

                Case 4 'View Single Class UP
                    dtMultiClassUP.Columns.Add(colProgressBar)
                    For i1 As Integer = 0 To dtMultiClassUP.Rows.Count - 1
                        If Not IsDBNull(dtMultiClassUP(i1)("CloseFlag")) Then
                            If dtMultiClassUP(i1)("CloseFlag") = "T" Then
                                dtMultiClassUP(i1)("Progress") = 100
                            End If
                        End If
                    Next
                    dtMultiClassUP.DefaultView.Sort = "BaseFundCode ASC, UPMultiClassType ASC"
                    GridMain.DataSource = dtMultiClassUP
                    gvMultiClass.ExpandAllGroups()

                Case 6 'View Multi Class Normal UP
                    dtMultiClassUP.Columns.Add(colProgressBar)
                    For i1 As Integer = 0 To dtMultiClassUP.Rows.Count - 1
                        If Not IsDBNull(dtMultiClassUP(i1)("CloseFlag")) Then
                            If dtMultiClassUP(i1)("CloseFlag") = "T" Then
                                dtMultiClassUP(i1)("Progress") = 100
                            End If
                        End If
                    Next
                    dtMultiClassUP.DefaultView.Sort = "BaseFundCode ASC, UPMultiClassType DESC"
                    GridMain.DataSource = dtMultiClassUP
                    gvMultiClass.ExpandAllGroups()

                Case 5 'View Single Class UP by ValDate
                    dtMultiClassUP.Columns.Add(colProgressBar)
                    For i1 As Integer = 0 To dtMultiClassUP.Rows.Count - 1
                        If Not IsDBNull(dtMultiClassUP(i1)("CloseFlag")) Then
                            If dtMultiClassUP(i1)("CloseFlag") = "T" Then
                                dtMultiClassUP(i1)("Progress") = 100
                            End If
                        End If
                    Next
                    ' By-date views sort by fund, then valuation date, then class type, to match
                    ' the grouping by the date column.
                    dtMultiClassUP.DefaultView.Sort = "BaseFundCode ASC, qValDate ASC, UPMultiClassType ASC"
                    GridMain.DataSource = dtMultiClassUP
                    gvMultiClass.ExpandAllGroups()

                Case 7 'View Multi Class Normal UP by ValDate
                    dtMultiClassUP.Columns.Add(colProgressBar)
                    For i1 As Integer = 0 To dtMultiClassUP.Rows.Count - 1
                        If Not IsDBNull(dtMultiClassUP(i1)("CloseFlag")) Then
                            If dtMultiClassUP(i1)("CloseFlag") = "T" Then
                                dtMultiClassUP(i1)("Progress") = 100
                            End If
                        End If
                    Next
                    dtMultiClassUP.DefaultView.Sort = "BaseFundCode ASC, qValDate ASC, UPMultiClassType DESC"
                    GridMain.DataSource = dtMultiClassUP
                    gvMultiClass.ExpandAllGroups()

                Case Else
                    dtCompanyByState.Columns.Add(colch)
                    dtCompanyByState.Columns.Add(colProgressBar)
                    For i1 As Integer = 0 To dtCompanyByState.Rows.Count - 1
                        If Not IsDBNull(dtCompanyByState(i1)("CloseFlag")) Then
                            If dtCompanyByState(i1)("CloseFlag") = "T" Then
                                dtCompanyByState(i1)("Progress") = 100
                            End If
                        End If
                    Next
                    GridMain.DataSource = dtCompanyByState
            End Select
            Dim rowHdl As Integer = BandedGridView1.FocusedRowHandle
            If rowHdl >= 0 Then
                Try
                    BandedGridView1.FocusedRowHandle = rowHdl
                Catch ex As Exception
                End Try
            End If

            ' View is reassigned only in pricing mode 2; in other modes BestFitColumns runs on
            ' whatever View already held.
            View.BestFitColumns()
            ' The select-all box is cleared because the new selection column starts False in every
            ' row.
            Me.CheckAll.EditValue = False

        Catch ex As Exception
            ' The error goes to the "PresentationPolicy" handler. Only when the handler returns
            ' True is it rethrown; otherwise it is swallowed.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Has the same signature as UpdatePgr, so UpdatePgr can pass itself to Invoke.
    ''' </summary>
    Private Delegate Sub SetUpdatePgr(ByVal v_iRow As Integer, ByVal v_iValue As Integer, ByVal v_sMsg As String, ByVal v_sErrMsg As String, ByVal v_sStatusMsg As String)

    ''' <summary>
    ''' Splits the message into CR/LF-separated items and sends each one to a memo. The text before
    ''' the "-" decides which memo, and each item is put on top, so the newest shows first.
    ''' </summary>
    Private Sub UpdListMesg(ByVal v_sMesg As String)
        Dim iTotal As Integer
        Dim strTemp As String
        Dim strItem As String
        Dim j As Integer

        iTotal = GetParamCnt(v_sMesg, vbCrLf)
        strTemp = ""
        For j = 1 To iTotal
            strItem = GetParam(v_sMesg, vbCrLf, j)
            Trim(GetParam(strItem, "-", 0)).Replace(Chr(13), "").Replace(Chr(10), "")
            ' Example: "Error - fund failed" has the prefix "Error" and goes to the red fail memo.
            ' "Warning" and unknown prefixes go to the black general memo.
            Select Case (Trim(GetParam(strItem, "-", 0)).Replace(Chr(13), "").Replace(Chr(10), ""))
                Case "Successful"
                    Me.MemoEditSuccess.ForeColor = Color.Blue
                    Me.MemoEditSuccess.Text = strItem + vbCrLf + Me.MemoEditSuccess.Text
                Case "Warning"
                    Me.MemoEditGeneral.ForeColor = Color.Black
                    Me.MemoEditGeneral.Text = strItem + vbCrLf + Me.MemoEditGeneral.Text
                Case "Error"
                    Me.MemoEditFail.ForeColor = Color.Red
                    Me.MemoEditFail.Text = strItem + vbCrLf + Me.MemoEditFail.Text
                Case "Fail"
                    Me.MemoEditFail.ForeColor = Color.Red
                    Me.MemoEditFail.Text = strItem + vbCrLf + Me.MemoEditFail.Text
                Case Else
                    Me.MemoEditGeneral.ForeColor = Color.Black
                    Me.MemoEditGeneral.Text = strItem + vbCrLf + Me.MemoEditGeneral.Text
            End Select

        Next j

    End Sub


    ''' <summary>
    ''' Enables or disables all action buttons and the select-all box together. With False, none of
    ''' these seven controls can be used.
    ''' </summary>
    Private Sub SetPriceMode(ByVal v_bEnable As Boolean)
        Try

            If v_bEnable = False Then

                Me.BtnShow.Enabled = False
                Me.BtnGenerate.Enabled = False
                Me.btnReOpenUP.Enabled = False
                Me.btnInput.Enabled = False
                Me.btnPayment.Enabled = False
                Me.BtnCloseFund.Enabled = False
                Me.CheckAll.Enabled = False

            Else

                Me.CheckAll.Enabled = True
                Me.BtnShow.Enabled = True
                Me.BtnGenerate.Enabled = True
                Me.btnReOpenUP.Enabled = True
                Me.btnInput.Enabled = True
                Me.btnPayment.Enabled = True
                Me.BtnCloseFund.Enabled = True
                Me.CheckAll.Enabled = True

            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Updates one row's progress and the success log. From a non-UI thread it calls itself again
    ''' through Invoke, which blocks until the UI thread has finished the update.
    ''' </summary>
    Public Sub UpdatePgr(ByVal v_iRow As Integer, ByVal v_iValue As Integer, ByVal v_sMsg As String, ByVal v_sErrMsg As String, ByVal v_sStatusMsg As String)
        Try
            If Me.InvokeRequired Then
                Me.Invoke(New SetUpdatePgr(AddressOf UpdatePgr), New Object() {v_iRow, v_iValue, v_sMsg, v_sErrMsg, v_sStatusMsg})
            Else
                ' Zero or negative values leave the row untouched. v_iRow is a row handle in View,
                ' which FillGrid must have bound to a table with a Progress column.
                If v_iValue > 0 Then
                    With Me.View
                        .SetRowCellValue(v_iRow, "Progress", v_iValue)
                        .RefreshRow(v_iRow)
                        ' SelectRow adds the updated row to the view's selection, marking rows as
                        ' they are processed.
                        .SelectRow(v_iRow)
                    End With
                End If

                ' Len gives 0 for Nothing or an empty string, so only non-empty messages are
                ' logged. Each is stamped with the current time and placed at the top.
                If Len(v_sMsg) Then
                    Me.MemoEditSuccess.ForeColor = Color.Blue
                    Me.MemoEditSuccess.Text = CStr(Date.Now) + ":" + v_sMsg + vbCrLf + Me.MemoEditSuccess.Text
                End If
            End If
            ' Pumps pending messages after either branch, so the grid and memo repaint during long
            ' loops.
            Application.DoEvents()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' True replaces any open splash with a new FormProcessing wait form owned by this control;
    ''' False only closes it. CloseForm(False) does not throw when no form is open.
    ''' </summary>
    Private Sub ShowWaitForm(ByVal bCaption As Boolean)
        Try
            If bCaption Then
                SplashScreenManager.CloseForm(False)
                SplashScreenManager.ShowForm(Me, GetType(FormProcessing), True, True)
            Else
                SplashScreenManager.CloseForm(False)

            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Labels the wait form opened by ShowWaitForm(True). The description always gets " Please
    ''' wait..." added, so an empty description shows just that text, with a leading space.
    ''' </summary>
    Private Sub SetWaitFormText(ByVal v_sCaption As String, Optional ByVal v_sDesc As String = "")
        Try
            SplashScreenManager.Default.SetWaitFormCaption(v_sCaption)
            SplashScreenManager.Default.SetWaitFormDescription(v_sDesc + " Please wait...")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
