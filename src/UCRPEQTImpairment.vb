' Provides an equity impairment enquiry screen that filters holdings by fund code, stock code and
' impairment date. The two lookup boxes fill on demand from the utility service, either when the
' ellipsis is pressed or when text is typed. The enquiry button fetches matching holdings from the
' portfolio service into the grid. Double-clicking a row opens a detail form for that row.
' Initialize resets the filters and grid, and both the constructor and the Clear button use it; an
' empty lookup value is the shared signal for "no filter".
Option Explicit On
Imports DevExpress.XtraEditors
Imports FendarenControls
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports System.Data
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraBars
Imports FendarenServiceRef

Public Class UCRPEQTImpairment

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        ApplyUIText()

        ' The handlers are attached here rather than with Handles so that both lookups share one
        ' handler pair. The cast to ButtonEdit exposes the ButtonPressed event that the lookup
        ' editors inherit.
        AddHandler CType(Me.cmbFundCode, DevExpress.XtraEditors.ButtonEdit).ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler CType(Me.cmbStockCode, DevExpress.XtraEditors.ButtonEdit).ButtonPressed, AddressOf comboControl_ButtonPressed

        AddHandler Me.cmbFundCode.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler Me.cmbStockCode.ProcessNewValue, AddressOf comboControl_ProcessNewValue

        ' Runs after ApplyUIText, so a new control starts with empty filters, the current business
        ' date and an empty grid.
        Initialize()

    End Sub

    ''' <summary>
    ''' Every caption and tooltip comes from MYLanguage, so calling this again re-applies whatever
    ''' text it currently holds.
    ''' </summary>
    Public Sub ApplyUIText()

        With MYLanguage
            LblImpairtmentDate.Text = .Lbl_ImpairtmentDate

            LblFundCode.Text = .Lbl_FundCode
            LblStockCode.Text = .Lbl_StockCode

            grpFilterCriteria.Text = .Hdr_FilterCriteria
            grpEqtHoldingList.Text = .Stt_HoldingList

            btnEnquiry.Text = .Btn_Enquiry
            btnClear.Text = .Btn_Clear

            gccFundCode.Caption = .Col_FundCode
            gccStockCode.Caption = .Col_StockCode
            gccMasterID.Caption = .Col_MasterID
            gccUnitFaceValue.Caption = .Col_UnitFaceValue
            gccCostSC.Caption = .Col_Cost
            gccPrice.Caption = .Col_Price
            gccMVSC.Caption = .Col_MarketValueSC
            gccExchgRate.Caption = .Col_ExchangeRate
            gccStockName.Caption = .Col_StockName
            gccStockCurrency.Caption = .Col_StockCurrency
            gccCostFC.Caption = .Col_CostFC
            gccMVFC.Caption = .Col_MarketValueFC

            cmbFundCode.SuperTip = GetSuperTips(.Stt_FundCode, .Stc_FundCode)
            cmbStockCode.SuperTip = GetSuperTips(.Stt_StockCode, .Stc_StockCode)

            dtpImpairDate.SuperTip = GetSuperTips(.Stt_ImpairmentDate, .Stc_ImpairmentDate)

            btnEnquiry.SuperTip = GetSuperTips(.Stt_Enquiry, .Stc_Enquiry)
            btnClear.SuperTip = GetSuperTips(.Stt_Clear, .Stc_Clear)
        End With

    End Sub

    ''' <summary>
    ''' The empty string stored in both lookups is what btnEnquiry_Click tests to decide that no
    ''' fund or stock filter applies. Clearing DataSource drops any earlier results.
    ''' </summary>
    Public Sub Initialize()
        Me.cmbFundCode.EditValue = ""
        Me.cmbStockCode.EditValue = ""

        dtpImpairDate.DateTime = FendarenServices.UtilityService.GetBoBizDate(0, 0)

        gcEqtImpairment.DataSource = Nothing
    End Sub

    ' handle process new value
    Private Sub comboControl_ProcessNewValue(ByVal sender As Object, ByVal e As ProcessNewValueEventArgs)
        Try
            ' Only non-empty typed text triggers a reload, and that text is passed as the search
            ' key so the list is narrowed to it before the popup opens.
            If sender.text <> Nothing Then
                LoadCmbCtrl(CType(sender, LookUpEdit), CStr(sender.text))
                sender.showpopup()
            End If

        Catch ex As Exception
            ' The presentation policy decides whether the exception propagates. When it returns
            ' False, the error is absorbed and the UI simply stays as it was.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ' handle button press for lookup edit
    Private Sub comboControl_ButtonPressed(ByVal sender As Object, ByVal e As ButtonPressedEventArgs)
        Try
            ' The ellipsis reloads the unfiltered list because no search key is given. The Delete
            ' button resets the value to "", which the enquiry reads as no filter.
            If e.Button.Kind = ButtonPredefines.Ellipsis Then
                LoadCmbCtrl(CType(sender, LookUpEdit))
                sender.showpopup()
            End If
            If e.Button.Kind = ButtonPredefines.Delete Then
                sender.editvalue = ""
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Dispatches on the control's Name, so a control not named cmbFundCode or cmbStockCode is left
    ''' untouched. The pipe-separated column, caption and width strings must keep the same order and
    ''' count, because the first column of each is the one that pairs with the others by position.
    ''' </summary>
    Private Sub LoadCmbCtrl(ByVal v_ObjCtrl As LookUpEdit, Optional v_skey As String = Nothing)
        Dim objDtSrc As RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable

        Dim v_ColList As String
        Dim v_ColCap As String
        Dim v_ColWidth As String
        Dim v_TableView As String

        Dim ObjctrlProperty As RepositoryItemLookUpEdit

        ObjctrlProperty = v_ObjCtrl.Properties
        objDtSrc = New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable

        Try
            Select Case v_ObjCtrl.Name

                Case "cmbFundCode"
                    v_ColList = "qFundCode|FundName"

                    v_ColCap = "Fund Code|Fund Name"
                    v_ColWidth = "100|250"
                    ' This derived table yields distinct funds that have master-flag position rows
                    ' and are not shadow funds. qProductType is kept in the select so that the
                    ' "qProductType = 'EQT'" condition passed below can restrict the list to
                    ' equity.
                    v_TableView = "(Select Distinct Eqt.qFundCode,Fund.FundName,Eqt.qProductType From BoAAAPositionMstHst as Eqt inner join aaAAAFundSdf as Fund on Eqt.qFundCode = Fund.qFundCode where Eqt.qMasterFlag =1 AND Fund.ShadowFlag = 0) as EqtTranFund"
                    objDtSrc = FendarenServices.UtilityService.GetLookUpData(v_ColList, v_TableView, v_skey, "qProductType = 'EQT'", Nothing, Nothing)
                    SetCMB(v_ObjCtrl, objDtSrc, v_ColList, v_ColCap, v_ColWidth, 0, 0)

                    Exit Select

                Case "cmbStockCode"
                    v_ColList = "qStockCode|StockName"
                    v_ColCap = "Stock Code|Stock Name"
                    v_ColWidth = "100|250"
                    ' Same shape as the fund lookup, but without the shadow exclusion. A stock
                    ' therefore appears if any master-flag position row holds it with product type
                    ' EQT.
                    v_TableView = "(Select Distinct Eqt.qStockCode,Sec.StockName,Eqt.qProductType From BoAAAPositionMstHst as Eqt inner join aaAAASecuritySdf as Sec on Eqt.qStockCode = Sec.qStockCode where Eqt.qMasterFlag =1) as EqtTrnSec"
                    objDtSrc = FendarenServices.UtilityService.GetLookUpData(v_ColList, v_TableView, v_skey, "qProductType = 'EQT'", Nothing, Nothing)
                    SetCMB(v_ObjCtrl, objDtSrc, v_ColList, v_ColCap, v_ColWidth, 0, 0)

                    Exit Select

            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub btnEnquiry_Click(sender As Object, e As EventArgs) Handles btnEnquiry.Click
        Try
            Dim v_qFundCode As String = ""
            Dim v_qStockCode As String = ""
            Dim dtEqtImp As RS_RadarPortFolio.DsProGenBo.pvBoAAAPositionMstHstGetEqtImpairmentHoldingDataTable = New RS_RadarPortFolio.DsProGenBo.pvBoAAAPositionMstHstGetEqtImpairmentHoldingDataTable()

            ' The grid is emptied before the service call, so a failed call leaves it blank rather
            ' than showing stale rows.
            gcEqtImpairment.DataSource = Nothing

            ' handle fund code filter
            If Me.cmbFundCode.EditValue = "" Then
                ' An empty selection is sent as the pattern "%%" instead of an empty string,
                ' meaning no fund restriction; the stock code below is handled the same way.
                v_qFundCode = "%%"
            Else
                v_qFundCode = CStr(Me.cmbFundCode.EditValue)
            End If

            If Me.cmbStockCode.EditValue = "" Then
                v_qStockCode = "%%"
            Else
                v_qStockCode = CStr(Me.cmbStockCode.EditValue)
            End If

            ' The date is taken from the picker's EditValue through CDate, so the enquiry date is
            ' whatever Initialize or the user last set.
            dtEqtImp = FendarenServices.RadarPortFolioService.GetEqtImpairmentHolding(v_qFundCode, v_qStockCode, CDate(dtpImpairDate.EditValue))

            gcEqtImpairment.DataSource = dtEqtImp
            ' Column widths are refitted after each binding because the content length changes
            ' with every enquiry.
            gvEqtImpairment.BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub gcEqtImpairment_DoubleClick(sender As Object, e As EventArgs) Handles gcEqtImpairment.DoubleClick
        Try
            Dim v_datarow As DataRow
            ' GetDataRow returns Nothing when the focused handle is not a data row, for example on
            ' an empty grid, so nothing opens in that case.
            v_datarow = Me.gvEqtImpairment.GetDataRow(Me.gvEqtImpairment.FocusedRowHandle)
            If v_datarow Is Nothing Then
                Exit Sub
            End If

            Dim objEqtImpairmentForm As FormEQTImpairment = New FormEQTImpairment(v_datarow)
            ' Show is modeless, so several detail forms can be open at once and the grid stays
            ' usable.
            objEqtImpairmentForm.Show()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        Try
            ' Clear reuses Initialize so that reset behaviour stays identical to a freshly created
            ' control.
            Initialize()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
