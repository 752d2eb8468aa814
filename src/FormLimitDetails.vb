Imports FendarenServiceRef

''' <summary>
''' Shows the limit rules that apply to one fund and security for a transaction, as the limit
''' engine reports them.
''' </summary>
Public Class FormLimitDetails
    Private m_sFundCode As String = ""
    Private m_sStockCode As String = ""
    Private m_sTranMode As String = ""
    Private m_sOrderAllo As String = ""
    Private m_iSettleLength As Integer = 0
    Private m_iOption As Integer = 0
    Private m_dAmount As Double = 0

    ''' <summary>
    ''' Call before the form is shown. The arguments are those of LimitEngineService.GetLimit: fund,
    ''' security, buy/sell, "O" order or "A" allocation, settlement length, option, and the price.
    ''' </summary>
    Public Sub Set_Parameters(ByVal v_sFundCode As String, ByVal v_sStockCode As String, ByVal v_sTranMode As String, ByVal v_sOrderAllo As String, ByVal v_iSettleLength As Integer, ByVal v_iOption As Integer, ByVal v_dAmount As Double)
        m_sFundCode = v_sFundCode
        m_sStockCode = v_sStockCode
        m_sTranMode = v_sTranMode
        m_sOrderAllo = v_sOrderAllo
        m_iSettleLength = v_iSettleLength
        m_iOption = v_iOption
        m_dAmount = v_dAmount
    End Sub

    Private Sub FormLimitDetails_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.Text = "Limit Details - " & m_sFundCode & " / " & m_sStockCode
            Grid_Data.DataSource = FendarenServices.LimitEngineService.GetBreachDetails_Transaction(m_sFundCode, m_sStockCode, m_dAmount, m_sTranMode, m_sOrderAllo, m_iSettleLength, m_iOption, "")
            GridView1.BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
End Class
