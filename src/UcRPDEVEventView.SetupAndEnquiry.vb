' Provides a filter-and-enquiry screen for derivative events. The constructor applies localized
' captions and routes all five lookup combos to shared handlers that load their lists on demand.
' It then resets the filters. Enquiry turns each blank filter into a wildcard, fetches rows for
' the back-office business date into the shared DT table and binds that table to the grid.
' CustomDrawCell skips painting of the columns in sMergeCell on rows that repeat the previous
' row's master ID and period.
Imports DevExpress
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_RadarDerivative

Partial Public Class UcRPDEVEventView
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Holds the last enquiry result; each enquiry replaces it with the table returned by the
    ''' service.
    ''' </summary>
    Dim DT As New DsProDevBo.spGenDerEventDataTable
    ''' <summary>
    ''' Lists the columns drawn only once for each run of rows with the same qMasterID and PeriodNo;
    ''' CustomDrawCell checks field names against this list.
    ''' </summary>
    Private sMergeCell() As String = New String() {"SelectRow", "AccruedInterestSC"}

    Public Sub New()
        InitializeComponent()
        ApplyUIText()
        ' Both events of every combo share one handler each, and LoadCmbCtrl chooses the data by
        ' control name, so renaming a combo stops its list from loading.
        AddHandler cmbFundGroup.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbStockCode.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbDerType.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbFundCoID.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbAgentCode.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbFundGroup.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler cmbStockCode.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler cmbDerType.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler cmbFundCoID.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler cmbAgentCode.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        Initialize()
    End Sub
    Private Sub ApplyUIText()

        Dim lang As FendarenMultilingual.Class_EN_US = MainMdl.MYLanguage

        LblDerType.Text = lang.Lbl_DerivativeType
        LblFundGroup.Text = lang.Lbl_FundGroupCode
        LblStockCode.Text = lang.Lbl_StockCode
        LblFundCoID.Text = lang.Lbl_CompanyId
        LblAgentCode.Text = lang.Lbl_AgentCode

        grpFilterCriteria.Text = lang.Hdr_FilterCriteria
        grpEventList.Text = "Active " + lang.Stt_HoldingList

        btnEnquiry.Text = lang.Btn_Enquiry
        btnClear.Text = lang.Btn_Clear

        cmbFundGroup.SuperTip = ModClientUtility.GetSuperTips(lang.Stt_FundGroupCode, lang.Stc_FundGroupCode)
        cmbStockCode.SuperTip = ModClientUtility.GetSuperTips(lang.Stt_StockCode, lang.Stc_StockCode)
        cmbDerType.SuperTip = ModClientUtility.GetSuperTips(lang.Str_DerivativeType, lang.Stc_DerivativeType)
        cmbFundCoID.SuperTip = ModClientUtility.GetSuperTips(lang.Stt_CompanyId, lang.Stc_CompanyId)

        btnEnquiry.SuperTip = ModClientUtility.GetSuperTips(lang.Stt_Enquiry, lang.Stc_Enquiry)
        btnClear.SuperTip = ModClientUtility.GetSuperTips(lang.Stt_Clear, lang.Stc_Clear)

        lang = Nothing

    End Sub

    ''' <summary>
    ''' Setting every combo to "" makes a following enquiry send wildcards for all filters;
    ''' unbinding the grid leaves DT's rows in place until the next enquiry clears them.
    ''' </summary>
    Private Sub Initialize()

        cmbFundGroup.SetMyValue("")
        cmbStockCode.SetMyValue("")
        cmbDerType.SetMyValue("")
        cmbFundCoID.SetMyValue("")
        cmbAgentCode.SetMyValue("")

        gcDEVEvtMngt.DataSource = Nothing

    End Sub

    ' --------------- Combo control initialization -----------------
    Private Sub comboControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' Typed text is passed as the search key so the list is narrowed to it; empty text
            ' skips loading and leaves the popup closed.
            If sender.text <> Nothing Then
                LoadCmbCtrl(sender, sender.text)
                sender.showpopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub comboControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' The dropdown button loads the unfiltered list, because no key is passed.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then
                LoadCmbCtrl(sender)
                sender.showpopup()
            End If
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete Then
                ' Clearing to "" makes Enquiry treat this filter as a wildcard.
                sender.editvalue = ""
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Dispatches on the upper-cased control name: four combos load through QuickCMBLoad with a
    ''' named lookup, the stock combo runs its own query, and any other name loads nothing. v_skey
    ''' is Nothing when the list is opened by the button.
    ''' </summary>
    Private Sub LoadCmbCtrl(ByVal v_ObjCtrl As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_skey As String = Nothing)

        Dim clsProperty As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = v_ObjCtrl.Properties
        Dim _dtCombo As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
        Dim sFilters, sColCaption, sColWidth, sTable As String

        Try

            Select Case UCase(v_ObjCtrl.Name)

                Case "CMBDERTYPE"

                    ModClientUtility.QuickCMBLoad("DERTYPESDF", v_ObjCtrl, v_skey)

                Case "CMBFUNDCOID"

                    ModClientUtility.QuickCMBLoad("COMPANYSDF", v_ObjCtrl, v_skey)

                Case "CMBFUNDGROUP"

                    ModClientUtility.QuickCMBLoad("FUNDGRPSDF", v_ObjCtrl, v_skey)

                Case "CMBAGENTCODE"

                    ModClientUtility.QuickCMBLoad("AGENTSDF", v_ObjCtrl, v_skey)

                Case "CMBSTOCKCODE"

                    ' The filter, caption and width strings are pipe-separated and matched by
                    ' position, so qStockCode gets "Stock Code" at width 100 and StockName gets
                    ' "Stock Name" at width 250.
                    sFilters = "qStockCode|StockName"
                    sColCaption = "Stock Code|Stock Name"
                    sColWidth = "100|250"
                    ' Lists each distinct stock with master flag 1 and product type LNK or DEV,
                    ' together with its name, excluding codes that start with DCI; the alias lets
                    ' the query stand in for a table name.
                    sTable = "(Select Distinct Mst.qStockCode, Sec.StockName From BoAAAPositionMstHst as Mst inner join aaAAASecuritySdf as Sec on Mst.qStockCode = Sec.qStockCode where Mst.qMasterFlag =1 And Mst.qProductType In ('LNK','DEV') And Not Mst.qStockCode Like 'DCI%') as DevMstSec"
                    _dtCombo = FendarenServices.UtilityService.GetLookUpData(sFilters, sTable, v_skey)
                    Call ModClientUtility.SetCMB(v_ObjCtrl, _dtCombo, sFilters, sColCaption, sColWidth)

            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub btnEnquiry_Click(sender As Object, e As EventArgs) Handles btnEnquiry.Click
        Try
            ' The Finally block hides the wait form even when the service call throws.
            ShowWaitForm(True)
            SetWaitFormText("Derivative Event Management", "Generating Data.")

            Dim sFundGroup As String = ""
            Dim sStockCode As String = ""
            Dim sDerType As String = ""
            Dim sFundCoID As String = ""
            Dim sAgentCode As String = ""

            ' The table is emptied and unbound first, so a failed fetch leaves an empty grid
            ' rather than stale rows.
            DT.Clear()
            gcDEVEvtMngt.DataSource = Nothing

            ' A blank fund group becomes the keyword ALLFUNDS, while every other blank filter
            ' becomes "%%". For example, choosing only a stock code sends ALLFUNDS and three "%%"
            ' values with it.
            If cmbFundGroup.EditValue = "" Then
                sFundGroup = "ALLFUNDS"
            Else
                sFundGroup = cmbFundGroup.EditValue
            End If

            If cmbStockCode.EditValue = "" Then
                sStockCode = "%%"
            Else
                sStockCode = cmbStockCode.EditValue
            End If

            If cmbDerType.EditValue = "" Then
                sDerType = "%%"
            Else
                sDerType = cmbDerType.EditValue
            End If

            If cmbFundCoID.EditValue = "" Then
                sFundCoID = "%%"
            Else
                sFundCoID = cmbFundCoID.EditValue
            End If

            If cmbAgentCode.EditValue = "" Then
                sAgentCode = "%%"
            Else
                sAgentCode = cmbAgentCode.EditValue
            End If

            ' The service takes its arguments as date, type, group, stock, company and agent,
            ' which is not the on-screen order. GetBoBizDate(0) supplies the date.
            DT = FendarenServices.RadarDerivativeService.GenDerEvent(FendarenServices.UtilityService.GetBoBizDate(0), sDerType, sFundGroup, sStockCode, sFundCoID, sAgentCode)

            ' SelectRow is made writable before binding so its cells can be edited in the grid.
            DT.Columns("SelectRow").ReadOnly = False
            gcDEVEvtMngt.DataSource = DT
            gvDEVEvtMngt.ExpandAllGroups()
            gvDEVEvtMngt.BestFitColumns()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        Finally
            ShowWaitForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Clear only resets the combos and unbinds the grid; no service call is made.
    ''' </summary>
    Private Sub btnClear_Click_1(sender As Object, e As EventArgs) Handles btnClear.Click
        Try
            Initialize()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub gvDEVEvtMngt_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles gvDEVEvtMngt.CustomDrawCell

        Dim val1 As Object
        Dim val2 As Object
        Dim period1 As Object
        Dim period2 As Object

        Try

            If sMergeCell.ToList().IndexOf(e.Column.FieldName) >= 0 Then

                ' Negative handles, such as group rows, are skipped.
                If e.RowHandle >= 0 Then

                    val1 = gvDEVEvtMngt.GetRowCellValue(e.RowHandle, "qMasterID")
                    ' For the first data row this reads handle -1; the RowHandle > 0 test below
                    ' short-circuits before those values are compared.
                    val2 = gvDEVEvtMngt.GetRowCellValue(e.RowHandle - 1, "qMasterID")

                    period1 = gvDEVEvtMngt.GetRowCellValue(e.RowHandle, "PeriodNo")
                    period2 = gvDEVEvtMngt.GetRowCellValue(e.RowHandle - 1, "PeriodNo")

                    ' Say rows 3 and 4 share qMasterID and PeriodNo. Row 4 then skips default
                    ' painting of SelectRow and AccruedInterestSC, so those values appear once per
                    ' run. The comparison uses visible row order, so a sort that separates such
                    ' rows makes each row draw its own cells.
                    If e.RowHandle > 0 AndAlso val1.Equals(val2) AndAlso period1.Equals(period2) Then
                        e.Handled = True
                    End If
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

End Class
