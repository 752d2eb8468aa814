' A user control that lets a user look up bond holdings for impairment and open one for editing.
' Fund and stock combo boxes load their lists from the utility service on demand. The enquiry
' button asks the bond service for holdings as of the chosen date and binds them to the grid.
' Double-clicking a row opens a modal impairment form and then reruns the enquiry, so the grid
' shows the result of any change.
Imports FendarenServiceRef
Imports DevExpress.XtraEditors
Imports FendarenControls

Public Class UCRBBondImpairment
    Private Sub ApplyUIText()
        Dim CoIslaminFlag As Boolean
        ' The company setting decides whether the accrued column reads as profit or as interest.
        CoIslaminFlag = FendarenServices.UtilityService.GetCompanySetting("CoIslamicFlag")

        Me.GcBondImpairment.Text = MYLanguage.Hdr_BondImpairment

        Me.LblImpairtmentDate.Text = MYLanguage.Lbl_ImpairtmentDate
        Me.LblFundCode.Text = MYLanguage.Lbl_FundCode
        Me.LblStockCode.Text = MYLanguage.Lbl_StockCode

        Me.btnEnquiry.Text = MYLanguage.Btn_Enquiry
        Me.btnEnquiry.SuperTip = GetSuperTips(MYLanguage.Stt_Enquiry, MYLanguage.Stc_Enquiry)

        Me.gccMasterID.Caption = MYLanguage.Col_MasterID
        Me.gccStockCode.Caption = MYLanguage.Col_StockCode
        Me.gccFundCode.Caption = MYLanguage.Col_FundCode
        Me.gccFreezeDT.Caption = MYLanguage.Col_PurchaseDate
        Me.GvColMaturityDate.Caption = MYLanguage.Col_MaturityDate
        Me.gccHolding.Caption = MYLanguage.Col_Unit
        Me.gcFreeze.Caption = MYLanguage.Col_Cost
        Me.gvColPrice.Caption = MYLanguage.Col_Price
        Me.gvColPurchaseYield.Caption = MYLanguage.Col_PurchaseYield
        Me.gvColValueYield.Caption = MYLanguage.Col_ValueYield

        If CoIslaminFlag = True Then
            Me.gvColAccruedInterest.Caption = MYLanguage.Col_AccruedProfit
        Else
            Me.gvColAccruedInterest.Caption = MYLanguage.Col_AccruedInterest
        End If
    End Sub
    Public Sub New()

        ' This call is required by the Designer.
        InitializeComponent()
        ' Captions are applied only after InitializeComponent, because the labels, buttons and
        ' grid columns must already exist.
        ApplyUIText()
        ' Add any initialization after the InitializeComponent() call.
        AddHandler cmbFundCode.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbStockCode.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbFundCode.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler cmbStockCode.ProcessNewValue, AddressOf comboControl_ProcessNewValue

    End Sub

    '------------------------------------------------------------------------------------------------------------------------------------
    Public Sub Initialize()
        ' Filters start as empty strings, which the enquiry turns into Nothing, so a fresh screen
        ' has no fund or stock filter.
        cmbFundCode.EditValue = ""
        cmbStockCode.EditValue = ""
        ' The impairment date defaults to the business date from the utility service, the same
        ' date the double-click handler compares against.
        dtpImpairDate.DateTime = FendarenServices.UtilityService.GetBoBizDate(0, 0)
        gcBndImpairment.DataSource = Nothing

    End Sub

    Private Sub comboControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' In Visual Basic, comparing a string with Nothing compares it with the empty string,
            ' so an empty combo text loads nothing.
            If sender.text <> Nothing Then

                ' The typed text is passed as the search key, so the list shows only entries that
                ' match it, and the popup then opens on that filtered list.
                LoadCmbCtrl(sender, sender.text)
                sender.showpopup()
            End If
        Catch ex As Exception
            ' The policy's return value decides whether the exception is rethrown to the caller or
            ' only handled here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub
    Private Sub comboControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                ' The ellipsis button loads with no search key, so the full list is fetched.
                LoadCmbCtrl(sender)
                sender.showpopup()
            End If

            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete Then
                ' Clearing to an empty string returns the combo to the unfiltered state used by
                ' the enquiry.
                sender.editvalue = ""
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' I have created this private sub to get the lookup data.
    ''' </summary>
    ''' <param name="v_ObjCtrl"></param>
    ''' <param name="v_skey"></param>
    ''' <remarks></remarks>
    Private Sub LoadCmbCtrl(ByVal v_ObjCtrl As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_skey As String = Nothing)

        Dim thisProperties As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = v_ObjCtrl.Properties
        Dim myGenLookUpTbl As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable

        Dim TblFields As String
        Dim ColHdr As String
        Dim ColWidth As String
        Dim SQLQuery As String
        Try

            ' Only the two combo names below are handled; any other control passed in is left
            ' unchanged.
            Select Case v_ObjCtrl.Name

                Case "cmbFundCode"

                    ' The field, header and width strings are pipe-separated and must list their
                    ' items in the same order.
                    TblFields = "qFundCode|FundName"
                    ColHdr = "Fund Code|Fund Name"
                    ColWidth = "100|250"
                    ' The fund list draws only on rows with qMasterFlag 1 and ShadowFlag 0.
                    ' qProductType is selected so that the 'BND' condition passed to GetLookUpData
                    ' can filter on it.
                    SQLQuery = "(Select Distinct Bnd.qFundCode,Fund.FundName,Bnd.qProductType From BoAAAPositionMstHst as Bnd inner join aaAAAFundSdf as Fund on Bnd.qFundCode = Fund.qFundCode where Bnd.qMasterFlag =1 and ShadowFlag =0) as BondTranFund"


                    myGenLookUpTbl = FendarenServices.UtilityService.GetLookUpData(TblFields, SQLQuery, v_skey, "qProductType = 'BND' ", Nothing, Nothing)

                    SetCMB(v_ObjCtrl, myGenLookUpTbl, TblFields, ColHdr, ColWidth, 0, 0)

                Case "cmbStockCode"

                    TblFields = "qStockCode|StockName"
                    ColHdr = "Stock Code|Stock Name"
                    ColWidth = "100|250"
                    ' Unlike the fund list, the stock list checks only qMasterFlag, not
                    ' ShadowFlag.
                    SQLQuery = "(Select Distinct Bnd.qStockCode,Sec.StockName,Bnd.qProductType From BoAAAPositionMstHst as Bnd inner join aaAAASecuritySdf as Sec on Bnd.qStockCode = Sec.qStockCode where Bnd.qMasterFlag =1) as BondTrnSec"

                    myGenLookUpTbl = FendarenServices.UtilityService.GetLookUpData(TblFields, SQLQuery, v_skey, "qProductType = 'BND'", Nothing, Nothing)

                    SetCMB(v_ObjCtrl, myGenLookUpTbl, TblFields, ColHdr, ColWidth, 0, 0)

            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub gvBndImpairment_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles gvBndImpairment.DoubleClick

        Try
            ' The grid has no data source until the first enquiry, since Initialize clears it, and
            ' an enquiry that finds nothing leaves no row to open.
            If IsNothing(gvBndImpairment.DataSource) OrElse IsNothing(gvBndImpairment.GetDataRow(gvBndImpairment.FocusedRowHandle)) Then Exit Sub

            Dim CloseFlag As Boolean = False
            Dim ImpairmentForm As FormRBBndImpairment = New FormRBBndImpairment

            ' A flag is passed to the form when the chosen date is before the current business
            ' date; on that date or later it stays False.
            If dtpImpairDate.DateTime < FendarenServices.UtilityService.GetBoBizDate(0, 0) Then
                CloseFlag = True
            End If

            ImpairmentForm.Init(gvBndImpairment.GetDataRow(gvBndImpairment.FocusedRowHandle), CloseFlag)

            Me.Cursor = Cursors.Default
            ImpairmentForm.ShowDialog()
            ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
            ImpairmentForm.Dispose()
            ' The enquiry is rerun with the same date and filters so the grid reflects whatever
            ' the dialog changed.
            btnEnquiry_Click(sender, e)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

        '--------------------------------------------------------------------------------------------------------------------

    End Sub

    Private Sub btnEnquiry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnquiry.Click

        Try
            Dim Bondtbl As New RS_RadarBond.DsProGenBo.BoAAAPositionMstHstDataTable

            ' Empty combo values are sent to the service as Nothing rather than as empty strings.
            If cmbFundCode.EditValue = "" Then cmbFundCode.EditValue = Nothing
            If cmbStockCode.EditValue = "" Then cmbStockCode.EditValue = Nothing

            Bondtbl = FendarenServices.RadarBondService.GetHoldingForBndImpairment(dtpImpairDate.DateTime, cmbFundCode.EditValue, cmbStockCode.EditValue)

            ' Rebinding replaces the grid's previous result entirely.
            gcBndImpairment.DataSource = Bondtbl

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub UCRBBondImpairment_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' Load resets the screen through Initialize, so the control always starts with a
            ' cleared grid and the current business date.
            Initialize()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub
End Class
