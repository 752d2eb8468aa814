' Finalise asks the user to confirm, then sends the whole grid table to the processing service. It
' writes each row's upload status and event transaction ID back from pipe-delimited results. The
' field initialisers fetch the business date, roll check date and rounding settings from the
' service as the control is constructed. The constructor attaches shared handlers to the lookup
' edits so that each one reloads its list through LoadCMB before opening. On the IRS tab, entering
' a master buy ID loads a read-only cash flow grid.
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices
Imports DevExpress.XtraCharts
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports DevExpress.Spreadsheet
Imports FendarenMultilingual
Imports DevExpress.XtraVerticalGrid.Rows
Imports DevExpress.XtraPivotGrid
Imports FendarenServiceRef.CreditlineService
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenControls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraTab
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Partial Public Class UcRPDEVDealEntryScr
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Finalise"

    Private Sub Finalise()
        Dim v_sMsg As String = ""
        Dim v_sFinMsg As String = ""
        Dim v_sFinalise() As String
        Dim v_sFinID As String = ""
        Dim v_sFinalID() As String

        If MessageBox.Show(MYLanguage.Str_ConfirmFinalisingCurrentTrade, MYLanguage.Str_TradeFinalisingConfirmation, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = vbYes Then
            ShowWaitForm(True)
            SetWaitFormText("Processing Derivative Deals", "")
            Dim DTSource As DataTable = CType(grdMain.DataSource, DataTable)
            ' The three strings are read after this call: a summary message and two pipe-delimited
            ' lists with one entry per grid row.
            FendarenServices.ProcessingService.DevDeal(ConvertTableSerialization("DevTable", DTSource), v_sMsg, v_sFinMsg, v_sFinID)
            v_sFinalise = v_sFinMsg.Split("|"c)
            v_sFinalID = v_sFinID.Split("|"c)

            ' Result i goes to table row i, so the service must return entries in row order.
            ' v_sFinalID needs at least as many entries as v_sFinalise. For example, "OK|Fail"
            ' sets Upload to "OK" on row 0 and "Fail" on row 1.
            For i As Integer = 0 To v_sFinalise.Length - 1
                DTSource(i)("Upload") = v_sFinalise(i)
                DTSource(i)("qEventTrxID") = v_sFinalID(i)
            Next

            grdMain.DataSource = DTSource
            ShowWaitForm(False)
            XtraMessageBox.Show(v_sMsg, MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub


#End Region


#Region "Variables"

    ''' <summary>
    ''' These initialisers call the service each time the control is constructed. Company settings
    ''' are converted implicitly to Date and Integer.
    ''' </summary>
    Private dtBoBizDate As DateTime = FendarenServices.UtilityService.GetBoBizDate(1, 0)
    Private dtRollCheckDate As DateTime = FendarenServices.UtilityService.GetCompanySetting("RollCheckDate")
    Dim g_iRoundDecPoint As Integer = FendarenServices.UtilityService.GetCompanySetting("RoundDecPoint")
    Dim g_iRoundOpt As Integer = FendarenServices.UtilityService.GetCompanySetting("RoundOption")
    Dim bCheckLimit As Boolean = False
    Dim DT_StockDetail As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
    Dim ObjPic As System.Drawing.Image = My.Resources.Derivative

#End Region

#Region "Logic"

    Private Function isBreach(ByVal v_sDerType As String) As Boolean

        ' While bCheckLimit is False, no breach is ever reported, whatever the calculator values
        ' are.
        If bCheckLimit = False Then Return False

        Dim v_sLimit, v_sNet As Double
        isBreach = False

        v_sLimit = CType(CalcLimit.EditValue, Double)
        v_sNet = CType(CalcNet.EditValue, Double)

        ' A limit of 0 means no limit. Otherwise the net is compared by magnitude: a limit of 100
        ' with a net of -150 gives 150 > 100, which is a breach.
        If v_sLimit < Math.Abs(v_sNet) And v_sLimit <> 0 Then
            isBreach = True
        End If

    End Function

#End Region

#Region "UI"

    Public Sub New()

        ' This call is required by the designer.
        Me.InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.ApplyUIText()
        ' Every listed lookup edit shares the same two handlers, which pass the edit itself as
        ' sender.
        Dim arrControl() As FendarenLookUpEdit = {cmbFundCode, cmbCFStockCode, cmbFAStockCode, cmbLNStockCode, cmbOPStockCode, cmbRSStockCode, cmbBrokerCode, cmbRSCPCode, cmbOPUnderlyingAsset}
        If Not IsNothing(arrControl) AndAlso arrControl.Length > 0 Then
            For Each item As FendarenLookUpEdit In arrControl
                AddHandler CType(item, ButtonEdit).ButtonPressed, AddressOf comboControl_ButtonPressed
                AddHandler CType(item, LookUpEditBase).ProcessNewValue, AddressOf comboControl_ProcessNewValue
            Next
        End If

        ' Init(True) runs here and again in the Load handler, so it runs twice for a control that
        ' gets loaded.
        Init(True)
    End Sub

    Private Sub UcRPDEVDealEntryScr_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Init(True)
        Catch ex As Exception
            ' The exception is rethrown only when the policy handler returns True; otherwise it is
            ' swallowed.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

#End Region

#Region "IRS"
    Private Sub txtMasterBuyID_EditValueChanged(sender As Object, e As EventArgs) Handles txtMasterBuyID.EditValueChanged
        Try
            If TabType.SelectedTabPage Is TPIRS Then
                ' If the ID is empty, nothing is loaded and the grid keeps its previous cash flow.
                If Len(txtMasterBuyID.EditValue) > 0 Then
                    Dim v_dtCashFlow As New DataTable
                    v_dtCashFlow = FendarenServices.RadarPortFolioService.GetIRSCashFlow(txtMasterBuyID.EditValue)
                    ' Marking every column read-only stops the grid from editing the returned cash
                    ' flow.
                    For i = 0 To v_dtCashFlow.Columns.Count - 1
                        v_dtCashFlow.Columns(i).ReadOnly = True
                    Next
                    grdCashFlow.DataSource = v_dtCashFlow
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub comboControl_ButtonPressed(sender As Object, e As Controls.ButtonPressedEventArgs)
        Try
            ' The Combo button reloads the list with no text before opening it. The Plus button
            ' opens the stock wizard modally and does not reload the list afterwards.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then
                LoadCMB(sender, Nothing, Nothing, Nothing)
                sender.ShowPopup()
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Plus Then
                Dim dlg As New FormStockWizard
                dlg.ShowDialog()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub comboControl_ProcessNewValue(sender As Object, e As Controls.ProcessNewValueEventArgs)
        Try
            If sender.Text <> Nothing Then
                ' The typed text is passed to LoadCMB so that the reloaded list reflects what the
                ' user entered before the popup opens.
                LoadCMB(sender, sender.text, Nothing, Nothing)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
#End Region

End Class
