' Shows a grid of positions that the remote service reports for one fund code, valuation date and
' cycle, each labelled with a check type. The constructor stores those three values and sets the
' captions from the current language object. The service is queried only once the form is first
' shown.
Imports DevExpress.Utils
Imports FendarenCommonLib.ClassCommonLib
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Public Class FormIncompleteValListting
    Dim sFundCode As String
    Dim dtValDate As Date
    Dim iCycle As Integer
    Public Sub New(ByVal v_sFundCode As String, ByVal v_dtValDate As Date, ByVal v_iCycle As Integer)

        ' This call is required by designer.
        InitializeComponent()
        Me.sFundCode = v_sFundCode
        Me.dtValDate = v_dtValDate
        Me.iCycle = v_iCycle
        '// Apply UI label text from current language
        ApplyUIText()

    End Sub

    Private Sub ApplyUIText()
        Dim m_oLanguage As FendarenMultilingual.Class_EN_US = MYLanguage

        Me.Text = m_oLanguage.Hdr_IncompleteValList
        gccHistoryDate.Caption = m_oLanguage.Col_HistoryDate
        gccMarketValueDate.Caption = m_oLanguage.Col_MarketValueDate
        gccStockCode.Caption = m_oLanguage.Col_StockCode
        gccStockName.Caption = m_oLanguage.Col_StockName
        gccUFV.Caption = m_oLanguage.Col_UnitFaceValue
        gccPriceCur.Caption = m_oLanguage.Col_Price
        gccExchgRate.Caption = m_oLanguage.Col_ExchangeRate
        gccMarketValueSC.Caption = m_oLanguage.Col_MarketValueSC
        gccMarketValueFC.Caption = m_oLanguage.Col_MarketValueFC
        gccCloseCycle.Caption = m_oLanguage.col_CloseCycle
        gccAccruedInterest.Caption = m_oLanguage.Col_AccruedInterest
        gccStockCurrency.Caption = m_oLanguage.Col_StockCurrency
        gccCheckType.Caption = m_oLanguage.Col_Check
        gccMasterID.Caption = m_oLanguage.Col_MasterID
        m_oLanguage = Nothing
    End Sub
    Private Sub Form1_Shown(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles Me.Shown
        Try

            ' Lets pending paint messages run so the form is drawn before the blocking service
            ' call.
            Application.DoEvents()

            LoadIncompleteValList()

        Catch ex As Exception
            ' The exception is rethrown only when the policy returns True; otherwise it is
            ' swallowed, and if the service call failed the grid stays unbound.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub LoadIncompleteValList()

        gcValChk.DataSource = Nothing
        Dim m_dtValChk As New FendarenServiceRef.RS_SDFSODEOD.DsProGenUp.pvBoAAAPositionMstHstSelectIncompleteValListDataTable

        m_dtValChk = FendarenServiceRef.FendarenServices.SDFSODEODService.GetIncompleteValList(sFundCode, dtValDate, iCycle)
        ' Adds the column when the service result lacks it, so the name lookups below do not fail.
        If m_dtValChk.Columns.Contains("CheckType") = False Then
            m_dtValChk.Columns.Add("CheckType", GetType(System.String))
        End If

        ' Cleared so the loop can write labels even if the column came from the service as
        ' read-only.
        m_dtValChk.Columns("CheckType").ReadOnly = False
        For I As Integer = 0 To m_dtValChk.Rows.Count - 1
            ' For example, history 10 March with market value 7 March gives "Last Available
            ' Valuation"; equal dates, or the 1-JAN-3000 date, give "Incomplete Valuation".
            If m_dtValChk(I).MarketValueDate <> m_dtValChk(I).HistoryDate And m_dtValChk(I).MarketValueDate <> ConvertStrToDate("1-JAN-3000") Then
                m_dtValChk(I)("CheckType") = "Last Available Valuation"
            Else
                m_dtValChk(I)("CheckType") = "Incomplete Valuation"
            End If

        Next I


        gcValChk.DataSource = m_dtValChk
        ' Runs after binding so column widths fit the loaded rows.
        gvValChk.BestFitColumns()
        gvValChk.ExpandAllGroups()
    End Sub


End Class
